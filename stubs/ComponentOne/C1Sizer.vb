' Stand-in for ComponentOne's C1.Win.C1Sizer (C1SizerLight).
Imports System.ComponentModel

Namespace C1.Win.C1Sizer

    ' Holds which forms are marked for automatic resizing; does no resizing.
    Public Class C1SizerLight
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly mAutoResize As New Dictionary(Of Form, Boolean)

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub SetAutoResize(form As Form, value As Boolean)
            mAutoResize(form) = value
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
