' Declares a form that handles its own load event and clicks on two buttons, each handler holding
' no statements, so none of these events changes any state.
Imports System.Data.SqlClient
Imports C1.Win.C1List

Public Class STYLEForm

    Private Sub STYLEForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub C1Button4_Click(sender As Object, e As EventArgs) Handles C1Button4.Click

    End Sub

    Private Sub C1Button1_Click(sender As Object, e As EventArgs) Handles C1Button1.Click

    End Sub
End Class
