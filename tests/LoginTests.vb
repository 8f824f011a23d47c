' Company login, adding, modifying and deleting a company, and the supervisor login in front of Software SETUP.
Public Class LoginTests
    <Test()> Public Sub LoginOpensMainWindow()
        Dim main = Login()
        Assert.IsTrue(main.Visible)
        Assert.AreEqual(Company, main.COMPANY1.Text)
        Assert.AreEqual("ADMIN", main.usrnm.Text)
    End Sub

    <Test()> Public Sub WrongPasswordsOpenNothing()
        BehindKey()
        EnsureCompany()
        Dim f = EMS.My.MyProject.Forms.COMP_SELECT
        f.Show()
        f.cnm.Text = Company
        f.LOG_BUTON.PerformClick()
        For Each pass In {{"WRONG", "ADMIN"}, {CompanyPass, "WRONG"}}
            f.C_PASS.Text = pass(0)
            f.U_NAME.Text = "ADMIN"
            f.U_PASS.Text = pass(1)
            f.OK_BUTTON.PerformClick()
            ' Each refused attempt must leave COMP_SELECT open and no MDIMAIN among the open
            ' forms.
            Assert.IsTrue(f.Visible)
            Assert.IsFalse(Application.OpenForms.Cast(Of Form)().Any(Function(x) x.Name = "MDIMAIN"))
        Next
    End Sub

    ' Run apart: Update ends the program.
    Public Sub AddCompanyFromLoginScreen()
        ' EnsureCompany is not called, because the company to be added is new.
        BehindKey()
        Dim f = EMS.My.MyProject.Forms.COMP_SELECT
        f.Show()
        f.C1Button1.PerformClick()
        Dim a = EMS.My.MyProject.Forms.COMP_ADD
        ' The console lines are what the test reads back: "SHOWN True" proves COMP_ADD opened, and
        ' "STILL RUNNING" must not appear once Update has ended the program.
        Console.WriteLine("SHOWN " & a.Visible)
        a.CONM.Text = "JL NEW EXPORTS"
        a.CADD.Text = "2 DOCK LANE"
        a.CADD2.Text = "SOUTHTON"
        a.CPAS.Text = "NP1"
        a.CSHNM.Text = "JLN"
        a.C1Button1.PerformClick()
        Console.WriteLine("STILL RUNNING")
    End Sub

    <Test()> Public Sub AddNewCompanyInsertsItAndEnds()
        ' Update ends the program, so this method runs apart and its output is checked for the
        ' message text.
        Dim output = Apart("AddCompanyFromLoginScreen")
        StringAssert.Contains("SHOWN True", output)
        StringAssert.Contains("MESSAGE: Company Launched Successfully", output)
        StringAssert.DoesNotContain("STILL RUNNING", output)
        ' The fields land in these columns: CADD in COMP_ADD, CADD2 in COMP_PLACE, CPAS in
        ' COMP_PASS and CSHNM in COMPCODE.
        Dim r = Query("SELECT * FROM COMPFILE WHERE COMP_NAME='JL NEW EXPORTS'").Rows(0)
        Assert.AreEqual({"2 DOCK LANE", "SOUTHTON", "NP1", "JLN"}, {r("COMP_ADD"), r("COMP_PLACE"), r("COMP_PASS"), r("COMPCODE")})
    End Sub

    <Test()> Public Sub DuplicateCompanyIsRefused()
        BehindKey()
        EnsureCompany()
        Dim f = EMS.My.MyProject.Forms.COMP_SELECT
        f.Show()
        f.C1Button1.PerformClick()
        Dim a = EMS.My.MyProject.Forms.COMP_ADD
        a.CONM.Text = Company
        a.CPAS.Text = "XX"
        ' A capital typed with Shift is a letter like any other.
        Key(a.CSHNM, Keys.Shift Or Keys.X)
        a.CSHNM.Text = "X"
        a.C1Button1.PerformClick()
        StringAssert.StartsWith("Company Already Exists", Messages.Single())
        ' Still exactly one row, so the refusal inserted nothing.
        Assert.AreEqual(1, Query("SELECT * FROM COMPFILE WHERE COMP_NAME=@P0", Company).Rows.Count)
    End Sub

    ' Opens Company Modification from the main window and chooses the company by leaving its name.
    Function ModifyCompany(ByVal name As String) As EMS.COMP_ADD
        Login().CompanyModificationToolStripMenuItem.PerformClick()
        Dim a = EMS.My.MyProject.Forms.COMP_ADD
        ' Leaving the name field picks the company, and the FILLED line in ModifyCompanyApart
        ' shows its address, code and password loaded.
        Type(a.CONM, name)
        Return a
    End Function

    Public Sub ModifyCompanyApart()
        Dim a = ModifyCompany("JL MODIFY EXPORTS")
        Console.WriteLine("FILLED " & a.CADD.Text & "|" & a.CSHNM.Text & "|" & a.CPAS.Text)
        ' C1Button2 is clicked before the address is changed, and C1Button1 then saves, which is
        ' the order the test follows.
        a.C1Button2.PerformClick()
        a.CADD.Text = "9 NEW QUAY"
        a.C1Button1.PerformClick()
        Console.WriteLine("STILL RUNNING")
    End Sub

    <Test()> Public Sub CompanyModificationReplacesTheRow()
        Query("INSERT INTO COMPFILE (COMP_NAME,COMP_ADD,COMPCODE,COMP_PLACE,COMP_PASS) VALUES ('JL MODIFY EXPORTS','3 OLD QUAY','JLM','WESTON','MP1')")
        Dim output = Apart("ModifyCompanyApart")
        StringAssert.Contains("FILLED 3 OLD QUAY|JLM|MP1", output)
        StringAssert.Contains("MESSAGE: Company Modification Successfully", output)
        ' One row for the code proves the row was replaced, not added beside. COMP_PLACE keeps
        ' WESTON because it was not edited.
        Dim t = Query("SELECT * FROM COMPFILE WHERE COMPCODE='JLM'")
        Assert.AreEqual(1, t.Rows.Count)
        Assert.AreEqual({"JL MODIFY EXPORTS", "9 NEW QUAY", "WESTON"}, {t.Rows(0)("COMP_NAME"), t.Rows(0)("COMP_ADD"), t.Rows(0)("COMP_PLACE")})
    End Sub

    ''' <summary>
    ''' The five export tables keyed on EXPORT_COMP_CODE, seeded for the company being deleted and
    ''' checked afterwards.
    ''' </summary>
    Shared ReadOnly Documents As String() = {"EXPORT_BSET", "EXPORT_CONT", "EXPORT_ITEM", "EXPORT_MAIN", "EXPORT_NGO"}

    Public Sub DeleteCompanyApart()
        ModifyCompany("JL DELETE EXPORTS").C1Button3.PerformClick()
        Console.WriteLine("STILL RUNNING")
    End Sub

    <Test()> Public Sub CompanyDeleteRemovesItsDocuments()
        ' The rows carry only the company code, which is all the delete is expected to match on.
        Query("INSERT INTO COMPFILE (COMP_NAME,COMPCODE,COMP_PASS) VALUES ('JL DELETE EXPORTS','JLD','DP1')")
        For Each table In Documents
            Query("INSERT INTO " & table & " (EXPORT_COMP_CODE) VALUES ('JLD')")
        Next
        Query("INSERT INTO PI_MAIN (PI_COMP_CODE) VALUES ('JLD')")
        Query("INSERT INTO PI_TRAN (PI_COMP_CODE) VALUES ('JLD')")
        Query("INSERT INTO SERMAST (SER_COMPCODE) VALUES ('JLD')")
        Dim output = Apart("DeleteCompanyApart")
        StringAssert.Contains("MESSAGE: If You Delete Company", output)
        StringAssert.Contains("MESSAGE: Company Deleted Done", output)
        Assert.AreEqual(0, Query("SELECT * FROM COMPFILE WHERE COMPCODE='JLD'").Rows.Count)
        For Each table In Documents
            Assert.AreEqual(0, Query("SELECT * FROM " & table & " WHERE EXPORT_COMP_CODE='JLD'").Rows.Count, table)
        Next
        Assert.AreEqual(0, Query("SELECT * FROM PI_MAIN WHERE PI_COMP_CODE='JLD'").Rows.Count)
        Assert.AreEqual(0, Query("SELECT * FROM PI_TRAN WHERE PI_COMP_CODE='JLD'").Rows.Count)
        Assert.AreEqual(0, Query("SELECT * FROM SERMAST WHERE SER_COMPCODE='JLD'").Rows.Count)
        ' The test company must survive, so the delete touches only code JLD.
        Assert.AreEqual(1, Query("SELECT * FROM COMPFILE WHERE COMPCODE=@P0", CompanyCode).Rows.Count)
    End Sub

    ' The Software SETUP item asks for a supervisor's name and password; returns that login form.
    Function SetupGate(ByVal user As String, ByVal pass As String) As EMS.NEWLoginForm
        Login().SoftwareSETUPToolStripMenuItem.PerformClick()
        Dim g = EMS.My.MyProject.Forms.NEWLoginForm
        Assert.IsTrue(g.Visible)
        g.UNM.Text = user
        g.UPSW.Text = pass
        g.OK.PerformClick()
        Application.DoEvents()
        Return g
    End Function

    Function SetupShown() As Boolean
        ' A form counts only when it is both open and visible.
        Return Application.OpenForms.Cast(Of Form)().Any(Function(x) x.Name = "SETUPFILE" AndAlso x.Visible)
    End Function

    <Test()> Public Sub SoftwareSetupOpensForSupervisor()
        Dim g = SetupGate("ADMIN", "ADMIN")
        Assert.IsTrue(SetupShown())
        Assert.IsFalse(g.Visible)
    End Sub

    <Test()> Public Sub SoftwareSetupRefusesOthers()
        ' CLK is put through PASS_CNVT and upassxx is stored, so the clerk has a matching password
        ' with role User. The second pair is ADMIN with a wrong password.
        EMS.Module1.upassx = "CLK"
        EMS.Module1.PASS_CNVT()
        Query("INSERT INTO UFILE (UNAME,UROLE,UPASS) VALUES ('JLCLERK','User',@P0)", EMS.Module1.upassxx)
        For Each user In {{"JLCLERK", "CLK"}, {"ADMIN", "WRONG"}}
            Dim g = SetupGate(user(0), user(1))
            Assert.IsFalse(SetupShown(), user(0))
            Assert.IsTrue(g.Visible)
            ' All open forms are disposed between rounds, so the next SetupGate logs in again on
            ' new default form instances.
            For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                f.Dispose()
            Next
        Next
    End Sub
End Class
