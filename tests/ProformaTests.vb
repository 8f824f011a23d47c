' Performa invoice (PI_Form, Transactions > Performa Invoice): save, load, delete and PRINT/VIEW.
Public Class ProformaTests
    ' Adds a PERFORMA INVOICE series of the test company, then opens PI_Form from MDIMAIN's menu.
    Function Open(ByVal series As String) As EMS.PI_Form
        Dim main = Login()
        Query("INSERT INTO SERMAST (CODE,NAME,TYPE,SER_COMPCODE) VALUES (@P0,@P1,'PERFORMA INVOICE',@P2)", series, series & " PROFORMA", CompanyCode)
        main.PerformaInvoiceToolStripMenuItem.PerformClick()
        Application.DoEvents()
        Return EMS.My.MyProject.Forms.PI_Form
    End Function

    ' The user goes to the control (mouse or Tab): real focus, so the control left gets its LostFocus.
    Sub Go(ByVal c As Control)
        c.Select()
        Application.DoEvents()
    End Sub

    ' Picks the series and goes on to the number (which it proposes); types a number when given. Returns the number.
    Function Pick(ByVal f As EMS.PI_Form, ByVal series As String, Optional ByVal no As String = Nothing) As Integer
        Go(f.PI_CODE)
        f.PI_CODE.Text = series
        Go(f.PISNO)
        If no IsNot Nothing Then f.PISNO.Text = no
        Return CInt(f.PISNO.Value)
    End Function

    ' A mouse click: the button takes the focus first, then clicks.
    Sub Click(ByVal b As Button)
        Go(b)
        b.PerformClick()
    End Sub

    ' Types a grid line: description, brand, quantity, rate; moving on works out Amount.
    Sub Line(ByVal f As EMS.PI_Form, ByVal row As Integer, ByVal desc As String, ByVal qty As Double, ByVal rate As Double)
        Dim g = f.PIGRID
        g.Row = row
        g.Col = 1 : g.Columns(1).Value = desc
        g.Col = 2 : g.Columns(2).Value = "GOLD"
        g.Col = 3 : g.Columns(3).Value = qty
        g.Col = 4 : g.Columns(4).Value = rate
        g.Col = 5
    End Sub

    ' Fills invoice header and two lines (grid rows 0 and 2) for a new number of the series; returns that number.
    Function Fill(ByVal f As EMS.PI_Form, ByVal series As String, ByVal exporter As String) As Integer
        Dim no = Pick(f, series)
        f.RCVD.Value = New Date(2024, 3, 15)
        Type(f.EXNAM, exporter)
        f.EXADD.Text = "12 MILL LANE"
        Type(f.CONSINAM, exporter & " BUYER")
        f.CONSIADD.Text = "4 HARBOUR ST"
        f.PMTT.Text = "30 DAYS LC"
        Type(f.pod, series & " PORT")
        f.amsg.Text = "PRICES FOB"
        Line(f, 0, "BASMATI RICE", 2.5, 400)
        Line(f, 2, "SUGAR", 10, 30.25)
        Return no
    End Function

    ' Save: the first number of a series, Amount = Qty x Rate, footers total; UPDATE writes PI_MAIN, PI_TRAN (lines packed) and new MFILE names.
    <Test()> Public Sub SaveWritesInvoiceLinesAndNames()
        Dim f = Open("PJS")
        Assert.AreEqual(1, Fill(f, "PJS", "JPI SAVE MILLS"))
        Assert.AreEqual(1000, CDbl(f.PIGRID.Item(0, 5)))
        Assert.AreEqual("12.50", f.PIGRID.Columns(3).FooterText)
        Assert.AreEqual("1302.50", f.PIGRID.Columns(5).FooterText)
        Click(f.C1Button1)
        Dim m = Query("SELECT * FROM PI_MAIN WHERE PI_SER='PJS'")
        Assert.AreEqual(1, m.Rows.Count)
        Assert.AreEqual("PJS/1", m.Rows(0)("PI_MAINBIL"))
        Assert.AreEqual(New Date(2024, 3, 15), m.Rows(0)("PI_DATE"))
        Assert.AreEqual("JPI SAVE MILLS", m.Rows(0)("PI_EXPORT_NAME"))
        Assert.AreEqual("4 HARBOUR ST", m.Rows(0)("PI_CONSI_ADD"))
        Assert.AreEqual("PERFORMA INVOICE", m.Rows(0)("PI_HEADNAME"))
        Assert.AreEqual("M.T", m.Rows(0)("PI_QTY_IN"))
        Assert.AreEqual("USD", m.Rows(0)("PI_CUR_IN"))
        Dim t = Query("SELECT * FROM PI_TRAN WHERE PI_SER='PJS' ORDER BY PI_SRL")
        Assert.AreEqual(2, t.Rows.Count)
        Assert.AreEqual(2, t.Rows(1)("PI_SRL"))
        Assert.AreEqual("SUGAR", t.Rows(1)("PI_DESC"))
        Assert.AreEqual(302.5D, t.Rows(1)("PI_AMT"))
        Assert.AreEqual(1, Query("SELECT * FROM MFILE WHERE MNAME='JPI SAVE MILLS' AND TYPE='E' AND MADDRESS='12 MILL LANE'").Rows.Count)
        Assert.AreEqual(1, Query("SELECT * FROM MFILE WHERE MNAME='JPI SAVE MILLS BUYER' AND TYPE='C'").Rows.Count)
        Assert.AreEqual(1, Query("SELECT * FROM MFILE WHERE MNAME='PJS PORT' AND TYPE='POD'").Rows.Count)
        Assert.AreEqual("", f.EXNAM.Text)
        ' Leaving the Rate cell for another row works out the Amount of the row left.
        Dim g = f.PIGRID
        g.Row = 4 : g.Col = 3 : g.Columns(3).Value = 3
        g.Col = 4 : g.Columns(4).Value = 7
        g.Row = 5
        Assert.AreEqual(21, CDbl(g.Item(4, 5)))
    End Sub

    ' Load: the series then proposes MAX(PI_NO)+1; leaving PISNO at 1 shows invoice 1 with its lines.
    <Test()> Public Sub LoadShowsSavedInvoice()
        Dim f = Open("PJL")
        Fill(f, "PJL", "JPI LOAD MILLS")
        Click(f.C1Button1)
        Assert.AreEqual(2, Pick(f, "PJL"))
        Pick(f, "PJL", "1")
        Go(f.RCVD)
        Assert.AreEqual("JPI LOAD MILLS", f.EXNAM.Text)
        Assert.AreEqual("4 HARBOUR ST", f.CONSIADD.Text)
        Assert.AreEqual("PJL PORT", f.pod.Text)
        Assert.AreEqual(New Date(2024, 3, 15), f.RCVD.Value)
        Assert.AreEqual("SUGAR", f.PIGRID.Item(1, 1))
        Assert.AreEqual(302.5, CDbl(f.PIGRID.Item(1, 5)))
    End Sub

    ' Delete: asks, removes header and lines, says DONE.
    <Test()> Public Sub DeleteRemovesInvoice()
        Dim f = Open("PJD")
        Fill(f, "PJD", "JPI DEL MILLS")
        Click(f.C1Button1)
        Pick(f, "PJD", "1")
        Click(f.C1Button2)
        Assert.AreEqual({"Are you Sure to delete....", "DONE...."}, Messages)
        Assert.AreEqual(0, Query("SELECT * FROM PI_MAIN WHERE PI_SER='PJD'").Rows.Count)
        Assert.AreEqual(0, Query("SELECT * FROM PI_TRAN WHERE PI_SER='PJD'").Rows.Count)
    End Sub

    ' PRINT/VIEW: one EMS_PI row per line in EMS_MAIN.MDB, then DOCPRNCHK shown.
    <Test()> Public Sub PrintWritesEmsPiAndOpensDocuments()
        Dim f = Open("PJP")
        Fill(f, "PJP", "JPI PRINT MILLS")
        Click(f.C1Button1)
        Pick(f, "PJP", "1")
        Click(f.C1Button3)
        Dim r = Local("SELECT * FROM EMS_PI ORDER BY IT_SRL")
        Assert.AreEqual(2, r.Rows.Count)
        Assert.AreEqual("PJP/1", r.Rows(0)("PI_MAINBIL"))
        Assert.AreEqual("BASMATI RICE", r.Rows(0)("IT_DESC"))
        Assert.AreEqual(1000, CDbl(r.Rows(0)("IT_AMT")))
        Assert.AreEqual(2, CInt(r.Rows(1)("IT_SRL")))
        Assert.AreEqual("JPI PRINT MILLS", r.Rows(1)("EX_NAME"))
        Assert.AreEqual(Company, r.Rows(1)("COMP_NAME"))
        Assert.IsTrue(EMS.My.MyProject.Forms.DOCPRNCHK.Visible)
    End Sub

    ' Leaving a known exporter or consignee name fills its address; saving keeps MFILE's address, the invoice takes the typed one.
    <Test()> Public Sub KnownNamesFillAddressesAndKeepThem()
        Query("INSERT INTO MFILE (MNAME,MADDRESS,TYPE) VALUES ('JPI KNOWN EXP','1 OLD ROAD','E')")
        Query("INSERT INTO MFILE (MNAME,MADDRESS,TYPE) VALUES ('JPI KNOWN CON','9 QUAY','C')")
        Dim f = Open("PJK")
        Pick(f, "PJK")
        Type(f.EXNAM, "JPI KNOWN EXP")
        Type(f.CONSINAM, "JPI KNOWN CON")
        Assert.AreEqual("1 OLD ROAD", f.EXADD.Text)
        Assert.AreEqual("9 QUAY", f.CONSIADD.Text)
        f.EXADD.Text = "2 NEW ROAD"
        Line(f, 0, "BASMATI RICE", 1, 1)
        Click(f.C1Button1)
        Assert.AreEqual("2 NEW ROAD", Query("SELECT * FROM PI_MAIN WHERE PI_SER='PJK'").Rows(0)("PI_EXPORT_ADD"))
        Dim e = Query("SELECT * FROM MFILE WHERE MNAME='JPI KNOWN EXP'")
        Assert.AreEqual(1, e.Rows.Count)
        Assert.AreEqual("1 OLD ROAD", e.Rows(0)("MADDRESS"))
    End Sub

    ' UPDATE saves nothing without a series or with number 0; saving a loaded invoice again replaces its header and lines.
    <Test()> Public Sub SaveNeedsSeriesAndReplacesInvoice()
        Dim f = Open("PJR")
        Fill(f, "PJR", "JPI REPL MILLS")
        f.PISNO.Text = "0"
        Click(f.C1Button1)
        Pick(f, "PJR")
        f.PI_CODE.Text = ""
        Click(f.C1Button1)
        Assert.AreEqual(0, Query("SELECT * FROM PI_MAIN WHERE PI_SER='PJR' OR PI_EXPORT_NAME='JPI REPL MILLS'").Rows.Count)
        Pick(f, "PJR", "1")
        Click(f.C1Button1)
        Pick(f, "PJR", "1")
        Go(f.RCVD)
        Line(f, 1, "", 0, 0)
        Line(f, 0, "BROKEN RICE", 4, 100)
        Click(f.C1Button1)
        Assert.AreEqual(1, Query("SELECT * FROM PI_MAIN WHERE PI_SER='PJR'").Rows.Count)
        Dim t = Query("SELECT * FROM PI_TRAN WHERE PI_SER='PJR'")
        Assert.AreEqual(1, t.Rows.Count)
        Assert.AreEqual("BROKEN RICE", t.Rows(0)("PI_DESC"))
        Assert.AreEqual(400D, t.Rows(0)("PI_AMT"))
    End Sub

    ' Answering No to the question deletes nothing.
    <Test()> Public Sub DeleteAnsweredNoKeepsInvoice()
        Dim f = Open("PJN")
        Fill(f, "PJN", "JPI KEEP MILLS")
        Click(f.C1Button1)
        Pick(f, "PJN", "1")
        Answers.Enqueue(DialogResult.No)
        Click(f.C1Button2)
        Assert.AreEqual({"Are you Sure to delete...."}, Messages)
        Assert.AreEqual(1, Query("SELECT * FROM PI_MAIN WHERE PI_SER='PJN'").Rows.Count)
        Assert.AreEqual(2, Query("SELECT * FROM PI_TRAN WHERE PI_SER='PJN'").Rows.Count)
    End Sub

    ' PRINT/VIEW prints what is stored, not unsaved edits in the grid.
    <Test()> Public Sub PrintUsesStoredLines()
        Dim f = Open("PJU")
        Fill(f, "PJU", "JPI STORED MILLS")
        Click(f.C1Button1)
        Pick(f, "PJU", "1")
        Go(f.RCVD)
        Line(f, 0, "UNSAVED RICE", 9, 9)
        Click(f.C1Button3)
        Dim r = Local("SELECT * FROM EMS_PI ORDER BY IT_SRL")
        Assert.AreEqual("PJU/1", r.Rows(0)("PI_MAINBIL"))
        Assert.AreEqual("BASMATI RICE", r.Rows(0)("IT_DESC"))
        Assert.AreEqual(2.5, CDbl(r.Rows(0)("IT_QTY")))
        ' A number with no stored lines prints none of the last invoice's lines.
        Pick(f, "PJU", "2")
        Click(f.C1Button3)
        Assert.AreEqual(0, Local("SELECT * FROM EMS_PI").Rows.Count)
    End Sub

    ' A typed line is drawn in the grid at the row height and font the form sets: the Description cell holds dark text pixels.
    <Test()> Public Sub TypedLineIsDrawnInTheGrid()
        Dim f = Open("PJG")
        Pick(f, "PJG")
        Line(f, 0, "PARBOILED RICE", 25, 412.5)
        Dim g = f.PIGRID
        Dim cell = g.GetCellDisplayRectangle(1, 0, False)
        Dim dark = 0
        Using b As New Bitmap(g.Width, g.Height), paper = Graphics.FromImage(b)
            Raise(g, "OnPaint", New PaintEventArgs(paper, g.ClientRectangle))
            For x = cell.Left To cell.Right - 1
                For y = cell.Top To cell.Bottom - 1
                    If b.GetPixel(x, y).GetBrightness() < 0.3 Then dark += 1
                Next
            Next
        End Using
        Assert.Greater(dark, 50)
    End Sub
End Class
