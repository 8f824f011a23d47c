' Stand-in for FastReport's designer control (FastReport.Design.StandardDesigner.DesignerControl): shows the loaded report's dictionary, bands and text objects plainly, one per line.
Imports System.Xml

Namespace FastReport.Design.StandardDesigner

    ''' <summary>Text gives the outline RefreshLayout last showed.</summary>
    Public Class DesignerControl
        Inherits UserControl
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly view As TextBox
        Private _report As FastReport.Report

        Public ReadOnly Property MainMenu As DesignerMenu
        Public Property AskSave As Boolean
        Public Property LayoutState As String
        Public Property UIStyle As FastReport.Utils.UIStyle

        ''' <summary>
        ''' The stub builds only a read-only text box and a menu bar with a single Help | About
        ''' item, and RefreshLayout lists the report's XML elements there as indented text, where
        ''' FastReport's DesignerControl is a full visual report designer with its own menus,
        ''' toolbars and design surface.
        ''' </summary>
        Public Sub New()
            view = New TextBox()
            view.Multiline = True
            view.ReadOnly = True
            view.WordWrap = False
            view.ScrollBars = ScrollBars.Both
            view.Dock = DockStyle.Fill
            view.Font = New Font(FontFamily.GenericMonospace, 9.0!)
            MainMenu = New DesignerMenu()
            MainMenu.Dock = DockStyle.Top
            Controls.Add(view)
            Controls.Add(MainMenu)
        End Sub

        Public Property Report As FastReport.Report
            Get
                Return _report
            End Get
            Set(ByVal value As FastReport.Report)
                _report = value
                RefreshLayout()
            End Set
        End Property

        Public Sub CloseAll()
            _report = Nothing
            view.Text = ""
        End Sub

        Public Sub RefreshLayout()
            Dim sb As New Text.StringBuilder
            If _report IsNot Nothing AndAlso _report.Document IsNot Nothing Then
                sb.Append("Report ").Append(_report.FileName).Append(vbCrLf)
                For Each node As XmlNode In _report.Document.DocumentElement.ChildNodes
                    Outline(node, 1, sb)
                Next
            End If
            view.Text = sb.ToString
        End Sub

        ' Element kind and name, then the settings that say what it shows or reads.
        Private Shared Sub Outline(ByVal node As XmlNode, ByVal depth As Integer, ByVal sb As Text.StringBuilder)
            If Not TypeOf node Is XmlElement Then Exit Sub
            Dim el As XmlElement = CType(node, XmlElement)
            sb.Append(New String(" "c, depth * 2)).Append(el.LocalName)
            If el.HasAttribute("Name") Then sb.Append(" ").Append(el.GetAttribute("Name"))
            For Each attr As String In New String() {"ConnectionString", "TableName", "DataSource"}
                If el.HasAttribute(attr) Then sb.Append("  ").Append(attr).Append("=").Append(el.GetAttribute(attr))
            Next
            If el.HasAttribute("Text") Then sb.Append("  """).Append(el.GetAttribute("Text").Replace(vbCrLf, " ").Replace(vbLf, " ")).Append("""")
            sb.Append(vbCrLf)
            For Each child As XmlNode In el.ChildNodes
                Outline(child, depth + 1, sb)
            Next
        End Sub

        Public Overrides Property Text As String
            Get
                Return view.Text
            End Get
            Set(ByVal value As String)
                view.Text = value
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The designer's menu bar; the program hides its Help | About item.</summary>
    Public Class DesignerMenu
        Inherits MenuStrip

        Public ReadOnly miHelp As ToolStripMenuItem
        Public ReadOnly miHelpAbout As ToolStripMenuItem

        Public Sub New()
            miHelp = New ToolStripMenuItem("Help")
            miHelpAbout = New ToolStripMenuItem("About...")
            miHelp.DropDownItems.Add(miHelpAbout)
            Items.Add(miHelp)
        End Sub
    End Class
End Namespace

Namespace FastReport.Utils
    Public Enum UIStyle
        [Default] = 0
    End Enum
End Namespace
