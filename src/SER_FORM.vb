''' <summary>
''' Maintains the series master table SERMAST for the company code held in SOFT_CODE. On load it
''' fills S_POST with two fixed document types and binds the S_CODE dropdown to every series of that
''' company through SERPICK. Leaving S_CODE runs SER_PICK, which copies the matching name and type
''' into S_NAME and S_POST. The save and delete buttons change SERMAST and then call SERPICK again,
''' so the dropdown and SERDSET reflect the change.
''' </summary>
Public Class SER_FORM
    Dim SERDSET As New DataSet
    Private Sub SER_FORM_Load(sender As Object, e As EventArgs) Handles Me.Load
        With S_POST
            ' AddItem mode lets the two fixed entries be added without a data source, and
            ' DropdownList keeps the user to those entries.
            .DataMode = C1.Win.C1List.DataModeEnum.AddItem
            .AddItem("PERFORMA INVOICE")
            .AddItem("INVOICE")
            .ColumnHeaders = False
            .Text = "INVOICE"
            .ComboStyle = C1.Win.C1List.ComboStyleEnum.DropdownList
            .ColumnWidth = 150
        End With
        SERPICK()

    End Sub

    Private Sub S_CO_KeyDown(sender As Object, e As KeyEventArgs) Handles S_CODE.KeyDown
        If e.KeyCode = Keys.Enter Then
            S_NAME.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Running the lookup on leaving the code box fills the name and type before the user edits
    ''' them, whether the code was typed or picked.
    ''' </summary>
    Private Sub S_CO_LostFocus(sender As Object, e As EventArgs) Handles S_CODE.LostFocus
        SER_PICK()
    End Sub

    Private Sub S_NM_KeyDown(sender As Object, e As KeyEventArgs) Handles S_NAME.KeyDown
        If e.KeyCode = Keys.Enter Then
            S_POST.Focus()
        End If
    End Sub

    Private Sub SERPICK()
        Dim CMD As String
        CMD = "SELECT CODE,NAME FROM SERMAST WHERE SER_COMPCODE=@COMPCODE ORDER BY CODE"
        Dim ADP As SqlClient.SqlDataAdapter
        Dim TRPL_DS As DataSet
        TRPL_DS = New DataSet

        ADP = New SqlClient.SqlDataAdapter(CMD, SQLCNN)
        ' Every query in this form filters on SOFT_CODE as a string, so each company sees and
        ' changes only its own series.
        ADP.SelectCommand.Parameters.AddWithValue("@COMPCODE", Convert.ToString(SOFT_CODE))
        ADP.Fill(TRPL_DS, "SERMAST")
        SERDSET = TRPL_DS

        With S_CODE

            .DataSource = SERDSET
            .DataMember = "SERMAST"
            .EmptyRows = True
            .Columns(0).Caption = "Series"
            .Columns(1).Caption = "Series Name"
            .Splits(0).DisplayColumns(0).Width = 100
            .Splits(0).DisplayColumns(1).Width = 200
            ' The DataField settings tie the two grid columns to the CODE and NAME fields the
            ' query returns.
            .Columns(0).DataField = "CODE"
            .Columns(1).DataField = "NAME"
            .EmptyRows = True
            .DropDownWidth = 350
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True
        End With
    End Sub

    Private Sub C1Button17_Click(sender As Object, e As EventArgs) Handles C1Button17.Click
        Dim CHKSTRING As Object
        CHKSTRING = 0

        ' A blank or whitespace-only code saves nothing.
        If Len(Trim(S_CODE.Text)) = 0 Then
            Exit Sub
        End If

        Dim SQLCMD As SqlClient.SqlCommand
        Dim DELCMD As String
        Dim QUERY5 As String
        Dim SERCOMD As SqlClient.SqlCommand
        QUERY5 = "INSERT INTO SERMAST ([CODE],[NAME],[TYPE],[SER_COMPCODE]) VALUES (@CODE,@NAME,@TYPE,@COMPCODE)"

        ' Saving deletes the row with this CODE for the current SER_COMPCODE, and then inserts the
        ' new row, so an existing code is replaced.
        DELCMD = "delete from SERMAST WHERE CODE=@CODE AND SER_COMPCODE=@COMPCODE"
        SQLCMD = New SqlClient.SqlCommand(DELCMD, SQLCNN)
        SQLCMD.Parameters.AddWithValue("@CODE", S_CODE.Text)
        SQLCMD.Parameters.AddWithValue("@COMPCODE", Convert.ToString(SOFT_CODE))
        SERCOMD = New SqlClient.SqlCommand(QUERY5, SQLCNN)
        SERCOMD.Parameters.AddWithValue("@CODE", S_CODE.Text)
        SERCOMD.Parameters.AddWithValue("@NAME", S_NAME.Text)
        SERCOMD.Parameters.AddWithValue("@TYPE", S_POST.Text)
        SERCOMD.Parameters.AddWithValue("@COMPCODE", Convert.ToString(SOFT_CODE))
        ' The connection is opened here and closed in Finally even if ExecuteTogether throws, and
        ' in that case the Beep and reload below are skipped.
        SQLCNN.Open()
        Try
            ExecuteTogether(SQLCMD, SERCOMD)
        Finally
            SQLCNN.Close()
        End Try

        ' The Beep signals success, and the reload then adds a new code to the dropdown.
        Beep()
        SERPICK()
        S_CODE.Focus()
    End Sub

    Private Sub SER_PICK()
        On Error Resume Next
        Dim STRSQL As Object
        Dim ADP As SqlClient.SqlDataAdapter
        Dim SLIPDS As DataSet
        Dim CMBIND As BindingManagerBase

        STRSQL = "SELECT * FROM SERMAST WHERE CODE=@CODE AND SER_COMPCODE=@COMPCODE"

        ADP = New SqlClient.SqlDataAdapter(STRSQL, SQLCNN)
        ADP.SelectCommand.Parameters.AddWithValue("@CODE", S_CODE.Text)
        ADP.SelectCommand.Parameters.AddWithValue("@COMPCODE", Convert.ToString(SOFT_CODE))

        SLIPDS = New DataSet
        ADP.Fill(SLIPDS, "SERMAST")
        ' The binding manager's Count is the number of rows found, so zero means the code does not
        ' exist for this company.
        CMBIND = Me.BindingContext(SLIPDS, "SERMAST")
        ' An unknown code clears S_NAME and resets S_POST to its default.
        If CMBIND.Count < 1 Then
            S_NAME.Text = ""
            ' "INVOICE" matches the default set on load.
            S_POST.Text = "INVOICE"
            Exit Sub
        End If
        CMBIND.Position = 1

        With SLIPDS.Tables("SERMAST").Rows(CMBIND.Position)
            S_NAME.Text = .Item("NAME")
            S_POST.Text = .Item("TYPE")
        End With
    End Sub

    Private Sub C1Button16_Click(sender As Object, e As EventArgs) Handles C1Button16.Click

        ' As with saving, a blank code does nothing.
        If Len(Trim(S_CODE.Text)) = 0 Then
            Exit Sub
        End If
        Dim data_adapter As SqlClient.SqlDataAdapter
        Dim QUERY As String
        Dim results As DataSet
        ' The delete statement is placed on the adapter's SelectCommand, and Fill executes it, so
        ' the DataSet receives no rows.
        QUERY = "delete from SERMAST WHERE SER_COMPCODE=@COMPCODE AND CODE=@CODE"
        data_adapter = New SqlClient.SqlDataAdapter(QUERY, SQLCNN)
        data_adapter.SelectCommand.Parameters.AddWithValue("@COMPCODE", Convert.ToString(SOFT_CODE))
        data_adapter.SelectCommand.Parameters.AddWithValue("@CODE", S_CODE.Text)

        results = New DataSet
        data_adapter.Fill(results, "SERMAST")

        Beep()
        ' Reloading removes the deleted code from the dropdown.
        SERPICK()
        S_CODE.Focus()
    End Sub

    Private Sub C1DockingTabPage3_Click(sender As Object, e As EventArgs) Handles C1DockingTabPage3.Click

    End Sub
End Class
