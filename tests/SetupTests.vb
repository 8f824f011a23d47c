' Software SETUP (SETUPFILE: PICK rebuilds SQFILE, RESET DATABASE adds missing columns and recreates EX_Q1) and OLD TO NEW (oldtonew copies a company from the old EXPORT database).
Imports System.Data.SqlClient

''' <summary>
''' OpenSetup and OpenOldToNew bring up the two forms under test, while Old and OldCompany write
''' straight into the old database so that oldtonew has a company to copy.
''' </summary>
Public Class SetupTests
    ''' <summary>
    ''' Old opens a new connection with this string for each statement.
    ''' </summary>
    Const OldExport = "SERVER=SQLNCLI10;AttachDBFileName=C:\EMS\EXPORT.MDF;Data Source=.\FOODGRAIN;Uid=sa; Pwd=x;"

    ' Software SETUP from MDIMAIN, behind the Supervisor login: NEWLoginForm's OK shows SETUPFILE.
    Function OpenSetup() As EMS.SETUPFILE
        Login().SoftwareSETUPToolStripMenuItem.PerformClick()
        ' NEWLoginForm is reached through its default instance and answered with ADMIN/ADMIN; OK
        ' must leave SETUPFILE visible, or the test stops here.
        Dim g = EMS.My.MyProject.Forms.NEWLoginForm
        g.UNM.Text = "ADMIN"
        g.UPSW.Text = "ADMIN"
        g.OK.PerformClick()
        Assert.IsTrue(EMS.My.MyProject.Forms.SETUPFILE.Visible)
        Return EMS.My.MyProject.Forms.SETUPFILE
    End Function

    ' Runs a statement on the old database (C:\EMS\EXPORT.MDF).
    Sub Old(ByVal sql As String, ByVal ParamArray values As Object())
        ' Using closes the connection after its single statement, so no transaction spans two
        ' calls.
        Using cn As New SqlConnection(OldExport)
            Dim cmd As New SqlCommand(sql, cn)
            For i = 0 To values.Length - 1
                ' Placeholders are numbered by argument position, with @P0 for values(0);
                ' AddWithValue takes each SQL type from the .NET value.
                cmd.Parameters.AddWithValue("@P" & i, values(i))
            Next
            cn.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ' An old company with one party, one container and one invoice whose second description is NULL.
    Sub OldCompany(ByVal name As String, ByVal code As String, ByVal inv As String)
        Old("INSERT INTO COMPFILE (COMP_NAME,COMP_ADD,COMPCODE,COMP_PLACE,COMP_PASS) VALUES (@P0,'2 MILL LANE',@P1,'OLDTOWN','OP')", name, code)
        ' The party is named after the company plus BUYER, the same name the invoice uses as
        ' BUYER_NAME.
        Old("INSERT INTO MFILE (MNAME,MADDRESS,TYPE) VALUES (@P0,'9 HARBOUR ST','BUYER')", name & " BUYER")
        ' This is one container line; the copy is expected in EXPORT_CONT, with ID as C_SRL and
        ' CONT_NO, SEAL_NO and BAGSQTY as C_CONTNO, C_SEALNO and C_BAGS.
        Old("INSERT INTO EXPORT_TRAN (EXPORT_COMP_CODE,INV_NO,ID,CONT_NO,SEAL_NO,BAGSQTY) VALUES (@P0,@P1,1,'CONT-1','SEAL-1',500)", code, inv)
        ' Description slots 1 and 3 are filled and slot 2 is left NULL, so the copy should yield
        ' two EXPORT_ITEM rows numbered 1 and 3.
        Old("INSERT INTO EXPORT_MAIN (EXPORT_COMP_CODE,INV_NO,INV_DATE,BUYER_NAME,INV_AMOUNT,DESC_1,PACK_1,NO_OF_BAGS_1,AMOUNT_1,DESC_3,NO_OF_BAGS_3) " &
            "VALUES (@P0,@P1,@P2,@P3,1250.50,'BASMATI RICE','JUTE BAGS',500,1250.50,'BROKEN RICE',20)", code, inv, New Date(2012, 3, 25), name & " BUYER")
        Old("INSERT INTO EXPORT_NGO (EXPORT_COMP_CODE,INV_NO,BANK_FBN_NO,BANK_FBNDATE,BANK_EX_RATE) VALUES (@P0,@P1,'FBN-7',@P2,54.25)", code, inv, New Date(2012, 4, 2))
    End Sub

    Function OpenOldToNew() As EMS.oldtonew
        Login().ToolStripMenuItem4.PerformClick()
        Dim f = EMS.My.MyProject.Forms.oldtonew
        ' C1Button1 has to come first: until it is clicked, cnm lists no old companies and
        ' LOG_BUTON copies nothing.
        f.C1Button1.PerformClick()
        Return f
    End Function

    <Test()> Public Sub PickFillsSqfileWithTableColumns()
        Dim f = OpenSetup()
        ' TKN must hold exactly PICK, in capitals, for C1Button3 to rebuild SQFILE.
        f.TKN.Text = "PICK"
        f.C1Button3.PerformClick()
        Assert.AreEqual("Done....Pick....", Messages.Last())
        Assert.AreEqual("nvarchar(200)", Local("SELECT D_TYPE FROM SQFILE WHERE TBL_NAME='COMPFILE' AND COL_NAME='COMP_NAME'").Rows(0)(0))
        ' A max-length column is recorded with length -1, the value INFORMATION_SCHEMA reports for
        ' nvarchar(max).
        Assert.AreEqual("nvarchar(-1)", Local("SELECT D_TYPE FROM SQFILE WHERE TBL_NAME='COMPFILE' AND COL_NAME='COMP_ADD'").Rows(0)(0))
        Assert.AreEqual("int", Local("SELECT D_TYPE FROM SQFILE WHERE TBL_NAME='EXPORT_MAIN' AND COL_NAME='EXPORT_SCN'").Rows(0)(0))
        ' EX_Q1 is a view, and no SQFILE rows are recorded for it.
        Assert.AreEqual(0, Local("SELECT * FROM SQFILE WHERE TBL_NAME='EX_Q1'").Rows.Count)
    End Sub

    <Test()> Public Sub ResetAddsMissingColumnsAndRecreatesEX_Q1()
        Dim f = OpenSetup()
        ' Emptying SQFILE leaves the single row below as the only column Reset is asked to add.
        Local("DELETE FROM SQFILE")
        Local("INSERT INTO SQFILE (TBL_NAME,COL_NAME,D_TYPE) VALUES ('SETUP','SET_GSTIN','nvarchar(20)')")
        ' This is an extra view on the server; after Reset it is gone while EX_Q1 exists.
        Query("CREATE VIEW SETUP_OLDVIEW AS SELECT MNAME FROM MFILE")
        f.C1Button2.PerformClick()
        Assert.AreEqual("Done........Reset....", Messages.Last())
        ' SQFILE is read and written through Local, while the added column is checked on the
        ' server through Query.
        Dim col = Query("SELECT DATA_TYPE,CHARACTER_MAXIMUM_LENGTH FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='SETUP' AND COLUMN_NAME='SET_GSTIN'")
        Assert.AreEqual("nvarchar", col.Rows(0)(0))
        Assert.AreEqual(20, col.Rows(0)(1))
        Assert.AreEqual(1, Query("SELECT * FROM SYSOBJECTS WHERE XTYPE='V' AND NAME='EX_Q1'").Rows.Count)
        Assert.AreEqual(0, Query("SELECT * FROM SYSOBJECTS WHERE NAME='SETUP_OLDVIEW'").Rows.Count)
    End Sub

    ' SQFILE's nvarchar(-1) is added as nvarchar(max); a table missing on the server is skipped, not created.
    <Test()> Public Sub ResetTurnsMaxLengthBackAndSkipsMissingTables()
        Dim f = OpenSetup()
        Local("DELETE FROM SQFILE")
        ' This row names a table the server lacks; Reset must pass over it and still report
        ' success.
        Local("INSERT INTO SQFILE (TBL_NAME,COL_NAME,D_TYPE) VALUES ('NO_SUCH_TABLE','X','int')")
        Local("INSERT INTO SQFILE (TBL_NAME,COL_NAME,D_TYPE) VALUES ('SETUP','SET_NOTE','nvarchar(-1)')")
        f.C1Button2.PerformClick()
        Assert.AreEqual("Done........Reset....", Messages.Last())
        ' Here -1 means nvarchar(max): the -1 that PICK records is turned back into max when the
        ' column is added.
        Assert.AreEqual(-1, Query("SELECT CHARACTER_MAXIMUM_LENGTH FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='SETUP' AND COLUMN_NAME='SET_NOTE'").Rows(0)(0))
        Assert.AreEqual(0, Query("SELECT * FROM SYSOBJECTS WHERE NAME='NO_SUCH_TABLE'").Rows.Count)
    End Sub

    ' Only the exact token PICK rebuilds SQFILE; anything else leaves it and says nothing.
    <Test()> Public Sub OtherTokenDoesNothing()
        Dim f = OpenSetup()
        Local("DELETE FROM SQFILE")
        Local("INSERT INTO SQFILE (TBL_NAME,COL_NAME,D_TYPE) VALUES ('MARK','MARK','int')")
        ' Lower-case pick fails the match, so the token comparison is case-sensitive.
        f.TKN.Text = "pick"
        f.C1Button3.PerformClick()
        Assert.AreEqual(0, Messages.Count)
        Assert.AreEqual(1, Local("SELECT * FROM SQFILE").Rows.Count)
    End Sub

    ' PICK DATA before the old file is selected shows the failed read and copies nothing.
    <Test()> Public Sub OldCompanyComesAcross()
        OldCompany("OLD RICE MILLS", "OR", "OR/1")
        ' The form is opened without the C1Button1 click that OpenOldToNew makes.
        Login().ToolStripMenuItem4.PerformClick()
        Dim f = EMS.My.MyProject.Forms.oldtonew
        f.cnm.Text = "OLD RICE MILLS"
        f.LOG_BUTON.PerformClick()
        ' Exactly one message appears, the failed read, and no company row is copied.
        Assert.AreEqual(1, Messages.Count)
        Assert.AreEqual(0, Query("SELECT * FROM COMPFILE WHERE COMPCODE='OR'").Rows.Count)
        ' After C1Button1 the old company is in cnm's list, and the same LOG_BUTON click copies
        ' it.
        f.C1Button1.PerformClick()
        Assert.IsTrue(f.cnm.Items.Contains("OLD RICE MILLS"))
        f.cnm.Text = "OLD RICE MILLS"
        f.LOG_BUTON.PerformClick()
        Assert.AreEqual("OLDTOWN", Query("SELECT COMP_PLACE FROM COMPFILE WHERE COMPCODE='OR'").Rows(0)(0))
        Assert.AreEqual("9 HARBOUR ST", Query("SELECT MADDRESS FROM MFILE WHERE MNAME='OLD RICE MILLS BUYER'").Rows(0)(0))
        Dim cont = Query("SELECT EXPORT_MAINBIL,C_SRL,C_CONTNO,C_SEALNO,C_BAGS FROM EXPORT_CONT WHERE EXPORT_COMP_CODE='OR'")
        ' The container's ID becomes C_SRL, and the invoice number fills EXPORT_MAINBIL.
        Assert.AreEqual(New Object() {"OR/1", 1, "CONT-1", "SEAL-1", 500}, cont.Rows(0).ItemArray)
        Dim inv = Query("SELECT INV_DATE,BUYER_NAME,INV_AMOUNT FROM EXPORT_MAIN WHERE EXPORT_COMP_CODE='OR' AND INV_NO='OR/1'")
        Assert.AreEqual(New Object() {New Date(2012, 3, 25), "OLD RICE MILLS BUYER", 1250.5D}, inv.Rows(0).ItemArray)
        Dim items = Query("SELECT IT_SRL,IT_DESC,IT_NO_OF_BAGS FROM EXPORT_ITEM WHERE EXPORT_COMP_CODE='OR' AND EXPORT_MAINBIL='OR/1' ORDER BY IT_SRL")
        ' The NULL second description gives no item, and the remaining items keep their slot
        ' numbers 1 and 3.
        Assert.AreEqual(2, items.Rows.Count)
        Assert.AreEqual(New Object() {1, "BASMATI RICE", 500}, items.Rows(0).ItemArray)
        Assert.AreEqual(New Object() {3, "BROKEN RICE", 20}, items.Rows(1).ItemArray)
        Dim ngo = Query("SELECT BANK_FBN_NO,BANK_FBNDATE,BANK_EX_RATE FROM EXPORT_NGO WHERE EXPORT_COMP_CODE='OR' AND INV_NO='OR/1'")
        Assert.AreEqual(New Object() {"FBN-7", New Date(2012, 4, 2), 54.25D}, ngo.Rows(0).ItemArray)
    End Sub

    ' A code already in the current database: the message, the company row and existing parties kept, the documents replaced, not doubled.
    <Test()> Public Sub ExistingCompanyKeptAndDocumentsCopiedAgain()
        OldCompany("OLD DUP MILLS", "OD", "OD/1")
        ' A current company already uses code OD, with a different name and place.
        Query("INSERT INTO COMPFILE (COMP_NAME,COMPCODE,COMP_PLACE) VALUES ('CURRENT DUP MILLS','OD','NEWTOWN')")
        ' The party already exists here with another address, which the copy must leave alone.
        Query("INSERT INTO MFILE (MNAME,MADDRESS) VALUES ('OLD DUP MILLS BUYER','NEW ADDRESS')")
        ' This is an existing container for OD/1; after the copy there is still one, replaced
        ' rather than added to.
        Query("INSERT INTO EXPORT_CONT (EXPORT_COMP_CODE,EXPORT_MAINBIL,C_CONTNO) VALUES ('OD','OD/1','CONT-1')")
        Dim f = OpenOldToNew()
        f.cnm.Text = "OLD DUP MILLS"
        f.LOG_BUTON.PerformClick()
        ' The message appears, yet the documents are still copied.
        StringAssert.StartsWith("Company Already Exists", Messages.Last())
        Assert.AreEqual("CURRENT DUP MILLS", Query("SELECT COMP_NAME FROM COMPFILE WHERE COMPCODE='OD'").Rows(0)(0))
        Assert.AreEqual(1, Query("SELECT * FROM COMPFILE WHERE COMPCODE='OD'").Rows.Count)
        Assert.AreEqual("NEW ADDRESS", Query("SELECT MADDRESS FROM MFILE WHERE MNAME='OLD DUP MILLS BUYER'").Rows(0)(0))
        Assert.AreEqual(1, Query("SELECT * FROM EXPORT_CONT WHERE EXPORT_COMP_CODE='OD'").Rows.Count)
        Assert.AreEqual(1, Query("SELECT * FROM EXPORT_MAIN WHERE EXPORT_COMP_CODE='OD'").Rows.Count)
        ' There are two items, from description slots 1 and 3, and not four.
        Assert.AreEqual(2, Query("SELECT * FROM EXPORT_ITEM WHERE EXPORT_COMP_CODE='OD'").Rows.Count)
    End Sub
End Class
