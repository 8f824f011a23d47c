' Runs setup routines when buttons on this form are clicked, then beeps and shows a message box
' once each routine has returned. The second button runs TABL_FLD_CHK before VIEWSET; the third
' button calls PICKNEWFLD.
Imports System.Data.SqlClient
Imports System.IO.StringWriter
Imports System.IO.TextWriter

Public Class SETUPFILE
    Dim BAKREP1 As SqlCommand
    Private Sub C1Button2_Click(sender As Object, e As EventArgs) Handles C1Button2.Click
        Call TABL_FLD_CHK()
        Call VIEWSET()
        Beep()
        MsgBox("Done........Reset....")
        Exit Sub

    End Sub

    Private Sub C1Button3_Click(sender As Object, e As EventArgs) Handles C1Button3.Click
        ' Unless TKN holds exactly PICK, the click does nothing: no call, no beep, no message.
        If TKN.Text = "PICK" Then
            Call PICKNEWFLD()
            Beep()
            MsgBox("Done....Pick....")
            Exit Sub
        End If

    End Sub

End Class
