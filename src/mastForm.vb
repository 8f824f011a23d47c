' Maintains the rows of the MFILE table, where each row is a name and address filed under a
' party-type code. The category dropdown DPNM sets the code in MTY and reloads the name combo PNM
' with that category's rows. Leaving PNM or pressing Enter in it looks up the address, the save
' button replaces the record, and the delete button removes it after confirmation. MTY is shared
' form state, so lookup and delete act on whatever category DPICK last loaded.
Imports System.Data.SqlClient
Public Class mastForm
    ''' <summary>
    ''' Type code of the current category; DFIND and the delete handler read it as last set rather
    ''' than recomputing it from DPNM.
    ''' </summary>
    Dim MTY
    ''' <summary>
    ''' Fills the category list with ten fixed entries, selects Exporter and calls DPICK so the name
    ''' list is loaded before the user acts.
    ''' </summary>
    Private Sub mastForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        With DPNM
            .DataMode = C1.Win.C1List.DataModeEnum.AddItem
            .AddItem("Exporter")
            .AddItem("Buyer")
            .AddItem("Consignee")
            .AddItem("Notify")
            .AddItem("L/C Bank")
            .AddItem("Agent")
            .AddItem("Clearing Agent")
            .AddItem("Agent Port Discharge")
            .AddItem("Shipping Line")
            .AddItem("Insurance Company")
            .ColumnHeaders = False
            .Text = "Exporter"
            .ComboStyle = C1.Win.C1List.ComboStyleEnum.DropdownList
            .ColumnWidth = 200
            .ItemHeight = 20
        End With
        DPICK()

    End Sub
    ''' <summary>
    ''' Each If compares the whole text, so at most one matches; any unmatched text keeps the
    ''' default "E". For example, "Clearing Agent" gives "CA", and the query then returns only rows
    ''' with TYPE 'CA', sorted by name.
    ''' </summary>
    Private Sub DPICK()
        MTY = "E"
        If DPNM.Text = "Insurance Company" Then MTY = "I"
        If DPNM.Text = "Shipping Line" Then MTY = "S"
        If DPNM.Text = "Agent Port Discharge" Then MTY = "APOD"
        If DPNM.Text = "Clearing Agent" Then MTY = "CA"
        If DPNM.Text = "Agent" Then MTY = "A"
        If DPNM.Text = "L/C Bank" Then MTY = "L"
        If DPNM.Text = "Notify" Then MTY = "N"
        If DPNM.Text = "Consignee" Then MTY = "C"
        If DPNM.Text = "Buyer" Then MTY = "B"
        If DPNM.Text = "Exporter" Then MTY = "E"
        Dim SqlCmd2 As String = "SELECT * FROM MFILE WHERE TYPE='" & MTY & "' ORDER BY MNAME"
        Dim DADD2 As SqlDataAdapter = New SqlDataAdapter(SqlCmd2, SQLCNN)
        Dim DS2 As New DataSet
        DADD2.Fill(DS2, "QUERYDATA")
        With PNM
            .DataSource = DS2
            .DataMember = "QUERYDATA"
            .EmptyRows = True
            ' Setting DataField after the captions binds the two shown columns to MNAME and
            ' MADDRESS whatever column order SELECT * returns.
            .Columns(0).Caption = "Name"
            .Columns(1).Caption = "ADDRESS"
            .Splits(0).DisplayColumns(0).Width = 250
            .Splits(0).DisplayColumns(1).Width = 250
            .Columns(0).DataField = "MNAME"
            .Columns(1).DataField = "MADDRESS"
            .EmptyRows = True
            .DropDownWidth = 600
            .MaxDropDownItems = 20
            .AutoCompletion = True
            .AutoDropDown = True
        End With
    End Sub
    Private Sub DPNM_TextChanged(sender As Object, e As EventArgs) Handles DPNM.TextChanged

    End Sub
    ''' <summary>
    ''' Picking another category reloads the names at once, so MTY always matches the list being
    ''' shown.
    ''' </summary>
    Private Sub DPNM_ItemChanged(sender As Object, e As EventArgs) Handles DPNM.ItemChanged
        DPICK()
    End Sub
    ''' <summary>
    ''' The address box is cleared first, so a name with no record leaves it empty rather than
    ''' showing the previous address.
    ''' </summary>
    Private Sub DFIND()
        PNADD.Text = ""
        Dim ROW As DataRow
        Dim CMNG As BindingManagerBase
        Dim SqlCmd As String = "SELECT * FROM MFILE WHERE MNAME=@MNAME AND TYPE=@TYPE"
        Dim DADD As SqlDataAdapter = New SqlDataAdapter(SqlCmd, SQLCNN)
        DADD.SelectCommand.Parameters.AddWithValue("@MNAME", PNM.Text)
        DADD.SelectCommand.Parameters.AddWithValue("@TYPE", MTY)
        Dim DS As New DataSet
        DADD.Fill(DS, "QUERYDATA")
        CMNG = BindingContext(DS, "QUERYDATA")
        ' No row for this name and type: leave with the address blank.
        If CMNG.Count < 1 Then Exit Sub
        CMNG.Position() = 0
        ROW = DS.Tables("QUERYDATA").Rows(CMNG.Position())
        ' Only the first matching row is used; a NULL address also leaves the box blank.
        If IsDBNull(ROW("MADDRESS")) = False Then PNADD.Text = ROW.Item("MADDRESS")
        ROW = Nothing
    End Sub

    Private Sub PNM_TextChanged(sender As Object, e As EventArgs) Handles PNM.TextChanged
    End Sub

    Private Sub PNM_LostFocus(sender As Object, e As EventArgs) Handles PNM.LostFocus
        DFIND()
    End Sub

    Private Sub C1Button1_Click(sender As Object, e As EventArgs) Handles C1Button1.Click
        ' Same mapping as DPICK but without a default, so text matching no entry leaves MTY at its
        ' previous value.
        If DPNM.Text = "Insurance Company" Then MTY = "I"
        If DPNM.Text = "Shipping Line" Then MTY = "S"
        If DPNM.Text = "Agent Port Discharge" Then MTY = "APOD"
        If DPNM.Text = "Clearing Agent" Then MTY = "CA"
        If DPNM.Text = "Agent" Then MTY = "A"
        If DPNM.Text = "L/C Bank" Then MTY = "L"
        If DPNM.Text = "Notify" Then MTY = "N"
        If DPNM.Text = "Consignee" Then MTY = "C"
        If DPNM.Text = "Buyer" Then MTY = "B"
        If DPNM.Text = "Exporter" Then MTY = "E"

        ' A blank name or category stops here before any database work.
        If Len(Trim(PNM.Text)) = 0 Or Len(Trim(DPNM.Text)) = 0 Then Exit Sub
        Dim CMDSTR
        Dim CMDSTR1
        ' Saving deletes any row with the same name and type, then inserts the current values, so
        ' an existing record is replaced and a new one is added.
        CMDSTR = "DELETE FROM MFILE WHERE MNAME=@MNAME AND TYPE=@TYPE"
        CMDSTR1 = "INSERT INTO MFILE ([MNAME],[MADDRESS],[TYPE]) VALUES (@MNAME,@MADDRESS,@TYPE)"

        Dim CMD As SqlCommand = New SqlCommand(CMDSTR, SQLCNN)
        CMD.Parameters.AddWithValue("@MNAME", PNM.Text)
        CMD.Parameters.AddWithValue("@TYPE", MTY)
        Dim CMD1 As SqlCommand = New SqlCommand(CMDSTR1, SQLCNN)
        CMD1.Parameters.AddWithValue("@MNAME", PNM.Text)
        CMD1.Parameters.AddWithValue("@MADDRESS", PNADD.Text)
        CMD1.Parameters.AddWithValue("@TYPE", MTY)
        ' Closing first lets Open run even if the connection was left open.
        If SQLCNN.State = ConnectionState.Open Then SQLCNN.Close()
        SQLCNN.Open()
        Try
            ExecuteTogether(CMD, CMD1)
        Finally
            ' Runs even if a command throws, so the connection is not left open.
            SQLCNN.Close()
        End Try
        Beep()
        ' Reloads the name list so a newly saved name appears.
        DPICK()
        Beep()
        DPNM.Focus()
    End Sub

    Private Sub C1Button3_Click(sender As Object, e As EventArgs) Handles C1Button3.Click
        ' Only Yes continues; any other answer leaves without deleting.
        If (MsgBox("Are you Sure to delete....", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Deletion...")) = MsgBoxResult.Yes Then
        Else
            Exit Sub
        End If
        Dim CMDSTR
        CMDSTR = "DELETE FROM MFILE WHERE MNAME=@MNAME AND TYPE=@TYPE"
        Dim CMD As SqlCommand = New SqlCommand(CMDSTR, SQLCNN)
        CMD.Parameters.AddWithValue("@MNAME", PNM.Text)
        CMD.Parameters.AddWithValue("@TYPE", MTY)
        If SQLCNN.State = ConnectionState.Open Then SQLCNN.Close()
        SQLCNN.Open()
        CMD.ExecuteNonQuery()
        SQLCNN.Close()
        DPICK()
        Beep()
        DPNM.Focus()
        MsgBox("DONE....")
    End Sub

    Private Sub DPNM_LostFocus(sender As Object, e As EventArgs) Handles DPNM.LostFocus
        DPICK()
    End Sub

    ''' <summary>
    ''' Enter does the same lookup as leaving the box, then moves to the address so it can be edited
    ''' and saved.
    ''' </summary>
    Private Sub PNM_KeyDown(sender As Object, e As KeyEventArgs) Handles PNM.KeyDown
        If e.KeyCode = Keys.Enter Then
            DFIND()
            PNADD.Focus()
        End If
    End Sub
End Class
