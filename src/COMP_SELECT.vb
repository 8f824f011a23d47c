Imports System.Data.SqlClient

''' <summary>
''' Lets the user pick a company listed in COMPFILE of an attached SQL Server database, then checks
''' that company's password before showing MDIMAIN. On load, cpick binds company names to the combo
''' cnm, and each row change runs COMPICK, which copies that company's details into shared SOFT_*
''' variables. LOG_BUTON reveals the password group, and OK_BUTTON compares C_PASS with SOFT_PASS,
''' stores the user entries, builds SQLCNN on SOFT_FILE, then calls user_pick and UCHECK in that
''' order. Pressing Enter moves focus from company to company password, user name, user password and
''' OK.
''' </summary>
Public Class COMP_SELECT
    Dim kkkk, repfile1, repfile2 As Object
    Dim CNNREP1, CNNREP2 As New SqlClient.SqlConnection
    Dim sqlstat As String
    Dim UPASS, XK As Object
    Private Sub COMP_SELECT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The database path comes from the drive letter in BOOT.DRV, so "D" gives
        ' D:\JMKEMS\EXPORT4.MDF. LOG_BUTON_Click builds the same path into SOFT_FILE.
        kkkk = Trim(BOOT.DRV.Text) + ":\JMKEMS\EXPORT4.MDF"
        Dim sqlx As Object = "SERVER=" & "SQLNCLI10" & ";AttachDBFileName=" & kkkk & ";Data Source=" & DATA_sRV & ";Uid=sa; Pwd=" & "<DB_PASSWORD>" & ";"
        CNNREP1 = New SqlClient.SqlConnection(sqlx)
        repfile2 = "Provider=Microsoft.Jet.OLEDB.4.0;Persist Security Info=False;Jet OLEDB:Database Password=;Data Source=C:\EMSTEMP\EMS_MAIN.MDB"
        CNNREPX = New OleDb.OleDbConnection(repfile2)
        Label9.Text = "Export v4.0"
        GroupBox1.Visible = False
        Call cpick()
        C_PASS.Text = ""
        U_NAME.Text = ""
        U_PASS.Text = ""
        Me.WindowState = FormWindowState.Normal
        Me.WindowState = FormWindowState.Maximized
    End Sub
    Private Sub cpick()
        sqlstat = "SELECT COMP_NAME FROM COMPFILE"
        Dim comd As New System.Data.SqlClient.SqlDataAdapter(sqlstat, CNNREP1)
        Dim ds As New DataSet()
        ' Fill opens CNNREP1 when it is closed and closes it again afterwards, so no explicit Open
        ' is needed.
        comd.Fill(ds, "COMPFILE")
        With cnm
            .DataSource = ds
            .DataMember = "COMPFILE"
            .ColumnHeaders = False
            ' The grid shows only the first column, which holds the company name.
            .Splits(0).DisplayColumns(0).Width = 550
            .ItemHeight = 20
            .DropDownWidth = 600
            .AutoCompletion = True
            .AutoDropDown = True
            .MaxDropDownItems = 10
            .EmptyRows = True
        End With
    End Sub
    Private Sub COMPICK()
        ' Every shared value is cleared first, so a name with no matching row leaves them empty
        ' instead of keeping the previous company's details.
        SOFT_CNM = "" : SOFT_ADD = "" : SOFT_HEAD = "" : SOFT_FOOT = "" : SOFT_CODE = "" : SOFT_PLC = "" : SOFT_PASS = "" : COLOGO = ""
        sqlstat = "SELECT * FROM COMPFILE WHERE COMP_NAME=@COMP_NAME"
        Dim comd As New System.Data.SqlClient.SqlDataAdapter(sqlstat, CNNREP1)
        ' The match is on the combo text exactly as typed, passed as a parameter.
        comd.SelectCommand.Parameters.AddWithValue("@COMP_NAME", cnm.Text)
        Dim ds As New DataSet() : comd.Fill(ds, "COMPFILE")
        Dim mRecBind As BindingManagerBase = Me.BindingContext(ds, "COMPFILE")
        ' Only the first matching row is read. Null columns keep the empty values set above, but
        ' COMP_NAME is read without a null check.
        If mRecBind.Count >= 1 Then
            mRecBind.Position = 0 : Dim rowb As DataRow = ds.Tables("COMPFILE").Rows(mRecBind.Position)
            SOFT_CNM = rowb.Item("COMP_NAME")
            If Not IsDBNull(rowb.Item("COMP_ADD")) Then SOFT_ADD = rowb.Item("COMP_ADD")
            If Not IsDBNull(rowb.Item("COMP_HEAD")) Then SOFT_HEAD = rowb.Item("COMP_HEAD")
            If Not IsDBNull(rowb.Item("COMP_FOOT")) Then SOFT_FOOT = rowb.Item("COMP_FOOT")
            If Not IsDBNull(rowb.Item("COMPCODE")) Then SOFT_CODE = Trim(rowb.Item("COMPCODE"))
            If Not IsDBNull(rowb.Item("COMP_PLACE")) Then SOFT_PLC = rowb.Item("COMP_PLACE")
            If Not IsDBNull(rowb.Item("COMP_PASS")) Then SOFT_PASS = rowb.Item("COMP_PASS")
            ' The stored file name is appended to the logo folder, so logo.jpg gives
            ' C:\EMSTEMP\LOGO\logo.jpg.
            If Not IsDBNull(rowb.Item("COMP_LOG")) Then COLOGO = "C:\EMSTEMP\LOGO\" + rowb.Item("COMP_LOG")
            rowb = Nothing
        End If
    End Sub
    Private Sub cnm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cnm.KeyDown
        ' Focus moves on only when the trimmed text is not empty. The non-short-circuit And
        ' evaluates both sides.
        If e.KeyCode = Keys.Enter And Len(Trim(cnm.Text)) <> CInt(0) Then LOG_BUTON.Focus()
    End Sub
    Private Sub cnm_RowChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cnm.RowChange
        ' Reloading on each row change keeps SOFT_PASS in step with the company shown before OK is
        ' pressed.
        Call COMPICK()
    End Sub
    Private Sub cnm_SelChange(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cnm.SelChange

    End Sub
    Private Sub cnm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cnm.TextChanged
    End Sub
    Private Sub LOG_BUTON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LOG_BUTON.Click
        ' OK_BUTTON_Click builds SQLCNN from SOFT_FILE. If OK is reached without this click, it
        ' uses whatever SOFT_FILE already held.
        SOFT_FILE = Trim(BOOT.DRV.Text) + ":\JMKEMS\EXPORT4.MDF"
        GroupBox1.Visible = True
        C_PASS.Focus()
    End Sub
    Private Sub UCHECK()
        ' ufound is reset to 0 and becomes 1 only when USRDATASET's UFILE table has at least one
        ' row.
        ufound = 0
        Dim mRecBind As BindingManagerBase = Me.BindingContext(USRDATASET, "UFILE")
        If mRecBind.Count >= 1 Then
            ufound = 1
        End If
    End Sub
    Private Sub fiy_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then LOG_BUTON.Focus()
    End Sub
    Private Sub fiy_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub OK_BUTTON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_BUTTON.Click
        ' When the company password does not match, the handler does nothing and shows no message.
        If SOFT_PASS = C_PASS.Text Then
            ussr = U_NAME.Text
            USSRP = U_NAME.Text
            upassx = U_PASS.Text
            PASS_CNVT()

            USSR_COD = 0

            ' SOFT_CNM is replaced by the combo text, not the name COMPICK read.
            SOFT_CNM = cnm.Text
            Dim sqlx As Object = "SERVER=" & "SQLNCLI10" & ";AttachDBFileName=" & SOFT_FILE & ";Data Source=" & DATA_sRV & ";Uid=sa; Pwd=" & "<DB_PASSWORD>" & ";"
            SQLCNN = New SqlClient.SqlConnection(sqlx)
            Call user_pick()
            ' UCHECK runs after user_pick and decides from USRDATASET's UFILE row count.
            Call UCHECK()
            If ufound = 1 Then
                ' The form is disposed before MDIMAIN is shown. When no user row is found, the
                ' form stays open.
                Me.Dispose() : MDIMAIN.Show()
            End If
        End If
    End Sub
    Private Sub C_PASS_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles C_PASS.KeyDown
        If e.KeyCode = Keys.Enter Then U_NAME.Focus()
    End Sub
    Private Sub C_PASS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C_PASS.TextChanged
    End Sub
    Private Sub U_NAME_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles U_NAME.KeyDown
        If e.KeyCode = Keys.Enter Then U_PASS.Focus()
    End Sub
    Private Sub U_NAME_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles U_NAME.TextChanged
    End Sub
    Private Sub U_PASS_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles U_PASS.KeyDown
        If e.KeyCode = Keys.Enter Then OK_BUTTON.Focus()
    End Sub
    Private Sub U_PASS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles U_PASS.TextChanged
    End Sub
    Private Sub C1Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1Button1.Click
        commod = 0
        COMP_ADD.Show()
    End Sub
End Class
