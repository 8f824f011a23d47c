' Masters from MDIMAIN's SETUP menu: series (SER_FORM), documents (DOCMAST), parties (mastForm) and users (USER_SETUP).
Public Class MastersTests
    ''' <summary>
    ''' Rows are checked per company through SER_COMPCODE; C1Button17 saves, and C1Button16 deletes
    ''' the code currently in S_CODE.
    ''' </summary>
    <Test()> Public Sub SeriesMasterSavesShowsAndDeletes()
        Login().SeriesMasterToolStripMenuItem.PerformClick()
        Dim f = EMS.My.MyProject.Forms.SER_FORM
        f.S_CODE.Text = "MS1"
        f.S_NAME.Text = "MASTER SERIES"
        f.S_POST.Text = "PERFORMA INVOICE"
        f.C1Button17.PerformClick()
        Dim rows = Query("SELECT NAME,TYPE FROM SERMAST WHERE CODE='MS1' AND SER_COMPCODE=@P0", CompanyCode)
        Assert.AreEqual(1, rows.Rows.Count)
        Assert.AreEqual("PERFORMA INVOICE", rows.Rows(0)("TYPE"))
        Assert.IsTrue(f.S_CODE.Items.Contains("MS1"))
        ' S_NAME and S_POST are first set to other values, so the next asserts pass only if
        ' leaving S_CODE reloads them from SERMAST.
        f.S_NAME.Text = ""
        f.S_POST.Text = "INVOICE"
        Type(f.S_CODE, "MS1")
        Assert.AreEqual("MASTER SERIES", f.S_NAME.Text)
        Assert.AreEqual("PERFORMA INVOICE", f.S_POST.Text)
        f.C1Button16.PerformClick()
        Assert.AreEqual(0, Query("SELECT * FROM SERMAST WHERE CODE='MS1'").Rows.Count)
        Assert.IsFalse(f.S_CODE.Items.Contains("MS1"))
    End Sub

    <Test()> Public Sub DocumentMasterListsSavesShowsAndDeletes()
        Login().ToolStripMenuItem2.PerformClick()
        Dim f = EMS.My.MyProject.Forms.DOCMAST
        ' The file-name list must offer at least INVOICE and PROFORMA before anything is typed.
        CollectionAssert.IsSubsetOf({"INVOICE", "PROFORMA"}, f.DFLNM.Items)
        f.DNM.Text = "MASTERS INVOICE"
        f.DPNM.Text = "Packing List"
        f.DFLNM.Text = "INVOICE"
        f.C1Button1.PerformClick()
        Dim rows = Query("SELECT DOC_PRINTNAME,DOC_FILENAME FROM DMAST WHERE DOC_NAME='MASTERS INVOICE'")
        Assert.AreEqual(1, rows.Rows.Count)
        Assert.AreEqual("Packing List", rows.Rows(0)("DOC_PRINTNAME"))
        Assert.AreEqual("INVOICE", rows.Rows(0)("DOC_FILENAME"))
        Assert.IsTrue(f.DNM.Items.Contains("MASTERS INVOICE"))
        ' DPNM is changed to "Letter" so that reloading the name has to restore the stored
        ' "Packing List".
        f.DPNM.Text = "Letter"
        Type(f.DNM, "MASTERS INVOICE")
        Assert.AreEqual("Packing List", f.DPNM.Text)
        Assert.AreEqual("INVOICE", f.DFLNM.Text)
        f.C1Button2.PerformClick()
        Assert.AreEqual(0, Query("SELECT * FROM DMAST WHERE DOC_NAME='MASTERS INVOICE'").Rows.Count)
        Assert.IsFalse(f.DNM.Items.Contains("MASTERS INVOICE"))
        ' The "DONE...." message confirms the delete.
        CollectionAssert.Contains(Messages, "DONE....")
    End Sub

    ''' <summary>
    ''' DPNM's text selects a one-letter MFILE TYPE: "L/C Bank" lists the row inserted with 'L',
    ''' "Shipping Line" hides it and saves as 'S'; later tests use Buyer→'B', Consignee→'C' and
    ''' Agent→'A'.
    ''' </summary>
    <Test()> Public Sub MasterManagementListsByTypeSavesShowsAndDeletes()
        Query("INSERT INTO MFILE (MNAME,MADDRESS,TYPE) VALUES ('MASTERS BANK','1 BANK ROAD','L')")
        Login().MasterManagementToolStripMenuItem.PerformClick()
        Dim f = EMS.My.MyProject.Forms.mastForm
        f.DPNM.Text = "L/C Bank"
        Assert.IsTrue(f.PNM.Items.Contains("MASTERS BANK"))
        f.DPNM.Text = "Shipping Line"
        Assert.IsFalse(f.PNM.Items.Contains("MASTERS BANK"))
        f.PNM.Text = "MASTERS LINE"
        f.PNADD.Text = "2 DOCK ROAD"
        f.C1Button1.PerformClick()
        Dim rows = Query("SELECT MADDRESS FROM MFILE WHERE MNAME='MASTERS LINE' AND TYPE='S'")
        Assert.AreEqual(1, rows.Rows.Count)
        Assert.AreEqual("2 DOCK ROAD", rows.Rows(0)("MADDRESS"))
        Assert.IsTrue(f.PNM.Items.Contains("MASTERS LINE"))
        ' PNADD is blanked so the reload of the address can be seen.
        f.PNADD.Text = ""
        Type(f.PNM, "MASTERS LINE")
        Assert.AreEqual("2 DOCK ROAD", f.PNADD.Text)
        f.C1Button3.PerformClick()
        Assert.AreEqual(0, Query("SELECT * FROM MFILE WHERE MNAME='MASTERS LINE'").Rows.Count)
        Assert.IsFalse(f.PNM.Items.Contains("MASTERS LINE"))
    End Sub

    <Test()> Public Sub UserSetupUpdatesShowsAndDeletes()
        Login().USERSETUPToolStripMenuItem14.PerformClick()
        Dim f = EMS.My.MyProject.Forms.USER_SETUP
        Assert.IsNotNull(f.C1PictureBox1.Image)
        Assert.IsTrue(f.UNM.Items.Contains("ADMIN"))
        f.UNM.Text = "MASTERS CLERK"
        f.urol.Text = "Operator"
        f.U_PASS.Text = "PW9"
        f.u_cpass.Text = "PW9"
        f.C1Button1.PerformClick()
        ' The expected UPASS comes from running Module1.PASS_CNVT on upassx and reading upassxx,
        ' so the stored value is that conversion of "PW9" and not the typed text.
        EMS.Module1.upassx = "PW9"
        EMS.Module1.PASS_CNVT()
        Dim rows = Query("SELECT UROLE,UPASS FROM UFILE WHERE UNAME='MASTERS CLERK'")
        Assert.AreEqual(1, rows.Rows.Count)
        Assert.AreEqual("Operator", rows.Rows(0)("UROLE"))
        Assert.AreEqual(EMS.Module1.upassxx, rows.Rows(0)("UPASS"))
        Assert.IsTrue(f.UNM.Items.Contains("MASTERS CLERK"))
        ' Showing ADMIN fills its role, Supervisor, but leaves U_PASS empty, so a stored password
        ' is never put back into the box.
        Type(f.UNM, "ADMIN")
        Assert.AreEqual("Supervisor", f.urol.Text)
        Assert.AreEqual("", f.U_PASS.Text)
        ' Set with Text, not Type, so no reload runs before the delete.
        f.UNM.Text = "MASTERS CLERK"
        f.C1Button2.PerformClick()
        Assert.AreEqual(0, Query("SELECT * FROM UFILE WHERE UNAME='MASTERS CLERK'").Rows.Count)
        Assert.IsFalse(f.UNM.Items.Contains("MASTERS CLERK"))
    End Sub

    <Test()> Public Sub UserSetupMismatchSaysSoAndWritesNothing()
        Login().USERSETUPToolStripMenuItem14.PerformClick()
        Dim f = EMS.My.MyProject.Forms.USER_SETUP
        f.UNM.Text = "MASTERS TYPO"
        f.U_PASS.Text = "PW1"
        f.u_cpass.Text = "PW2"
        f.C1Button1.PerformClick()
        ' Differing password and confirmation give this message, and no UFILE row is written.
        CollectionAssert.Contains(Messages, "Mismatch your Password.....")
        Assert.AreEqual(0, Query("SELECT * FROM UFILE WHERE UNAME='MASTERS TYPO'").Rows.Count)
    End Sub

    <Test()> Public Sub SeriesSaveAndDeleteKeepOtherCompaniesSeries()
        ' A series of another company, 'Z', with the same code must stay out of this company's
        ' list and survive a save and a delete of MS2 here.
        Query("INSERT INTO SERMAST (CODE,NAME,TYPE,SER_COMPCODE) VALUES ('MS2','OTHER SERIES','INVOICE','Z')")
        Login().SeriesMasterToolStripMenuItem.PerformClick()
        Dim f = EMS.My.MyProject.Forms.SER_FORM
        Assert.IsFalse(f.S_CODE.Items.Contains("MS2"))
        f.S_CODE.Text = "MS2"
        f.S_NAME.Text = "OWN SERIES"
        f.C1Button17.PerformClick()
        Assert.AreEqual(1, Query("SELECT * FROM SERMAST WHERE CODE='MS2' AND SER_COMPCODE='Z'").Rows.Count)
        f.C1Button16.PerformClick()
        ' Still exactly one 'Z' row: neither the save nor the delete touched the other company's
        ' MS2.
        Assert.AreEqual(1, Query("SELECT * FROM SERMAST WHERE CODE='MS2' AND SER_COMPCODE='Z'").Rows.Count)
    End Sub

    <Test()> Public Sub PartyNamesAreKeptApartByType()
        Login().MasterManagementToolStripMenuItem.PerformClick()
        Dim f = EMS.My.MyProject.Forms.mastForm
        ' The same name saved under Buyer and Consignee must give two rows, one per type, not one
        ' overwritten row.
        For Each t In {"Buyer", "Consignee"}
            f.DPNM.Text = t
            f.PNM.Text = "MASTERS TRADING"
            f.PNADD.Text = t & " ADDRESS"
            f.C1Button1.PerformClick()
        Next
        Assert.AreEqual(2, Query("SELECT * FROM MFILE WHERE MNAME='MASTERS TRADING' AND TYPE IN ('B','C')").Rows.Count)
        f.DPNM.Text = "Buyer"
        Type(f.PNM, "MASTERS TRADING")
        Assert.AreEqual("Buyer ADDRESS", f.PNADD.Text)
        ' Notify has no "MASTERS TRADING" row, so loading the name under it clears the address
        ' instead of keeping Buyer's.
        f.DPNM.Text = "Notify"
        Type(f.PNM, "MASTERS TRADING")
        Assert.AreEqual("", f.PNADD.Text)
    End Sub

    <Test()> Public Sub DeletesAnsweredNoKeepTheRow()
        Query("INSERT INTO DMAST (DOC_NAME,DOC_PRINTNAME,DOC_FILENAME) VALUES ('MASTERS KEPT','Other','PROFORMA')")
        Query("INSERT INTO MFILE (MNAME,MADDRESS,TYPE) VALUES ('MASTERS KEPT','3 HILL ROAD','A')")
        Dim main = Login()
        main.ToolStripMenuItem2.PerformClick()
        EMS.My.MyProject.Forms.DOCMAST.DNM.Text = "MASTERS KEPT"
        ' Answers supplies the reply to the delete confirmation; each enqueued No is used by one
        ' delete, so both rows remain and "DONE...." never appears.
        Answers.Enqueue(DialogResult.No)
        EMS.My.MyProject.Forms.DOCMAST.C1Button2.PerformClick()
        main.MasterManagementToolStripMenuItem.PerformClick()
        EMS.My.MyProject.Forms.mastForm.DPNM.Text = "Agent"
        EMS.My.MyProject.Forms.mastForm.PNM.Text = "MASTERS KEPT"
        Answers.Enqueue(DialogResult.No)
        EMS.My.MyProject.Forms.mastForm.C1Button3.PerformClick()
        Assert.AreEqual(1, Query("SELECT * FROM DMAST WHERE DOC_NAME='MASTERS KEPT'").Rows.Count)
        Assert.AreEqual(1, Query("SELECT * FROM MFILE WHERE MNAME='MASTERS KEPT'").Rows.Count)
        CollectionAssert.DoesNotContain(Messages, "DONE....")
    End Sub

    <Test()> Public Sub DocumentMasterBlankNameSavesNothingAndUnknownNameClearsTheFile()
        Login().ToolStripMenuItem2.PerformClick()
        Dim f = EMS.My.MyProject.Forms.DOCMAST
        Dim before = Query("SELECT * FROM DMAST").Rows.Count
        ' A name of only spaces saves nothing, as the unchanged row count shows; leaving DNM on a
        ' name not in DMAST then clears DFLNM.
        f.DNM.Text = "  "
        f.DFLNM.Text = "INVOICE"
        f.C1Button1.PerformClick()
        Assert.AreEqual(before, Query("SELECT * FROM DMAST").Rows.Count)
        Type(f.DNM, "MASTERS UNKNOWN")
        Assert.AreEqual("", f.DFLNM.Text)
    End Sub
End Class
