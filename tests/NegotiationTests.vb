' Export negotiation: NGOFORM over an invoice of EXPORT_MAIN, its computed fields and dates, saved to and deleted from EXPORT_NGO.
Public Class NegotiationTests
    ' An invoice of the company as the export documentation saves it: amount 10000, commission 2.5%, freight 15000, B/L of 1 March 2024.
    Shared Sub AddInvoice(ByVal invNo As String, Optional ByVal compCode As String = CompanyCode)
        Query("INSERT INTO EXPORT_MAIN (EXPORT_COMP_CODE,INV_NO,INV_AMOUNT,AGENT_COM_RATE,FRT_AMT_RS,BL_DATE,SHIPPING_BILL_NO) VALUES (@P0,@P1,10000,2.5,15000,@P2,'SB77')", compCode, invNo, #3/1/2024#)
    End Sub

    Shared Function OpenNegotiation(ByVal invNo As String) As EMS.NGOFORM
        Login().ExportNegociationToolStripMenuItem.PerformClick()
        Dim f = EMS.My.MyProject.Forms.NGOFORM
        Type(f.INVNO, invNo)
        Return f
    End Function

    Shared Function Ngo(ByVal invNo As String) As DataTable
        Return Query("SELECT * FROM EXPORT_NGO WHERE EXPORT_COMP_CODE=@P0 AND INV_NO=@P1", CompanyCode, invNo)
    End Function

    <Test()> Public Sub NegotiationSavedLoadedBackAndDeleted()
        AddInvoice("NGO-1")
        Dim f = OpenNegotiation("NGO-1")
        Assert.AreEqual(10000.0, f.INVAMT.Value)
        Assert.AreEqual(250.0, f.caid.Value)
        Assert.AreEqual("01/03/2024", f.EFD.Text)
        Assert.AreEqual("SB77", f.SBN.Text)

        f.FBN.Text = "FBN-9"
        Type(f.FBND, "11/03/2024")
        Type(f.ERB, "82.5")
        Type(f.CER, "82")
        Type(f.PTE, "1000")
        Type(f.BC, "500")
        Type(f.NOD, "60")
        Type(f.ROI, "10")
        Type(f.IAIV, "110")
        Type(f.IRATE, "0.25")
        Type(f.CSD, "05/03/2024")
        Type(f.SBD, "02/03/2024")
        Type(f.LED, "03/03/2024")
        Type(f.EXR, "82")
        Type(f.S_FRT, "15000")
        Type(f.S_INS, "226875")
        Type(f.RDT, "02/05/2024")
        Type(f.RAMTD, "9000")
        Type(f.brcd, "06/05/2024")
        f.phn.Text = "0443 1111"
        f.fax.Text = "0443 2222"
        ' The due date is the B/L date plus 60 days; the interest runs over the 50 days from the FBN date.
        Assert.AreEqual("30/04/2024", f.DUD.Text)
        Assert.AreEqual(825000 * 10 / 100 * 50 / 365, f.BI.Value)
        f.C1Button1.PerformClick()

        Dim r = Ngo("NGO-1").Rows.Cast(Of DataRow).Single()
        Assert.AreEqual(#3/11/2024#, r("BANK_FBNDATE"))
        Assert.AreEqual(#4/30/2024#, r("TERM_DUE_DATE"))
        Assert.AreEqual(#3/5/2024#, r("CONSI_INS_CERT_DATE"))
        Assert.AreEqual(#3/2/2024#, r("SHIP_DATE"))
        Assert.AreEqual(#3/3/2024#, r("SHIP_LET_EX_DATE"))
        Assert.AreEqual(#5/2/2024#, r("PAYR_DATE"))
        Assert.AreEqual(#5/6/2024#, r("BRC_DATE"))
        Assert.AreEqual(60, r("TERM_NO_OF_DAYS"))
        Assert.AreEqual(825000D, r("BANK_TOTAL_AMT_IN_RS"))
        Assert.AreEqual(11301.37D, r("BANK_INTEREST"))
        Assert.AreEqual(812198.63D, r("BANK_NET_AMOUNT"))
        Assert.AreEqual(20500D, r("COM_AMT_IN_RS"))
        Assert.AreEqual(226875D, r("CONSI_INS_PREMIUM"))
        Assert.AreEqual(562625D, r("BANK_FOB_VALUE_RS"))
        Assert.AreEqual(578125D, r("SHIP_FOB_VALUE"))
        Assert.AreEqual(742500D, r("PAYR_AMT_RS"))
        Assert.AreEqual(82500D, r("PAYR_LESS_RELSED_RS"))
        Assert.AreEqual("0443 1111", r("BRC_PHONE"))
        Assert.AreEqual("0443 2222", r("BRC_FAX"))

        ' Opened again, the form shows the stored negotiation, its BRC details included.
        f.Close()
        f = OpenNegotiation("NGO-1")
        Assert.AreEqual({"06/05/2024", "0443 1111", "0443 2222"}, {f.brcd.Text, f.phn.Text, f.fax.Text})
        Assert.AreEqual("FBN-9", f.FBN.Text)
        Assert.AreEqual("11/03/2024", f.FBND.Text)
        Assert.AreEqual("30/04/2024", f.DUD.Text)
        Assert.AreEqual("02/05/2024", f.RDT.Text)
        Assert.AreEqual(11301.37, Math.Round(f.BI.Value, 2))
        Assert.AreEqual(812198.63, Math.Round(f.NAMT.Value, 2))
        Assert.AreEqual(562625.0, f.fobvr.Value)
        Assert.AreEqual(578125.0, f.s_fobv.Value)
        Assert.AreEqual(82500.0, f.rlrr.Value)

        f.C1Button2.PerformClick()
        Assert.AreEqual(0, Ngo("NGO-1").Rows.Count)
    End Sub

    ' The list holds this company's invoices only; leaving INVNO on an invoice without a negotiation loads the invoice
    ' and the defaults, the due date being the B/L date; with no due date the interest runs over one day.
    <Test()> Public Sub InvoiceWithoutNegotiationLoadsTheInvoiceOnly()
        AddInvoice("NGO-2")
        AddInvoice("NGO-X", "OTHER")
        Raise(Login().C1PictureBox1, "OnClick", EventArgs.Empty)
        Dim f = EMS.My.MyProject.Forms.NGOFORM
        Dim list = f.INVNO.Items.Cast(Of Object).Select(Function(x) CStr(x)).ToList()
        CollectionAssert.Contains(list, "NGO-2")
        CollectionAssert.DoesNotContain(list, "NGO-X")
        Type(f.INVNO, "NGO-X")
        Assert.AreEqual(0.0, f.INVAMT.Value)

        Type(f.INVNO, "NGO-2")
        Assert.AreEqual(10000.0, f.INVAMT.Value)
        Assert.AreEqual(15000.0, f.frtamtrs.Value)
        Assert.AreEqual("Purchased", f.BNKTT.Text)
        Assert.AreEqual("01/03/2024", f.DUD.Text)
        Type(f.DUD, "")
        Type(f.ERB, "80")
        Type(f.ROI, "5")
        Assert.AreEqual(800000 * 5 / 100 * 1 / 365, f.BI.Value)
    End Sub

    ' UPDATE replaces the invoice's row; Delete answered No leaves it.
    <Test()> Public Sub UpdateReplacesTheRowAndDeleteAsks()
        AddInvoice("NGO-3")
        Dim f = OpenNegotiation("NGO-3")
        Type(f.FBND, "11/03/2024")
        Type(f.ERB, "80")
        f.C1Button1.PerformClick()
        Leave(f.INVNO)
        Type(f.ERB, "81")
        f.C1Button1.PerformClick()
        Assert.AreEqual(81D, Ngo("NGO-3").Rows.Cast(Of DataRow).Single()("BANK_EX_RATE"))

        Leave(f.INVNO)
        Answers.Enqueue(DialogResult.No)
        f.C1Button2.PerformClick()
        CollectionAssert.Contains(Messages, "Are you Sure to delete Document....")
        Assert.AreEqual(1, Ngo("NGO-3").Rows.Count)
    End Sub
End Class
