' Document print/view (DOCPRNCHK): the invoice list and document tiles, Execute into EMS_MAIN.MDB, a tile's report in VIEW, DESGIN.
Public Class DocumentTests
    ''' <summary>
    ''' Invoice number that AddInvoice seeds and every test here executes, so all of them read the
    ''' same header, items, containers, bank-set line and negotiation row.
    ''' </summary>
    Const Inv = "JD/INV/1"

    ' One invoice of the test company: header, two items, two containers, a bank set line and its negotiation row.
    Sub AddInvoice()
        ' The header check guards the whole method, so the seeding runs once per database: a later
        ' Open finds the header and skips every insert, and the child rows are never duplicated.
        If Query("SELECT * FROM EXPORT_MAIN WHERE INV_NO=@P0", Inv).Rows.Count > 0 Then Return
        Query("INSERT INTO EXPORT_MAIN (EXPORT_COMP_CODE,INV_NO,INV_DATE,BUYER_NAME,BUYER_ADD,EXPORTER,CURRENCY_TYPE,PORT_OF_LOADING) VALUES (@P0,@P1,@P2,'HARBOUR FOODS','9 QUAY ST','TEST EXPORTS','USD','KANDLA')", CompanyCode, Inv, New DateTime(2024, 3, 15))
        ' Amounts are the rate times the net weight: 1.2 × 5000 = 6000 here and 1.5 × 1000 = 1500
        ' for the second item.
        Query("INSERT INTO EXPORT_ITEM (EXPORT_COMP_CODE,EXPORT_MAINBIL,IT_SRL,IT_DESC,IT_PACK,IT_NO_OF_BAGS,IT_NET_WT_PER_BAG,IT_GROSS_WT_PER_BAG,IT_NET_WT,IT_GROSS_WT,IT_RATE,IT_AMOUNT) VALUES (@P0,@P1,1,'BASMATI RICE','50 KG PP BAGS',100,50,50.2,5000,5020,1.2,6000)", CompanyCode, Inv)
        Query("INSERT INTO EXPORT_ITEM (EXPORT_COMP_CODE,EXPORT_MAINBIL,IT_SRL,IT_DESC,IT_PACK,IT_NO_OF_BAGS,IT_NET_WT_PER_BAG,IT_GROSS_WT_PER_BAG,IT_NET_WT,IT_GROSS_WT,IT_RATE,IT_AMOUNT) VALUES (@P0,@P1,2,'SONA MASOORI','25 KG JUTE BAGS',40,25,25.3,1000,1012,1.5,1500)", CompanyCode, Inv)
        ' Both containers hold 70 bags, which matches the 140 bags of the two items.
        Query("INSERT INTO EXPORT_CONT (EXPORT_COMP_CODE,EXPORT_MAINBIL,C_SRL,C_CONTNO,C_SEALNO,C_BAGS) VALUES (@P0,@P1,1,'MSKU1','S1',70)", CompanyCode, Inv)
        Query("INSERT INTO EXPORT_CONT (EXPORT_COMP_CODE,EXPORT_MAINBIL,C_SRL,C_CONTNO,C_SEALNO,C_BAGS) VALUES (@P0,@P1,2,'MSKU2','S2',70)", CompanyCode, Inv)
        Query("INSERT INTO EXPORT_BSET (EXPORT_COMP_CODE,EXPORT_MAINBIL,BS_SRL,BS_DOC,BS_ORG,BS_DUP) VALUES (@P0,@P1,1,'BILL OF LADING',3,2)", CompanyCode, Inv)
        Query("INSERT INTO EXPORT_NGO (EXPORT_COMP_CODE,INV_NO,BANK_FBN_NO,BANK_EX_RATE,FBN_NGO_BANK) VALUES (@P0,@P1,'FBN7',83.25,'STATE BANK')", CompanyCode, Inv)
    End Sub

    ' DMAST: a document over the invoice template and one with no file.
    Sub AddDocuments()
        ' One check on the first name guards both inserts, so if JD INVOICE exists, JD NO FILE is
        ' taken to exist as well.
        If Query("SELECT * FROM DMAST WHERE DOC_NAME='JD INVOICE'").Rows.Count > 0 Then Return
        Query("INSERT INTO DMAST (DOC_NAME,DOC_PRINTNAME,DOC_FILENAME) VALUES ('JD INVOICE','Invoice','INVOICE')")
        ' The NULL file name produces the "DOCUMENT FILE NOT DEFINED" message, and print name
        ' 'Other' puts this tile in group 4.
        Query("INSERT INTO DMAST (DOC_NAME,DOC_PRINTNAME,DOC_FILENAME) VALUES ('JD NO FILE','Other',NULL)")
    End Sub

    ' Logs in and opens Transactions > DOCUMENT PRINT/VIEW.
    Function Open() As EMS.DOCPRNCHK
        ' Seeding comes before the menu click because LoadListsInvoicesAndDocumentTiles finds the
        ' invoice and the tiles straight after Open, with no reload.
        AddInvoice()
        AddDocuments()
        Login().DOCUMENTPRINTVIEWToolStripMenuItem.PerformClick()
        Application.DoEvents()
        Return EMS.My.MyProject.Forms.DOCPRNCHK
    End Function

    ''' <summary>
    ''' Puts the number in INVNOn and clicks C1Button1. The message pump lets the local tables and
    ''' the button colour settle before the caller asserts.
    ''' </summary>
    Sub Execute(ByVal f As EMS.DOCPRNCHK, ByVal inv As String)
        f.INVNOn.Text = inv
        f.C1Button1.PerformClick()
        Application.DoEvents()
    End Sub

    ' The user clicks the document's tile on the Document List tab.
    Sub ClickTile(ByVal f As EMS.DOCPRNCHK, ByVal name As String)
        ' Tiles are on tab 0. The later asserts use tab 1 for the VIEW preview and tab 2 for the
        ' DESIGN designer.
        f.C1DockingTab1.SelectedIndex = 0
        Application.DoEvents()
        ' First throws if no button has this text, so a missing tile fails the test here.
        f.itemTiles.Controls.OfType(Of Button)().First(Function(b) b.Text = name).PerformClick()
        Application.DoEvents()
    End Sub

    <Test()> Public Sub LoadListsInvoicesAndDocumentTiles()
        Dim f = Open()
        Assert.IsTrue(f.Visible)
        CollectionAssert.Contains(f.INVNOn.Items.Cast(Of Object).Select(Function(i) CStr(i)).ToList(), Inv)
        ' Group order is fixed. The lookups below and in ElevenDocumentsInOneGroupLoad rely on
        ' index 1 being Invoice, 3 Letter and 4 Other.
        CollectionAssert.AreEqual({"Recent Use", "Invoice", "Packing List", "Letter", "Other"}, f.itemTiles.Groups.Select(Function(g) g.Text).ToArray())
        CollectionAssert.Contains(f.itemTiles.Groups(1).Tiles.Select(Function(t) t.Text).ToList(), "JD INVOICE")
        CollectionAssert.Contains(f.itemTiles.Groups(4).Tiles.Select(Function(t) t.Text).ToList(), "JD NO FILE")
    End Sub

    <Test()> Public Sub ExecuteFillsTheLocalTables()
        Dim f = Open()
        ' With CheckBox3 ticked, COMP_NAME is expected to hold the company name. In
        ' ExecuteWithoutHeaderOrContainerList both boxes are cleared, and COMP_NAME comes out
        ' empty with CONT_NO read "As Per ANNEXURE-1".
        f.CheckBox3.Checked = True
        Execute(f, Inv)
        ' Green marks a found invoice, and UnknownInvoiceEmptiesTheTablesAndKeepsTilesLocked
        ' expects Red for one that is not found.
        Assert.AreEqual(Color.Green, f.C1Button1.BackColor)
        Dim items = Local("SELECT * FROM EMS_ITEM ORDER BY IT_SRL")
        Assert.AreEqual(2, items.Rows.Count)
        ' Under ORDER BY IT_SRL, row 1 is the item with IT_SRL 2. Its IT_DESC and IT_AMOUNT come
        ' back as IDESC and AMOUNT.
        Assert.AreEqual("SONA MASOORI", items.Rows(1)("IDESC"))
        Assert.AreEqual(1500.0, items.Rows(1)("AMOUNT"))
        Dim main = Local("SELECT * FROM EMS_MAIN")
        Assert.AreEqual(1, main.Rows.Count)
        With main.Rows(0)
            Assert.AreEqual(Inv, .Item("INV_NO"))
            Assert.AreEqual("HARBOUR FOODS", .Item("BUYER_NAME"))
            ' Header totals add up the two items: bags 100 + 40 = 140, net 5000 + 1000 = 6000,
            ' gross 5020 + 1012 = 6032, amount 6000 + 1500 = 7500.
            Assert.AreEqual(140.0, .Item("TBAGS"))
            Assert.AreEqual(6000.0, .Item("TNWT"))
            Assert.AreEqual(6032.0, .Item("TGWT"))
            Assert.AreEqual(7500.0, .Item("TOTAMT"))
            ' Container numbers follow C_SRL order, and each one is followed by ", ", including
            ' the last.
            Assert.AreEqual("MSKU1, MSKU2, ", .Item("CONT_NO"))
            Assert.AreEqual(Company, .Item("COMP_NAME"))
        End With
        ' As many rows as the invoice has items. The same count holds when both check boxes are
        ' cleared.
        Assert.AreEqual(2, Local("SELECT * FROM ems_tran").Rows.Count)
        Assert.AreEqual("BILL OF LADING", Local("SELECT * FROM ems_BSET").Rows(0)("BS_DOC"))
        Assert.AreEqual("FBN7", Local("SELECT * FROM EMS_NGO").Rows(0)("BANK_FBN_NO"))
    End Sub

    <Test()> Public Sub TileShowsTheInvoiceInView()
        Dim f = Open()
        Execute(f, Inv)
        ClickTile(f, "JD INVOICE")
        Assert.AreEqual(1, f.C1DockingTab1.SelectedIndex)
        Dim page = f.PreviewControl1.Text
        StringAssert.Contains("Invoice No.: " & Inv, page)
        ' The date inserted as 15 March 2024 is printed day first.
        StringAssert.Contains("Date: 15/03/2024", page)
        StringAssert.Contains("HARBOUR FOODS", page)
        StringAssert.Contains("BASMATI RICE", page)
        StringAssert.Contains("SONA MASOORI", page)
    End Sub

    <Test()> Public Sub DesignShowsTheLoadedReport()
        Dim f = Open()
        Execute(f, Inv)
        ClickTile(f, "JD INVOICE")
        ' After the tile has loaded INVOICE.FRX (from DOC_FILENAME 'INVOICE'), C1Button2 moves to
        ' tab 2 with that report and its EMS_ITEM source.
        f.C1Button2.PerformClick()
        Assert.AreEqual(2, f.C1DockingTab1.SelectedIndex)
        StringAssert.Contains("INVOICE.FRX", f.DesignerControl1.Text)
        StringAssert.Contains("TableDataSource EMS_ITEM", f.DesignerControl1.Text)
    End Sub

    <Test()> Public Sub ElevenDocumentsInOneGroupLoad()
        ' The check uses the last name, so all eleven rows are inserted once. The two-digit
        ' suffixes run from 01 to 11.
        If Query("SELECT * FROM DMAST WHERE DOC_NAME='JD LETTER 11'").Rows.Count = 0 Then
            For i = 1 To 11
                Query("INSERT INTO DMAST (DOC_NAME,DOC_PRINTNAME,DOC_FILENAME) VALUES (@P0,'Letter','INVOICE')", "JD LETTER " & i.ToString("00"))
            Next
        End If
        Dim f = Open()
        Dim letters = f.itemTiles.Groups(3).Tiles
        ' The last letter tile must be number 11, and every tile must have an image, so all eleven
        ' load into the one group.
        Assert.AreEqual("JD LETTER 11", letters.Last(Function(t) t.Text.StartsWith("JD LETTER")).Text)
        Assert.IsTrue(letters.All(Function(t) t.Image IsNot Nothing))
    End Sub

    <Test()> Public Sub TileOpensNothingBeforeExecuteAndNoFileSaysSo()
        Dim f = Open()
        ' The text is set without Execute, so the tile click must stay on tab 0 and leave the
        ' preview empty.
        f.INVNOn.Text = Inv
        ClickTile(f, "JD INVOICE")
        Assert.AreEqual(0, f.C1DockingTab1.SelectedIndex)
        Assert.AreEqual("", f.PreviewControl1.Text)
        Execute(f, Inv)
        ClickTile(f, "JD NO FILE")
        ' Exactly one message is expected, so the tile click before Execute showed none.
        CollectionAssert.AreEqual({"DOCUMENT FILE NOT DEFINED.......Please Define it"}, Messages)
        Assert.AreEqual(0, f.C1DockingTab1.SelectedIndex)
    End Sub

    <Test()> Public Sub ExecuteWithoutHeaderOrContainerList()
        Dim f = Open()
        f.CheckBox2.Checked = False
        f.CheckBox3.Checked = False
        Execute(f, Inv)
        With Local("SELECT * FROM EMS_MAIN").Rows(0)
            Assert.AreEqual("As Per ANNEXURE-1", .Item("CONT_NO"))
            Assert.AreEqual("", .Item("COMP_NAME"))
        End With
        Assert.AreEqual(2, Local("SELECT * FROM ems_tran").Rows.Count)
    End Sub

    <Test()> Public Sub UnknownInvoiceEmptiesTheTablesAndKeepsTilesLocked()
        Dim f = Open()
        Execute(f, Inv)
        ' A good invoice is executed first, so the empty tables show that an unknown number clears
        ' the previous invoice's rows.
        Execute(f, "JD/NONE")
        Assert.AreEqual(Color.Red, f.C1Button1.BackColor)
        For Each t In {"EMS_ITEM", "EMS_MAIN", "ems_tran", "ems_BSET", "EMS_NGO"}
            Assert.AreEqual(0, Local("SELECT * FROM " & t).Rows.Count, t)
        Next
        ClickTile(f, "JD INVOICE")
        ' Tiles stay locked after a failed Execute, just as before any Execute.
        Assert.AreEqual("", f.PreviewControl1.Text)
    End Sub
End Class
