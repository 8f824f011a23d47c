' Handles two grids and the form's pick-list dropdowns. When the cursor leaves a cell in IGRID,
' the handler fills that row's derived quantity, value and amount cells and then calls GRDTOT. Any
' cell move in CIGRID makes CGRDTOT recount the rows and total column 3. Each picker runs its own
' query through the shared SQLCNN connection and binds the result to one C1 combo; most filter by
' the current company code held in SOFT_CODE. rfsh reloads all the pick lists together.
Imports System.Data
Imports System.Data.SqlClient
Imports C1.Win.C1TrueDBGrid
Imports C1.Win.C1List
Imports C1.Win.C1Input

Partial Public Class EXForm
    Inherits System.Windows.Forms.Form

#Region "INITIALISATION"

    ''' <summary>
    ''' Fires when the cursor leaves a cell, so e.LastCol is the column just edited. The order of
    ''' steps matters: the amount is worked out from column 7 after column 7 is recalculated from
    ''' column 3 below.
    ''' </summary>
    Private Sub IGRID_RowColChange(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.RowColChangeEventArgs) Handles IGRID.RowColChange
        ' The locals are Object, so the arithmetic below is late-bound on whatever the cells hold.
        ' Because ARQTY, DSQTY and AMT start at 0, a target cell gets 0 when either of its inputs
        ' is DBNull.
        Dim BKVAL, AMT As Object
        Dim ARQTY As Object = 0
        AMT = 0
        Dim DSQTY As Object = 0

        ' The row just left gets the results; on the first move there is none, so the current row.
        BKVAL = IGRID.Bookmark
        If e.LastRow >= 0 Then BKVAL = e.LastRow

        ' Leaving column 4 or 5 sets column 6 to column 5 minus column 4. For example, 120 in
        ' column 4 and 150 in column 5 give 30.
        If e.LastCol = 4 Or e.LastCol = 5 Then
            If Not IsDBNull(IGRID.Item(BKVAL, 4)) And Not IsDBNull(IGRID.Item(BKVAL, 5)) Then
                ARQTY = IGRID.Item(BKVAL, 5) - IGRID.Item(BKVAL, 4)
            End If
            IGRID.Item(BKVAL, 6) = ARQTY
        End If

        ' Column 9 is set to column 8 minus column 7 here. Whenever columns 3 and 6 both hold
        ' values, the block below replaces this result with column 3 times column 6 divided by
        ' 1000.
        If e.LastCol = 7 Or e.LastCol = 8 Then
            If Not IsDBNull(IGRID.Item(BKVAL, 7)) And Not IsDBNull(IGRID.Item(BKVAL, 8)) Then
                DSQTY = IGRID.Item(BKVAL, 8) - IGRID.Item(BKVAL, 7)
            End If
            IGRID.Item(BKVAL, 9) = DSQTY
        End If


        ' This and the next two blocks run on every move, whatever column was left. Each value is
        ' column 3 times a quantity divided by 1000. For example, 250 in column 3 and 120 in
        ' column 4 give 30 in column 7.
        If Not IsDBNull(IGRID.Item(BKVAL, 3)) And Not IsDBNull(IGRID.Item(BKVAL, 4)) Then
            IGRID.Item(BKVAL, 7) = ((IGRID.Item(BKVAL, 3) * IGRID.Item(BKVAL, 4)) / 1000)
        End If

        If Not IsDBNull(IGRID.Item(BKVAL, 3)) And Not IsDBNull(IGRID.Item(BKVAL, 5)) Then
            IGRID.Item(BKVAL, 8) = ((IGRID.Item(BKVAL, 3) * IGRID.Item(BKVAL, 5)) / 1000)
        End If

        ' Column 6 may have just been refreshed above, so this uses the new difference. Continuing
        ' the example, 250 × 30 / 1000 = 7.5 in column 9.
        If Not IsDBNull(IGRID.Item(BKVAL, 3)) And Not IsDBNull(IGRID.Item(BKVAL, 6)) Then
            IGRID.Item(BKVAL, 9) = ((IGRID.Item(BKVAL, 3) * IGRID.Item(BKVAL, 6)) / 1000)
        End If

        ' Columns 3 and 4 are included because they feed column 7, which has just been recomputed.
        ' For example, 30 in column 7 times 12 in column 10 puts 360 in column 11.
        If e.LastCol = 3 Or e.LastCol = 4 Or e.LastCol = 7 Or e.LastCol = 10 Then
            If Not IsDBNull(IGRID.Item(BKVAL, 7)) And Not IsDBNull(IGRID.Item(BKVAL, 10)) Then
                AMT = IGRID.Item(BKVAL, 7) * IGRID.Item(BKVAL, 10)
            End If
            IGRID.Item(BKVAL, 11) = AMT
        End If

        ' Runs after this row's cells are written, so it sees the updated values.
        GRDTOT()
    End Sub

    Private Sub C1DockingTabPage4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1DockingTabPage4.Click
    End Sub

    Private Sub CIGRID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CIGRID.Click

    End Sub


    ''' <summary>
    ''' Column 3 is shown as a whole number. Val reads the leading digits of the text and gives 0
    ''' for empty or non-numeric text, so "1234.6" displays as 1235 and a blank cell displays as 0.
    ''' </summary>
    Private Sub CIGRID_FormatText(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.FormatTextEventArgs) Handles CIGRID.FormatText
        If e.ColIndex = 3 Then
            e.Value = Format(Val(e.Value), "############0")
        End If

    End Sub

    ''' <summary>
    ''' Walks every row of CIGRID. It counts rows whose column 1 has non-blank text and adds up
    ''' column 3 for rows whose column 1 is not DBNull. It writes the sum to the column 3 footer and
    ''' the count to EX_NOCT.
    ''' </summary>
    Private Sub CGRDTOT()
        ' If a statement fails, for example adding non-numeric text in column 3, it is skipped and
        ' the loop continues, so that value is left out of the total.
        On Error Resume Next
        Dim ROWCNT As Object
        Dim MLEN As Object = 0
        Dim IQTY As Object = 0

        ' With no rows the loop does not run, and the footer and EX_NOCT both show 0.
        For ROWCNT = 0 To CIGRID.RowCount - 1

            If Not IsDBNull(CIGRID.Item(ROWCNT, 1)) Then
                ' A row whose column 1 is only spaces is not counted, but its column 3 is still
                ' added, because the sum checks only for DBNull.
                If Len(Trim(CIGRID.Item(ROWCNT, 1))) <> 0 Then IQTY = IQTY + 1

                If Not IsDBNull(CIGRID.Item(ROWCNT, 3)) Then
                    MLEN = MLEN + CIGRID.Item(ROWCNT, 3)
                End If
            End If
        Next

        ' The total is formatted with no decimals, matching the cell format set in
        ' CIGRID_FormatText.
        CIGRID.Columns.Item(3).FooterText = Format(MLEN, "###########0")
        EX_NOCT.Value = IQTY
        CIGRID.Refresh()
    End Sub
    ''' <summary>
    ''' Pressing Enter in column 4 moves to column 0 of the next row, giving row-by-row entry.
    ''' Pressing Tab leaves the grid for the fourth docking tab page and puts focus on EX_PCBY.
    ''' </summary>
    Private Sub CIGRID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CIGRID.KeyDown
        If e.KeyCode = Keys.Enter And CIGRID.Col = 4 Then
            CIGRID.Bookmark = CIGRID.Bookmark + 1
            CIGRID.Col = 0
        End If

        If e.KeyCode = Keys.Tab Then
            C1DockingTab1.SelectedIndex = 3
            EX_PCBY.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Totals are refreshed on every cell or row move, so the footer and EX_NOCT follow edits as
    ''' the user goes.
    ''' </summary>
    Private Sub CIGRID_RowColChange(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.RowColChangeEventArgs) Handles CIGRID.RowColChange
        CGRDTOT()
    End Sub

    ''' <summary>
    ''' Loads the invoice series codes and names for the current company into EXSC. The company code
    ''' is passed as a string parameter, not pasted into the SQL text.
    ''' </summary>
    Private Sub SERPICK()
        Dim strSQL As String = "SELECT CODE,NAME FROM SERMAST WHERE TYPE='INVOICE' AND SER_COMPCODE=@COMPCODE ORDER BY CODE"
        ' SqlDataAdapter.Fill opens the connection if it is closed and closes it again afterwards,
        ' so this works whether SQLCNN is open or not.
        Dim adp As New SqlDataAdapter(strSQL, SQLCNN)
        adp.SelectCommand.Parameters.AddWithValue("@COMPCODE", Convert.ToString(SOFT_CODE))
        Dim ds As New DataSet
        Call adp.Fill(ds, "SERMAST")
        ' DataMember must match the table name given to Fill ("SERMAST"), or the combo binds to
        ' nothing. Each DataField ties a combo column to a query column.
        With EXSC
            .DataSource = ds
            .DataMember = "SERMAST"
            .EmptyRows = True
            .Columns(0).Caption = "Series"
            .Columns(1).Caption = "Series Name"
            .Splits(0).DisplayColumns(0).Width = 100
            .Splits(0).DisplayColumns(1).Width = 200
            .Columns(0).DataField = "CODE"
            .Columns(1).DataField = "NAME"
            .EmptyRows = True
            .DropDownWidth = 350
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True
        End With
    End Sub

    ''' <summary>
    ''' Lists the names and addresses of MFILE entries of type 'E' in EXNAM. Unlike most pickers
    ''' here, this query has no company filter. The wide drop-down fits the two columns (400 + 300).
    ''' </summary>
    Private Sub exPICK()
        Dim strSQL As String = "SELECT MNAME,MADDRESS FROM MFILE WHERE TYPE='E' ORDER BY MNAME"
        Dim adp As New SqlDataAdapter(strSQL, SQLCNN)
        Dim ds As New DataSet
        Call adp.Fill(ds, "MFILE")
        With EXNAM
            .DataSource = ds
            .DataMember = "MFILE"
            .EmptyRows = True
            .Columns(0).Caption = "NAME"
            .Columns(1).Caption = "Address"
            .Splits(0).DisplayColumns(0).Width = 400
            .Splits(0).DisplayColumns(1).Width = 300
            .Columns(0).DataField = "MNAME"
            .Columns(1).DataField = "MADDRESS"
            .EmptyRows = True
            .DropDownWidth = 700
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True
            .Height = 25
        End With
    End Sub

    ''' <summary>
    ''' Same as exPICK but for MFILE type 'C', bound to EX_CONSI. The control height is not set
    ''' here.
    ''' </summary>
    Private Sub COPICK()
        Dim strSQL As String = "SELECT MNAME,MADDRESS FROM MFILE WHERE TYPE='C' ORDER BY MNAME"
        Dim adp As New SqlDataAdapter(strSQL, SQLCNN)
        Dim ds As New DataSet
        Call adp.Fill(ds, "MFILE")
        With EX_CONSI
            .DataSource = ds
            .DataMember = "MFILE"
            .EmptyRows = True
            .Columns(0).Caption = "NAME"
            .Columns(1).Caption = "Address"
            .Splits(0).DisplayColumns(0).Width = 400
            .Splits(0).DisplayColumns(1).Width = 300
            .Columns(0).DataField = "MNAME"
            .Columns(1).DataField = "MADDRESS"
            .EmptyRows = True
            .DropDownWidth = 700
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True
        End With
    End Sub

    ''' <summary>
    ''' Each call runs its own query and rebinds its combo to a new DataSet, so a refresh costs one
    ''' database round trip per list. The order of calls does not matter, because no picker reads
    ''' another's results.
    ''' </summary>
    Private Sub rfsh()
        Call SERPICK()
        Call exPICK()
        Call COPICK()
        Call buPICK()
        Call nOPICK()
        Call BNKPICK()
        Call AGPICK()
        Call INSPICK()
        Call SHPPICK()
        Call APODPICK()
        Call CAGPICK()
        Call PCYPICK()
        Call VFPICK()
        Call PODPICK()
        Call COOPICK()
        Call PORPICK()
        Call POLPICK()
        Call FDPICK()
        Call CFDPICK()
        Call LCBPICK()
        Call ERNPICK()
        Call INPICK()
        Call PINOPICK()
        Call CURPICK()
        Call SHMPICK()
        Call LCWPICK()
        Call IPOLPICK()
        Call PKMPICK()
    End Sub

    ''' <summary>
    ''' Lists the distinct pack modes already saved on this company's export records, so the combo
    ''' offers values typed before. On SQL Server, DISTINCT keeps one NULL row and ORDER BY puts it
    ''' first.
    ''' </summary>
    Private Sub PKMPICK()
        Dim strSQL As String = "SELECT DISTINCT PACK_MODE FROM EXPORT_MAIN WHERE EXPORT_COMP_CODE=@COMPCODE ORDER BY PACK_MODE"
        Dim adp As New SqlDataAdapter(strSQL, SQLCNN)
        adp.SelectCommand.Parameters.AddWithValue("@COMPCODE", Convert.ToString(SOFT_CODE))
        Dim ds As New DataSet

        ' The table name "QUERYDATA" is the one DataMember refers to below. Every single-column
        ' picker from here on uses the same name in its own DataSet.
        Call adp.Fill(ds, "QUERYDATA")
        With EX_PKMOD
            .DataSource = ds
            .DataMember = "QUERYDATA"
            .EmptyRows = True
            .Splits(0).DisplayColumns(0).Width = 150
            .Columns(0).DataField = "PACK_MODE"
            .EmptyRows = True
            .DropDownWidth = 300
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True
        End With
    End Sub

    ''' <summary>
    ''' Same pattern as PKMPICK for insurance policy numbers, bound to EX_POLNO.
    ''' </summary>
    Private Sub IPOLPICK()
        Dim strSQL As String = "SELECT DISTINCT INS_POL_NO FROM EXPORT_MAIN WHERE EXPORT_COMP_CODE=@COMPCODE ORDER BY INS_POL_NO"
        Dim adp As New SqlDataAdapter(strSQL, SQLCNN)
        adp.SelectCommand.Parameters.AddWithValue("@COMPCODE", Convert.ToString(SOFT_CODE))
        Dim ds As New DataSet

        Call adp.Fill(ds, "QUERYDATA")
        With EX_POLNO
            .DataSource = ds
            .DataMember = "QUERYDATA"
            .EmptyRows = True
            .Splits(0).DisplayColumns(0).Width = 150
            .Columns(0).DataField = "INS_POL_NO"
            .EmptyRows = True
            .DropDownWidth = 300
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True
        End With
    End Sub

    ''' <summary>
    ''' Offers the LC weight texts used before, bound to EX_LCW.
    ''' </summary>
    Private Sub LCWPICK()
        Dim strSQL As String = "SELECT DISTINCT LC_WEIGHT_TEXT FROM EXPORT_MAIN WHERE EXPORT_COMP_CODE=@COMPCODE ORDER BY LC_WEIGHT_TEXT"
        Dim adp As New SqlDataAdapter(strSQL, SQLCNN)
        adp.SelectCommand.Parameters.AddWithValue("@COMPCODE", Convert.ToString(SOFT_CODE))
        Dim ds As New DataSet

        Call adp.Fill(ds, "QUERYDATA")
        With EX_LCW
            .DataSource = ds
            .DataMember = "QUERYDATA"
            .EmptyRows = True
            .Splits(0).DisplayColumns(0).Width = 150
            .Columns(0).DataField = "LC_WEIGHT_TEXT"
            .EmptyRows = True
            .DropDownWidth = 300
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True
        End With
    End Sub

    ''' <summary>
    ''' Offers the shipping marks used before, bound to EX_SHIPM.
    ''' </summary>
    Private Sub SHMPICK()
        Dim strSQL As String = "SELECT DISTINCT SHIP_MARK FROM EXPORT_MAIN WHERE EXPORT_COMP_CODE=@COMPCODE ORDER BY SHIP_MARK"
        Dim adp As New SqlDataAdapter(strSQL, SQLCNN)
        adp.SelectCommand.Parameters.AddWithValue("@COMPCODE", Convert.ToString(SOFT_CODE))
        Dim ds As New DataSet

        Call adp.Fill(ds, "QUERYDATA")
        With EX_SHIPM
            .DataSource = ds
            .DataMember = "QUERYDATA"
            .EmptyRows = True
            .Splits(0).DisplayColumns(0).Width = 150
            .Columns(0).DataField = "SHIP_MARK"
            .EmptyRows = True
            .DropDownWidth = 300
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True
        End With
    End Sub

    ''' <summary>
    ''' Offers the currency types used before, bound to EX_CUR.
    ''' </summary>
    Private Sub CURPICK()
        Dim strSQL As String = "SELECT DISTINCT CURRENCY_TYPE FROM EXPORT_MAIN WHERE EXPORT_COMP_CODE=@COMPCODE ORDER BY CURRENCY_TYPE"
        Dim adp As New SqlDataAdapter(strSQL, SQLCNN)
        adp.SelectCommand.Parameters.AddWithValue("@COMPCODE", Convert.ToString(SOFT_CODE))
        Dim ds As New DataSet

        Call adp.Fill(ds, "QUERYDATA")
        With EX_CUR
            .DataSource = ds
            .DataMember = "QUERYDATA"
            .EmptyRows = True
            .Splits(0).DisplayColumns(0).Width = 150
            .Columns(0).DataField = "CURRENCY_TYPE"
            .EmptyRows = True
            .DropDownWidth = 300
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True
        End With
    End Sub

    ''' <summary>
    ''' Unlike its neighbours, this reads PI_MAIN, filtered by PI_COMP_CODE. It lists the distinct
    ''' PI_MAINBIL values for the company in EX_PINO.
    ''' </summary>
    Private Sub PINOPICK()
        Dim strSQL As String = "SELECT DISTINCT PI_MAINBIL FROM PI_MAIN WHERE PI_COMP_CODE=@COMPCODE ORDER BY PI_MAINBIL"
        Dim adp As New SqlDataAdapter(strSQL, SQLCNN)
        adp.SelectCommand.Parameters.AddWithValue("@COMPCODE", Convert.ToString(SOFT_CODE))
        Dim ds As New DataSet

        Call adp.Fill(ds, "QUERYDATA")
        With EX_PINO
            .DataSource = ds
            .DataMember = "QUERYDATA"
            .EmptyRows = True
            .Splits(0).DisplayColumns(0).Width = 150
            .Columns(0).DataField = "PI_MAINBIL"
            .EmptyRows = True
            .DropDownWidth = 300
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True
        End With
    End Sub

    ''' <summary>
    ''' Lists the invoice numbers already on export records in EX_INVNO. Here the display column is
    ''' 300 wide, the full drop-down width, while the pickers above use 150.
    ''' </summary>
    Private Sub INPICK()
        Dim strSQL As String = "SELECT DISTINCT INV_NO FROM EXPORT_MAIN WHERE EXPORT_COMP_CODE=@COMPCODE ORDER BY INV_NO"
        Dim adp As New SqlDataAdapter(strSQL, SQLCNN)
        adp.SelectCommand.Parameters.AddWithValue("@COMPCODE", Convert.ToString(SOFT_CODE))
        Dim ds As New DataSet

        Call adp.Fill(ds, "QUERYDATA")
        With EX_INVNO
            .DataSource = ds
            .DataMember = "QUERYDATA"
            .EmptyRows = True
            .Splits(0).DisplayColumns(0).Width = 300
            .Columns(0).DataField = "INV_NO"
            .EmptyRows = True
            .DropDownWidth = 300
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True
        End With
    End Sub

    ''' <summary>
    ''' Offers the exporter references used before, bound to EX_REFNO.
    ''' </summary>
    Private Sub ERNPICK()
        Dim strSQL As String = "SELECT DISTINCT EXPORTER_REF FROM EXPORT_MAIN WHERE EXPORT_COMP_CODE=@COMPCODE ORDER BY EXPORTER_REF"
        Dim adp As New SqlDataAdapter(strSQL, SQLCNN)
        adp.SelectCommand.Parameters.AddWithValue("@COMPCODE", Convert.ToString(SOFT_CODE))
        Dim ds As New DataSet

        Call adp.Fill(ds, "QUERYDATA")
        With EX_REFNO
            .DataSource = ds
            .DataMember = "QUERYDATA"
            .EmptyRows = True
            .Splits(0).DisplayColumns(0).Width = 300
            .Columns(0).DataField = "EXPORTER_REF"
            .EmptyRows = True
            .DropDownWidth = 300
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True
        End With
    End Sub

    ''' <summary>
    ''' Fills EX_BON from LC_ORDER_NO. The combo's name and the column's name differ, so the binding
    ''' is set here.
    ''' </summary>
    Private Sub LCBPICK()
        Dim strSQL As String = "SELECT DISTINCT LC_ORDER_NO FROM EXPORT_MAIN WHERE EXPORT_COMP_CODE=@COMPCODE ORDER BY LC_ORDER_NO"
        Dim adp As New SqlDataAdapter(strSQL, SQLCNN)
        adp.SelectCommand.Parameters.AddWithValue("@COMPCODE", Convert.ToString(SOFT_CODE))
        Dim ds As New DataSet

        Call adp.Fill(ds, "QUERYDATA")
        With EX_BON
            .DataSource = ds
            .DataMember = "QUERYDATA"
            .EmptyRows = True
            .Splits(0).DisplayColumns(0).Width = 300
            .Columns(0).DataField = "LC_ORDER_NO"
            .EmptyRows = True
            .DropDownWidth = 300
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True
        End With
    End Sub

    ''' <summary>
    ''' Reads the FINAL_DEST column into EX_COFD. This is a different column from the
    ''' FINAL_DESTINATION that FDPICK loads into EX_FDEST.
    ''' </summary>
    Private Sub CFDPICK()
        Dim strSQL As String = "SELECT DISTINCT FINAL_DEST FROM EXPORT_MAIN WHERE EXPORT_COMP_CODE=@COMPCODE ORDER BY FINAL_DEST"
        Dim adp As New SqlDataAdapter(strSQL, SQLCNN)
        adp.SelectCommand.Parameters.AddWithValue("@COMPCODE", Convert.ToString(SOFT_CODE))
        Dim ds As New DataSet

        Call adp.Fill(ds, "QUERYDATA")
        With EX_COFD
            .DataSource = ds
            .DataMember = "QUERYDATA"
            .EmptyRows = True
            .Splits(0).DisplayColumns(0).Width = 300
            .Columns(0).DataField = "FINAL_DEST"
            .EmptyRows = True
            .DropDownWidth = 300
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True
        End With
    End Sub

    ''' <summary>
    ''' Reads FINAL_DESTINATION into EX_FDEST, kept separate from CFDPICK's FINAL_DEST list.
    ''' </summary>
    Private Sub FDPICK()
        Dim strSQL As String = "SELECT DISTINCT FINAL_DESTINATION FROM EXPORT_MAIN WHERE EXPORT_COMP_CODE=@COMPCODE ORDER BY FINAL_DESTINATION"
        Dim adp As New SqlDataAdapter(strSQL, SQLCNN)
        adp.SelectCommand.Parameters.AddWithValue("@COMPCODE", Convert.ToString(SOFT_CODE))
        Dim ds As New DataSet

        Call adp.Fill(ds, "QUERYDATA")
        With EX_FDEST
            .DataSource = ds
            .DataMember = "QUERYDATA"
            .EmptyRows = True
            .Splits(0).DisplayColumns(0).Width = 300
            .Columns(0).DataField = "FINAL_DESTINATION"
            .EmptyRows = True
            .DropDownWidth = 300
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True
        End With
    End Sub

    ''' <summary>
    ''' Offers the ports of loading used before, bound to EX_POLD.
    ''' </summary>
    Private Sub POLPICK()
        Dim strSQL As String = "SELECT DISTINCT PORT_OF_LOADING FROM EXPORT_MAIN WHERE EXPORT_COMP_CODE=@COMPCODE ORDER BY PORT_OF_LOADING"
        Dim adp As New SqlDataAdapter(strSQL, SQLCNN)
        adp.SelectCommand.Parameters.AddWithValue("@COMPCODE", Convert.ToString(SOFT_CODE))
        Dim ds As New DataSet

        Call adp.Fill(ds, "QUERYDATA")
        With EX_POLD
            .DataSource = ds
            .DataMember = "QUERYDATA"
            .EmptyRows = True
            .Splits(0).DisplayColumns(0).Width = 300
            .Columns(0).DataField = "PORT_OF_LOADING"
            .EmptyRows = True
            .DropDownWidth = 300
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True
        End With
    End Sub

    ''' <summary>
    ''' Offers the places of receipt used before, bound to EX_PORBP.
    ''' </summary>
    Private Sub PORPICK()
        Dim strSQL As String = "SELECT DISTINCT PLACE_OF_RCPT FROM EXPORT_MAIN WHERE EXPORT_COMP_CODE=@COMPCODE ORDER BY PLACE_OF_RCPT"
        Dim adp As New SqlDataAdapter(strSQL, SQLCNN)
        adp.SelectCommand.Parameters.AddWithValue("@COMPCODE", Convert.ToString(SOFT_CODE))
        Dim ds As New DataSet

        Call adp.Fill(ds, "QUERYDATA")
        With EX_PORBP
            .DataSource = ds
            .DataMember = "QUERYDATA"
            .EmptyRows = True
            .Splits(0).DisplayColumns(0).Width = 300
            .Columns(0).DataField = "PLACE_OF_RCPT"
            .EmptyRows = True
            .DropDownWidth = 300
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True
        End With
    End Sub

    ''' <summary>
    ''' Offers the countries of origin used before, bound to EX_COOG. Like the other EXPORT_MAIN
    ''' pickers, it shows only values saved for the current company.
    ''' </summary>
    Private Sub COOPICK()
        Dim strSQL As String = "SELECT DISTINCT COUNTRY_OF_ORIGIN FROM EXPORT_MAIN WHERE EXPORT_COMP_CODE=@COMPCODE ORDER BY COUNTRY_OF_ORIGIN"
        Dim adp As New SqlDataAdapter(strSQL, SQLCNN)
        adp.SelectCommand.Parameters.AddWithValue("@COMPCODE", Convert.ToString(SOFT_CODE))
        Dim ds As New DataSet

        Call adp.Fill(ds, "QUERYDATA")
        With EX_COOG
            .DataSource = ds
            .DataMember = "QUERYDATA"
            .EmptyRows = True
            .Splits(0).DisplayColumns(0).Width = 300
            .Columns(0).DataField = "COUNTRY_OF_ORIGIN"
            .EmptyRows = True
            .DropDownWidth = 300
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True
        End With
    End Sub
#End Region


End Class
