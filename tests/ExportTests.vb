' Export input (EXForm, MDIMAIN's Transactions > Export Input): series and next number, party addresses, item and
' container grids with their totals, freight and insurance, UPDATE into four tables, reload, Delete.
Imports C1.Win.C1TrueDBGrid

Public Class ExportTests
    ' INVOICE series JX..JZ and a PROFORMA series of the test company, and three parties, as SER_FORM and mastForm add them.
    Shared Sub Masters()
        If Query("SELECT * FROM SERMAST WHERE CODE='JX'").Rows.Count > 0 Then Return
        For Each s In {"JX|INVOICE", "JY|INVOICE", "JZ|INVOICE", "JP|PROFORMA"}
            Query("INSERT INTO SERMAST (CODE,NAME,TYPE,SER_COMPCODE) VALUES (@P0,'JEX SERIES',@P1,@P2)", s.Split("|"c)(0), s.Split("|"c)(1), CompanyCode)
        Next
        For Each p In {"JEX EXPORTS|E|1 MILL ROAD", "JEX BUYER|B|2 HARBOUR ST", "JEX BANK|L|3 BANK LANE"}
            Query("INSERT INTO MFILE (MNAME,TYPE,MADDRESS) VALUES (@P0,@P1,@P2)", p.Split("|"c)(0), p.Split("|"c)(1), p.Split("|"c)(2))
        Next
    End Sub

    Shared Function Open() As EMS.EXForm
        Masters()
        Login().ExportDocumentationToolStripMenuItem.PerformClick()
        Return EMS.My.MyProject.Forms.EXForm
    End Function

    ' The user clicks cell (row, col), then types each value in turn (Nothing: types none) and presses Enter.
    Shared Sub Cells(ByVal g As C1TrueDBGrid, ByVal row As Integer, ByVal col As Integer, ByVal ParamArray values() As Object)
        g.Row = row
        g.Col = col
        For Each v In values
            If v IsNot Nothing Then g(g.Row, g.Col) = v
            Key(g, Keys.Enter)
        Next
    End Sub

    ' Series, then the number: Enter there loads that invoice.
    Shared Sub Number(ByVal f As EMS.EXForm, ByVal series As String, Optional ByVal n As String = Nothing)
        Type(f.EXSC, series)
        If n IsNot Nothing Then f.EXSCN.Text = n
        Key(f.EXSCN, Keys.Enter)
    End Sub

    Shared Sub Click(ByVal f As EMS.EXForm, ByVal b As Button)
        f.C1DockingTab1.SelectedIndex = 3
        b.PerformClick()
    End Sub

    Shared Function Rows(ByVal table As String, ByVal series As String) As DataTable
        Return Query("SELECT * FROM " & table & " WHERE EXPORT_COMP_CODE=@P0 AND EXPORT_SER=@P1", CompanyCode, series)
    End Function

    <Test()> Public Sub InvoiceSavedReloadedAndDeleted()
        Dim f = Open()
        Number(f, "JX")
        Assert.AreEqual(1D, f.EXSCN.Value)
        Assert.AreEqual("JX/1", f.EX_INVNO.Text)
        Type(f.EXNAM, "JEX EXPORTS")
        Assert.AreEqual("1 MILL ROAD", f.EXADD.Text)
        Type(f.EX_LCVD, "15/03/2025")
        Type(f.EX_RCACDT, "10/02/2025")
        ' Bags, net and gross weight per bag, rate: the tare, the weights and the amount are worked out.
        Cells(f.IGRID, 0, 1, "RICE", "50 KG BAGS", 200, 50, 50.5, Nothing, Nothing, Nothing, Nothing, 400, Nothing)
        Cells(f.IGRID, 1, 1, "WHEAT", "25 KG BAGS", 100, 25, 26, Nothing, Nothing, Nothing, Nothing, 300, Nothing)
        Cells(f.CIGRID, 0, 1, "CONT001", "SEAL01", 300, Nothing)
        Cells(f.BTDG, 0, 1, "BILL OF LADING", 3, 2, Nothing)
        Type(f.EX_FR, "1200")
        Type(f.EX_FCR, "82.5")
        Type(f.EX_INSR, "1.5")
        Assert.AreEqual({0.5, 10.0, 10.1, 0.1, 400.0, 4000.0}, Enumerable.Range(6, 6).Select(Function(c) Math.Round(CDbl(f.IGRID(0, c)), 3)).ToArray())
        Assert.AreEqual({"300", "12.500", "12.700", "4750.00"}, {f.IGRID.Columns(3).FooterText, f.IGRID.Columns(7).FooterText, f.IGRID.Columns(8).FooterText, f.IGRID.Columns(11).FooterText})
        Assert.AreEqual({4750D, 4750D, 1D, 1200D, 99000D, 71.25D}, {f.EX_TOTAMT.Value, f.EX_TINVAMT.Value, f.EX_NOCT.Value, f.EX_FAD.Value, f.EX_FARS.Value, f.EX_INSAMT.Value})
        Click(f, f.C1Button1)

        Dim m = Rows("EXPORT_MAIN", "JX").Rows.Cast(Of DataRow).Single()
        Assert.AreEqual({"JX/1", "JEX EXPORTS", "1 MILL ROAD"}, {m("INV_NO"), m("EXPORTER"), m("EXPORTER_ADD")})
        Assert.AreEqual({#3/15/2025#, #2/10/2025#}, {m("LC_VALID"), m("APEDA_RCDATE")})
        Assert.AreEqual({4750D, 1200D, 99000D, 71.25D}, {m("INV_AMOUNT"), m("FRT_AMT_DOL"), m("FRT_AMT_RS"), m("INS_AMT_DOL")})
        Assert.AreEqual(1, m("NO_OF_CONT"))
        Dim items = Query("SELECT IT_SRL,IT_DESC,IT_GROSS_WT,IT_AMOUNT FROM EXPORT_ITEM WHERE EXPORT_SER='JX' ORDER BY IT_SRL")
        Assert.AreEqual({1, "RICE", 10.1D, 4000D, 2, "WHEAT", 2.6D, 750D}, items.Rows.Cast(Of DataRow).SelectMany(Function(r) r.ItemArray).ToArray())
        Assert.AreEqual({"CONT001", "SEAL01", 300}, Rows("EXPORT_CONT", "JX").Rows.Cast(Of DataRow).Single().ItemArray.Skip(5).ToArray())
        Assert.AreEqual({"BILL OF LADING", 3, 2}, Rows("EXPORT_BSET", "JX").Rows.Cast(Of DataRow).Single().ItemArray.Skip(5).ToArray())
        ' The form is blank again, its lists know the invoice and the series proposes the next number.
        Assert.AreEqual("", f.IGRID(0, 1))
        CollectionAssert.Contains(f.EX_INVNO.Items, "JX/1")
        Type(f.EXSC, "JX")
        Assert.AreEqual(2D, f.EXSCN.Value)

        Number(f, "JX", "1")
        Assert.AreEqual({"RICE", "WHEAT", "CONT001", "BILL OF LADING"}, {f.IGRID(0, 1), f.IGRID(1, 1), f.CIGRID(0, 1), f.BTDG(0, 1)})
        Assert.AreEqual({10.1, 750.0, 300.0, 3}, {f.IGRID(0, 8), f.IGRID(1, 11), f.CIGRID(0, 3), f.BTDG(0, 2)})
        Assert.AreEqual({"300", "4750.00"}, {f.IGRID.Columns(3).FooterText, f.IGRID.Columns(11).FooterText})
        Assert.AreEqual({4750D, 1D, 1200D, 71.25D}, {f.EX_TOTAMT.Value, f.EX_NOCT.Value, f.EX_FAD.Value, f.EX_INSAMT.Value})
        Assert.AreEqual({"15/03/2025", "10/02/2025", "1 MILL ROAD"}, {f.EX_LCVD.Text, f.EX_RCACDT.Text, f.EXADD.Text})

        Click(f, f.C1Button2)
        CollectionAssert.AreEqual({"Are you Sure to delete Document...."}, Messages)
        For Each t In {"EXPORT_MAIN", "EXPORT_ITEM", "EXPORT_CONT", "EXPORT_BSET"}
            Assert.AreEqual(0, Rows(t, "JX").Rows.Count, t)
        Next
    End Sub

    <Test()> Public Sub ListsHoldTheCompanysInvoiceSeriesAndNumbers()
        Query("INSERT INTO EXPORT_MAIN (EXPORT_COMP_CODE,EXPORT_SER,EXPORT_SCN,INV_NO) VALUES (@P0,'JY',7,'JY/7'),('Z','JY',9,'JY/9')", CompanyCode)
        Query("INSERT INTO PI_MAIN (PI_COMP_CODE,PI_MAINBIL) VALUES (@P0,'JPI/4')", CompanyCode)
        Dim f = Open()
        CollectionAssert.Contains(f.EXSC.Items, "JX")
        CollectionAssert.DoesNotContain(f.EXSC.Items, "JP")
        CollectionAssert.Contains(f.EXNAM.Items, "JEX EXPORTS")
        CollectionAssert.Contains(f.EX_INVNO.Items, "JY/7")
        CollectionAssert.DoesNotContain(f.EX_INVNO.Items, "JY/9")
        CollectionAssert.Contains(f.EX_PINO.Items, "JPI/4")
        Type(f.EXSC, "JY")
        Assert.AreEqual(8D, f.EXSCN.Value)
    End Sub

    <Test()> Public Sub UnknownPartyLeavesTheAddressBlank()
        Dim f = Open()
        Type(f.EX_BUY, "JEX BUYER")
        Assert.AreEqual("2 HARBOUR ST", f.EX_BUYADD.Text)
        Type(f.EX_BUY, "NOBODY")
        Assert.AreEqual("", f.EX_BUYADD.Text)
    End Sub

    ' LESSFI: the invoice amount is the total less advance and other amount, less freight and insurance too.
    <Test()> Public Sub LessFiDeductsFreightAndInsurance()
        Dim f = Open()
        f.EX_COTYPE.Text = "LESSFI"
        Cells(f.CIGRID, 0, 1, "CONT002", Nothing)
        Type(f.EX_FR, "300")
        Cells(f.IGRID, 0, 3, 100, 50)
        Cells(f.IGRID, 0, 10, 2000)
        Assert.AreEqual({10000D, 9700D}, {f.EX_TOTAMT.Value, f.EX_TINVAMT.Value})
        Type(f.EX_INSR, "1")
        Type(f.EX_LADV, "1000")
        Assert.AreEqual({97D, 8603D}, {f.EX_INSAMT.Value, f.EX_TINVAMT.Value})
    End Sub

    ' Changing the bags after the rate works out the net weight, then the amount, again.
    <Test()> Public Sub ChangedBagsWorkOutTheAmountAgain()
        Dim f = Open()
        Cells(f.IGRID, 0, 3, 100, 50)
        Cells(f.IGRID, 0, 10, 2000)
        Cells(f.IGRID, 0, 3, 200)
        Assert.AreEqual({10.0, 20000.0}, {CDbl(f.IGRID(0, 7)), CDbl(f.IGRID(0, 11))})
    End Sub

    <Test()> Public Sub UpdateNeedsASeries()
        Dim f = Open()
        Dim before = Query("SELECT * FROM EXPORT_MAIN").Rows.Count
        Cells(f.IGRID, 0, 1, "RICE")
        Click(f, f.C1Button1)
        Assert.AreEqual(before, Query("SELECT * FROM EXPORT_MAIN").Rows.Count)
        Assert.AreEqual("RICE", f.IGRID(0, 1))
    End Sub

    ' A declined Delete keeps the invoice; saving it again replaces its lines with those left in the grid; a save that
    ' fails on a container number too long for its column keeps them.
    <Test()> Public Sub DeclinedDeleteKeepsAndSavingAgainReplacesLines()
        Dim f = Open()
        Number(f, "JZ")
        Cells(f.IGRID, 0, 1, "RICE")
        Cells(f.IGRID, 1, 1, "WHEAT")
        Click(f, f.C1Button1)
        Number(f, "JZ", "1")
        Answers.Enqueue(DialogResult.No)
        Click(f, f.C1Button2)
        Assert.AreEqual(2, Rows("EXPORT_ITEM", "JZ").Rows.Count)
        Cells(f.IGRID, 1, 1, "")
        Click(f, f.C1Button1)
        Assert.AreEqual(1, Rows("EXPORT_MAIN", "JZ").Rows.Count)
        Assert.AreEqual("RICE", Rows("EXPORT_ITEM", "JZ").Rows.Cast(Of DataRow).Single()("IT_DESC"))
        Number(f, "JZ", "1")
        Cells(f.CIGRID, 0, 1, New String("C"c, 101))
        Assert.Throws(Of SqlClient.SqlException)(Sub() Click(f, f.C1Button1))
        Assert.AreEqual("RICE", Rows("EXPORT_ITEM", "JZ").Rows.Cast(Of DataRow).Single()("IT_DESC"))
    End Sub
End Class
