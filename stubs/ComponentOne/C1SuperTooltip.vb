' Stand-in for ComponentOne's C1.Win.C1SuperTooltip (C1SuperTooltip, ImageEntry).
Imports System.ComponentModel

Namespace C1.Win.C1SuperTooltip

    Public Class ImageEntry
        Public Property Name As String
        Public Property Image As Image

        Public Sub New(name As String, image As Image)
            Me.Name = name
            Me.Image = image
        End Sub
    End Class

    ' Hands the tips on to a Windows Forms ToolTip, text as given.
    Public Class C1SuperTooltip
        Inherits Component

        Private ReadOnly mTip As New ToolTip

        Public ReadOnly Property Images As New List(Of ImageEntry)
        Public Property Font As Font
        Public Property RightToLeft As RightToLeft

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property IsBalloon As Boolean
            Get
                Return mTip.IsBalloon
            End Get
            Set(value As Boolean)
                mTip.IsBalloon = value
            End Set
        End Property

        Public Property ShowAlways As Boolean
            Get
                Return mTip.ShowAlways
            End Get
            Set(value As Boolean)
                mTip.ShowAlways = value
            End Set
        End Property

        ''' <summary>
        ''' ComponentOne's tooltip renders the text as HTML, but the plain ToolTip shows any markup
        ''' as literal characters and ignores Images and Font.
        ''' </summary>
        Public Sub SetToolTip(control As Control, text As String)
            mTip.SetToolTip(control, text)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then mTip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
