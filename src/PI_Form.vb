' Keeps invoices made of a header (exporter, consignee, payment terms, port, heading, units,
' remarks) and up to 100 item lines in a 100-row grid. They are stored in PI_MAIN and PI_TRAN
' under a company code, series and number. On load the grid is built and blanked and every
' dropdown is filled from SQL Server through SQLCNN. Focus then moves from field to field: leaving
' the series proposes the next free number, and leaving the number loads any invoice already saved
' under it. Leaving a name dropdown copies the stored address through the shared fields NAMQ, TYPQ
' and COLQ. Saving deletes and rewrites the invoice in one transaction and then adds new names to
' MFILE; printing copies the saved invoice into EMS_PI over the OLE DB connection CNNREPX.
Imports System.Data.sqlclient
Imports System.Data.OleDb
Imports System.Math
Public Class PI_Form
    ''' <summary>
    ''' Declared without a type, so each is Object. NAMQ and TYPQ carry the name and MFILE type that
    ''' FIpick looks up. COLQ is 1 after EXNAM gains focus and 2 after CONSINAM does, and it tells
    ''' FIpick which address box to fill.
    ''' </summary>
    Dim NAMQ, TYPQ, COLQ
    ''' <summary>
    ''' Builds seven grid columns by index: 0 serial, 1 description, 2 brand, 3 quantity, 4 rate, 5
    ''' amount, and 6 a narrow blank column that the Enter handler uses to jump to the next row. The
    ''' order matters: columns must exist before captions and widths are set, and the 100 rows from
    ''' AddRows must exist before GRIDBLANK writes into them by index.
    ''' </summary>
    Private Sub PI_Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = MDIMAIN
        RCVD.Value = Today
        PIGRID.Columns.Add(New C1.Win.C1TrueDBGrid.C1DataColumn(0, GetType(Integer)))
        PIGRID.Columns.Add(New C1.Win.C1TrueDBGrid.C1DataColumn(1, GetType(String)))
        PIGRID.Columns.Add(New C1.Win.C1TrueDBGrid.C1DataColumn(2, GetType(String)))
        PIGRID.Columns.Add(New C1.Win.C1TrueDBGrid.C1DataColumn(3, GetType(Double)))
        PIGRID.Columns.Add(New C1.Win.C1TrueDBGrid.C1DataColumn(4, GetType(Double)))
        PIGRID.Columns.Add(New C1.Win.C1TrueDBGrid.C1DataColumn(5, GetType(Double)))
        PIGRID.Columns.Add(New C1.Win.C1TrueDBGrid.C1DataColumn(6, GetType(String)))
        With PIGRID.Splits(0)
            '''''HEADER CAPTION
            .ColumnCaptionHeight = 30
            '''''FETCHING COLUMNS TO DISPLAY
            ''''' 0
            .DisplayColumns(0).DataColumn.Caption = "SR."
            '''''COL 1
            .DisplayColumns(1).DataColumn.Caption = "Description"
            '''''COL 2
            .DisplayColumns(2).DataColumn.Caption = "Brand"
            '''''COL 3
            .DisplayColumns(3).DataColumn.Caption = "Qty."
            '''''COL 4
            .DisplayColumns(4).DataColumn.Caption = "Rate"
            '''''COL 5
            .DisplayColumns(5).DataColumn.Caption = "Amount"
            '''''COL 6
            .DisplayColumns(6).DataColumn.Caption = " "
            '''''COLUMN WIDTH
            .DisplayColumns(0).Width = 25
            .DisplayColumns(1).Width = 300
            .DisplayColumns(2).Width = 150
            .DisplayColumns(3).Width = 60
            .DisplayColumns(4).Width = 60
            .DisplayColumns(5).Width = 100
            .DisplayColumns(6).Width = 10
        End With
        ' Called before AddRows so that the 100 rows GRIDBLANK and the save loop address by row
        ' index exist.
        PIGRID.SetDataBinding()
        PIGRID.AddRows(100)
        PIGRID.RowHeight = 20
        ' One 10-point font in the grid's own family is shared by all seven display columns,
        ' indexes 0 to 6.
        Dim GRIDFONT As New Font(PIGRID.Font.FontFamily, 10)
        Dim zz As Integer
        For zz = 0 To 6
            PIGRID.Splits(0).DisplayColumns(zz).Style.Font = GRIDFONT
        Next
        '''''COL 3
        PIGRID.Columns(3).NumberFormat = "FormatText Event"
        ''''' COL 4
        PIGRID.Columns(4).NumberFormat = "FormatText Event"
        ''''' COL 5
        PIGRID.Columns(5).NumberFormat = "FormatText Event"
        '''''LOCK CERTAIN COL
        PIGRID.Splits(0).DisplayColumns(0).Locked = True
        PIGRID.Splits(0).DisplayColumns(0).Style.BackColor = Color.Cyan
        PIGRID.Splits(0).ColumnCaptionHeight = 40
        ' Footers are turned on so that GRDTOT can show the quantity and amount sums under columns
        ' 3 and 5, with the TOTAL= label under column 2 beside them.
        PIGRID.ColumnFooters = True
        PIGRID.Columns(2).FooterText = "TOTAL="
        PIGRID.Refresh()
        ' GRIDBLANK empties HNM along with the other header boxes, so the default units, currency
        ' and heading are assigned only after it and after RFSH has bound the dropdowns.
        GRIDBLANK()
        RFSH()
        QIN.Text = "M.T"
        RIN.Text = "USD"
        HNM.Text = "PERFORMA INVOICE"
        Me.WindowState = FormWindowState.Normal
        Me.WindowState = FormWindowState.Maximized
    End Sub
    ''' <summary>
    ''' Resets all 100 rows. Column 0 gets the serial 1 to 100, the text columns become empty
    ''' strings and the number columns 0, so the save loop sees no description and skips the row. It
    ''' also clears the exporter, consignee, terms, port, heading and remarks boxes, but leaves the
    ''' series, number, date, QIN and RIN as they are.
    ''' </summary>
    Private Sub GRIDBLANK()
        Dim xcc As Integer
        For xcc = 0 To 99
            PIGRID.Item(xcc, 0) = xcc + 1
            PIGRID.Item(xcc, 1) = ""
            PIGRID.Item(xcc, 2) = ""
            PIGRID.Item(xcc, 3) = 0
            PIGRID.Item(xcc, 4) = 0
            PIGRID.Item(xcc, 5) = 0
            PIGRID.Item(xcc, 6) = ""
        Next
        ' Puts the current cell back on the first row, column 0, ready for new entry.
        PIGRID.MoveFirst()
        PIGRID.Col = 0
        EXNAM.Text = ""
        EXADD.Text = ""
        CONSINAM.Text = ""
        CONSIADD.Text = ""
        PMTT.Text = ""
        pod.Text = ""
        HNM.Text = ""
        amsg.Text = ""
    End Sub
    ''' <summary>
    ''' Sums quantity (column 3) and amount (column 5) over every grid row, skipping nulls, and
    ''' shows the sums as footers; rates are not totalled. Under On Error Resume Next, a cell that
    ''' cannot be added is passed over and the loop carries on. The quantity format keeps two to
    ''' five decimals, so 12.5 shows as 12.50 and 2.12345 stays 2.12345; the amount always shows
    ''' two.
    ''' </summary>
    Private Sub GRDTOT()
        On Error Resume Next
        Dim Brow, rt, ro As Object
        rt = 0
        ro = 0
        For Brow = 0 To PIGRID.RowCount - 1
            If Not (IsDBNull(PIGRID.Item(Brow, 3))) Then
                rt = rt + PIGRID.Item(Brow, 3)
            End If
            If Not (IsDBNull(PIGRID.Item(Brow, 5))) Then
                ro = ro + PIGRID.Item(Brow, 5)
            End If
        Next
        PIGRID.Columns(3).FooterText = Format(rt, "###########0.00###")
        PIGRID.Columns(5).FooterText = Format(ro, "###########0.00")
        PIGRID.Refresh()
    End Sub
    ''' <summary>
    ''' Fills the series dropdown with the codes of SERMAST rows of type PERFORMA INVOICE for the
    ''' current company code, in code order. A new DataSet is made on each call, so calling RFSH
    ''' again replaces the list instead of adding to it.
    ''' </summary>
    Private Sub SERPICK()
        Dim comm As String = "SELECT CODE,NAME FROM SERMAST WHERE TYPE='PERFORMA INVOICE' AND SER_COMPCODE=@COMP ORDER BY CODE"
        Dim adp As New SqlDataAdapter(comm, Module1.SQLCNN)
        adp.SelectCommand.Parameters.AddWithValue("@COMP", Convert.ToString(Module1.SOFT_CODE))
        Dim DS99 As New DataSet
        adp.Fill(DS99, "SERMAST")
        With PI_CODE
            .DataSource = DS99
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
    ''' Refills every dropdown from the database. It is called on load and after each save or
    ''' delete, so that names PWRCHK has just added to MFILE, and heading, unit and currency values
    ''' from new invoices, appear in the lists.
    ''' </summary>
    Private Sub RFSH()
        SERPICK()
        exPICK()
        COPICK()
        PODPICK()
        HNMPICK()
        QINPICK()
        RINPICK()
    End Sub
    ''' <summary>
    ''' Exporter names come from MFILE rows of type E, shown with their addresses. Picking a name
    ''' does not fill EXADD here; FIpick does that when EXNAM loses focus.
    ''' </summary>
    Private Sub exPICK()
        Dim comm As String = "SELECT MNAME,MADDRESS FROM MFILE WHERE TYPE='E' ORDER BY MNAME"
        Dim adp As New SqlDataAdapter(comm, Module1.SQLCNN)
        Dim DS99 As New DataSet
        adp.Fill(DS99, "MFILE")
        With EXNAM
            .DataSource = DS99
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
    ''' Works as exPICK does, but for consignees, MFILE type C, feeding CONSINAM.
    ''' </summary>
    Private Sub COPICK()
        Dim comm As String = "SELECT MNAME,MADDRESS FROM MFILE WHERE TYPE='C' ORDER BY MNAME"
        Dim adp As New SqlDataAdapter(comm, Module1.SQLCNN)
        Dim DS99 As New DataSet
        adp.Fill(DS99, "MFILE")
        With CONSINAM
            .DataSource = DS99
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
    ''' Ports of discharge are MFILE rows of type POD. Only the name column is shown, since PWRCHK
    ''' stores such rows with an empty address.
    ''' </summary>
    Private Sub PODPICK()
        Dim comm As String = "SELECT MNAME FROM MFILE WHERE TYPE='POD' ORDER BY MNAME"
        Dim adp As New SqlDataAdapter(comm, Module1.SQLCNN)
        Dim DS99 As New DataSet
        adp.Fill(DS99, "MFILE")
        With pod
            .DataSource = DS99
            .DataMember = "MFILE"
            .EmptyRows = True
            .Columns(0).Caption = "PORT OF DISCHARGE"
            .Splits(0).DisplayColumns(0).Width = 300
            .Columns(0).DataField = "MNAME"
            .EmptyRows = True
            .DropDownWidth = 500
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True
        End With
    End Sub
    ''' <summary>
    ''' Proposes the next number in the chosen series. PISNO is set to 1, then to the largest saved
    ''' PI_NO for this series and company plus one. If the series has invoices up to 41, PISNO
    ''' becomes 42; if it has none, MAX returns null and PISNO stays 1. The number is only a
    ''' proposal, and the user may change it before PISNO loses focus.
    ''' </summary>
    Private Sub PIlogpick()
        Dim comm As String = "SELECT MAX(PI_NO) AS SSF FROM PI_MAIN WHERE PI_SER=@SER AND PI_COMP_CODE=@COMP"
        Dim adp As New SqlDataAdapter(comm, Module1.SQLCNN)
        adp.SelectCommand.Parameters.AddWithValue("@SER", PI_CODE.Text)
        adp.SelectCommand.Parameters.AddWithValue("@COMP", Convert.ToString(SOFT_CODE))
        Dim DS100 As New DataSet
        Dim CUR As BindingManagerBase
        adp.Fill(DS100, "PI_MAIN")
        CUR = Me.BindingContext(DS100, "PI_MAIN")
        PISNO.Value = 1
        ' MAX without GROUP BY returns exactly one row even when nothing matches, so this count
        ' test passes and the null check below is what separates the empty case.
        If CUR.Count >= 1 Then
            CUR.Position = 1
            Dim loro As DataRow
            loro = DS100.Tables("PI_MAIN").Rows(CUR.Position)
            If Not (IsDBNull(loro("SSF"))) Then
                PISNO.Value = loro("SSF") + 1
            End If
            loro = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Enter moves on only when a series has been chosen or typed; with an empty series the focus
    ''' stays here.
    ''' </summary>
    Private Sub PI_CODE_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PI_CODE.KeyDown
        If e.KeyCode = Keys.Enter And Len(Trim(PI_CODE.Text)) <> 0 Then
            PISNO.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Leaving the series box always recomputes the next number and sends focus to PISNO, whose
    ''' LostFocus in turn loads any invoice saved under that series and number. Going back into the
    ''' series box and out again therefore resets PISNO to the next free number, replacing one typed
    ''' by hand.
    ''' </summary>
    Private Sub PI_CODE_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles PI_CODE.LostFocus
        PIlogpick()
        PISNO.Focus()

    End Sub
    Private Sub PI_CODE_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PI_CODE.TextChanged
    End Sub
    ''' <summary>
    ''' Enter on the date moves to the exporter name, the first stop in the header entry chain that
    ''' ends in the grid.
    ''' </summary>
    Private Sub RCVD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RCVD.KeyDown
        If e.KeyCode = Keys.Enter Then
            EXNAM.Focus()
        End If
    End Sub
    Private Sub RCVD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RCVD.TextChanged
    End Sub
    ''' <summary>
    ''' Marks the exporter box as active, so that FIpick writes the found address into EXADD.
    ''' </summary>
    Private Sub EXNAM_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EXNAM.GotFocus
        COLQ = 1
    End Sub
    Private Sub EXNAM_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EXNAM.KeyDown
        If e.KeyCode = Keys.Enter Then
            EXADD.Focus()
        End If
    End Sub
    ''' <summary>
    ''' NAMQ and TYPQ must be set before FIpick runs, because it reads only these fields. Type E
    ''' restricts the lookup to exporter rows.
    ''' </summary>
    Private Sub EXNAM_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EXNAM.LostFocus
        NAMQ = EXNAM.Text
        TYPQ = "E"
        FIpick()
    End Sub
    Private Sub EXNAM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EXNAM.TextChanged
    End Sub
    ''' <summary>
    ''' Tab, not Enter, moves on from the exporter address to the consignee name; Enter is not
    ''' handled here.
    ''' </summary>
    Private Sub EXADD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EXADD.KeyDown
        If e.KeyCode = Keys.Tab Then
            CONSINAM.Focus()
        End If
    End Sub
    Private Sub EXADD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EXADD.TextChanged
    End Sub
    ''' <summary>
    ''' Tab moves from payment terms to the port of discharge.
    ''' </summary>
    Private Sub PMTT_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PMTT.KeyDown
        If e.KeyCode = Keys.Tab Then
            pod.Focus()
        End If
    End Sub
    Private Sub PMTT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PMTT.TextChanged
    End Sub
    ''' <summary>
    ''' Enter on the port moves to the remarks box.
    ''' </summary>
    Private Sub pod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles pod.KeyDown
        If e.KeyCode = Keys.Enter Then
            amsg.Focus()
        End If
    End Sub
    Private Sub pod_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pod.TextChanged

    End Sub
    ''' <summary>
    ''' Tab from the remarks moves into the item grid, which ends the header entry chain.
    ''' </summary>
    Private Sub amsg_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles amsg.KeyDown
        If e.KeyCode = Keys.Tab Then
            PIGRID.Focus()
        End If
    End Sub
    Private Sub amsg_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles amsg.TextChanged
    End Sub
    ''' <summary>
    ''' COLQ 2 makes FIpick fill CONSIADD instead of EXADD.
    ''' </summary>
    Private Sub CONSINAM_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CONSINAM.GotFocus
        COLQ = 2
    End Sub
    Private Sub CONSINAM_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CONSINAM.KeyDown
        If e.KeyCode = Keys.Enter Then
            CONSIADD.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same lookup as for the exporter, but with type C, so a name saved only as an exporter is not
    ''' found here.
    ''' </summary>
    Private Sub CONSINAM_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CONSINAM.LostFocus
        NAMQ = CONSINAM.Text
        TYPQ = "C"
        FIpick()
    End Sub
    Private Sub CONSINAM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CONSINAM.TextChanged
    End Sub
    ''' <summary>
    ''' Tab from the consignee address moves to payment terms.
    ''' </summary>
    Private Sub CONSIADD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CONSIADD.KeyDown
        If e.KeyCode = Keys.Tab Then
            PMTT.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Looks up the MFILE row with name NAMQ and type TYPQ and copies its address into EXADD or
    ''' CONSIADD, depending on COLQ. When no row matches or the address is null, the address box
    ''' keeps whatever it held, so an address typed for a new name is not wiped. With any COLQ value
    ''' other than 1 or 2, nothing is written.
    ''' </summary>
    Private Sub FIpick()
        Dim comm As String = "SELECT * FROM MFILE WHERE MNAME=@NAM AND TYPE=@TYP"
        Dim adp As New SqlDataAdapter(comm, Module1.SQLCNN)
        adp.SelectCommand.Parameters.AddWithValue("@NAM", Convert.ToString(NAMQ))
        adp.SelectCommand.Parameters.AddWithValue("@TYP", Convert.ToString(TYPQ))
        Dim DS100 As New DataSet
        Dim CUR As BindingManagerBase
        adp.Fill(DS100, "MFILE")
        CUR = Me.BindingContext(DS100, "MFILE")
        If CUR.Count >= 1 Then
            ' This reads the first matching row. When several MFILE rows share the name and type,
            ' only that first row's address is used.
            CUR.Position = 0
            Dim loro As DataRow
            loro = DS100.Tables("MFILE").Rows(CUR.Position)
            If Not (IsDBNull(loro("MADDRESS"))) Then
                If COLQ = 1 Then
                    EXADD.Text = loro("MADDRESS")
                End If
                If COLQ = 2 Then
                    CONSIADD.Text = loro("MADDRESS")
                End If
            End If
            loro = Nothing
        End If
    End Sub
    Private Sub PIGRID_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PIGRID.Click
    End Sub
    ''' <summary>
    ''' Enter in the last, blank column (6) moves the bookmark to the next row and the cursor back
    ''' to the description column, so lines can be keyed one row after another.
    ''' </summary>
    Private Sub PIGRID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PIGRID.KeyDown
        If e.KeyCode = Keys.Enter And (PIGRID.Col = 6) Then
            PIGRID.Bookmark = PIGRID.Bookmark + 1
            PIGRID.Col = 1
        End If
    End Sub
    Private Sub PIGRID_RowColChange(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.RowColChangeEventArgs) Handles PIGRID.RowColChange
        Dim AMT, cell As Object
        AMT = 0
        cell = e.LastRow
        ' On leaving the Qty, Rate or Amount column, Amount is recomputed as Qty times Rate for
        ' the row just left. Qty 2.5 at rate 400 gives 1000. If either value is null, Amount
        ' becomes 0, so a value typed by hand into Amount is overwritten.
        If (e.LastCol = 3) Or (e.LastCol = 4) Or (e.LastCol = 5) Then
            If Not (IsDBNull(PIGRID.Item(cell, 3))) And Not (IsDBNull(PIGRID.Item(cell, 4))) Then
                AMT = PIGRID.Item(cell, 3) * PIGRID.Item(cell, 4)
            End If
            PIGRID.Item(cell, 5) = AMT
        End If
        ' Totals are recomputed on every cell move, not only from the numeric columns, so the
        ' footers follow any edit.
        GRDTOT()
    End Sub
    ''' <summary>
    ''' After a Yes answer, deletes the invoice for the current series and number: the header from
    ''' PI_MAIN and its lines from PI_TRAN, both also filtered by company code. A number that has
    ''' nothing saved deletes no rows but still reports DONE. Afterwards the grid and header are
    ''' cleared and the dropdowns reloaded.
    ''' </summary>
    Private Sub C1Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1Button2.Click
        Dim ANSWER As Object = MsgBox("Are you Sure to delete....", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Deletion...")
        If ANSWER = vbYes Then
            Dim comm1, comm2 As String
            comm1 = "DELETE FROM PI_MAIN WHERE PI_COMP_CODE=@COMP AND PI_SER=@SER AND PI_NO=@NO"
            comm2 = "DELETE FROM PI_TRAN WHERE PI_COMP_CODE=@COMP AND PI_SER=@SER AND PI_NO=@NO"
            Dim cmd1 As New SqlClient.SqlCommand(comm1, Module1.SQLCNN)
            cmd1.Parameters.AddWithValue("@COMP", Convert.ToString(SOFT_CODE))
            cmd1.Parameters.AddWithValue("@SER", PI_CODE.Text)
            cmd1.Parameters.AddWithValue("@NO", PISNO.Value)
            Dim cmd2 As New SqlClient.SqlCommand(comm2, Module1.SQLCNN)
            cmd2.Parameters.AddWithValue("@COMP", Convert.ToString(SOFT_CODE))
            cmd2.Parameters.AddWithValue("@SER", PI_CODE.Text)
            cmd2.Parameters.AddWithValue("@NO", PISNO.Value)
            ' The shared connection is closed first if it is open, because calling Open on an
            ' already open SqlConnection throws.
            If SQLCNN.State = ConnectionState.Open Then SQLCNN.Close()
            SQLCNN.Open()
            cmd1.ExecuteNonQuery()
            cmd2.ExecuteNonQuery()
            SQLCNN.Close()
            Beep()
            GRIDBLANK()
            RFSH()
            PI_CODE.Focus()
            MsgBox("DONE....")
        End If
    End Sub
    ''' <summary>
    ''' Saves the invoice shown on screen. Grid rows whose description is blank are dropped and the
    ''' rest are renumbered from 1, so filled rows 1, 2 and 5 get PI_SRL 1, 2 and 3. After the
    ''' commit, PWRCHK adds new names to MFILE, then the screen is blanked and the dropdowns
    ''' reloaded.
    ''' </summary>
    Private Sub C1Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1Button1.Click
        ' The date is copied to XRCVD, and XRCVD's Text is what goes into PI_DATE below.
        XRCVD.Value = RCVD.Value
        ' Index 0 of these arrays is never filled; lines go in at 1 to 100, matching the 100 grid
        ' rows. lcty holds the grid's description column and ldes its brand column.
        Dim lcty(0 To 100), ldes(0 To 100), lqty(0 To 100), lrate(0 To 100), lamt(0 To 100) As Object
        Dim COMM1, COMM2, COMM3, COMM4, xco, bilno As Object
        ' A blank series or a number of 0 makes the button do nothing, with no message.
        If (Len(Trim(PI_CODE.Text)) <> 0) And (PISNO.Value <> 0) Then
            With PIGRID
                Dim nja As Integer
                For nja = 0 To 100
                    lcty(nja) = ""
                    ldes(nja) = ""
                    lqty(nja) = 0
                    lrate(nja) = 0
                    lamt(nja) = 0
                Next
                ' Full bill number stored in PI_MAINBIL. Series EXP with number 7 gives EXP/7,
                ' since Str(7) returns " 7" and LTrim drops the leading space.
                bilno = Trim(PI_CODE.Text) & "/" & LTrim(Str(PISNO.Value))
                COMM1 = "DELETE FROM PI_MAIN WHERE PI_COMP_CODE=@COMP AND PI_SER=@SER AND PI_NO=@NO"
                COMM2 = "DELETE FROM PI_TRAN WHERE PI_COMP_CODE=@COMP AND PI_SER=@SER AND PI_NO=@NO"
                COMM3 = "INSERT INTO PI_MAIN ([PI_COMP_CODE],[PI_SER],[PI_NO],[PI_DATE],[PI_EXPORT_NAME],[PI_EXPORT_ADD],[PI_CONSI_NAME],[PI_CONSI_ADD],[PI_PMT_TERM],[PI_PORT_OF_DISCH],[PI_HEADNAME],[PI_QTY_IN],[PI_CUR_IN],[PI_REMARKS],[PI_MAINBIL]) " & _
                        "VALUES " & _
                        "(@COMP,@SER,@NO,@DATE,@EXNAM,@EXADD,@CONSINAM,@CONSIADD,@PMTT,@POD,@HNM,@QIN,@RIN,@RMK,@BIL)"
                Dim l As Integer
                xco = 0
                ' A description that is null or only spaces skips the whole row, even if its
                ' quantity or rate is set. For kept rows, a null brand, quantity, rate or amount
                ' falls back to the empty string or 0 set above.
                For l = 0 To PIGRID.RowCount - 1
                    If Not (IsDBNull(.Item(l, 1))) Then
                        If Len(Trim(.Item(l, 1))) <> 0 Then
                            xco = xco + 1
                            lcty(xco) = .Item(l, 1)
                            If Not (IsDBNull(.Item(l, 2))) Then
                                ldes(xco) = .Item(l, 2)
                            End If
                            If Not (IsDBNull(.Item(l, 3))) Then
                                lqty(xco) = .Item(l, 3)
                            End If
                            If Not (IsDBNull(.Item(l, 4))) Then
                                lrate(xco) = .Item(l, 4)
                            End If
                            If Not (IsDBNull(.Item(l, 5))) Then
                                lamt(xco) = .Item(l, 5)
                            End If
                        End If
                    End If
                Next
                Dim cmd1 As New SqlClient.SqlCommand(COMM1, Module1.SQLCNN)
                cmd1.Parameters.AddWithValue("@COMP", Convert.ToString(SOFT_CODE))
                cmd1.Parameters.AddWithValue("@SER", PI_CODE.Text)
                cmd1.Parameters.AddWithValue("@NO", PISNO.Value)
                Dim cmd2 As New SqlClient.SqlCommand(COMM2, Module1.SQLCNN)
                cmd2.Parameters.AddWithValue("@COMP", Convert.ToString(SOFT_CODE))
                cmd2.Parameters.AddWithValue("@SER", PI_CODE.Text)
                cmd2.Parameters.AddWithValue("@NO", PISNO.Value)
                Dim cmd3 As New SqlClient.SqlCommand(COMM3, Module1.SQLCNN)
                cmd3.Parameters.AddWithValue("@COMP", Convert.ToString(SOFT_CODE))
                cmd3.Parameters.AddWithValue("@SER", PI_CODE.Text)
                cmd3.Parameters.AddWithValue("@NO", PISNO.Value)
                cmd3.Parameters.AddWithValue("@DATE", XRCVD.Text)
                cmd3.Parameters.AddWithValue("@EXNAM", EXNAM.Text)
                cmd3.Parameters.AddWithValue("@EXADD", EXADD.Text)
                cmd3.Parameters.AddWithValue("@CONSINAM", CONSINAM.Text)
                cmd3.Parameters.AddWithValue("@CONSIADD", CONSIADD.Text)
                cmd3.Parameters.AddWithValue("@PMTT", PMTT.Text)
                cmd3.Parameters.AddWithValue("@POD", pod.Text)
                cmd3.Parameters.AddWithValue("@HNM", HNM.Text)
                cmd3.Parameters.AddWithValue("@QIN", QIN.Text)
                cmd3.Parameters.AddWithValue("@RIN", RIN.Text)
                cmd3.Parameters.AddWithValue("@RMK", amsg.Text)
                cmd3.Parameters.AddWithValue("@BIL", bilno)
                Dim i As Integer
                If SQLCNN.State = ConnectionState.Open Then SQLCNN.Close()
                SQLCNN.Open()
                ' Saving replaces the invoice: the header and all its lines are deleted, then
                ' written again under the same company, series and number. The same steps create a
                ' new invoice when nothing exists to delete. One transaction joins these commands.
                Dim trn As SqlTransaction = SQLCNN.BeginTransaction()
                ' Each command must be given the transaction explicitly, since SqlClient refuses
                ' to run a command on a connection with a pending local transaction unless its
                ' Transaction is set; cmd4 gets it inside the loop for the same reason.
                cmd1.Transaction = trn
                cmd2.Transaction = trn
                cmd3.Transaction = trn
                Try
                    cmd1.ExecuteNonQuery()
                    cmd2.ExecuteNonQuery()
                    cmd3.ExecuteNonQuery()
                    ' With no kept rows only the header is written, so an invoice can be saved
                    ' without any lines.
                    If xco > 0 Then
                        For i = 1 To xco
                            COMM4 = "INSERT INTO PI_TRAN ([PI_COMP_CODE],[PI_SER],[PI_NO],[PI_SRL],[PI_DESC],[PI_BRAND],[PI_QTY],[PI_RATE],[PI_AMT]) " & _
                            "VALUES " & _
                            "(@COMP,@SER,@NO,@SRL,@DESC,@BRAND,@QTY,@RATE,@AMT)"
                            Dim cmd4 As New SqlClient.SqlCommand(COMM4, Module1.SQLCNN)
                            cmd4.Parameters.AddWithValue("@COMP", Convert.ToString(SOFT_CODE))
                            cmd4.Parameters.AddWithValue("@SER", PI_CODE.Text)
                            cmd4.Parameters.AddWithValue("@NO", PISNO.Value)
                            ' i is the packed serial, not the grid row index, so gaps left in the
                            ' grid are closed up.
                            cmd4.Parameters.AddWithValue("@SRL", i)
                            cmd4.Parameters.AddWithValue("@DESC", lcty(i))
                            cmd4.Parameters.AddWithValue("@BRAND", ldes(i))
                            cmd4.Parameters.AddWithValue("@QTY", lqty(i))
                            cmd4.Parameters.AddWithValue("@RATE", lrate(i))
                            cmd4.Parameters.AddWithValue("@AMT", lamt(i))
                            cmd4.Transaction = trn
                            cmd4.ExecuteNonQuery()
                        Next
                    End If
                    trn.Commit()
                Catch
                    trn.Rollback()
                    SQLCNN.Close()
                    Throw
                End Try
                SQLCNN.Close()
                ' Runs only after a successful commit, so MFILE gains names only from invoices
                ' that were actually saved.
                PWRCHK()
                Beep()
                GRIDBLANK()
                RFSH()
                Beep()
                PI_CODE.Focus()
            End With
        End If
    End Sub
    ''' <summary>
    ''' The headings offered are the distinct PI_HEADNAME values of this company's saved invoices.
    ''' On load the form sets its own default afterwards, which also covers an empty list.
    ''' </summary>
    Private Sub HNMPICK()
        Dim comm As String = "SELECT DISTINCT PI_HEADNAME FROM PI_MAIN WHERE PI_COMP_CODE=@COMP ORDER BY PI_HEADNAME"
        Dim adp As New SqlDataAdapter(comm, Module1.SQLCNN)
        adp.SelectCommand.Parameters.AddWithValue("@COMP", Convert.ToString(SOFT_CODE))
        Dim DS99 As New DataSet
        adp.Fill(DS99, "QUERYDATA")
        With HNM
            .DataSource = DS99
            .DataMember = "QUERYDATA"
            .EmptyRows = True
            .Columns(0).Caption = "HEADNAME"
            .Splits(0).DisplayColumns(0).Width = 100
            .Columns(0).DataField = "PI_HEADNAME"
            .EmptyRows = True
            .DropDownWidth = 300
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True
        End With
    End Sub
    ''' <summary>
    ''' The quantity units offered are the distinct PI_QTY_IN values already saved for this company;
    ''' on load, M.T is set as the default text.
    ''' </summary>
    Private Sub QINPICK()
        Dim comm As String = "SELECT DISTINCT PI_QTY_IN FROM PI_MAIN WHERE PI_COMP_CODE=@COMP ORDER BY PI_QTY_IN"
        Dim adp As New SqlDataAdapter(comm, Module1.SQLCNN)
        adp.SelectCommand.Parameters.AddWithValue("@COMP", Convert.ToString(SOFT_CODE))
        Dim DS99 As New DataSet
        adp.Fill(DS99, "QUERYDATA")
        With QIN
            .DataSource = DS99
            .DataMember = "QUERYDATA"
            .EmptyRows = True
            .Columns(0).Caption = "QTY IN"
            .Splits(0).DisplayColumns(0).Width = 100
            .Columns(0).DataField = "PI_QTY_IN"
            .EmptyRows = True
            .DropDownWidth = 300
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True
        End With
    End Sub
    ''' <summary>
    ''' The rate currencies offered are the distinct PI_CUR_IN values already saved for this
    ''' company; on load, USD is set as the default text.
    ''' </summary>
    Private Sub RINPICK()
        Dim comm As String = "SELECT DISTINCT PI_CUR_IN FROM PI_MAIN WHERE PI_COMP_CODE=@COMP ORDER BY PI_CUR_IN"
        Dim adp As New SqlDataAdapter(comm, Module1.SQLCNN)
        adp.SelectCommand.Parameters.AddWithValue("@COMP", Convert.ToString(SOFT_CODE))
        Dim DS99 As New DataSet
        adp.Fill(DS99, "QUERYDATA")
        With RIN
            .DataSource = DS99
            .DataMember = "QUERYDATA"
            .EmptyRows = True
            .Columns(0).Caption = "RATE IN"
            .Splits(0).DisplayColumns(0).Width = 100
            .Columns(0).DataField = "PI_CUR_IN"
            .EmptyRows = True
            .DropDownWidth = 300
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True
        End With
    End Sub
    ''' <summary>
    ''' Loads a saved invoice for the current company, series and number: lines from PI_TRAN in
    ''' PI_SRL order into grid rows from 0, skipping blank descriptions, then the header fields from
    ''' PI_MAIN. The grid and header are blanked first only while CheckBox1 is hidden. When it is
    ''' visible, loaded lines overwrite rows from the top and any lower rows stay as typed. If
    ''' nothing is saved under the number, nothing is loaded.
    ''' </summary>
    Private Sub SUFIND()
        If CheckBox1.Visible = False Then
            GRIDBLANK()
        End If
        Dim no As Object
        no = 0
        Dim comm, comm1 As String
        comm = "SELECT * FROM PI_TRAN WHERE PI_COMP_CODE=@COMP AND PI_SER=@SER AND PI_NO=@NO ORDER BY PI_SRL"
        Dim adp As New SqlDataAdapter(comm, Module1.SQLCNN)
        adp.SelectCommand.Parameters.AddWithValue("@COMP", Convert.ToString(SOFT_CODE))
        adp.SelectCommand.Parameters.AddWithValue("@SER", PI_CODE.Text)
        adp.SelectCommand.Parameters.AddWithValue("@NO", PISNO.Value)
        Dim DS100 As New DataSet
        Dim CUR As BindingManagerBase
        adp.Fill(DS100, "QUERYDATA")
        CUR = Me.BindingContext(DS100, "QUERYDATA")
        If CUR.Count >= 1 Then
            Dim i As Integer
            For i = 0 To CUR.Count - 1
                CUR.Position = i
                Dim loro As DataRow
                loro = DS100.Tables("QUERYDATA").Rows(CUR.Position)
                If Not (IsDBNull(loro("PI_DESC"))) Then
                    If Len(Trim(loro("PI_DESC"))) <> 0 Then
                        ' The loaded amount is taken as saved, not recomputed from quantity and
                        ' rate, and column 0 keeps the serial GRIDBLANK wrote.
                        PIGRID.Item(no, 1) = loro("PI_DESC")
                        If Not (IsDBNull(loro("PI_BRAND"))) Then
                            PIGRID.Item(no, 2) = loro("PI_BRAND")
                        End If
                        If Not (IsDBNull(loro("PI_QTY"))) Then
                            PIGRID.Item(no, 3) = loro("PI_QTY")
                        End If
                        If Not (IsDBNull(loro("PI_RATE"))) Then
                            PIGRID.Item(no, 4) = loro("PI_RATE")
                        End If
                        If Not (IsDBNull(loro("PI_AMT"))) Then
                            PIGRID.Item(no, 5) = loro("PI_AMT")
                        End If
                        no = no + 1
                    End If
                End If
                loro = Nothing
            Next
        End If
        no = 0
        comm1 = "SELECT * FROM PI_MAIN WHERE PI_COMP_CODE=@COMP AND PI_SER=@SER AND PI_NO=@NO"
        Dim adp1 As New SqlDataAdapter(comm1, Module1.SQLCNN)
        adp1.SelectCommand.Parameters.AddWithValue("@COMP", Convert.ToString(SOFT_CODE))
        adp1.SelectCommand.Parameters.AddWithValue("@SER", PI_CODE.Text)
        adp1.SelectCommand.Parameters.AddWithValue("@NO", PISNO.Value)
        Dim DS1001 As New DataSet
        Dim CUR1 As BindingManagerBase
        adp1.Fill(DS1001, "QUERYDATA")
        CUR1 = Me.BindingContext(DS1001, "QUERYDATA")
        If CUR1.Count >= 1 Then
            CUR1.Position = 1
            Dim loro1 As DataRow
            loro1 = DS1001.Tables("QUERYDATA").Rows(CUR1.Position)
            ' RCVD takes the saved date, so the next save copies this date to XRCVD unless it is
            ' changed.
            RCVD.Value = loro1("PI_DATE")
            EXNAM.Text = loro1("PI_EXPORT_NAME")
            EXADD.Text = loro1("PI_EXPORT_ADD")
            CONSINAM.Text = loro1("PI_CONSI_NAME")
            CONSIADD.Text = loro1("PI_CONSI_ADD")
            PMTT.Text = loro1("PI_PMT_TERM")
            pod.Text = loro1("PI_PORT_OF_DISCH")
            HNM.Text = loro1("PI_HEADNAME")
            QIN.Text = loro1("PI_QTY_IN")
            RIN.Text = loro1("PI_CUR_IN")
            amsg.Text = loro1("PI_REMARKS")
            loro1 = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Each time the number box loses focus, the invoice under that number is loaded, including
    ''' right after PIlogpick has proposed a number past the highest saved header.
    ''' </summary>
    Private Sub PISNO_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PISNO.LostFocus
        SUFIND()
    End Sub
    ''' <summary>
    ''' Adds the exporter, consignee and port names of the invoice just saved to MFILE under types
    ''' E, C and POD, each only when no row with that name and type exists, so repeated names are
    ''' not duplicated. Existing rows keep their stored address even if a different one was typed.
    ''' An empty name box still inserts a row with an empty MNAME if none exists.
    ''' </summary>
    Private Sub PWRCHK()
        Dim mhmexp, mhmcon, mhmpod As String
        mhmexp = "IF NOT EXISTS (SELECT MNAME FROM MFILE WHERE MNAME=@NAM AND TYPE='E') BEGIN INSERT MFILE ([MNAME],[MADDRESS],[TYPE]) VALUES (@NAM,@ADD,'E') END"
        mhmcon = "IF NOT EXISTS (SELECT MNAME FROM MFILE WHERE MNAME=@NAM AND TYPE='C') BEGIN INSERT MFILE ([MNAME],[MADDRESS],[TYPE]) VALUES (@NAM,@ADD,'C') END"
        mhmpod = "IF NOT EXISTS (SELECT MNAME FROM MFILE WHERE MNAME=@NAM AND TYPE='POD') BEGIN INSERT MFILE ([MNAME],[MADDRESS],[TYPE]) VALUES (@NAM,'','POD') END"
        If SQLCNN.State = ConnectionState.Open Then SQLCNN.Close()
        SQLCNN.Open()
        Dim cmdd1 As New SqlClient.SqlCommand(mhmexp, SQLCNN)
        cmdd1.Parameters.AddWithValue("@NAM", EXNAM.Text)
        cmdd1.Parameters.AddWithValue("@ADD", EXADD.Text)
        Dim cmdd2 As New SqlClient.SqlCommand(mhmcon, SQLCNN)
        cmdd2.Parameters.AddWithValue("@NAM", CONSINAM.Text)
        cmdd2.Parameters.AddWithValue("@ADD", CONSIADD.Text)
        Dim cmdd3 As New SqlClient.SqlCommand(mhmpod, SQLCNN)
        cmdd3.Parameters.AddWithValue("@NAM", pod.Text)
        cmdd1.ExecuteNonQuery()
        cmdd2.ExecuteNonQuery()
        cmdd3.ExecuteNonQuery()
        SQLCNN.Close()
    End Sub
    ''' <summary>
    ''' Copies the saved invoice, not the screen, into the EMS_PI table. Lines are read from PI_TRAN
    ''' and the header from PI_MAIN for the current series and number, with the same
    ''' blank-description skipping as SUFIND, but into local arrays and variables. Null header
    ''' fields become empty strings, and unsaved edits on screen are not included.
    ''' </summary>
    Private Sub PIPRINT()
        Dim lcty(0 To 100), ldes(0 To 100), lqty(0 To 100), lrate(0 To 100), lamt(0 To 100) As Object
        Dim pExNam, pExAdd, pConsiNam, pConsiAdd, pPmtt, pHnm, pQin, pRin, pPod, rmarks As Object
        Dim xco As Object
        pExNam = ""
        pExAdd = ""
        pConsiNam = ""
        pConsiAdd = ""
        pPmtt = ""
        pPod = ""
        pHnm = ""
        pQin = ""
        pRin = ""
        rmarks = ""
        ' LTrim is applied to the number itself here, so number 7 still gives EXP/7, as in the
        ' save routine.
        Dim bilno As String = Trim(PI_CODE.Text) & "/" & LTrim(PISNO.Value)
        Dim nja As Integer
        For nja = 0 To 100
            lcty(nja) = ""
            ldes(nja) = ""
            lqty(nja) = 0
            lrate(nja) = 0
            lamt(nja) = 0
        Next
        xco = 0
        Dim comm As String = "SELECT * FROM PI_TRAN WHERE PI_COMP_CODE=@COMP AND PI_SER=@SER AND PI_NO=@NO ORDER BY PI_SRL"
        Dim adp As New SqlDataAdapter(comm, Module1.SQLCNN)
        adp.SelectCommand.Parameters.AddWithValue("@COMP", Convert.ToString(SOFT_CODE))
        adp.SelectCommand.Parameters.AddWithValue("@SER", PI_CODE.Text)
        adp.SelectCommand.Parameters.AddWithValue("@NO", PISNO.Value)
        Dim DS100 As New DataSet
        Dim CUR As BindingManagerBase
        adp.Fill(DS100, "QUERYDATA")
        CUR = Me.BindingContext(DS100, "QUERYDATA")
        If CUR.Count >= 1 Then
            Dim i As Integer
            For i = 0 To CUR.Count - 1
                CUR.Position = i
                Dim loro As DataRow
                loro = DS100.Tables("QUERYDATA").Rows(CUR.Position)
                If Not (IsDBNull(loro("PI_DESC"))) Then
                    If Len(Trim(loro("PI_DESC"))) <> 0 Then
                        xco = xco + 1
                        lcty(xco) = loro("PI_DESC")
                        If Not (IsDBNull(loro("PI_BRAND"))) Then
                            ldes(xco) = loro("PI_BRAND")
                        End If
                        If Not (IsDBNull(loro("PI_QTY"))) Then
                            lqty(xco) = loro("PI_QTY")
                        End If
                        If Not (IsDBNull(loro("PI_RATE"))) Then
                            lrate(xco) = loro("PI_RATE")
                        End If
                        If Not (IsDBNull(loro("PI_AMT"))) Then
                            lamt(xco) = loro("PI_AMT")
                        End If
                    End If
                End If
                loro = Nothing
            Next
        End If
        Dim comm1 As String = "SELECT * FROM PI_MAIN WHERE PI_COMP_CODE=@COMP AND PI_SER=@SER AND PI_NO=@NO"
        Dim adp1 As New SqlDataAdapter(comm1, Module1.SQLCNN)
        adp1.SelectCommand.Parameters.AddWithValue("@COMP", Convert.ToString(SOFT_CODE))
        adp1.SelectCommand.Parameters.AddWithValue("@SER", PI_CODE.Text)
        adp1.SelectCommand.Parameters.AddWithValue("@NO", PISNO.Value)
        Dim DS1001 As New DataSet
        Dim CUR1 As BindingManagerBase
        adp1.Fill(DS1001, "QUERYDATA")
        CUR1 = Me.BindingContext(DS1001, "QUERYDATA")
        If CUR1.Count >= 1 Then
            CUR1.Position = 1
            Dim loro1 As DataRow
            loro1 = DS1001.Tables("QUERYDATA").Rows(CUR1.Position)
            ' XRCVD is overwritten with the saved date, and that value is what EMS_PI receives.
            XRCVD.Value = loro1("PI_DATE")
            If Not (IsDBNull(loro1("PI_EXPORT_NAME"))) Then
                pExNam = loro1("PI_EXPORT_NAME")
            End If
            If Not (IsDBNull(loro1("PI_EXPORT_ADD"))) Then
                pExAdd = loro1("PI_EXPORT_ADD")
            End If
            If Not (IsDBNull(loro1("PI_CONSI_NAME"))) Then
                pConsiNam = loro1("PI_CONSI_NAME")
            End If
            If Not (IsDBNull(loro1("PI_CONSI_ADD"))) Then
                pConsiAdd = loro1("PI_CONSI_ADD")
            End If
            If Not (IsDBNull(loro1("PI_PMT_TERM"))) Then
                pPmtt = loro1("PI_PMT_TERM")
            End If
            If Not (IsDBNull(loro1("PI_PORT_OF_DISCH"))) Then
                pPod = loro1("PI_PORT_OF_DISCH")
            End If
            If Not (IsDBNull(loro1("PI_HEADNAME"))) Then
                pHnm = loro1("PI_HEADNAME")
            End If
            If Not (IsDBNull(loro1("PI_QTY_IN"))) Then
                pQin = loro1("PI_QTY_IN")
            End If
            If Not (IsDBNull(loro1("PI_CUR_IN"))) Then
                pRin = loro1("PI_CUR_IN")
            End If
            If Not (IsDBNull(loro1("PI_REMARKS"))) Then
                rmarks = loro1("PI_REMARKS")
            End If
            loro1 = Nothing
        End If
        Dim xx As String
        Dim cmd1 As OleDbCommand
        Dim ik As Object
        ' EMS_PI is used as a scratch table. All of its rows are removed, then one row is
        ' written for each item line, and every row repeats the header and company fields. With
        ' no item lines found, EMS_PI is only cleared and not refilled.
        xx = "DELETE FROM EMS_PI"
        ' EMS_PI is reached through CNNREPX, an OLE DB connection separate from SQLCNN, so this
        ' delete and the inserts below each take effect on their own, outside any SQL Server
        ' transaction.
        If CNNREPX.State = ConnectionState.Open Then CNNREPX.Close()
        CNNREPX.Open()
        cmd1 = New OleDbCommand(xx, CNNREPX)
        Dim abcd As Integer = cmd1.ExecuteNonQuery()
        CNNREPX.Close()
        If xco <> 0 Then
            CNNREPX.Open()
            For ik = 1 To xco
                ' OLE DB binds the ? markers by position and ignores the names given to
                ' AddWithValue, so the 26 values below must stay in the same order as the 26
                ' columns listed here.
                xx = "INSERT INTO EMS_PI (PI_HEAD,PI_SER,PI_NO,PI_MAINBIL,PI_DATE,EX_NAME,EX_ADD,CONSI_NAME,CONSI_ADD,PMT_TERM,IT_SRL,IT_DESC,IT_BRAND,IT_QTY,IT_RATE,IT_AMT,ANY_MSG,PORT_OF_DIS,QTY_IN,RATE_IN,COMP_NAME,COMP_ADD,COMP_HEAD,COMP_FOOT,COMP_PLACE,COMP_LOGO) VALUES " & _
                    "(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
                Dim cmd2 As New OleDbCommand(xx, CNNREPX)
                cmd2.Parameters.AddWithValue("@HEAD", pHnm)
                cmd2.Parameters.AddWithValue("@SER", PI_CODE.Text)
                cmd2.Parameters.AddWithValue("@NO", PISNO.Value)
                cmd2.Parameters.AddWithValue("@BIL", bilno)
                cmd2.Parameters.AddWithValue("@DATE", XRCVD.Value)
                cmd2.Parameters.AddWithValue("@EXNAM", pExNam)
                cmd2.Parameters.AddWithValue("@EXADD", pExAdd)
                cmd2.Parameters.AddWithValue("@CONSINAM", pConsiNam)
                cmd2.Parameters.AddWithValue("@CONSIADD", pConsiAdd)
                cmd2.Parameters.AddWithValue("@PMTT", pPmtt)
                cmd2.Parameters.AddWithValue("@SRL", ik)
                cmd2.Parameters.AddWithValue("@DESC", lcty(ik))
                cmd2.Parameters.AddWithValue("@BRAND", ldes(ik))
                cmd2.Parameters.AddWithValue("@QTY", lqty(ik))
                cmd2.Parameters.AddWithValue("@RATE", lrate(ik))
                cmd2.Parameters.AddWithValue("@AMT", lamt(ik))
                cmd2.Parameters.AddWithValue("@MSG", rmarks)
                cmd2.Parameters.AddWithValue("@POD", pPod)
                cmd2.Parameters.AddWithValue("@QIN", pQin)
                cmd2.Parameters.AddWithValue("@RIN", pRin)
                ' The company fields are passed as strings and repeat on every line row, so each
                ' row carries the full header.
                cmd2.Parameters.AddWithValue("@CNM", Convert.ToString(SOFT_CNM))
                cmd2.Parameters.AddWithValue("@CADD", Convert.ToString(SOFT_ADD))
                cmd2.Parameters.AddWithValue("@CHEAD", Convert.ToString(SOFT_HEAD))
                cmd2.Parameters.AddWithValue("@CFOOT", Convert.ToString(SOFT_FOOT))
                cmd2.Parameters.AddWithValue("@CPLC", Convert.ToString(SOFT_PLC))
                cmd2.Parameters.AddWithValue("@CLOGO", Convert.ToString(COLOGO))
                Dim ctr = cmd2.ExecuteNonQuery()
            Next
            CNNREPX.Close()
        End If
    End Sub
    ''' <summary>
    ''' PIPRINT must finish before DOCPRNCHK.Show, so that EMS_PI holds this invoice as last saved
    ''' when it is shown.
    ''' </summary>
    Private Sub C1Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1Button3.Click
        PIPRINT()
        DOCPRNCHK.Show()
    End Sub

    Private Sub PISNO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PISNO.TextChanged

    End Sub
End Class
