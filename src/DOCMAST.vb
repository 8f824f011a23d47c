''' <summary>
''' Maintains the DMAST table, where each document name maps to a print name and a file name. On
''' load, the form lists the files in the DOC folder under the startup path as file-name choices,
''' loads existing records into the DNM combo through DPICK, and fills DPNM with fixed entries. When
''' DNM loses focus, DFIND copies the matching record's print name and file name into the other two
''' fields. Save and Delete both act on the record whose name is in DNM, then call DPICK so the
''' combo shows the new table contents.
''' </summary>
Public Class DOCMAST

    Private Sub DOCMAST_Load(sender As Object, e As EventArgs) Handles Me.Load
        CHQNAME = Application.StartupPath & "\DOC\"
        Dim DirToScan As New IO.DirectoryInfo(CHQNAME)
        Dim FileList As IO.FileInfo() = DirToScan.GetFiles()

        Dim X As Object
        With DFLNM
            .DataMode = C1.Win.C1List.DataModeEnum.AddItem
            For Each File As IO.FileInfo In FileList
                ' The pattern matches only names that contain a dot, so files without an extension
                ' are left out of the list.
                If File.Name Like "*.*" Then
                    X = File.Name
                    ' Drops the extension, so "INV01.rpt" lists as "INV01".
                    X = IO.Path.GetFileNameWithoutExtension(X.ToString)
                    DFLNM.AddItem(X)
                End If
            Next
            .ColumnHeaders = False
            .ColumnWidth = 200
        End With
      
        ' Runs before DPNM is filled, so the DNM combo already holds every DMAST record when the
        ' form first shows.
        DPICK()
        With DPNM
            .DataMode = C1.Win.C1List.DataModeEnum.AddItem
            .AddItem("Invoice")
            .AddItem("Packing List")
            .AddItem("Letter")
            .AddItem("Other")
            .AddItem("Recent Use")
            .ColumnHeaders = False
            ' Starts on the last fixed entry rather than leaving the field blank.
            .Text = "Recent Use"
            .ComboStyle = C1.Win.C1List.ComboStyleEnum.DropdownList
            .ColumnWidth = 150
        End With

    End Sub

    Private Sub DPICK()
        ' Each call builds a fresh DataSet, so rebinding after a save or delete drops any stale
        ' rows.
        Dim SQL As String = "SELECT * FROM DMAST ORDER BY DOC_NAME"
        Dim DACM As New SqlClient.SqlDataAdapter(SQL, SQLCNN)
        Dim DSCM As New DataSet
        DACM.Fill(DSCM, "QUERYDATA")

        With DNM
            .DataSource = DSCM
            .DataMember = "QUERYDATA"
            .EmptyRows = True

            .Columns(0).Caption = "Document Name"
            .Columns(1).Caption = "Print Name"
            .Columns(2).Caption = "File Name"

            .Splits(0).DisplayColumns(0).Width = 200
            .Splits(0).DisplayColumns(1).Width = 200
            .Splits(0).DisplayColumns(2).Width = 100

            .Columns(0).DataField = "DOC_NAME"
            .Columns(1).DataField = "DOC_PRINTNAME"
            .Columns(2).DataField = "DOC_FILENAME"

            .EmptyRows = True

            ' The three column widths add up to 500, so the drop-down is wide enough to show all
            ' of them.
            .DropDownWidth = 550
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True

        End With


    End Sub

    Private Sub DNM_LostFocus(sender As Object, e As EventArgs) Handles DNM.LostFocus

        DFIND()

    End Sub

    Private Sub DFIND()
        Dim BMD As BindingManagerBase
        ' Clearing both fields first means a name with no matching record leaves them blank rather
        ' than holding the last lookup.
        DPNM.Text = ""
        DFLNM.Text = ""

        Dim SQL As String = "SELECT * FROM DMAST WHERE DOC_NAME=@DOC_NAME"
        Dim DACM As New SqlClient.SqlDataAdapter(SQL, SQLCNN)
        DACM.SelectCommand.Parameters.AddWithValue("@DOC_NAME", DNM.Text)
        Dim DSCM As New DataSet
        DACM.Fill(DSCM, "QUERYDATA")
        BMD = Me.BindingContext(DSCM, "QUERYDATA")

        If BMD.Count >= 1 Then
            BMD.Position = 1
            Dim DRW As DataRow = DSCM.Tables("QUERYDATA").Rows(BMD.Position)

            DPNM.Text = DRW("DOC_PRINTNAME")
            DFLNM.Text = DRW("DOC_FILENAME")

            DRW = Nothing

        End If

    End Sub

    Private Sub C1Button2_Click(sender As Object, e As EventArgs) Handles C1Button2.Click
        ' The style value 36 is the Yes/No buttons plus the question icon, so only Yes goes on to
        ' delete.
        If MsgBox("Are you Sure to delete....", 36, "Deletion...") = vbYes Then
            Dim SQLSTR As Object = "DELETE FROM DMAST WHERE DOC_NAME=@DOC_NAME"
            Dim SQLUPDATECOMD As New SqlClient.SqlCommand(SQLSTR, SQLCNN)
            SQLUPDATECOMD.Parameters.AddWithValue("@DOC_NAME", DNM.Text)
            ' Opening a connection that is already open throws, so it is closed first if needed.
            If SQLCNN.State = ConnectionState.Open Then SQLCNN.Close()
            SQLCNN.Open()
            SQLUPDATECOMD.ExecuteNonQuery()
            SQLCNN.Close()
            DPICK()
            Beep()
            DNM.Focus()
            MsgBox("DONE....")
        End If

    End Sub

    Private Sub C1Button1_Click(sender As Object, e As EventArgs) Handles C1Button1.Click
        ' A blank or whitespace-only name returns at once, so nothing is deleted or inserted.
        If Len(Trim(DNM.Text)) = 0 Then Exit Sub
        Dim SQLSTR As Object = "DELETE FROM DMAST WHERE DOC_NAME=@DOC_NAME"
        Dim SQLINS As Object = "INSERT INTO DMAST ([DOC_NAME],[DOC_PRINTNAME],[DOC_FILENAME]) VALUES (@DOC_NAME,@DOC_PRINTNAME,@DOC_FILENAME)"
        Dim SQLUPDATECOMD As New SqlClient.SqlCommand(SQLSTR, SQLCNN)
        SQLUPDATECOMD.Parameters.AddWithValue("@DOC_NAME", DNM.Text)
        Dim SQLINSERTCMD As New SqlClient.SqlCommand(SQLINS, SQLCNN)
        SQLINSERTCMD.Parameters.AddWithValue("@DOC_NAME", DNM.Text)
        SQLINSERTCMD.Parameters.AddWithValue("@DOC_PRINTNAME", DPNM.Text)
        SQLINSERTCMD.Parameters.AddWithValue("@DOC_FILENAME", DFLNM.Text)
        If SQLCNN.State = ConnectionState.Open Then SQLCNN.Close()
        SQLCNN.Open()
        ' The save deletes any record with this name and then inserts the new values, so one name
        ' never gets two records.
        ExecuteTogether(SQLUPDATECOMD, SQLINSERTCMD)
        SQLCNN.Close()
        Beep()
        DPICK()
        Beep()
        DNM.Focus()

    End Sub

    Private Sub DNM_TextChanged(sender As Object, e As EventArgs) Handles DNM.TextChanged

    End Sub
End Class
