''' <summary>
''' Defines a window whose Load handler is empty, so it adds no behavior.
''' </summary>
Public Class PRINT_OPTION_WINDOW

    Private Sub PRINT_OPTION_WINDOW_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
