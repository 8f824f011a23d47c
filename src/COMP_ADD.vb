Imports System.Data.SqlClient
''' <summary>
''' Maintains company records in COMPFILE from one form. On load it fills the CONM name picker, and
''' the global commod flag selects add mode (0) or modify mode (1); modify mode shows the rename and
''' delete buttons and locks the code box. In modify mode, leaving CONM loads the chosen company's
''' details unless rename mode, toggled by C1Button2 and held in RENAMING and OLDNM, is active.
''' C1Button1 validates the input, rejects duplicate names, then inserts a new row or replaces the
''' row stored under OLDNM. C1Button3 removes the company and its rows in eight other tables by
''' code, and each successful save or delete ends the application.
''' </summary>
Public Class COMP_ADD
    Dim DBFILE As Object
    ''' <summary>
    ''' CNNREP1 reaches the database file that DBFILE names and serves every COMPFILE read and write
    ''' in this form except the lookup in CONM_LostFocus; cnnq points at the Master database on the
    ''' same server.
    ''' </summary>
    Dim CNNREP1, cnnq As New SqlConnection
    ''' <summary>
    ''' SQLSTAT is reused as scratch query text; SOFCODE receives a trimmed COMP_CODE from COMPICK;
    ''' OLDNM holds the name captured when rename mode starts; RENAMING is 1 only while rename mode
    ''' is on.
    ''' </summary>
    Dim SQLSTAT, SOFCODE, OLDNM, RENAMING As Object
    Private Sub COMP_ADD_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' The form becomes an MDI child only when the main MDI form is open, so it also works as a
        ' standalone window.
        If IsFormOpen("MDIMAIN") Then Me.MdiParent = MDIMAIN
        ' The database file path is built from the DRVX prefix, so the file name is fixed and only
        ' the folder root varies.
        DBFILE = DRVX + "\JMKEMS\EXPORT4.MDF"
        CNNREP1 = New SqlConnection("SERVER=SQLNCLI10;AttachDBFileName=" & DBFILE & ";Data Source=" & DATA_sRV & ";Uid=sa; Pwd=" & "YOUR_DB_PASSWORD" & ";")
        cnnq = New SqlConnection("Server=" & DATA_sRV & ";Database=Master;Uid=sa; Pwd=" & "YOUR_DB_PASSWORD" & ";")

        ' Both are reset on every load, so rename mode never carries over from an earlier use of
        ' the form.
        SOFCODE = ""
        OLDNM = ""
        ' The name list must be bound before the user can pick a company for the lookup in
        ' CONM_LostFocus.
        cpick()
        ' In modify mode the code box is read-only because the code is the key that C1Button3
        ' deletes by; SkyBlue is the colour C1Button2_Click reads as rename off.
        If commod = 1 Then
            C1Button2.Visible = True
            C1Button3.Visible = True
            CSHNM.ReadOnly = True
            C1Button2.BackColor = Color.SkyBlue
        Else
            C1Button2.Visible = False
            CSHNM.ReadOnly = False
            C1Button3.Visible = False
        End If
        ' Rename mode always starts off, so leaving CONM reloads details until C1Button2 is
        ' pressed.
        RENAMING = 0

        Me.WindowState = FormWindowState.Normal
        Me.WindowState = FormWindowState.Maximized
    End Sub
    '-----------------DATA LOAD------------------------
    Private Sub COMPICK()
        Dim COMPRS As DataSet
        Dim COMPDA As SqlDataAdapter
        Dim COMPDR As DataRow
        Dim COMPBS As BindingManagerBase

        SQLSTAT = "SELECT * FROM COMPFILE WHERE COMP_NAME=@COMP_NAME"
        COMPDA = New SqlDataAdapter(SQLSTAT, CNNREP1)
        COMPDA.SelectCommand.Parameters.AddWithValue("@COMP_NAME", CONM.Text)
        COMPRS = New DataSet
        COMPDA.Fill(COMPRS, "COMPFILE")
        COMPBS = Me.BindingContext(COMPRS, "COMPFILE")
        If COMPBS.Count >= 1 Then
            COMPBS.Position = 0
            COMPDR = COMPRS.Tables("COMPFILE").Rows(COMPBS.Position)
            SOFCODE = Trim(COMPDR("COMP_CODE"))
        End If

    End Sub
    ''' <summary>
    ''' Binds every COMP_NAME in COMPFILE to the CONM dropdown; the list is read once here, so names
    ''' added in this session only appear after the form is reloaded.
    ''' </summary>
    Private Sub cpick()
        Dim PDBASE As SqlDataAdapter
        Dim PDDSET As DataSet
        SQLSTAT = "SELECT COMP_NAME FROM COMPFILE"
        PDBASE = New SqlDataAdapter(SQLSTAT, CNNREP1)
        PDDSET = New DataSet
        PDBASE.Fill(PDDSET, "COMPFILE")
        With CONM
            .DataSource = PDDSET
            .DataMember = "COMPFILE"
            .ColumnHeaders = False
            ' Only the single selected column is shown, sized to fit inside the 600-pixel
            ' dropdown.
            .Splits(0).DisplayColumns(0).Width = 550
            .ItemHeight = 20
            .DropDownWidth = 600
            .AutoCompletion = True
            .AutoDropDown = True
            .MaxDropDownItems = 10
            .EmptyRows = True
        End With
    End Sub
    Private Sub CONM_KeyDown(sender As Object, e As KeyEventArgs) Handles CONM.KeyDown
        ' Enter moves on to the address box, the start of the data-entry order.
        If e.KeyCode = Keys.Enter Then
            CADD.Focus()
        End If
    End Sub
    Private Sub CONM_LostFocus(sender As Object, e As EventArgs) Handles CONM.LostFocus
        ' While renaming, the user types a new name that matches no row, so the lookup is skipped
        ' to keep the loaded details for the save.
        If commod = 1 And RENAMING = 0 Then
            ' Every box is cleared first, so a name with no match leaves an empty form instead of
            ' another company's details.
            CADD.Text = ""
            HEDR.Text = ""
            FOTR.Text = ""
            CSHNM.Text = ""
            CADD2.Text = ""
            CPAS.Text = ""
            LFLNM.Text = ""
            Dim TDBASE As SqlDataAdapter
            Dim TDDSET As DataSet
            Dim TDBS As BindingManagerBase
            Dim TDDR As DataRow
            Dim rant As String
            rant = "SELECT * FROM COMPFILE WHERE COMP_NAME=@COMP_NAME"
            TDBASE = New SqlDataAdapter(rant, SQLCNN)
            TDBASE.SelectCommand.Parameters.AddWithValue("@COMP_NAME", CONM.Text)
            TDDSET = New DataSet
            TDBASE.Fill(TDDSET, "QUERYDATA")
            TDBS = Me.BindingContext(TDDSET, "QUERYDATA")
            ' Only the first matching row is used; a NULL column leaves its box blank because the
            ' box was cleared above.
            If TDBS.Count >= 1 Then
                TDBS.Position = 0
                TDDR = TDDSET.Tables("QUERYDATA").Rows(TDBS.Position)
                If IsDBNull(TDDR("COMP_ADD")) = False Then
                    CADD.Text = TDDR("COMP_ADD")
                End If
                If IsDBNull(TDDR("COMP_HEAD")) = False Then
                    HEDR.Text = TDDR("COMP_HEAD")
                End If
                If IsDBNull(TDDR("COMP_FOOT")) = False Then
                    FOTR.Text = TDDR("COMP_FOOT")
                End If
                If IsDBNull(TDDR("COMPCODE")) = False Then
                    CSHNM.Text = TDDR("COMPCODE")
                End If
                If IsDBNull(TDDR("COMP_PLACE")) = False Then
                    CADD2.Text = TDDR("COMP_PLACE")
                End If
                If IsDBNull(TDDR("COMP_PASS")) = False Then
                    CPAS.Text = TDDR("COMP_PASS")
                End If
                If IsDBNull(TDDR("COMP_LOG")) = False Then
                    LFLNM.Text = TDDR("COMP_LOG")
                End If
            End If

        End If
    End Sub

    Private Sub CONM_TextChanged(sender As Object, e As EventArgs) Handles CONM.TextChanged

    End Sub

    Private Sub CADD_TextChanged(sender As Object, e As EventArgs) Handles CADD.TextChanged

    End Sub

    ''' <summary>
    ''' Enter moves focus from the first address line to the place box.
    ''' </summary>
    Private Sub CADD1_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            CADD2.Focus()
        End If
    End Sub

    Private Sub CADD1_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CPAS_KeyDown(sender As Object, e As KeyEventArgs) Handles CPAS.KeyDown
        ' Enter moves focus from the password box to the code box.
        If e.KeyCode = Keys.Enter Then
            CSHNM.Focus()
        End If
    End Sub

    Private Sub CPAS_TextChanged(sender As Object, e As EventArgs) Handles CPAS.TextChanged

    End Sub

    Private Sub CSHNM_KeyDown(sender As Object, e As KeyEventArgs) Handles CSHNM.KeyDown
        ' Allowed keys are Enter, A to Z, Shift, Backspace, Delete and the four arrows; for
        ' example the digit 5 has key code 53, below Keys.A (65), so it beeps, warns and clears
        ' the whole code, not just that key.
        If e.KeyCode <> Keys.Enter AndAlso (e.KeyCode < Keys.A OrElse e.KeyCode > Keys.Z) AndAlso e.KeyCode <> Keys.ShiftKey AndAlso e.KeyCode <> Keys.Back AndAlso e.KeyCode <> Keys.Delete AndAlso e.KeyCode <> Keys.Left AndAlso e.KeyCode <> Keys.Right AndAlso e.KeyCode <> Keys.Up AndAlso e.KeyCode <> Keys.Down Then
            Beep()
            MsgBox("Wrong Key Press Try again Press on A to Z", vbCritical, "Caution....")
            CSHNM.Text = ""
            CSHNM.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Saves the form. Company name, password and code must all be non-blank after trimming, or
    ''' nothing happens; the commod value picks the add branch or the modify branch.
    ''' </summary>
    Private Sub C1Button1_Click(sender As Object, e As EventArgs) Handles C1Button1.Click
        Dim DUPLICATE As Object
        Dim cmd11 As SqlCommand
        DUPLICATE = 0
        If Len(Trim(CONM.Text)) <> 0 And Len(Trim(CPAS.Text)) <> 0 And Len(Trim(CSHNM.Text)) <> 0 And commod = 0 Then
            SQLSTAT = "SELECT * FROM COMPFILE WHERE COMP_NAME=@COMP_NAME"
            Dim CGBASE As SqlDataAdapter
            Dim CGDSET As DataSet
            CGBASE = New SqlDataAdapter(SQLSTAT, CNNREP1)
            CGBASE.SelectCommand.Parameters.AddWithValue("@COMP_NAME", CONM.Text)
            CGDSET = New DataSet
            CGBASE.Fill(CGDSET, "COMPFILE")
            ' Names are compared by the query on COMPFILE, so any existing row with this name
            ' blocks the insert.
            If Me.BindingContext(CGDSET, "COMPFILE").Count >= 1 Then
                Beep()
                DUPLICATE = 1
                MsgBox("Company Already Exists you cannot Add Again Change Something.....", vbCritical, "Duplicate Company...")
                CONM.Focus()
            End If
            If DUPLICATE = 0 Then
                Dim INSSTR As Object
                INSSTR = "INSERT INTO COMPFILE ([COMP_NAME],[COMP_ADD],[COMP_HEAD],[COMP_FOOT],[COMPCODE],[COMP_PLACE],[COMP_PASS],[COMP_LOG]) VALUES (@COMP_NAME,@COMP_ADD,@COMP_HEAD,@COMP_FOOT,@COMPCODE,@COMP_PLACE,@COMP_PASS,@COMP_LOG)"
                cmd11 = New SqlCommand(INSSTR, CNNREP1)
                cmd11.Parameters.AddWithValue("@COMP_NAME", CONM.Text)
                cmd11.Parameters.AddWithValue("@COMP_ADD", CADD.Text)
                cmd11.Parameters.AddWithValue("@COMP_HEAD", HEDR.Text)
                cmd11.Parameters.AddWithValue("@COMP_FOOT", FOTR.Text)
                cmd11.Parameters.AddWithValue("@COMPCODE", CSHNM.Text)
                cmd11.Parameters.AddWithValue("@COMP_PLACE", CADD2.Text)
                cmd11.Parameters.AddWithValue("@COMP_PASS", CPAS.Text)
                cmd11.Parameters.AddWithValue("@COMP_LOG", LFLNM.Text)
                ' The connection is opened only for the insert, and the Finally closes it even
                ' when the insert throws, in which case the success message and End are skipped.
                CNNREP1.Open()
                Try
                    cmd11.ExecuteNonQuery()


                Finally
                    CNNREP1.Close()
                End Try
                Beep()
                ' After the message, End terminates the whole application, not only this form.
                MsgBox("Company Launched Successfully.......", vbInformation, "Caution....")
                End
            End If
        End If
        If Len(Trim(CONM.Text)) <> 0 And Len(Trim(CPAS.Text)) <> 0 And Len(Trim(CSHNM.Text)) <> 0 And commod = 1 Then
            SQLSTAT = "SELECT * FROM COMPFILE WHERE COMP_NAME=@COMP_NAME"
            Dim CGBASE As SqlDataAdapter
            Dim CGDSET As DataSet
            CGBASE = New SqlDataAdapter(SQLSTAT, CNNREP1)
            CGBASE.SelectCommand.Parameters.AddWithValue("@COMP_NAME", CONM.Text)
            CGDSET = New DataSet
            CGBASE.Fill(CGDSET, "COMPFILE")
            ' The current name counts as a duplicate only when it differs from OLDNM. With rename
            ' mode off OLDNM is empty, so any existing name, including the one being edited, is
            ' rejected; a save goes through only after rename mode has captured the old name.
            If Me.BindingContext(CGDSET, "COMPFILE").Count >= 1 And CONM.Text <> OLDNM Then
                Beep()
                DUPLICATE = 1
                MsgBox("Company Already Exists you cannot Add Again Change Something.....", vbCritical, "Duplicate Company...")
                CONM.Focus()
            End If
            If DUPLICATE = 0 Then
                Dim INSSTR, DELSTR As Object
                Dim cmd01 As SqlCommand
                ' Modification replaces the row: the row under the old name is deleted and the
                ' edited values are inserted as a new row, so columns not on this form are not
                ' carried over.
                DELSTR = "DELETE FROM COMPFILE WHERE COMP_NAME=@OLD_NAME"
                INSSTR = "INSERT INTO COMPFILE ([COMP_NAME],[COMP_ADD],[COMP_HEAD],[COMP_FOOT],[COMPCODE],[COMP_PLACE],[COMP_PASS],[COMP_LOG]) VALUES (@COMP_NAME,@COMP_ADD,@COMP_HEAD,@COMP_FOOT,@COMPCODE,@COMP_PLACE,@COMP_PASS,@COMP_LOG)"
                cmd11 = New SqlCommand(INSSTR, CNNREP1)
                cmd11.Parameters.AddWithValue("@COMP_NAME", CONM.Text)
                cmd11.Parameters.AddWithValue("@COMP_ADD", CADD.Text)
                cmd11.Parameters.AddWithValue("@COMP_HEAD", HEDR.Text)
                cmd11.Parameters.AddWithValue("@COMP_FOOT", FOTR.Text)
                cmd11.Parameters.AddWithValue("@COMPCODE", CSHNM.Text)
                cmd11.Parameters.AddWithValue("@COMP_PLACE", CADD2.Text)
                cmd11.Parameters.AddWithValue("@COMP_PASS", CPAS.Text)
                cmd11.Parameters.AddWithValue("@COMP_LOG", LFLNM.Text)
                cmd01 = New SqlCommand(DELSTR, CNNREP1)
                cmd01.Parameters.AddWithValue("@OLD_NAME", OLDNM)

                CNNREP1.Open()
                Try
                    ' The delete command is passed before the insert, so the old row is removed
                    ' ahead of the new one.
                    ExecuteTogether(cmd01, cmd11)
                Finally
                    CNNREP1.Close()
                End Try
                Beep()
                MsgBox("Company Modification Successfully.......", vbInformation, "Caution....")
                End
            End If
        End If
    End Sub
    Private Sub HEDR_TextChanged(sender As Object, e As EventArgs) Handles HEDR.TextChanged

    End Sub

    ''' <summary>
    ''' Toggles rename mode, using the button colour as the stored state. SkyBlue turns it on,
    ''' records the current name in OLDNM and sets RENAMING; Green turns it off and clears both.
    ''' </summary>
    Private Sub C1Button2_Click(sender As Object, e As EventArgs) Handles C1Button2.Click
        Dim SWITCHED As Object
        SWITCHED = 0
        If SWITCHED = 0 And C1Button2.BackColor = Color.SkyBlue Then
            C1Button2.BackColor = Color.Green
            OLDNM = CONM.Text
            RENAMING = 1
            ' SWITCHED stops the second check from firing in the same click; without it, the Green
            ' set just above would be switched straight back to SkyBlue.
            SWITCHED = 1
        End If
        If SWITCHED = 0 And C1Button2.BackColor = Color.Green Then
            C1Button2.BackColor = Color.SkyBlue
            OLDNM = ""
            RENAMING = 0

            SWITCHED = 1
        End If
    End Sub

    ''' <summary>
    ''' Deletes the company whose code is in CSHNM, but only in modify mode and after the user
    ''' answers Yes.
    ''' </summary>
    Private Sub C1Button3_Click(sender As Object, e As EventArgs) Handles C1Button3.Click
        If commod = 1 Then

            If MsgBox("If You Delete Company all document of this company will be destroyed......" + vbNewLine + "Are you Sure to delete Company....", vbQuestion + vbCritical + vbYesNo, "Message") = vbYes Then

                Dim DELSER, DELCONT, DELBSET, DELITEM, DELCOMP, DELMAIN, DELNGO, DELPIMAIN, DELPITRAN As Object
                Dim cmd01, cmd02, cmd03, cmd04, cmd05, cmd06, cmd07, cmd08, cmd09 As SqlCommand
                DELCOMP = "DELETE FROM COMPFILE WHERE COMPCODE=@CODE"
                DELBSET = "DELETE FROM EXPORT_BSET WHERE EXPORT_COMP_CODE=@CODE"
                DELCONT = "DELETE FROM EXPORT_CONT WHERE EXPORT_COMP_CODE=@CODE"
                DELITEM = "DELETE FROM EXPORT_ITEM WHERE EXPORT_COMP_CODE=@CODE"
                DELMAIN = "DELETE FROM EXPORT_MAIN WHERE EXPORT_COMP_CODE=@CODE"
                DELNGO = "DELETE FROM EXPORT_NGO WHERE EXPORT_COMP_CODE=@CODE"
                DELPIMAIN = "DELETE FROM PI_MAIN WHERE PI_COMP_CODE=@CODE"
                DELPITRAN = "DELETE FROM PI_TRAN WHERE PI_COMP_CODE=@CODE"
                DELSER = "DELETE FROM SERMAST WHERE SER_COMPCODE=@CODE"
                cmd01 = New SqlCommand(DELCOMP, CNNREP1)
                cmd02 = New SqlCommand(DELBSET, CNNREP1)
                cmd03 = New SqlCommand(DELCONT, CNNREP1)
                cmd04 = New SqlCommand(DELITEM, CNNREP1)
                cmd05 = New SqlCommand(DELMAIN, CNNREP1)
                cmd06 = New SqlCommand(DELNGO, CNNREP1)
                cmd07 = New SqlCommand(DELPIMAIN, CNNREP1)
                cmd08 = New SqlCommand(DELPITRAN, CNNREP1)
                cmd09 = New SqlCommand(DELSER, CNNREP1)
                ' Every command deletes by the code box, so the code loaded by CONM_LostFocus
                ' decides which rows go; an empty code deletes only rows whose code column is
                ' empty.
                cmd01.Parameters.AddWithValue("@CODE", CSHNM.Text)
                cmd02.Parameters.AddWithValue("@CODE", CSHNM.Text)
                cmd03.Parameters.AddWithValue("@CODE", CSHNM.Text)
                cmd04.Parameters.AddWithValue("@CODE", CSHNM.Text)
                cmd05.Parameters.AddWithValue("@CODE", CSHNM.Text)
                cmd06.Parameters.AddWithValue("@CODE", CSHNM.Text)
                cmd07.Parameters.AddWithValue("@CODE", CSHNM.Text)
                cmd08.Parameters.AddWithValue("@CODE", CSHNM.Text)
                cmd09.Parameters.AddWithValue("@CODE", CSHNM.Text)
                ' The nine deletes run one after another on one open connection; an exception
                ' skips the remaining deletes and the End, while the Finally still closes the
                ' connection.
                CNNREP1.Open()
                Try
                    cmd01.ExecuteNonQuery()
                    cmd02.ExecuteNonQuery()
                    cmd03.ExecuteNonQuery()
                    cmd04.ExecuteNonQuery()
                    cmd05.ExecuteNonQuery()
                    cmd06.ExecuteNonQuery()
                    cmd07.ExecuteNonQuery()
                    cmd08.ExecuteNonQuery()
                    cmd09.ExecuteNonQuery()
                Finally
                    CNNREP1.Close()
                End Try
                Beep()
                ' End terminates the application after a completed delete, so no stale company
                ' stays loaded in the form.
                MsgBox("Company Deleted Done.......", vbInformation, "Caution....")
                End
            End If
        End If
    End Sub

End Class
