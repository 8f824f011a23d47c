Imports System.Data
Imports System.Data.SqlClient
Imports C1.Win.C1Input
Imports C1.Win.C1List

''' <summary>
''' Maintains the user table UFILE. The name combo lists existing users, picking a name loads that
''' user's role, and the two buttons save or delete by name. The shared SQLCNN connection is left
''' closed between actions.
''' </summary>
Public Class USER_SETUP
    ''' <summary>
    ''' NEW_PASS is set by CNVT and read by the save handler; both fields are untyped Object.
    ''' </summary>
    Dim OLD_PASS, NEW_PASS
    Private Sub USER_SETUP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The role list is fixed to two entries in DropdownList style, so only these values can be
        ' saved, with Operator as the default.
        With urol
            .DataMode = DataModeEnum.AddItem
            .AddItem("Supervisor")
            .AddItem("Operator")
            .ColumnHeaders = False
            .Text = "Operator"
            .ComboStyle = ComboStyleEnum.DropdownList
        End With
        UPICK()
        Dim PIC1 As String = IO.Path.Combine(Application.StartupPath, "MEG", "UGROUP.PNG")
        ' The image comes from the MEG folder beside the executable; if the file is missing,
        ' Image.FromFile throws out of Load.
        C1PictureBox1.Image = Image.FromFile(PIC1)
    End Sub
#Region "Update"
    Private Sub UPICK()
        Dim Q1 As String = "SELECT UNAME,UROLE FROM UFILE ORDER BY UNAME"
        Dim aDa2 As New SqlDataAdapter(Q1, SQLCNN)
        Dim dS2 As New DataSet
        ' Fill opens and closes SQLCNN itself when it is closed, so no explicit Open is needed
        ' here.
        aDa2.Fill(dS2, "UFILE")
        With UNM
            .DataSource = dS2
            .DataMember = "UFILE"
            ' Display column 0 is UNAME and column 1 is UROLE, matching the SELECT order.
            .Splits(0).DisplayColumns(0).Width = 300
            .Splits(0).DisplayColumns(1).Width = 100
            .ItemHeight = 20
            .DropDownWidth = 450
            .AutoCompletion = True
            .AutoDropDown = True
            .MaxDropDownItems = 10
            .EmptyRows = True
        End With
    End Sub
    Private Sub USRCH()
        Dim Q1 As String = "SELECT * FROM UFILE WHERE UNAME=@UNAME"
        Dim aDa2 As New SqlDataAdapter(Q1, SQLCNN)
        ' This matches the exact combo text, so a name not in UFILE returns no rows and leaves the
        ' role box unchanged.
        aDa2.SelectCommand.Parameters.AddWithValue("@UNAME", UNM.Text)
        Dim dS2 As New DataSet
        aDa2.Fill(dS2, "UFILE")
        XBM = BindingContext(dS2, "UFILE")
        If XBM.Count >= 1 Then
            XBM.Position = 1
            With dS2.Tables("UFILE").Rows(XBM.Position)
                urol.Text = .Item("UROLE")
                ' The stored password is not shown; saving asks for it again.
                U_PASS.Text = ""
            End With
        End If
    End Sub
    Private Sub CNVT()
        ' Leading and trailing spaces are dropped before the transform, although the confirm check
        ' compares the untrimmed text.
        Dim lpass = Trim$(U_PASS.Text)
        Dim lengy = Val(Len((lpass)))
        Dim TempS = ""
        For I = 1 To lengy
            ' Each character code is raised by 100 plus its 1-based position, so "ab" becomes
            ' codes 97+101=198 and 98+102=200. The save stores this text, not the typed password.
            TempS = TempS + Chr(Asc(Mid(lpass, I, 1)) + (100 + I))
        Next I
        NEW_PASS = TempS
    End Sub
    Private Sub UNM_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        USRCH()
    End Sub
#End Region
    Private Sub C1Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1Button1.Click
        ' All four fields must be non-blank; otherwise the click does nothing and shows no
        ' message.
        If Len(Trim(UNM.Text)) <> 0 And Len(Trim(urol.Text)) <> 0 And Len(Trim(U_PASS.Text)) <> 0 And Len(Trim(u_cpass.Text)) <> 0 Then
            If U_PASS.Text <> u_cpass.Text Then
                Beep()
                MsgBox("Mismatch your Password.....", MsgBoxStyle.Critical, "Caution...")
                UNM.Focus()
            End If
            If U_PASS.Text = u_cpass.Text Then
                CNVT()
                Dim SQLcmd1, SQLcmd2 As SqlCommand
                Dim str1 As String = "INSERT INTO UFILE ([UNAME],[UROLE],[UPASS]) VALUES (@UNAME,@UROLE,@UPASS)"
                ' Saving deletes any row with this name and then inserts a fresh one, so the
                ' button both adds users and replaces an existing user's role and password.
                Dim str As String = "DELETE FROM UFILE WHERE UNAME=@UNAME"
                SQLcmd1 = New SqlCommand(str, SQLCNN)
                SQLcmd1.Parameters.AddWithValue("@UNAME", UNM.Text)
                SQLcmd2 = New SqlCommand(str1, SQLCNN)
                SQLcmd2.Parameters.AddWithValue("@UNAME", UNM.Text)
                SQLcmd2.Parameters.AddWithValue("@UROLE", urol.Text)
                SQLcmd2.Parameters.AddWithValue("@UPASS", NEW_PASS)
                ' The connection is opened only for the two commands and is closed in Finally even
                ' if one fails. A failure still propagates and skips the success message.
                SQLCNN.Open()
                Try
                    ExecuteTogether(SQLcmd1, SQLcmd2)
                Finally
                    SQLCNN.Close()
                End Try
                Beep()
                MsgBox("User Updated...Done.....", MsgBoxStyle.Information, "Caution...")
                ' The list is reloaded so new names appear in the combo.
                UPICK()
                UNM.Focus()
            End If
        End If
    End Sub

    Private Sub C1Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1Button2.Click
        ' The delete is by combo text, so a name with no row deletes nothing but still shows the
        ' done message.
        If Len(Trim(UNM.Text)) <> 0 Then
            Dim str As String = "DELETE FROM UFILE WHERE UNAME=@UNAME"
            Dim SQLcmd1 = New SqlCommand(str, SQLCNN)
            SQLcmd1.Parameters.AddWithValue("@UNAME", UNM.Text)
            SQLCNN.Open()
            Try
                SQLcmd1.ExecuteNonQuery()
            Finally
                SQLCNN.Close()
            End Try
            Beep()
            MsgBox("User Deleted...Done.....", MsgBoxStyle.Information, "Caution...")
            UPICK()
            UNM.Focus()
        End If
    End Sub

    Private Sub UNM_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UNM.KeyDown
        ' Enter moves focus from name to role to password to confirm to the save button; from the
        ' name box it also loads the user first.
        If e.KeyCode = Keys.Enter Then
            USRCH()
            urol.Focus()
        End If
    End Sub

    Private Sub UNM_LostFocus1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UNM.LostFocus
        ' Leaving the name box also loads the user, so picking a name and tabbing away fills in
        ' the role.
        USRCH()
    End Sub

    Private Sub UNM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UNM.TextChanged

    End Sub

    Private Sub urol_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles urol.KeyDown
        If e.KeyCode = Keys.Enter Then
            U_PASS.Focus()
        End If
    End Sub

    Private Sub urol_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles urol.TextChanged

    End Sub

    Private Sub U_PASS_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles U_PASS.KeyDown
        If e.KeyCode = Keys.Enter Then
            u_cpass.Focus()
        End If
    End Sub

    Private Sub U_PASS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles U_PASS.TextChanged

    End Sub

    Private Sub u_cpass_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles u_cpass.KeyDown
        If e.KeyCode = Keys.Enter Then
            C1Button1.Focus()
        End If
    End Sub

    Private Sub u_cpass_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles u_cpass.TextChanged

    End Sub
End Class
