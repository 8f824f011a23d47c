' Stand-in for ComponentOne's C1.Win.C1Themes (C1ThemeController).
Imports System.ComponentModel

Namespace C1.Win.C1Themes

    ' Applies no theme.
    Public Class C1ThemeController
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
