Public Class oldtonew
    ''' <summary>
    ''' Connection to the old file. It holds no connection string until C1Button1 replaces it, and
    ''' it is never opened here directly because SqlDataAdapter.Fill opens and closes a closed
    ''' connection by itself.
    ''' </summary>
    Dim oldfF As New SqlClient.SqlConnection
    ''' <summary>
    ''' Untyped fields shared across methods: SQLSTAT holds the current SQL text, OLDCODE the
    ''' company code that keys every copy, prcs marks a duplicate company and BOLLT marks that the
    ''' table copies should run. Several methods declare a local SQLSTAT that hides this field.
    ''' </summary>
    Dim SQLSTAT, OLDCODE, prcs, BOLLT
    Private Sub C1Button1_Click(sender As System.Object, e As System.EventArgs) Handles C1Button1.Click
        ' The old data is reached by attaching the fixed file C:\EMS\EXPORT.MDF on the server
        ' named by DATA_sRV, so the file must exist at that path where that server can attach it.
        Dim mdf = "C:\EMS\EXPORT.MDF" : Dim oldcndb = "SERVER=SQLNCLI10;AttachDBFileName=" & mdf & ";" & "Data Source=" & DATA_sRV & ";Uid=sa; Pwd=" & "<password>" & ";"
        Dim oldcnn As New SqlClient.SqlConnection(oldcndb)
        ' Replaces the field, so every later read from the old file uses this connection; clicking
        ' again builds a fresh one.
        oldfF = oldcnn
        ' Loads the company list at once, so any failure to reach or attach the file surfaces from
        ' the Fill in cpick, which has no error handler of its own.
        cpick()
    End Sub
    ''' <summary>
    ''' Lists every COMP_NAME from the old file in cnm; the text selected there later becomes the
    ''' lookup key in COMPICK.
    ''' </summary>
    Private Sub cpick()
        SQLSTAT = "SELECT COMP_NAME FROM COMPFILE"
        Dim CMDDT As New SqlClient.SqlDataAdapter(SQLSTAT, oldfF)
        Dim CMDDS As New DataSet
        CMDDT.Fill(CMDDS, "COMPFILE")
        With cnm
            .DataSource = CMDDS
            .DataMember = "COMPFILE"
            .ColumnHeaders = False
            ' Only the first display column is sized, because the query returns the single
            ' COMP_NAME column.
            .Splits(0).DisplayColumns(0).Width = 550
            .ItemHeight = 20
            .DropDownWidth = 600
            ' With auto-completion the user can type a name, and COMPICK searches on cnm.Text, so
            ' a typed name that is not in the list finds no row and nothing is copied.
            .AutoCompletion = True
            .AutoDropDown = True
            .MaxDropDownItems = 10
            .EmptyRows = True
        End With
    End Sub
    Private Sub COMPICK()
        ' A failing read or insert, here or inside MFILEPICK, CMFILEPICK, NGOFILEPICK or
        ' EXFILEPICK, stops the copy at COPYERR, which closes SQLCNN and shows the error.
        On Error GoTo COPYERR
        ' The flags and code are reset on every run so a previous company's code cannot carry over
        ' into this copy.
        BOLLT = 0
        prcs = 0
        OLDCODE = ""
        Dim comp_name = "", comp_add = "", comp_head = "", comp_foot = "", comppla = "", comppass = "", complog = ""
        ' Looks up the selected name in the old file; if several rows share the name, only the
        ' first is used.
        SQLSTAT = "SELECT * FROM COMPFILE WHERE COMP_NAME=@p0"
        Dim CMDDT As New SqlClient.SqlDataAdapter(SQLSTAT, oldfF)
        ' Whatever text cnm shows, picked or typed, is bound as @p0.
        AddParams(CMDDT.SelectCommand, New Object() {cnm.Text})
        Dim CMDDS As New DataSet
        CMDDT.Fill(CMDDS, "COMPFILE")
        ' The binding manager is used only for its Count and Position; Rows(cnt.Position) with
        ' Position 0 is simply the first row.
        Dim cnt As BindingManagerBase = Me.BindingContext(CMDDS, "COMPFILE")
        If cnt.Count >= 1 Then
            cnt.Position = 0 : Dim vr As DataRow = CMDDS.Tables("COMPFILE").Rows(cnt.Position)
            comp_name = vr("COMP_NAME")
            ' Each optional column stays an empty string when null, so the insert below never
            ' receives Nothing for these fields.
            If Not IsDBNull(vr("COMP_ADD")) Then comp_add = vr("COMP_ADD")
            If Not IsDBNull(vr("COMP_HEAD")) Then comp_head = vr("COMP_HEAD")
            If Not IsDBNull(vr("COMP_FOOT")) Then comp_foot = vr("COMP_FOOT")
            ' COMPCODE is trimmed because it keys the duplicate check and every table copy; a null
            ' or blank code leaves OLDCODE empty.
            If Not IsDBNull(vr("COMPCODE")) Then OLDCODE = Trim(vr("COMPCODE"))
            If Not IsDBNull(vr("COMP_PLACE")) Then comppla = vr("COMP_PLACE")
            If Not IsDBNull(vr("COMP_PASS")) Then comppass = vr("COMP_PASS")
            If Not IsDBNull(vr("COMP_LOG")) Then complog = vr("COMP_LOG")
            vr = Nothing
        End If
        ' Without a code nothing is checked, inserted or copied: BOLLT stays 0 and the sub ends
        ' without a message.
        If Len(Trim(OLDCODE)) <> 0 Then
            SQLSTAT = "SELECT * FROM COMPFILE WHERE COMPCODE=@p0"
            ' This check runs against the current database through SQLCNN, not against the old
            ' file.
            Dim CMDDT2 As New SqlClient.SqlDataAdapter(SQLSTAT, SQLCNN)
            AddParams(CMDDT2.SelectCommand, New Object() {OLDCODE})
            Dim CMDDS2 As New DataSet
            ' The adapter opens and closes SQLCNN itself, which leaves it closed for the explicit
            ' Open in the insert below.
            CMDDT2.Fill(CMDDS2, "COMPFILE")
            Dim cnt2 As BindingManagerBase = Me.BindingContext(CMDDS2, "COMPFILE")
            If cnt2.Count >= 1 Then
                ' 16 is the critical-icon message style. A duplicate still sets BOLLT to 1, so
                ' after this message the table copies below still run for the existing code.
                Beep() : prcs = 1 : BOLLT = 1 : MsgBox("Company Already Exists you cannot Add Again Change Something.....", 16, "Duplicate Company...")
            End If
            ' Only a company code that is absent from the current database gets inserted.
            If prcs = 0 Then
                BOLLT = 1
                Dim SQLSTAT As String = "INSERT INTO COMPFILE ([COMP_NAME],[COMP_ADD],[COMP_HEAD],[COMP_FOOT],[COMPCODE],[COMP_PLACE],[COMP_PASS],[COMP_LOG]) VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7)"
                ' SQLCNN is opened just for this one statement and closed again; every write in
                ' this class commits on its own, so a later failure does not undo it.
                Dim cmd As New SqlClient.SqlCommand(SQLSTAT, SQLCNN) : AddParams(cmd, New Object() {comp_name & "", comp_add & "", comp_head & "", comp_foot & "", OLDCODE & "", comppla & "", comppass & "", complog & ""}) : SQLCNN.Open() : cmd.ExecuteNonQuery() : SQLCNN.Close()
            End If
        End If
        ' BOLLT is 1 either after a new insert or after a duplicate was found, so the copies run
        ' in both cases.
        If BOLLT = 1 Then
            ' MFILE is copied first, then EXPORT_CONT, EXPORT_NGO and finally EXPORT_MAIN with its
            ' EXPORT_ITEM rows; every routine after MFILEPICK reads the OLDCODE set above.
            MFILEPICK() : CMFILEPICK() : NGOFILEPICK() : EXFILEPICK()
        End If
        ' Keeps the success path from falling into the handler below.
        Exit Sub
COPYERR:
        ' The failure may come while SQLCNN is closed, for example during a Fill, so it is closed
        ' only when it is open.
        If SQLCNN.State = ConnectionState.Open Then SQLCNN.Close()
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Caution...")
    End Sub
    ''' <summary>
    ''' If this runs before an old file is attached, oldfF has no connection string. The failed read
    ''' is shown and nothing is copied.
    ''' </summary>
    Private Sub LOG_BUTON_Click(sender As System.Object, e As System.EventArgs) Handles LOG_BUTON.Click
        COMPICK()
    End Sub
    ''' <summary>
    ''' Copies names from the old MFILE table that the current MFILE lacks, matching on MNAME only.
    ''' Unlike the other copies it is not filtered by OLDCODE and deletes nothing, so existing rows
    ''' are neither removed nor updated. Example: old rows A and B against a current row A inserts
    ''' only B.
    ''' </summary>
    Private Sub MFILEPICK()
        Dim mname, Maddress, mtype
        SQLSTAT = "SELECT * FROM MFILE"
        Dim CMDDT As New SqlClient.SqlDataAdapter(SQLSTAT, oldfF)
        Dim CMDDS As New DataSet : CMDDT.Fill(CMDDS, "QUERYDATA")
        Dim cnt As BindingManagerBase = Me.BindingContext(CMDDS, "QUERYDATA")
        If cnt.Count >= 1 Then
            ' ncd is the last row index; with zero rows the If above skips the loop entirely.
            Dim ncd As Integer = cnt.Count - 1
            For i As Integer = 0 To ncd
                cnt.Position = i : Dim vr As DataRow = CMDDS.Tables("QUERYDATA").Rows(cnt.Position)
                ' Not binds looser than =, so this reads Not (IsDBNull(...) = True), which is the
                ' same as Not IsDBNull(...).
                If Not IsDBNull(vr("MNAME")) = True Then
                    ' Rows whose name is null or all blanks are skipped.
                    If Len(Trim(vr("MNAME"))) <> 0 Then
                        ' Reset per row so a null MADDRESS or TYPE does not keep the previous
                        ' row's value.
                        mname = "" : Maddress = "" : mtype = ""
                        mname = vr("MNAME")
                        If Not IsDBNull(vr("MADDRESS")) Then Maddress = vr("MADDRESS")
                        If Not IsDBNull(vr("TYPE")) Then mtype = vr("TYPE")
                        ' Assigns the SQLSTAT field, since this method has no local of that name.
                        SQLSTAT = "SELECT * FROM MFILE WHERE MNAME=@p0"
                        Dim CMDDT2 As New SqlClient.SqlDataAdapter(SQLSTAT, SQLCNN)
                        AddParams(CMDDT2.SelectCommand, New Object() {mname & ""})
                        Dim CMDDS2 As New DataSet : CMDDT2.Fill(CMDDS2, "MFILE")
                        Dim cnt2 As BindingManagerBase = Me.BindingContext(CMDDS2, "MFILE")
                        ' Inserts only when no current row has this name, so running the copy
                        ' twice does not duplicate names.
                        If cnt2.Count = 0 Then
                            Dim SQLSTAT As String = "INSERT INTO MFILE ([MNAME],[MADDRESS],[TYPE]) VALUES (@p0,@p1,@p2)"
                            Dim cmd As New SqlClient.SqlCommand(SQLSTAT, SQLCNN) : AddParams(cmd, New Object() {mname & "", Maddress & "", mtype & ""}) : SQLCNN.Open() : cmd.ExecuteNonQuery() : SQLCNN.Close()
                        End If
                    End If
                End If
                vr = Nothing
            Next
        End If
    End Sub
    ''' <summary>
    ''' Replaces this company's EXPORT_CONT rows in the current database with rows built from the
    ''' old EXPORT_TRAN table.
    ''' </summary>
    Private Sub CMFILEPICK()
        Dim INV, ids, CONTNOS, SEAL, BAGSQ
        ' Deleting first makes a rerun replace the rows rather than add a second set. Because the
        ' delete commits before the read, a later failure leaves only the rows inserted up to that
        ' point.
        Dim SQLSTAT As String = "DELETE FROM EXPORT_CONT WHERE EXPORT_COMP_CODE=@p0"
        Dim cmd As New SqlClient.SqlCommand(SQLSTAT, SQLCNN) : AddParams(cmd, New Object() {OLDCODE}) : SQLCNN.Open() : cmd.ExecuteNonQuery() : SQLCNN.Close()
        Dim SQLSTAT2 As String = "SELECT * FROM EXPORT_TRAN WHERE EXPORT_COMP_CODE=@p0"
        ' The old source is EXPORT_TRAN, filtered by the same OLDCODE.
        Dim CMDDT As New SqlClient.SqlDataAdapter(SQLSTAT2, oldfF)
        AddParams(CMDDT.SelectCommand, New Object() {OLDCODE})
        Dim CMDDS As New DataSet : CMDDT.Fill(CMDDS, "QUERYDATA")
        Dim cnt As BindingManagerBase = Me.BindingContext(CMDDS, "QUERYDATA")
        If cnt.Count >= 1 Then
            Dim ncd As Integer = cnt.Count - 1
            For i As Integer = 0 To ncd
                cnt.Position = i : Dim vr As DataRow = CMDDS.Tables("QUERYDATA").Rows(cnt.Position)
                If Not IsDBNull(vr("INV_NO")) = True Then
                    If Len(Trim(vr("INV_NO"))) <> 0 Then
                        ' Reset per row so null columns become empty text or 0 instead of keeping
                        ' the previous row's values.
                        INV = "" : ids = 0 : CONTNOS = "" : SEAL = "" : BAGSQ = 0
                        INV = vr("INV_NO")
                        If Not IsDBNull(vr("ID")) Then ids = vr("ID")
                        If Not IsDBNull(vr("CONT_NO")) Then CONTNOS = vr("CONT_NO")
                        If Not IsDBNull(vr("SEAL_NO")) Then SEAL = vr("SEAL_NO")
                        If Not IsDBNull(vr("BAGSQTY")) Then BAGSQ = vr("BAGSQTY")
                        ' EXPORT_SER is always empty and EXPORT_SCN always 0. INV_NO goes to
                        ' EXPORT_MAINBIL, ID to C_SRL, CONT_NO to C_CONTNO, SEAL_NO to C_SEALNO
                        ' and BAGSQTY to C_BAGS. This assigns the local SQLSTAT declared above.
                        SQLSTAT = "INSERT INTO EXPORT_CONT ([EXPORT_COMP_CODE],[EXPORT_SER],[EXPORT_SCN],[EXPORT_MAINBIL],[C_SRL],[C_CONTNO],[C_SEALNO],[C_BAGS]) VALUES (@p0,'',0,@p1,@p2,@p3,@p4,@p5)"
                        Dim cmd2 As New SqlClient.SqlCommand(SQLSTAT, SQLCNN) : AddParams(cmd2, New Object() {OLDCODE, INV & "", ids, CONTNOS & "", SEAL & "", BAGSQ}) : SQLCNN.Open() : cmd2.ExecuteNonQuery() : SQLCNN.Close()
                    End If
                End If
                vr = Nothing
            Next
        End If
    End Sub
    ''' <summary>
    ''' Replaces this company's EXPORT_NGO rows in the current database with the old file's
    ''' EXPORT_NGO rows for the same code, column for column.
    ''' </summary>
    Private Sub NGOFILEPICK()

        ' Deletes first, as CMFILEPICK does, so a rerun does not double the rows.
        Dim SQLSTAT As String = "DELETE FROM EXPORT_NGO WHERE EXPORT_COMP_CODE=@p0"
        Dim cmd As New SqlClient.SqlCommand(SQLSTAT, SQLCNN) : AddParams(cmd, New Object() {OLDCODE}) : SQLCNN.Open() : cmd.ExecuteNonQuery() : SQLCNN.Close()
        Dim SQLSTAT2 As String = "SELECT * FROM EXPORT_NGO WHERE EXPORT_COMP_CODE=@p0"
        Dim CMDDT As New SqlClient.SqlDataAdapter(SQLSTAT2, oldfF)
        AddParams(CMDDT.SelectCommand, New Object() {OLDCODE})
        Dim CMDDS As New DataSet : CMDDT.Fill(CMDDS, "QUERYDATA")
        Dim cnt As BindingManagerBase = Me.BindingContext(CMDDS, "QUERYDATA")
        If cnt.Count >= 1 Then
            Dim ncd As Integer = cnt.Count - 1
            For i As Integer = 0 To ncd
                cnt.Position = i : Dim vr As DataRow = CMDDS.Tables("QUERYDATA").Rows(cnt.Position)
                If Not IsDBNull(vr("INV_NO")) = True Then
                    If Len(Trim(vr("INV_NO"))) <> 0 Then

                        Dim INV_NO, BANK_FBN_NO, BANK_FBNDATE, BANK_TXN_TYPE, BANK_EX_RATE, BANK_FOB_VALUE_RS, BANK_INS_PRE_RS, BANK_TOTAL_AMT_IN_RS, BANK_INTEREST, BANK_P_T_EXP, BANK_COMM, BANK_NET_AMOUNT, COM_EX_RATE, COM_BANK_TT_DD, COM_DATE, COM_AMT_IN_DOL, COM_AMT_IN_RS, DEPB_CLAIM, DEPB_LIC_NO, DEPB_AMT, DEPB_LIC_DATE, TERM_NO_OF_DAYS, TERM_DUE_DATE, TERM_RATE_OF_INT, ECGC_DECL, FB_ACEPT, TXN_TYPE, CONSI_TYPE, CONSI_INS_CERT_NO, CONSI_INS_CERT_DATE, CONSI_INS_VALUE, CONSI_INS_AMT, CONSI_INS_RATE, CONSI_INS_PREMIUM, SHIP_DATE, SHIP_LET_EX_DATE, SHIP_EX_RATE, SHIP_COM_DOL, SHIP_FOB_VALUE, SHIP_FRT_RS, SHIP_INS_PREMIUM, SHIP_TOTAL_RS, PAYR_TYPE, PAYR_DATE, PAYR_AMT_DOL, PAYR_AMT_RS, PAYR_LESS_RELSED_DOL, PAYR_LESS_RELSED_RS, PAYR_REMARKS, SHIPMENT_TXN_TYPE, CUSTOM_CL_TYPE, FBN_NGO_BANK, FBN_NGO_BANK_ADD, BRC_DATE, BRC_PLACE, BRC_NAME, BRC_DESIG, BRC_ADDRESS, BRC_FAX, BRC_PHONE
                        ' Unlike CMFILEPICK, these columns are read with no null checks. Every
                        ' variable is set fresh from the current row, so nothing carries over
                        ' between rows.
                        INV_NO = vr("INV_NO") : BANK_FBN_NO = vr("BANK_FBN_NO") : BANK_FBNDATE = vr("BANK_FBNDATE") : BANK_TXN_TYPE = vr("BANK_TXN_TYPE") : BANK_EX_RATE = vr("BANK_EX_RATE") : BANK_FOB_VALUE_RS = vr("BANK_FOB_VALUE_RS") : BANK_INS_PRE_RS = vr("BANK_INS_PRE_RS") : BANK_TOTAL_AMT_IN_RS = vr("BANK_TOTAL_AMT_IN_RS") : BANK_INTEREST = vr("BANK_INTEREST") : BANK_P_T_EXP = vr("BANK_P_T_EXP") : BANK_COMM = vr("BANK_COMM") : BANK_NET_AMOUNT = vr("BANK_NET_AMOUNT") : COM_EX_RATE = vr("COM_EX_RATE") : COM_BANK_TT_DD = vr("COM_BANK_TT_DD") : COM_DATE = vr("COM_DATE") : COM_AMT_IN_DOL = vr("COM_AMT_IN_DOL") : COM_AMT_IN_RS = vr("COM_AMT_IN_RS") : DEPB_CLAIM = vr("DEPB_CLAIM") : DEPB_LIC_NO = vr("DEPB_LIC_NO") : DEPB_AMT = vr("DEPB_AMT") : DEPB_LIC_DATE = vr("DEPB_LIC_DATE") : TERM_NO_OF_DAYS = vr("TERM_NO_OF_DAYS") : TERM_DUE_DATE = vr("TERM_DUE_DATE") : TERM_RATE_OF_INT = vr("TERM_RATE_OF_INT") : ECGC_DECL = vr("ECGC_DECL") : FB_ACEPT = vr("FB_ACEPT") : TXN_TYPE = vr("TXN_TYPE") : CONSI_TYPE = vr("CONSI_TYPE") : CONSI_INS_CERT_NO = vr("CONSI_INS_CERT_NO") : CONSI_INS_CERT_DATE = vr("CONSI_INS_CERT_DATE") : CONSI_INS_VALUE = vr("CONSI_INS_VALUE") : CONSI_INS_AMT = vr("CONSI_INS_AMT") : CONSI_INS_RATE = vr("CONSI_INS_RATE") : CONSI_INS_PREMIUM = vr("CONSI_INS_PREMIUM") : SHIP_DATE = vr("SHIP_DATE") : SHIP_LET_EX_DATE = vr("SHIP_LET_EX_DATE") : SHIP_EX_RATE = vr("SHIP_EX_RATE") : SHIP_COM_DOL = vr("SHIP_COM_DOL") : SHIP_FOB_VALUE = vr("SHIP_FOB_VALUE") : SHIP_FRT_RS = vr("SHIP_FRT_RS") : SHIP_INS_PREMIUM = vr("SHIP_INS_PREMIUM") : SHIP_TOTAL_RS = vr("SHIP_TOTAL_RS") : PAYR_TYPE = vr("PAYR_TYPE") : PAYR_DATE = vr("PAYR_DATE") : PAYR_AMT_DOL = vr("PAYR_AMT_DOL") : PAYR_AMT_RS = vr("PAYR_AMT_RS") : PAYR_LESS_RELSED_DOL = vr("PAYR_LESS_RELSED_DOL") : PAYR_LESS_RELSED_RS = vr("PAYR_LESS_RELSED_RS") : PAYR_REMARKS = vr("PAYR_REMARKS") : SHIPMENT_TXN_TYPE = vr("SHIPMENT_TXN_TYPE") : CUSTOM_CL_TYPE = vr("CUSTOM_CL_TYPE") : FBN_NGO_BANK = vr("FBN_NGO_BANK") : FBN_NGO_BANK_ADD = vr("FBN_NGO_BANK_ADD") : BRC_DATE = vr("BRC_DATE") : BRC_PLACE = vr("BRC_PLACE") : BRC_NAME = vr("BRC_NAME") : BRC_DESIG = vr("BRC_DESIG") : BRC_ADDRESS = vr("BRC_ADDRESS") : BRC_FAX = vr("BRC_FAX") : BRC_PHONE = vr("BRC_PHONE")

                        ' Sixty-one parameters: @p0 is the company code and @p1 to @p60 are the
                        ' sixty copied columns in the order listed.
                        SQLSTAT = "INSERT INTO EXPORT_NGO ([EXPORT_COMP_CODE],[INV_NO],[BANK_FBN_NO],[BANK_FBNDATE],[BANK_TXN_TYPE],[BANK_EX_RATE],[BANK_FOB_VALUE_RS],[BANK_INS_PRE_RS],[BANK_TOTAL_AMT_IN_RS],[BANK_INTEREST],[BANK_P_T_EXP],[BANK_COMM],[BANK_NET_AMOUNT],[COM_EX_RATE],[COM_BANK_TT_DD],[COM_DATE],[COM_AMT_IN_DOL],[COM_AMT_IN_RS],[DEPB_CLAIM],[DEPB_LIC_NO],[DEPB_AMT],[DEPB_LIC_DATE],[TERM_NO_OF_DAYS],[TERM_DUE_DATE],[TERM_RATE_OF_INT],[ECGC_DECL],[FB_ACEPT],[TXN_TYPE],[CONSI_TYPE],[CONSI_INS_CERT_NO],[CONSI_INS_CERT_DATE],[CONSI_INS_VALUE],[CONSI_INS_AMT],[CONSI_INS_RATE],[CONSI_INS_PREMIUM],[SHIP_DATE],[SHIP_LET_EX_DATE],[SHIP_EX_RATE],[SHIP_COM_DOL],[SHIP_FOB_VALUE],[SHIP_FRT_RS],[SHIP_INS_PREMIUM],[SHIP_TOTAL_RS],[PAYR_TYPE],[PAYR_DATE],[PAYR_AMT_DOL],[PAYR_AMT_RS],[PAYR_LESS_RELSED_DOL],[PAYR_LESS_RELSED_RS],[PAYR_REMARKS],[SHIPMENT_TXN_TYPE],[CUSTOM_CL_TYPE],[FBN_NGO_BANK],[FBN_NGO_BANK_ADD],[BRC_DATE],[BRC_PLACE],[BRC_NAME],[BRC_DESIG],[BRC_ADDRESS],[BRC_FAX],[BRC_PHONE]) VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12,@p13,@p14,@p15,@p16,@p17,@p18,@p19,@p20,@p21,@p22,@p23,@p24,@p25,@p26,@p27,@p28,@p29,@p30,@p31,@p32,@p33,@p34,@p35,@p36,@p37,@p38,@p39,@p40,@p41,@p42,@p43,@p44,@p45,@p46,@p47,@p48,@p49,@p50,@p51,@p52,@p53,@p54,@p55,@p56,@p57,@p58,@p59,@p60)"

                        Dim cmd2 As New SqlClient.SqlCommand(SQLSTAT, SQLCNN)
                        ' Positions here must match the column list exactly, because AddParams
                        ' names them only by index. Values joined with & "" are sent as text; the
                        ' others go as read, so a DBNull stays DBNull.
                        AddParams(cmd2, New Object() {OLDCODE, INV_NO & "", BANK_FBN_NO & "", BANK_FBNDATE & "", BANK_TXN_TYPE & "", BANK_EX_RATE, BANK_FOB_VALUE_RS, BANK_INS_PRE_RS, BANK_TOTAL_AMT_IN_RS, BANK_INTEREST, BANK_P_T_EXP, BANK_COMM, BANK_NET_AMOUNT, COM_EX_RATE, COM_BANK_TT_DD & "", COM_DATE & "", COM_AMT_IN_DOL, COM_AMT_IN_RS, DEPB_CLAIM & "", DEPB_LIC_NO & "", DEPB_AMT, DEPB_LIC_DATE & "", TERM_NO_OF_DAYS, TERM_DUE_DATE & "", TERM_RATE_OF_INT, ECGC_DECL & "", FB_ACEPT & "", TXN_TYPE & "", CONSI_TYPE & "", CONSI_INS_CERT_NO & "", CONSI_INS_CERT_DATE & "", CONSI_INS_VALUE, CONSI_INS_AMT, CONSI_INS_RATE, CONSI_INS_PREMIUM, SHIP_DATE & "", SHIP_LET_EX_DATE & "", SHIP_EX_RATE, SHIP_COM_DOL, SHIP_FOB_VALUE, SHIP_FRT_RS, SHIP_INS_PREMIUM, SHIP_TOTAL_RS, PAYR_TYPE & "", PAYR_DATE & "", PAYR_AMT_DOL, PAYR_AMT_RS, PAYR_LESS_RELSED_DOL, PAYR_LESS_RELSED_RS, PAYR_REMARKS & "", SHIPMENT_TXN_TYPE & "", CUSTOM_CL_TYPE & "", FBN_NGO_BANK & "", FBN_NGO_BANK_ADD & "", BRC_DATE & "", BRC_PLACE & "", BRC_NAME & "", BRC_DESIG & "", BRC_ADDRESS & "", BRC_FAX & "", BRC_PHONE & ""})
                        SQLCNN.Open() : cmd2.ExecuteNonQuery() : SQLCNN.Close()
                    End If
                End If
                vr = Nothing
            Next
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds this company's invoices. It clears the company's EXPORT_MAIN and EXPORT_ITEM rows
    ''' in the current database, copies each old EXPORT_MAIN row, and splits that row's three
    ''' description slots into separate EXPORT_ITEM rows.
    ''' </summary>
    Private Sub EXFILEPICK()
        Dim SQLSTAT As String = "DELETE FROM EXPORT_MAIN WHERE EXPORT_COMP_CODE=@p0"
        ' Both tables are cleared before any read, so rerunning gives one set of invoices and
        ' items rather than two.
        Dim cmd As New SqlClient.SqlCommand(SQLSTAT, SQLCNN) : AddParams(cmd, New Object() {OLDCODE}) : SQLCNN.Open() : cmd.ExecuteNonQuery() : SQLCNN.Close() : Dim SQLSTAT2 As String = "DELETE FROM EXPORT_ITEM WHERE EXPORT_COMP_CODE=@p0"
        Dim cmd2 As New SqlClient.SqlCommand(SQLSTAT2, SQLCNN) : AddParams(cmd2, New Object() {OLDCODE}) : SQLCNN.Open() : cmd2.ExecuteNonQuery() : SQLCNN.Close()
        Dim SQLSTAT3 As String = "SELECT * FROM EXPORT_MAIN WHERE EXPORT_COMP_CODE=@p0"
        Dim CMDDT As New SqlClient.SqlDataAdapter(SQLSTAT3, oldfF)
        AddParams(CMDDT.SelectCommand, New Object() {OLDCODE})
        Dim CMDDS As New DataSet : CMDDT.Fill(CMDDS, "QUERYDATA")
        Dim cnt As BindingManagerBase = Me.BindingContext(CMDDS, "QUERYDATA")
        If cnt.Count >= 1 Then
            Dim ncd As Integer = cnt.Count - 1
            For i As Integer = 0 To ncd
                cnt.Position = i : Dim vr As DataRow = CMDDS.Tables("QUERYDATA").Rows(cnt.Position)
                If Not IsDBNull(vr("INV_NO")) = True Then
                    If Len(Trim(vr("INV_NO"))) <> 0 Then

                        Dim LC_ORDER_NO, EXPORTER_REF, EXPORTER, EXPORTER_ADD, BUYER_NAME, BUYER_ADD, CONSI_NAME, CONSI_ADD, NOTIFY_1, NOTIFY_1_ADD, NOTIFY_2, NOTYFY_2_ADD, LC_OP_BANK_NAME, LC_OP_BANK_ADD, AGENT_NAME, AGENT_ADD, LC_ADV_BANK_NAME, LC_ADV_BANK_ADD, PAYMENT_TERM, draft1, draft2, DECL_ON_INV, DECL_C_ORIGIN, BL_INST, LC_AMOUNT, AGENT_COM_RATE, CURRENCY_TYPE, LC_WEIGHT_TEXT, SHIP_MARK, SHIP_LINE_NAME, SHIP_LINE_ADD, PORT_AGENT_NAME, PORT_AGENT_ADD, CLR_AGENT_NAME, CLR_AGENT_ADD, PRE_CARRAGE_BY, PLACE_OF_RCPT, VESSEL_NO, PORT_OF_LOADING, PORT_OF_DISCHARGE, FINAL_DESTINATION, COUNTRY_OF_ORIGIN, FINAL_DEST, BL_NO, GR_FORM_NO, NO_OF_CONT, FREIGHT_RATE, THC, INV_AMOUNT, FRT_CONV_RATE, FRT_AMT_DOL, FRT_AMT_RS, SHIPPING_BILL_NO, CUSTOM_SECURITY_NO, IT_DESC, IT_DESC_2, IT_DESC_3, PACK_1, PACK_2, PACK_3, NO_OF_BAGS_1, NET_WT_PER_BAG_1, GROSS_WT_PER_BAG_1, TARE_WT_PER_BAG_1, NO_OF_BAGS_2, NET_WT_PER_BAG_2, GROSS_WT_PER_BAG_2, TARE_WT_PER_BAG_2, NO_OF_BAGS_3, NET_WT_PER_BAG_3, GROSS_WT_PER_BAG_3, TARE_WT_PER_BAG_3, NET_WT_1, GROSS_WT_1, TARE_WT_1, NET_WT_2, GROSS_WT_2, TARE_WT_2, NET_WT_3, GROSS_WT_3, TARE_WT_3, RATE_1, AMOUNT_1, RATE_2, AMOUNT_2, RATE_3, AMOUNT_3, MOISTURE, BROKEN, DAMAGE, OTHERGRAIN, LENGTHH, LBRATIO, bef_1, bef_2, bef_3, bef_4
                        ' INV_DATE is routed through the Value of the form's INVD control and sent
                        ' below as INVD.Value & "", the control's value in text form, rather than
                        ' as the raw column.
                        Dim INV_NO = vr("INV_NO") : INVD.Value = vr("INV_DATE")
                        LC_ORDER_NO = vr("LC_ORDER_NO") : EXPORTER_REF = vr("EXPORTER_REF") : EXPORTER = vr("EXPORTER") : EXPORTER_ADD = vr("EXPORTER_ADD")
                        BUYER_NAME = vr("BUYER_NAME") : BUYER_ADD = vr("BUYER_ADD") : CONSI_NAME = vr("CONSI_NAME") : CONSI_ADD = vr("CONSI_ADD") : NOTIFY_1 = vr("NOTIFY_1")
                        NOTIFY_1_ADD = vr("NOTIFY_1_ADD") : NOTIFY_2 = vr("NOTIFY_2") : NOTYFY_2_ADD = vr("NOTYFY_2_ADD") : LC_OP_BANK_NAME = vr("LC_OP_BANK_NAME")
                        LC_OP_BANK_ADD = vr("LC_OP_BANK_ADD") : AGENT_NAME = vr("AGENT_NAME") : AGENT_ADD = vr("AGENT_ADD") : LC_ADV_BANK_NAME = vr("LC_ADV_BANK_NAME")
                        LC_ADV_BANK_ADD = vr("LC_ADV_BANK_ADD") : PAYMENT_TERM = vr("PAYMENT_TERM") : draft1 = vr("draft1") : draft2 = vr("draft2") : DECL_ON_INV = vr("DECL_ON_INV")
                        DECL_C_ORIGIN = vr("DECL_C_ORIGIN") : BL_INST = vr("BL_INST") : LC_AMOUNT = vr("LC_AMOUNT") : AGENT_COM_RATE = vr("AGENT_COM_RATE") : CURRENCY_TYPE = vr("CURRENCY_TYPE")
                        LC_WEIGHT_TEXT = vr("LC_WEIGHT_TEXT") : SHIP_MARK = vr("SHIP_MARK") : SHIP_LINE_NAME = vr("SHIP_LINE_NAME") : SHIP_LINE_ADD = vr("SHIP_LINE_ADD") : PORT_AGENT_NAME = vr("PORT_AGENT_NAME")
                        PORT_AGENT_ADD = vr("PORT_AGENT_ADD") : CLR_AGENT_NAME = vr("CLR_AGENT_NAME") : CLR_AGENT_ADD = vr("CLR_AGENT_ADD") : PRE_CARRAGE_BY = vr("PRE_CARRAGE_BY")
                        PLACE_OF_RCPT = vr("PLACE_OF_RCPT") : VESSEL_NO = vr("VESSEL_NO") : PORT_OF_LOADING = vr("PORT_OF_LOADING") : PORT_OF_DISCHARGE = vr("PORT_OF_DISCHARGE") : FINAL_DESTINATION = vr("FINAL_DESTINATION")
                        ' BL_DATE takes the same route through the BLLD control.
                        COUNTRY_OF_ORIGIN = vr("COUNTRY_OF_ORIGIN") : FINAL_DEST = vr("FINAL_DEST") : BL_NO = vr("BL_NO") : BLLD.Value = vr("BL_DATE") : GR_FORM_NO = vr("GR_FORM_NO")

                        NO_OF_CONT = vr("NO_OF_CONT") : FREIGHT_RATE = vr("FREIGHT_RATE") : THC = vr("THC") : INV_AMOUNT = vr("INV_AMOUNT") : FRT_CONV_RATE = vr("FRT_CONV_RATE")
                        FRT_AMT_DOL = vr("FRT_AMT_DOL") : FRT_AMT_RS = vr("FRT_AMT_RS") : SHIPPING_BILL_NO = vr("SHIPPING_BILL_NO") : CUSTOM_SECURITY_NO = vr("CUSTOM_SECURITY_NO")
                        ' The DESC_n columns are not part of the EXPORT_MAIN insert. Together with
                        ' PACK_n, the bag counts, weights, rates and amounts, they feed the item
                        ' rows below.
                        IT_DESC = vr("DESC_1") : IT_DESC_2 = vr("DESC_2") : IT_DESC_3 = vr("DESC_3") : PACK_1 = vr("PACK_1") : PACK_2 = vr("PACK_2") : PACK_3 = vr("PACK_3")
                        NO_OF_BAGS_1 = vr("NO_OF_BAGS_1") : NET_WT_PER_BAG_1 = vr("NET_WT_PER_BAG_1") : GROSS_WT_PER_BAG_1 = vr("GROSS_WT_PER_BAG_1") : TARE_WT_PER_BAG_1 = vr("TARE_WT_PER_BAG_1")
                        NO_OF_BAGS_2 = vr("NO_OF_BAGS_2") : NET_WT_PER_BAG_2 = vr("NET_WT_PER_BAG_2") : GROSS_WT_PER_BAG_2 = vr("GROSS_WT_PER_BAG_2") : TARE_WT_PER_BAG_2 = vr("TARE_WT_PER_BAG_2")
                        NO_OF_BAGS_3 = vr("NO_OF_BAGS_3") : NET_WT_PER_BAG_3 = vr("NET_WT_PER_BAG_3") : GROSS_WT_PER_BAG_3 = vr("GROSS_WT_PER_BAG_3") : TARE_WT_PER_BAG_3 = vr("TARE_WT_PER_BAG_3")
                        NET_WT_1 = vr("NET_WT_1") : GROSS_WT_1 = vr("GROSS_WT_1") : TARE_WT_1 = vr("TARE_WT_1") : NET_WT_2 = vr("NET_WT_2") : GROSS_WT_2 = vr("GROSS_WT_2") : TARE_WT_2 = vr("TARE_WT_2")
                        NET_WT_3 = vr("NET_WT_3") : GROSS_WT_3 = vr("GROSS_WT_3") : TARE_WT_3 = vr("TARE_WT_3")
                        RATE_1 = vr("RATE_1") : AMOUNT_1 = vr("AMOUNT_1") : RATE_2 = vr("RATE_2") : AMOUNT_2 = vr("AMOUNT_2") : RATE_3 = vr("RATE_3") : AMOUNT_3 = vr("AMOUNT_3")
                        MOISTURE = vr("MOISTURE")
                        BROKEN = vr("BROKEN") : DAMAGE = vr("DAMAGE") : OTHERGRAIN = vr("OTHERGRAIN") : LENGTHH = vr("LENGTHH") : LBRATIO = vr("LBRATIO") : bef_1 = vr("bef_1")
                        ' These later columns are declared inline on first use, but they are
                        ' likewise read again for every row.
                        bef_2 = vr("bef_2") : bef_3 = vr("bef_3") : bef_4 = vr("bef_4") : Dim ins_comp_name = vr("INS_COMP_NAME") : Dim ins_comp_add = vr("INS_COMP_ADD") : Dim ins_pol_no = vr("INS_POL_NO")
                        Dim adv_amt = vr("ADV_AMT") : Dim loth_txt = vr("LOTH_TXT") : Dim loth_amt = vr("LOTH_AMT") : Dim Decl_On_Pack = vr("DECL_ON_PACK") : Dim CONSI_TYPE = vr("CONSI_TYPE")
                        Dim INS_RATE = vr("INS_RATE") : Dim INS_AMT_DOL = vr("INS_AMT_DOL")
                        ' Seventy-eight parameters, @p0 to @p77. The old DESC, PACK and per-item
                        ' bag, weight, rate and amount columns are left out here and go to
                        ' EXPORT_ITEM instead.
                        SQLSTAT = "INSERT INTO EXPORT_MAIN ([EXPORT_COMP_CODE],[INV_NO],[INV_DATE],[LC_ORDER_NO],[EXPORTER_REF],[EXPORTER],[EXPORTER_ADD],[BUYER_NAME],[BUYER_ADD],[CONSI_NAME],[CONSI_ADD],[NOTIFY_1],[NOTIFY_1_ADD],[NOTIFY_2],[NOTYFY_2_ADD],[LC_OP_BANK_NAME],[LC_OP_BANK_ADD],[AGENT_NAME],[AGENT_ADD],[LC_ADV_BANK_NAME],[LC_ADV_BANK_ADD],[PAYMENT_TERM],[DRAFT1],[DRAFT2],[DECL_ON_INV],[DECL_C_ORIGIN],[BL_INST],[LC_AMOUNT],[AGENT_COM_RATE],[CURRENCY_TYPE],[LC_WEIGHT_TEXT],[SHIP_MARK],[SHIP_LINE_NAME],[SHIP_LINE_ADD],[PORT_AGENT_NAME],[PORT_AGENT_ADD],[CLR_AGENT_NAME],[CLR_AGENT_ADD],[PRE_CARRAGE_BY],[PLACE_OF_RCPT],[VESSEL_NO],[PORT_OF_LOADING],[PORT_OF_DISCHARGE],[FINAL_DESTINATION],[COUNTRY_OF_ORIGIN],[FINAL_DEST],[BL_NO],[BL_DATE],[GR_FORM_NO],[NO_OF_CONT],[FREIGHT_RATE],[THC],[INV_AMOUNT],[FRT_CONV_RATE],[FRT_AMT_DOL],[FRT_AMT_RS],[SHIPPING_BILL_NO],[CUSTOM_SECURITY_NO],[MOISTURE],[BROKEN],[DAMAGE],[OTHERGRAIN],[LENGTHH],[LBRATIO],[bef_1],[bef_2],[bef_3],[bef_4],[ins_comp_name],[ins_comp_add],[ins_pol_no],[adv_amt],[LOTH_TXT],[LOTH_AMT],[DECL_ON_PACK],[CONSI_TYPE],[INS_RATE],[INS_AMT_DOL]) Values (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12,@p13,@p14,@p15,@p16,@p17,@p18,@p19,@p20,@p21,@p22,@p23,@p24,@p25,@p26,@p27,@p28,@p29,@p30,@p31,@p32,@p33,@p34,@p35,@p36,@p37,@p38,@p39,@p40,@p41,@p42,@p43,@p44,@p45,@p46,@p47,@p48,@p49,@p50,@p51,@p52,@p53,@p54,@p55,@p56,@p57,@p58,@p59,@p60,@p61,@p62,@p63,@p64,@p65,@p66,@p67,@p68,@p69,@p70,@p71,@p72,@p73,@p74,@p75,@p76,@p77)"
                        Dim cmd3 As New SqlClient.SqlCommand(SQLSTAT, SQLCNN)
                        ' The order must match the column list above position by position, as in
                        ' the other inserts.
                        AddParams(cmd3, New Object() {OLDCODE, INV_NO & "", INVD.Value & "", LC_ORDER_NO & "", EXPORTER_REF & "", EXPORTER & "", EXPORTER_ADD & "", BUYER_NAME & "", BUYER_ADD & "", CONSI_NAME & "", CONSI_ADD & "", NOTIFY_1 & "", NOTIFY_1_ADD & "", NOTIFY_2 & "", NOTYFY_2_ADD & "", LC_OP_BANK_NAME & "", LC_OP_BANK_ADD & "", AGENT_NAME & "", AGENT_ADD & "", LC_ADV_BANK_NAME & "", LC_ADV_BANK_ADD & "", PAYMENT_TERM & "", draft1 & "", draft2 & "", DECL_ON_INV & "", DECL_C_ORIGIN & "", BL_INST & "", LC_AMOUNT, AGENT_COM_RATE, CURRENCY_TYPE & "", LC_WEIGHT_TEXT & "", SHIP_MARK & "", SHIP_LINE_NAME & "", SHIP_LINE_ADD & "", PORT_AGENT_NAME & "", PORT_AGENT_ADD & "", CLR_AGENT_NAME & "", CLR_AGENT_ADD & "", PRE_CARRAGE_BY & "", PLACE_OF_RCPT & "", VESSEL_NO & "", PORT_OF_LOADING & "", PORT_OF_DISCHARGE & "", FINAL_DESTINATION & "", COUNTRY_OF_ORIGIN & "", FINAL_DEST & "", BL_NO & "", BLLD.Value & "", GR_FORM_NO & "", NO_OF_CONT, FREIGHT_RATE, THC, INV_AMOUNT, FRT_CONV_RATE, FRT_AMT_DOL, FRT_AMT_RS, SHIPPING_BILL_NO & "", CUSTOM_SECURITY_NO & "", MOISTURE, BROKEN, DAMAGE, OTHERGRAIN, LENGTHH, LBRATIO, bef_1 & "", bef_2 & "", bef_3 & "", bef_4 & "", ins_comp_name & "", ins_comp_add & "", ins_pol_no & "", adv_amt, loth_txt & "", loth_amt, Decl_On_Pack & "", CONSI_TYPE & "", INS_RATE, INS_AMT_DOL})
                        SQLCNN.Open() : cmd3.ExecuteNonQuery() : SQLCNN.Close()

                        ' Each description slot with non-blank text becomes one item whose IT_SRL
                        ' is its slot number and whose EXPORT_MAINBIL is the invoice number.
                        ' Example: DESC_1 "A", DESC_2 blank and DESC_3 "C" give two items, IT_SRL
                        ' 1 and 3; three blank slots give none.
                        If Len(Trim(IT_DESC & "")) <> 0 Then
                            SQLSTAT = "INSERT INTO EXPORT_ITEM ([EXPORT_COMP_CODE],[IT_DESC],[IT_PACK],[IT_NO_OF_BAGS],[IT_NET_WT_PER_BAG],[IT_GROSS_WT_PER_BAG],[IT_TARE_WT_PER_BAG],[IT_NET_WT],[IT_GROSS_WT],[IT_TARE_WT],[IT_RATE],[IT_AMOUNT],[EXPORT_SER],[EXPORT_SCN],[EXPORT_MAINBIL],[IT_SRL]) VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,'',0,@p12,1)"
                            ' EXPORT_SER and EXPORT_SCN are fixed at '' and 0, as in CMFILEPICK,
                            ' and @p12 carries INV_NO.
                            Dim cmd4 As New SqlClient.SqlCommand(SQLSTAT, SQLCNN) : AddParams(cmd4, New Object() {OLDCODE, IT_DESC & "", PACK_1 & "", NO_OF_BAGS_1, NET_WT_PER_BAG_1, GROSS_WT_PER_BAG_1, TARE_WT_PER_BAG_1, NET_WT_1, GROSS_WT_1, TARE_WT_1, RATE_1, AMOUNT_1, INV_NO & ""}) : SQLCNN.Open() : cmd4.ExecuteNonQuery() : SQLCNN.Close()
                        End If
                        If Len(Trim(IT_DESC_2 & "")) <> 0 Then
                            SQLSTAT = "INSERT INTO EXPORT_ITEM ([EXPORT_COMP_CODE],[IT_DESC],[IT_PACK],[IT_NO_OF_BAGS],[IT_NET_WT_PER_BAG],[IT_GROSS_WT_PER_BAG],[IT_TARE_WT_PER_BAG],[IT_NET_WT],[IT_GROSS_WT],[IT_TARE_WT],[IT_RATE],[IT_AMOUNT],[EXPORT_SER],[EXPORT_SCN],[EXPORT_MAINBIL],[IT_SRL]) VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,'',0,@p12,2)"
                            Dim cmd4 As New SqlClient.SqlCommand(SQLSTAT, SQLCNN) : AddParams(cmd4, New Object() {OLDCODE, IT_DESC_2 & "", PACK_2 & "", NO_OF_BAGS_2, NET_WT_PER_BAG_2, GROSS_WT_PER_BAG_2, TARE_WT_PER_BAG_2, NET_WT_2, GROSS_WT_2, TARE_WT_2, RATE_2, AMOUNT_2, INV_NO & ""}) : SQLCNN.Open() : cmd4.ExecuteNonQuery() : SQLCNN.Close()
                        End If
                        If Len(Trim(IT_DESC_3 & "")) <> 0 Then
                            SQLSTAT = "INSERT INTO EXPORT_ITEM ([EXPORT_COMP_CODE],[IT_DESC],[IT_PACK],[IT_NO_OF_BAGS],[IT_NET_WT_PER_BAG],[IT_GROSS_WT_PER_BAG],[IT_TARE_WT_PER_BAG],[IT_NET_WT],[IT_GROSS_WT],[IT_TARE_WT],[IT_RATE],[IT_AMOUNT],[EXPORT_SER],[EXPORT_SCN],[EXPORT_MAINBIL],[IT_SRL]) VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,'',0,@p12,3)"
                            Dim cmd4 As New SqlClient.SqlCommand(SQLSTAT, SQLCNN) : AddParams(cmd4, New Object() {OLDCODE, IT_DESC_3 & "", PACK_3 & "", NO_OF_BAGS_3, NET_WT_PER_BAG_3, GROSS_WT_PER_BAG_3, TARE_WT_PER_BAG_3, NET_WT_3, GROSS_WT_3, TARE_WT_3, RATE_3, AMOUNT_3, INV_NO & ""}) : SQLCNN.Open() : cmd4.ExecuteNonQuery() : SQLCNN.Close()
                        End If
                    End If
                End If
                vr = Nothing
            Next
        End If
    End Sub
    Private Sub AddParams(ByVal cmd As SqlClient.SqlCommand, ByVal values() As Object)
        For i As Integer = 0 To values.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
        Next
    End Sub
End Class
