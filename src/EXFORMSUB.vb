' Sets up an export entry form with three unbound-style C1TrueDBGrid grids, one for items with bag
' counts, weights, rate and amount, one for containers and one for attached documents, plus a
' dropdown of price terms. The Load handler gives each grid typed columns, captions, widths and a
' fixed number of pre-added rows, then calls that grid's blank-fill routine to number column 0 and
' zero or empty the rest. Columns whose NumberFormat is "FormatText Event" have their display text
' supplied by IGRID_FormatText. GRDTOT sums the item grid's columns into its footers and copies
' the amount total into EX_TOTAMT.
Partial Public Class EXForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Order matters here. Columns must be added before Splits(0).DisplayColumns can be indexed.
    ''' SetDataBinding and AddRows must run before the blank-fill routines, because those routines
    ''' write to fixed row indexes. FONT1 is created once and shared by all three grids.
    ''' </summary>
    Private Sub EXForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Column 12 is a narrow string column with an empty caption. IGRID_KeyDown treats it as
        ' the end of a row.
        IGRID.Columns.Add(New C1.Win.C1TrueDBGrid.C1DataColumn(0, GetType(Int32)))
        IGRID.Columns.Add(New C1.Win.C1TrueDBGrid.C1DataColumn(1, GetType(String)))
        IGRID.Columns.Add(New C1.Win.C1TrueDBGrid.C1DataColumn(2, GetType(String)))
        IGRID.Columns.Add(New C1.Win.C1TrueDBGrid.C1DataColumn(3, GetType(Double)))
        IGRID.Columns.Add(New C1.Win.C1TrueDBGrid.C1DataColumn(4, GetType(Double)))
        IGRID.Columns.Add(New C1.Win.C1TrueDBGrid.C1DataColumn(5, GetType(Double)))
        IGRID.Columns.Add(New C1.Win.C1TrueDBGrid.C1DataColumn(6, GetType(Double)))
        IGRID.Columns.Add(New C1.Win.C1TrueDBGrid.C1DataColumn(7, GetType(Double)))
        IGRID.Columns.Add(New C1.Win.C1TrueDBGrid.C1DataColumn(8, GetType(Double)))
        IGRID.Columns.Add(New C1.Win.C1TrueDBGrid.C1DataColumn(9, GetType(Double)))
        IGRID.Columns.Add(New C1.Win.C1TrueDBGrid.C1DataColumn(10, GetType(Double)))
        IGRID.Columns.Add(New C1.Win.C1TrueDBGrid.C1DataColumn(11, GetType(Double)))
        IGRID.Columns.Add(New C1.Win.C1TrueDBGrid.C1DataColumn(12, GetType(String)))
        With IGRID.Splits(0)
            .ColumnCaptionHeight = 40
            .DisplayColumns(0).DataColumn.Caption = ("SR.")
            .DisplayColumns(1).DataColumn.Caption = ("Description")
            .DisplayColumns(2).DataColumn.Caption = ("Packing")
            .DisplayColumns(3).DataColumn.Caption = ("No.of Bags")
            .DisplayColumns(4).DataColumn.Caption = ("Net Weight Per Bag")
            .DisplayColumns(5).DataColumn.Caption = ("Gross Weight Per Bag")
            .DisplayColumns(6).DataColumn.Caption = ("Tare Weight Per Bag")
            .DisplayColumns(7).DataColumn.Caption = ("Net Weight")
            .DisplayColumns(8).DataColumn.Caption = ("Gross Weight")
            .DisplayColumns(9).DataColumn.Caption = ("Tare Weight")
            .DisplayColumns(10).DataColumn.Caption = ("Rate")
            .DisplayColumns(11).DataColumn.Caption = ("Amount")
            .DisplayColumns(12).DataColumn.Caption = ("")
            'Change the width
            .DisplayColumns(0).Width = 25
            .DisplayColumns(1).Width = 300
            .DisplayColumns(2).Width = 300
            .DisplayColumns(3).Width = 60
            .DisplayColumns(4).Width = 60
            .DisplayColumns(5).Width = 60
            .DisplayColumns(6).Width = 60
            .DisplayColumns(7).Width = 60
            .DisplayColumns(8).Width = 60
            .DisplayColumns(9).Width = 60
            .DisplayColumns(10).Width = 60
            .DisplayColumns(11).Width = 100
            .DisplayColumns(12).Width = 10
        End With

        IGRID.SetDataBinding()
        ' The 100 rows added here must match the 0 to 99 loop in GRIDBLANK. Changing one without
        ' the other leaves rows unfilled or indexes rows that do not exist.
        IGRID.AddRows(100)
        IGRID.RowHeight = 20
        Dim FONT1 As New Font(IGRID.Font.Name, 10)
        ' Only columns 0 to 11 get the larger font, so the blank column 12 keeps the grid default.
        For I As Integer = 0 To 11
            IGRID.Splits(0).DisplayColumns(I).Style.Font = FONT1
        Next
        ' Setting NumberFormat to this literal makes the grid raise FormatText for columns 3 to
        ' 11. IGRID_FormatText then decides the shown text for weights, rate and amount.
        For i As Integer = 3 To 11
            IGRID.Columns(i).NumberFormat = "FormatText Event"
        Next i
        ' Columns 0, 6, 9 and 11 are locked against editing and tinted cyan, so users can tell
        ' them apart from editable cells.
        IGRID.Splits(0).DisplayColumns(0).Locked = True
        IGRID.Splits(0).DisplayColumns(0).Style.BackColor = Color.Cyan
        IGRID.Splits(0).DisplayColumns(11).Locked = True
        IGRID.Splits(0).DisplayColumns(11).Style.BackColor = Color.Cyan
        IGRID.Splits(0).DisplayColumns(6).Locked = True
        IGRID.Splits(0).DisplayColumns(6).Style.BackColor = Color.Cyan
        IGRID.Splits(0).DisplayColumns(9).Locked = True
        IGRID.Splits(0).DisplayColumns(9).Style.BackColor = Color.Cyan
        IGRID.Splits(0).ColumnCaptionHeight = 40
        ' Footers are turned on so GRDTOT can write totals under each numeric column. Column 2
        ' carries the "TOTAL=" label beside them.
        IGRID.ColumnFooters = True
        IGRID.Columns(2).FooterText = "TOTAL="

        IGRID.Refresh()
        Call GRIDBLANK()

        '--containerdetail
        CIGRID.Columns.Add(New C1.Win.C1TrueDBGrid.C1DataColumn(0, GetType(Int32)))
        ' The container grid follows the same pattern as IGRID: serial, two text fields, a bag
        ' count and a narrow blank column 4.
        CIGRID.Columns.Add(New C1.Win.C1TrueDBGrid.C1DataColumn(1, GetType(String)))
        CIGRID.Columns.Add(New C1.Win.C1TrueDBGrid.C1DataColumn(2, GetType(String)))
        CIGRID.Columns.Add(New C1.Win.C1TrueDBGrid.C1DataColumn(3, GetType(Double)))
        CIGRID.Columns.Add(New C1.Win.C1TrueDBGrid.C1DataColumn(4, GetType(String)))
        With CIGRID.Splits(0)
            .ColumnCaptionHeight = 30
            .DisplayColumns(0).DataColumn.Caption = ("SR.")
            .DisplayColumns(1).DataColumn.Caption = ("Container No.")
            .DisplayColumns(2).DataColumn.Caption = ("Seal No.")
            .DisplayColumns(3).DataColumn.Caption = ("No.of Bags")
            .DisplayColumns(4).DataColumn.Caption = ("")
            'Change the width
            .DisplayColumns(0).Width = 25
            .DisplayColumns(1).Width = 150
            .DisplayColumns(2).Width = 150
            .DisplayColumns(3).Width = 60
            .DisplayColumns(4).Width = 10
        End With

        With CIGRID
            .SetDataBinding()
            ' The 100 rows here match the 0 to 99 loop in CGRIDBLANK.
            .AddRows(100)
            .RowHeight = 20
            For I As Integer = 0 To 4
                .Splits(0).DisplayColumns(I).Style.Font = FONT1
            Next
            ' Only the bag count column is routed through FormatText. The handler shown formats
            ' IGRID only.
            .Columns(3).NumberFormat = "FormatText Event"
            .Splits(0).DisplayColumns(0).Locked = True
            .Splits(0).DisplayColumns(0).Style.BackColor = Color.Cyan
            .Splits(0).ColumnCaptionHeight = 40
            .ColumnFooters = True
            .Columns(2).FooterText = "TOTAL="

            .Refresh()
            Call CGRIDBLANK()
            Call FLDBLK()
        End With
        With EX_COTYPE
            ' AddItem mode lets the list be filled directly with strings. DropdownList limits
            ' entry to these five items, and "C&F" starts as the selection.
            .DataMode = C1.Win.C1List.DataModeEnum.AddItem
            .AddItem("C&F")
            .AddItem("CIF")
            .AddItem("CFR")
            .AddItem("FOB Value")
            .AddItem("LESSFI")
            .ColumnHeaders = False
            .Text = "C&F"
            .ComboStyle = C1.Win.C1List.ComboStyleEnum.DropdownList
        End With
        '--Document BTDG--
        BTDG.Columns.Add(New C1.Win.C1TrueDBGrid.C1DataColumn(0, GetType(Int32)))
        ' In the document grid, columns 2 and 3 are integers and are set to zero by BTDGBLANK.
        BTDG.Columns.Add(New C1.Win.C1TrueDBGrid.C1DataColumn(1, GetType(String)))
        BTDG.Columns.Add(New C1.Win.C1TrueDBGrid.C1DataColumn(2, GetType(Int32)))
        BTDG.Columns.Add(New C1.Win.C1TrueDBGrid.C1DataColumn(3, GetType(Int32)))
        BTDG.Columns.Add(New C1.Win.C1TrueDBGrid.C1DataColumn(4, GetType(String)))
        With BTDG.Splits(0)
            .ColumnCaptionHeight = 30
            .DisplayColumns(0).DataColumn.Caption = ("SR.")
            .DisplayColumns(1).DataColumn.Caption = ("Document Attached")
            .DisplayColumns(2).DataColumn.Caption = ("Orig")
            .DisplayColumns(3).DataColumn.Caption = ("Dupl")
            .DisplayColumns(4).DataColumn.Caption = ("")
            'Change the width
            .DisplayColumns(0).Width = 25
            .DisplayColumns(1).Width = 200
            .DisplayColumns(2).Width = 50
            .DisplayColumns(3).Width = 50
            .DisplayColumns(4).Width = 10
        End With

        With BTDG
            .SetDataBinding()
            ' The 50 rows added here must match the 0 to 49 loop in BTDGBLANK.
            .AddRows(50)
            .RowHeight = 20
            For I As Integer = 0 To 4
                .Splits(0).DisplayColumns(I).Style.Font = FONT1
            Next
            .Columns(2).NumberFormat = "FormatText Event"
            .Columns(3).NumberFormat = "FormatText Event"
            .Splits(0).DisplayColumns(0).Locked = True
            .Splits(0).DisplayColumns(0).Style.BackColor = Color.Cyan
            .Splits(0).ColumnCaptionHeight = 40
            .Refresh()
            Call BTDGBLANK()
        End With

        Call rfsh()
        ' The first docking tab is selected once loading is done.
        C1DockingTab1.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Each of the 100 rows gets its serial number in column 0, so row index 0 gets 1 and row 99
    ''' gets 100. Text columns become empty strings and columns 3 to 11 become 0, so FormatText and
    ''' GRDTOT see numbers rather than DBNull.
    ''' </summary>
    Private Sub GRIDBLANK()
        For I As Integer = 0 To 99
            IGRID.Item(I, 0) = I + 1
            IGRID.Item(I, 1) = ""
            IGRID.Item(I, 2) = ""
            For J As Integer = 3 To 11
                IGRID.Item(I, J) = 0
            Next
            IGRID.Item(I, 12) = ""
        Next
        ' The current row and column return to the first cell after the fill.
        IGRID.MoveFirst()
        IGRID.Col = 0
    End Sub
    ''' <summary>
    ''' Gives the container grid's 100 rows serial numbers, empty container and seal text, and zero
    ''' bags.
    ''' </summary>
    Private Sub CGRIDBLANK()
        For i As Integer = 0 To 99
            CIGRID.Item(i, 0) = i + 1
            CIGRID.Item(i, 1) = ""
            CIGRID.Item(i, 2) = ""
            CIGRID.Item(i, 3) = 0
            CIGRID.Item(i, 4) = ""
        Next i
        CIGRID.MoveFirst()
        CIGRID.Col = 0

    End Sub
    ''' <summary>
    ''' Gives the document grid's 50 rows serial numbers, an empty description and zero in both
    ''' count columns.
    ''' </summary>
    Private Sub BTDGBLANK()
        For i As Integer = 0 To 49
            BTDG.Item(i, 0) = i + 1
            BTDG.Item(i, 1) = ""
            BTDG.Item(i, 2) = 0
            BTDG.Item(i, 3) = 0
            BTDG.Item(i, 4) = ""
        Next i
        BTDG.MoveFirst()
        BTDG.Col = 0
    End Sub
    Private Sub IGRID_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IGRID.Click
    End Sub
    ''' <summary>
    ''' This only changes the displayed text; the stored cell value stays as it is. Val reads the
    ''' leading number of the value, so 12.5 in column 4 shows as "12.500" and 1234.5 in column 11
    ''' shows as "1234.50". The patterns have no grouping character, so no thousands separators
    ''' appear.
    ''' </summary>
    Private Sub IGRID_FormatText(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.FormatTextEventArgs) Handles IGRID.FormatText
        If e.ColIndex = 4 Or e.ColIndex = 5 Or e.ColIndex = 6 Or e.ColIndex = 7 Or e.ColIndex = 8 Or e.ColIndex = 9 Then
            e.Value = Format(Val(e.Value), "##########0.000")
        End If
        If e.ColIndex = 10 Or e.ColIndex = 11 Then
            e.Value = Format(Val(e.Value), "############0.00")

        End If

    End Sub
    Private Sub IGRID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles IGRID.KeyDown
        ' Pressing Enter while in column 12 moves the bookmark to the next row and puts the cursor
        ' back on column 0. This gives row-by-row entry.
        If e.KeyCode = Keys.Enter And IGRID.Col = 12 Then
            IGRID.Bookmark = IGRID.Bookmark + 1
            IGRID.Col = 0
        End If
        ' Tab in any column leaves the grid and moves focus to EX_SHIPL.
        If e.KeyCode = Keys.Tab Then
            EX_SHIPL.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The totals are computed in late-bound Object variables. Under On Error Resume Next, a
    ''' failing statement, such as adding text that cannot be converted, is skipped and summing goes
    ''' on. That row's value is then simply left out of its total.
    ''' </summary>
    Private Sub GRDTOT()
        On Error Resume Next
        Dim I As Object
        Dim qt As Object = 0
        Dim glwt As Object = 0
        Dim gkgs As Object = 0
        Dim gtae As Object = 0
        Dim nlwt As Object = 0
        Dim nkgs As Object = 0
        Dim ntae As Object = 0
        Dim giamt As Object = 0
        ' Every row up to RowCount is scanned, and DBNull cells are skipped. Column 10 is never
        ' summed, so it gets no footer total.
        For I = 0 To IGRID.RowCount - 1
            If Not IsDBNull(IGRID.Item(I, 3)) Then qt = qt + IGRID.Item(I, 3)
            If Not IsDBNull(IGRID.Item(I, 4)) Then glwt = glwt + IGRID.Item(I, 4)
            If Not IsDBNull(IGRID.Item(I, 5)) Then gkgs = gkgs + IGRID.Item(I, 5)
            If Not IsDBNull(IGRID.Item(I, 6)) Then gtae = gtae + IGRID.Item(I, 6)
            If Not IsDBNull(IGRID.Item(I, 7)) Then nlwt = nlwt + IGRID.Item(I, 7)
            If Not IsDBNull(IGRID.Item(I, 8)) Then nkgs = nkgs + IGRID.Item(I, 8)
            If Not IsDBNull(IGRID.Item(I, 9)) Then ntae = ntae + IGRID.Item(I, 9)
            If Not IsDBNull(IGRID.Item(I, 11)) Then giamt = giamt + IGRID.Item(I, 11)
        Next
        ' The bag count footer shows whole numbers, the weight footers show three decimals and the
        ' amount footer shows two. For example, amounts of 100.5 and 200.25 give "300.75".
        IGRID.Columns(3).FooterText = Format(qt, "###########0")
        IGRID.Columns(4).FooterText = Format(glwt, "###########0.000")
        IGRID.Columns(5).FooterText = Format(gkgs, "###########0.000")
        IGRID.Columns(6).FooterText = Format(gtae, "###########0.000")
        IGRID.Columns(7).FooterText = Format(nlwt, "###########0.000")
        IGRID.Columns(8).FooterText = Format(nkgs, "###########0.000")
        IGRID.Columns(9).FooterText = Format(ntae, "###########0.000")
        IGRID.Columns(11).FooterText = Format(giamt, "############0.00")
        IGRID.Refresh()
        ' EX_TOTAMT receives the raw amount sum, not the formatted footer string.
        EX_TOTAMT.Value = giamt
    End Sub
End Class
