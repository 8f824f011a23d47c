' Stand-in for FastReport's preview control (FastReport.Preview.PreviewControl): shows the prepared report as plain text on a read-only page.
Namespace FastReport.Preview

    ''' <summary>
    ''' Text gives the page ShowPrepared last put here: one line per printed line of the report.
    ''' </summary>
    Public Class PreviewControl
        Inherits UserControl

        Private ReadOnly page As TextBox

        Public Property Buttons As FastReport.PreviewButtons
        Public Property PageOffset As Point
        Public Property SaveInitialDirectory As String

        Public Sub New()
            page = New TextBox()
            page.Multiline = True
            page.ReadOnly = True
            page.WordWrap = False
            page.ScrollBars = ScrollBars.Both
            page.Dock = DockStyle.Fill
            page.Font = New Font(FontFamily.GenericMonospace, 9.0!)
            page.BackColor = Color.White
            Controls.Add(page)
        End Sub

        Public Overrides Property Text As String
            Get
                Return page.Text
            End Get
            Set(ByVal value As String)
                page.Text = value
            End Set
        End Property
    End Class
End Namespace

Namespace FastReport
    <Flags()>
    Public Enum PreviewButtons
        None = 0
    End Enum
End Namespace
