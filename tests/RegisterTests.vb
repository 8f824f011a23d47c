' Export register (EXPORT_REG): Execute lists EX_Q1's invoices of a date range; Excel export; Save/Load Style; print preview; menu toggles and font.
Imports System.ComponentModel
Imports System.Reflection
Imports DocumentFormat.OpenXml.Packaging
Imports XL = DocumentFormat.OpenXml.Spreadsheet

''' <summary>
''' Every test starts from Executed, whose range takes in the two March invoices and leaves out the
''' April one, so the expected lists hold REG/1 and REG/2 only.
''' </summary>
Public Class RegisterTests
    ' Three invoices of the test company: on the first and last day of March 1991, and in April 1991.
    Shared Sub AddInvoices()
        ' Checking for REG/1 alone treats the three inserts as a set: once it exists, repeated
        ' calls add nothing, so later tests see each invoice once.
        If Query("SELECT * FROM EXPORT_MAIN WHERE INV_NO=@P0", "REG/1").Rows.Count > 0 Then Return
        ' @P0 to @P5 are filled in order from the Query arguments after the SQL: company code,
        ' serial number, invoice number, date, buyer and amount; the series is fixed at RG.
        Dim add = "INSERT INTO EXPORT_MAIN (EXPORT_COMP_CODE,EXPORT_SER,EXPORT_SCN,INV_NO,INV_DATE,BUYER_NAME,INV_AMOUNT) VALUES (@P0,'RG',@P1,@P2,@P3,@P4,@P5)"
        Query(add, CompanyCode, 1, "REG/1", New Date(1991, 3, 1), "FIRST BUYER", 1500.5D)
        ' The last day of March, so the inclusive upper end of the range is exercised along with
        ' the first day.
        Query(add, CompanyCode, 2, "REG/2", New Date(1991, 3, 31), "SECOND BUYER", 2200D)
        Query(add, CompanyCode, 3, "REG/3", New Date(1991, 4, 2), "LATE BUYER", 900D)
    End Sub

    ' Login, Reporting > Export Register, the range 01/03/1991 to 31/03/1991, Execute.
    Shared Function Executed() As EMS.EXPORT_REG
        AddInvoices()
        Login().ExportRegisterToolStripMenuItem.PerformClick()
        Dim f = EMS.My.MyProject.Forms.EXPORT_REG
        f.df.Value = New Date(1991, 3, 1)
        f.de.Value = New Date(1991, 3, 31)
        ' Execute uses the two dates set above, and the grid's split caption then shows them as
        ' 01/03/1991 and 31/03/1991.
        f.exeu.PerformClick()
        Return f
    End Function

    ' The user clicks the item, then in the file dialog it opens picks the name and OK.
    Shared Sub ChooseFile(ByVal d As FileDialog, ByVal name As String, ByVal item As Action)
        ' The file dialog is modal, so item() does not return until the dialog closes; this timer
        ' ticks inside the dialog's own message loop, which is how the test answers it.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               ' Reflection reads CommonDialog's non-public field form to find the
                               ' dialog window; it is Nothing until the dialog is showing.
                               Dim shown = CType(GetType(CommonDialog).GetField("form", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d), Form)
                               If shown Is Nothing OrElse Not shown.Visible Then Return
                               ' Stopping first keeps a later tick from filling in the dialog a
                               ' second time.
                               t.Stop()
                               d.FileName = name
                               ' Invoking the protected OnFileOk raises FileOk with the chosen
                               ' name, as the OK button would.
                               GetType(FileDialog).GetMethod("OnFileOk", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(d, {New CancelEventArgs()})
                               ' Setting the window's DialogResult ends its modal loop, so item()
                               ' can return.
                               shown.DialogResult = DialogResult.Cancel
                           End Sub
        ' The timer is started before item() because item() blocks, and it is disposed once item()
        ' returns.
        t.Start()
        item()
        t.Dispose()
    End Sub

    Shared Function Shown(ByVal f As EMS.EXPORT_REG, ByVal field As String) As List(Of String)
        ' First throws if no column is bound to field.
        Dim col = Enumerable.Range(0, f.OGRID.Columns.Count).First(Function(i) f.OGRID.Columns(i).DataField = field)
        Return Enumerable.Range(0, f.OGRID.RowCount).Select(Function(r) CStr(f.OGRID(r, col))).ToList()
    End Function

    <Test()> Public Sub ExecuteListsTheInvoicesOfTheRange()
        Dim f = Executed()
        Assert.AreEqual({"REG/1", "REG/2"}, Shown(f, "INV_NO").ToArray())
        Assert.AreEqual({"FIRST BUYER", "SECOND BUYER"}, Shown(f, "BUYER_NAME").ToArray())
        ' All 145 columns are shown; the last one, at index 144, is both captioned and bound as
        ' BRC_PHONE.
        Assert.AreEqual(145, f.OGRID.Columns.Count)
        Assert.AreEqual("BRC_PHONE", f.OGRID.Columns(144).Caption)
        Assert.AreEqual("BRC_PHONE", f.OGRID.Columns(144).DataField)
        StringAssert.Contains("From 01/03/1991 To 31/03/1991", f.OGRID.Splits(0).Caption)
    End Sub

    <Test()> Public Sub ExcelExportWritesTheRows()
        Dim f = Executed()
        Dim name = IO.Path.Combine(IO.Path.GetTempPath(), "jreg-register")
        ' Deleting the earlier output means a file left by a previous run cannot make the test
        ' pass; File.Delete does nothing when the file is missing.
        IO.File.Delete(name & ".xlsx")
        ChooseFile(f.SaveFileDialog1, name, Sub() f.ExcelExportToolStripMenuItem.PerformClick())
        Using doc = SpreadsheetDocument.Open(name & ".xlsx", False)
            Dim rows = doc.WorkbookPart.WorksheetParts.First().Worksheet.Descendants(Of XL.Row)().ToList()
            ' One header row plus one row for each invoice in the range gives 1 + 2 = 3.
            Assert.AreEqual(3, rows.Count)
            ' InnerText gives the text here only when cells hold their values inline rather than
            ' as shared-string indexes.
            Assert.AreEqual("INV_NO", rows(0).Elements(Of XL.Cell)().First().InnerText)
            Assert.AreEqual({"REG/1", "REG/2"}, rows.Skip(1).Select(Function(r) r.Elements(Of XL.Cell)().First().InnerText).ToArray())
        End Using
    End Sub

    <Test()> Public Sub SavedStyleLoadsBack()
        Dim f = Executed()
        Dim name = IO.Path.Combine(IO.Path.GetTempPath(), "jreg-style.xml")
        f.OGRID.Columns(5).Caption = "CUSTOMER"
        f.OGRID.Splits(0).DisplayColumns(5).Width = 222
        f.OGRID.Splits(0).DisplayColumns(3).Visible = False
        ' C1Button1 saves the layout to the chosen file; exeu then rebuilds the grid and undoes
        ' the three changes, as the next assertion shows.
        ChooseFile(f.SaveFileDialog1, name, Sub() f.C1Button1.PerformClick())
        f.exeu.PerformClick()
        Assert.AreEqual("BUYER_NAME", f.OGRID.Columns(5).Caption)
        ' C1Button2 loads the saved file, which restores the caption, the width and the hidden
        ' column while the column count and rows stay as Execute left them.
        ChooseFile(f.OpenFileDialog1, name, Sub() f.C1Button2.PerformClick())
        Assert.AreEqual("CUSTOMER", f.OGRID.Columns(5).Caption)
        Assert.AreEqual(222, f.OGRID.Splits(0).DisplayColumns(5).Width)
        Assert.IsFalse(f.OGRID.Splits(0).DisplayColumns(3).Visible)
        Assert.AreEqual(145, f.OGRID.Columns.Count)
        Assert.AreEqual({"FIRST BUYER", "SECOND BUYER"}, Shown(f, "BUYER_NAME").ToArray())
    End Sub

    <Test()> Public Sub PrintViewHeadsThePagesWithTheCompany()
        Dim f = Executed()
        Dim previewed = False
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               ' The preview is found by its form name; for previewed to be True,
                               ' this tick has to run before the click below returns.
                               Dim p = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Name = "PrintPreview" AndAlso x.Visible)
                               If p Is Nothing Then Return
                               t.Stop()
                               previewed = True
                               p.Close()
                           End Sub
        t.Start()
        f.ToolStripButton1.PerformClick()
        t.Dispose()
        Assert.IsTrue(previewed)
        Assert.AreEqual(Company, f.OGRID.PrintInfo.PageHeader)
    End Sub

    ' Each menu item turns its setting on and the next click off; Font Apply sets the font FontDialog1 holds.
    <Test()> Public Sub MenuTogglesAndFont()
        Dim f = Executed()
        Dim g = f.OGRID
        f.SortingToolStripMenuItem.PerformClick()
        Assert.IsTrue(g.AllowSort)
        f.FilterToolStripMenuItem.PerformClick()
        ' And, not AndAlso: both properties are read, and both must be True.
        Assert.IsTrue(g.AllowFilter And g.FilterBar)
        Assert.AreEqual("INV_NO", g.Columns(0).FilterWatermark)
        f.FilterToolStripMenuItem.PerformClick()
        Assert.IsFalse(g.AllowFilter Or g.FilterBar)
        f.ToolStripMenuItem1.PerformClick()
        Assert.IsTrue(g.AllowFilter And Not g.FilterBar)
        f.SplitingToolStripMenuItem.PerformClick()
        Assert.IsFalse(g.AllowVerticalSplit)
        f.ColumnMovementToolStripMenuItem.PerformClick()
        Assert.IsTrue(g.AllowColMove)
        f.DragDropReportToolStripMenuItem.PerformClick()
        Assert.AreEqual(C1.Win.C1TrueDBGrid.DataViewEnum.GroupBy, g.DataView)
        f.DragDropReportToolStripMenuItem.PerformClick()
        Assert.AreEqual(C1.Win.C1TrueDBGrid.DataViewEnum.Normal, g.DataView)
        f.MergeCellToolStripMenuItem.PerformClick()
        ' Merging is checked on column 18 after the first click and on column 0 after the second.
        Assert.AreEqual(C1.Win.C1TrueDBGrid.ColumnMergeEnum.Free, g.Splits(0).DisplayColumns(18).Merge)
        f.MergeCellToolStripMenuItem.PerformClick()
        Assert.AreEqual(C1.Win.C1TrueDBGrid.ColumnMergeEnum.None, g.Splits(0).DisplayColumns(0).Merge)
        f.FontDialog1.Font = New Font("DejaVu Sans", 14)
        f.ToolStripButton3.PerformClick()
        Assert.AreEqual(14, g.Font.Size)
    End Sub
End Class
