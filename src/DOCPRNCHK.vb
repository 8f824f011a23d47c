' Builds the print data for export documents. Once an invoice number is chosen, DOKEX empties the
' report tables reached through CNNREPX and refills them from the EXPORT_ tables read through
' SQLCNN, filtered by company code SOFT_CODE and that invoice. On load, dokpick caches each
' non-blank DMAST document name with its print name and report file, and RCNTpick shows those
' names as tiles grouped by DOC_PRINTNAME. Clicking a tile looks its name up in that cache and,
' only after a DOKEX run has found the invoice header (VFD = 1), loads the matching .FRX report
' into the preview tab. Checkboxes decide whether company name and logo are written, and whether
' container numbers are listed or replaced by an annexure note.
Imports System.Data.OleDb
Public Class DOCPRNCHK
    ''' <summary>
    ''' Scratch holders reused across DOKEX, with each phase overwriting the last. They hold first
    ''' the EXPORT_MAIN header columns, then three container columns in A1-A3 for each EXPORT_CONT
    ''' row, then three bank-set columns, then the EXPORT_NGO columns. A1515 carries COM_AMT_IN_DOL
    ''' so that A15 can still hold COM_AMT_IN_RS.
    ''' </summary>
    Dim A1, A2, A3, A4, A5, A6, A7, A8, A9, A10, A11, A12, A13, A14, A15, A16, A17, A18, A19, A20, A21, A22, A23, A24, A25, A26, A27, A28, A29, A30, A31, A32, A33, A34, A35, A36, A37, A38, A39, A40, A41, A42, A43, A44, A45, A46, A47, A48, A49, A50, A51, A52, A53, A54, A55, A56, A57, A58, A59, A60, A61, A62, A63, A64, A65, A66, A67, A68, A69, A70, A71, A72, A73, A74, A75, A76, A77, A78, A79, A80, A81, A82, A83, A84, A85, A86, A87, A88, A89, A90, A91, A92, A93, A94, A95, A96, A97, A98, A99, a100, a101, a102, a103, a104, A1515, a105, a106, a107, a108, a109, a110 As Object
    ''' <summary>
    ''' Parallel caches filled by dokpick at indices 1 to RGH. docnm holds DOC_NAME, docnmp holds
    ''' the print name (falling back to DOC_NAME when DOC_PRINTNAME is null) and docfl holds the
    ''' report file base name. dokpick never writes index 0.
    ''' </summary>
    Dim docnm(500) As Object
    Dim docnmp(500) As Object
    Dim docfl(500) As Object
    ''' <summary>
    ''' RGH is the number of cached documents. VFD becomes 1 only when DOKEX finds exactly one
    ''' EXPORT_MAIN row, and it is reset to 0 on load and at each button run; tile clicks are
    ''' ignored while it is 0. COLOGOX and SOFT_CNMX hold the logo and company name chosen by the
    ''' checkboxes, or an empty string.
    ''' </summary>
    Dim RGH, VFD, COLOGOX, SOFT_CNMX, IHH As Object
    ''' <summary>
    ''' Startup order matters: the invoice list and the document cache must exist before the tiles
    ''' are built, because a tile click searches the cache by name. Both the company name and the
    ''' logo checkboxes start ticked.
    ''' </summary>
    Private Sub DOCPRNCHK_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        VFD = 0
        Call kitu()
        CheckBox2.Checked = True
        CheckBox1.Checked = True
        Call dokpick()
        ' Starts on tab 0, the tiles; the tile click switches to tab 1 after showing a report and
        ' the designer button switches to tab 2.
        C1DockingTab1.SelectedIndex = 0
        Call RCNTpick()

      
    End Sub

    ''' <summary>
    ''' Reads every DMAST row in DOC_NAME order and caches the non-blank names starting at index 1.
    ''' Rows whose DOC_NAME is null or whitespace-only are skipped without using a slot, so RGH
    ''' counts only kept rows; for example rows 'A', '', 'B' give RGH = 2 with 'B' at index 2.
    ''' </summary>
    Private Sub dokpick()
        RGH = 0
        Dim QUERY As String = "SELECT * FROM DMAST ORDER BY DOC_NAME"
        Dim BANK As New SqlClient.SqlDataAdapter(QUERY, SQLCNN)
        Dim BNK As New DataSet
        BANK.Fill(BNK, "DMAST")
        Dim bn As BindingManagerBase = Me.BindingContext(BNK, "DMAST")
        ' Setting the binding manager's position and then reading the row at that position walks
        ' the table rows in order; when the query returns no rows the caches are left untouched
        ' and RGH stays 0.
        If bn.Count >= 1 Then
            Dim I_var As Integer
            Dim I_Lmt As Integer = CInt(bn.Count) - 1
            For I_var = 0 To I_Lmt
                bn.Position = I_var
                With BNK.Tables("DMAST").Rows(CInt(bn.Position))
                    If IsDBNull(.Item("DOC_NAME")) = False Then
                        If Len(Trim(.Item("DOC_NAME"))) <> 0 Then
                            RGH += 1
                            docnm(RGH) = .Item("DOC_NAME")
                            ' The print name defaults to the document name and is replaced only
                            ' when DOC_PRINTNAME is not null.
                            docnmp(RGH) = .Item("DOC_NAME")
                            If IsDBNull(.Item("DOC_PRINTNAME")) = False Then
                                docnmp(RGH) = .Item("DOC_PRINTNAME")
                            End If
                            ' When DOC_FILENAME is null the file slot stays unassigned, and the
                            ' tile click then treats this document as having no report file.
                            If IsDBNull(.Item("DOC_FILENAME")) = False Then
                                docfl(RGH) = .Item("DOC_FILENAME")
                            End If
                        End If
                    End If
                End With
            Next I_var
        End If
    End Sub


    ''' <summary>
    ''' Binds the invoice-number combo INVNOn to the INV_NO values of EXPORT_MAIN for company
    ''' SOFT_CODE, with autocompletion and drop-down while typing. Whatever text is left in the
    ''' combo is what DOKEX and the tile click read.
    ''' </summary>
    Private Sub kitu()
        Dim MaxQuery1 As String
        MaxQuery1 = "SELECT INV_NO FROM EXPORT_MAIN where export_comp_code=@CODE"

        Dim daMax As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(MaxQuery1, SQLCNN)
        daMax.SelectCommand.Parameters.AddWithValue("@CODE", Convert.ToString(SOFT_CODE))
        Dim dsMax As DataSet = New DataSet
        daMax.Fill(dsMax, "EXPORT_MAIN")
        With Me.INVNOn
            .DataSource = dsMax
            .DataMember = "EXPORT_MAIN"
            .Columns(0).Caption = "Document No."
            .Columns(0).DataField = "INV_NO"
            .ColumnWidth = 400
            .MaxDropDownItems = CShort(10)
            .AutoCompletion = True
            .AutoDropDown = True
            .EmptyRows = True
        End With
    End Sub

    ''' <summary>
    ''' Regenerates the report tables for the invoice in INVNOn. It first empties ems_main,
    ''' ems_tran, ems_NGO, ems_ITEM and ems_BSET. Then, if an invoice number is present, it fills
    ''' EMS_ITEM, EMS_MAIN, ems_tran, ems_BSET and EMS_NGO from the matching EXPORT_ tables. The
    ''' button turns red at the start and turns green only when the header row was found, so a red
    ''' button after a run means the tables were cleared but not fully filled.
    ''' </summary>
    Private Sub DOKEX()
        Dim K As Object


        ' Per-item arrays used at indices 1 to K, so at most 100 printable items per invoice fit;
        ' K counts only items with a non-blank description.
        Dim IDESC(100) As Object
        Dim PCKG(100) As Object
        Dim BAGSNO(100) As Object
        Dim NWBAG(100) As Object
        Dim GWBAG(100) As Object
        Dim TWBAG(100) As Object
        Dim NTWT(100) As Object
        Dim GTWT(100) As Object
        Dim TTWT(100) As Object
        Dim RATE(100) As Object
        Dim AMOUNT(100) As Object

        Dim II, PTRDESC, BSCERT As Object

        PTRDESC = ""
        BSCERT = ""

        ' Running totals for EMS_MAIN. TBAGS sums bag counts; SUMNWT, SUMGWT and SUMTWT sum the
        ' per-bag net, gross and tare weights; NSUMTWT, NSUMGWT and NSUMTRWT sum the line net,
        ' gross and tare weights; SUMAMT sums line amounts. All start at 0, so an invoice with no
        ' items writes zeros.
        Dim TBAGS, SUMNWT, SUMGWT, SUMTWT, NSUMGWT, NSUMTWT, NSUMTRWT, SUMAMT As Object

        TBAGS = 0
        SUMNWT = 0
        SUMGWT = 0
        SUMTWT = 0

        NSUMGWT = 0
        NSUMTWT = 0
        NSUMTRWT = 0
        SUMAMT = 0

        C1Button1.BackColor = Color.Red

        ' Index 0 is left unset. Slots 1 to 100 get a blank or zero default, so a null numeric
        ' column is written as 0 rather than as the empty string AddParams uses for Nothing.
        For IX As Integer = 1 To 100
            IDESC(IX) = ""
            PCKG(IX) = ""
            BAGSNO(IX) = 0
            NWBAG(IX) = 0
            GWBAG(IX) = 0
            TWBAG(IX) = 0
            NTWT(IX) = 0
            GTWT(IX) = 0
            TTWT(IX) = 0
            RATE(IX) = 0
            AMOUNT(IX) = 0
        Next
        Dim CNNComd As OleDbDataAdapter
        Dim CNNDS As DataSet
        ' Each DELETE runs through DataAdapter.Fill, which executes the command text even though
        ' it returns no rows. All five report tables are emptied on every run, even when INVNOn is
        ' blank, so rows from a previous run do not remain.
        CNNComd = New OleDbDataAdapter("delete from ems_main", CNNREPX)
        CNNDS = New DataSet
        Dim CNNComd2 As OleDbDataAdapter
        Dim CNNDS2 As DataSet
        CNNComd2 = New OleDbDataAdapter("delete from ems_tran", CNNREPX)
        CNNDS2 = New DataSet

        Dim CNNComd3 As OleDbDataAdapter
        Dim CNNDS3 As DataSet
        CNNComd3 = New OleDbDataAdapter("delete from ems_NGO", CNNREPX)
        CNNDS3 = New DataSet

        Dim CNNComd4 As OleDbDataAdapter
        Dim CNNDS4 As DataSet
        CNNComd4 = New OleDbDataAdapter("delete from ems_ITEM", CNNREPX)
        CNNDS4 = New DataSet

        Dim CNNComd5 As OleDbDataAdapter
        Dim CNNDS5 As DataSet
        CNNComd5 = New OleDbDataAdapter("delete from ems_BSET", CNNREPX)
        CNNDS5 = New DataSet


        ' The deletes all run before anything is read through SQLCNN, so if a later step throws,
        ' the report tables hold only what this run had written.
        CNNComd.Fill(CNNDS)
        CNNComd2.Fill(CNNDS2)

        CNNComd3.Fill(CNNDS3)
        CNNComd4.Fill(CNNDS4)
        CNNComd5.Fill(CNNDS5)



        ' Whitespace-only invoice text counts as blank; in that case nothing is inserted and VFD
        ' stays 0.
        If Len(Trim(INVNOn.Text)) <> 0 Then
            K = 0
            ' Items are read in IT_SRL order, but the report copy renumbers them 1 to K, so gaps
            ' or skipped rows in the source numbering disappear.
            Dim QUERY As String = "SELECT * FROM EXPORT_ITEM WHERE EXPORT_COMP_CODE=@CODE AND EXPORT_MAINBIL=@INV ORDER BY IT_SRL"
            Dim BANK As New SqlClient.SqlDataAdapter(QUERY, SQLCNN)
            BANK.SelectCommand.Parameters.AddWithValue("@CODE", Convert.ToString(SOFT_CODE))
            BANK.SelectCommand.Parameters.AddWithValue("@INV", INVNOn.Text)
            Dim BNK As New DataSet
            BANK.Fill(BNK, "QUERYDATA")
            Dim bn As BindingManagerBase = Me.BindingContext(BNK, "QUERYDATA")
            If bn.Count >= 1 Then
                For I_var As Integer = 0 To CInt(bn.Count) - 1
                    bn.Position = I_var
                    With BNK.Tables("QUERYDATA").Rows(CInt(bn.Position))
                        ' A row is kept only when IT_DESC is non-null and not blank. Every other
                        ' column of a skipped row is ignored, including its bag count and amount,
                        ' so the totals cover kept rows only.
                        If IsDBNull(.Item("IT_DESC")) = False Then
                            If Len(Trim(.Item("IT_DESC"))) <> 0 Then
                                K += 1
                                IDESC(K) = .Item("IT_DESC")
                                ' Descriptions and packings are also joined into PTRDESC and
                                ' BSCERT, one per line with each line ending in CR LF; these
                                ' become T_DESC and T_PACK. A null IT_PACK adds no line to BSCERT.
                                PTRDESC += .Item("IT_DESC") + Chr(13) + Chr(10)
                                If IsDBNull(.Item("IT_PACK")) = False Then
                                    PCKG(K) = .Item("IT_PACK")
                                    BSCERT += .Item("IT_PACK") + Chr(13) + Chr(10)
                                End If
                                If IsDBNull(.Item("IT_NO_OF_BAGS")) = False Then
                                    ' Val parses the leading numeric part of the value and yields
                                    ' 0 for non-numeric text; for example, two items with 10 and 5
                                    ' bags give TBAGS = 15.
                                    BAGSNO(K) = Val(.Item("IT_NO_OF_BAGS"))
                                    TBAGS += Val(.Item("IT_NO_OF_BAGS"))
                                End If
                                If IsDBNull(.Item("IT_NET_WT_PER_BAG")) = False Then
                                    NWBAG(K) = Val(.Item("IT_NET_WT_PER_BAG"))
                                    ' These totals add the per-bag weights of each line, not
                                    ' weight times bags: per-bag nets of 50 and 25 give SUMNWT =
                                    ' 75 whatever the bag counts are.
                                    SUMNWT += Val(.Item("IT_NET_WT_PER_BAG"))
                                End If

                                If IsDBNull(.Item("IT_GROSS_WT_PER_BAG")) = False Then
                                    GWBAG(K) = Val(.Item("IT_GROSS_WT_PER_BAG"))
                                    SUMGWT += Val(.Item("IT_GROSS_WT_PER_BAG"))
                                End If
                                If IsDBNull(.Item("IT_TARE_WT_PER_BAG")) = False Then
                                    TWBAG(K) = Val(.Item("IT_TARE_WT_PER_BAG"))
                                    SUMTWT += Val(.Item("IT_TARE_WT_PER_BAG"))
                                End If
                                ' Line totals are taken as stored in IT_NET_WT, IT_GROSS_WT and
                                ' IT_TARE_WT, not computed from bags and per-bag weight.
                                If IsDBNull(.Item("IT_NET_WT")) = False Then
                                    NTWT(K) = Val(.Item("IT_NET_WT"))
                                    NSUMTWT += Val(.Item("IT_NET_WT"))
                                End If
                                If IsDBNull(.Item("IT_GROSS_WT")) = False Then
                                    GTWT(K) = Val(.Item("IT_GROSS_WT"))
                                    NSUMGWT += Val(.Item("IT_GROSS_WT"))
                                End If

                                If IsDBNull(.Item("IT_TARE_WT")) = False Then
                                    TTWT(K) = Val(.Item("IT_TARE_WT"))
                                    NSUMTRWT += Val(.Item("IT_TARE_WT"))
                                End If
                                ' Rates are copied per line but not totalled.
                                If IsDBNull(.Item("IT_RATE")) = False Then
                                    RATE(K) = Val(.Item("IT_RATE"))
                                End If
                                If IsDBNull(.Item("IT_AMOUNT")) = False Then
                                    AMOUNT(K) = Val(.Item("IT_AMOUNT"))
                                    SUMAMT += Val(.Item("IT_AMOUNT"))
                                End If

                            End If
                        End If

                    End With

                Next
            End If

            ' Writes one EMS_ITEM row per kept item, with IT_SRL set to the loop counter. OleDb
            ' binds '?' placeholders by position, so the AddParams argument order must match the
            ' column list exactly.
            For II = 1 To K
                Dim PCMD As String = "INSERT INTO EMS_ITEM (INV_NO,IT_SRL,IDESC,PACKG,BAGS_QTY,NW_BAG,GW_BAG,TW_BAG,NET_WT,GROSS_WT,TARE_WT,RATE,AMOUNT) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?)"
                Dim PCNTCMD As New OleDbDataAdapter(PCMD, CNNREPX)
                AddParams(PCNTCMD.SelectCommand, INVNOn.Text, II, IDESC(II), PCKG(II), BAGSNO(II), NWBAG(II), GWBAG(II), TWBAG(II), NTWT(II), GTWT(II), TTWT(II), RATE(II), AMOUNT(II))
                Dim PCNTDS As New DataSet
                PCNTCMD.Fill(PCNTDS)
            Next

            ' Header values are copied only when exactly one EXPORT_MAIN row matches. With zero or
            ' several rows, the item rows stay inserted but no header, container, bank-set or NGO
            ' rows are written, and the button stays red.
            Dim MainSQL As String = "SELECT * FROM EXPORT_MAIN where EXPORT_COMP_CODE=@CODE AND inv_no=@INV ORDER BY inv_no"
            Dim MAV As New SqlClient.SqlDataAdapter(MainSQL, SQLCNN)
            MAV.SelectCommand.Parameters.AddWithValue("@CODE", Convert.ToString(SOFT_CODE))
            MAV.SelectCommand.Parameters.AddWithValue("@INV", INVNOn.Text)
            Dim Maindata As New DataSet
            MAV.Fill(Maindata, "EXPORT_MAIN")

            Dim mV As BindingManagerBase = Me.BindingContext(Maindata, "EXPORT_MAIN")
            If mV.Count = 1 Then
                With Maindata.Tables("EXPORT_MAIN").Rows(CInt(mV.Position))

                    ' A24-A28 and A62-A88 are not read here; DECL_C_ORIGIN lands in A29, and MVALS
                    ' below lists the fields in the same order as the INSERT column list.
                    A1 = .Item("INV_DATE")
                    A2 = .Item("LC_ORDER_NO")
                    A3 = .Item("EXPORTER_REF")
                    A4 = .Item("EXPORTER")
                    A5 = .Item("EXPORTER_ADD")
                    A6 = .Item("BUYER_NAME")
                    A7 = .Item("BUYER_ADD")
                    A8 = .Item("consi_name")
                    A9 = .Item("CONSI_ADD")
                    A10 = .Item("NOTIFY_1")
                    A11 = .Item("NOTIFY_1_ADD")
                    A12 = .Item("NOTIFY_2")
                    A13 = .Item("NOTYFY_2_ADD")
                    A14 = .Item("LC_OP_BANK_NAME")
                    A15 = .Item("LC_OP_BANK_ADD")
                    A16 = .Item("AGENT_NAME")
                    A17 = .Item("AGENT_ADD")
                    A18 = .Item("LC_ADV_BANK_NAME")
                    A19 = .Item("LC_ADV_BANK_ADD")
                    A20 = .Item("PAYMENT_TERM")
                    A21 = .Item("draft1")
                    A22 = .Item("draft2")
                    A23 = .Item("DECL_ON_INV")
                    A29 = .Item("DECL_C_ORIGIN")
                    A30 = .Item("BL_INST")
                    A31 = .Item("LC_AMOUNT")
                    A32 = .Item("AGENT_COM_RATE")
                    A33 = .Item("CURRENCY_TYPE")
                    A34 = .Item("LC_WEIGHT_TEXT")
                    A35 = .Item("SHIP_MARK")
                    A36 = .Item("SHIP_LINE_NAME")
                    A37 = .Item("SHIP_LINE_ADD")
                    A38 = .Item("PORT_AGENT_NAME")
                    A39 = .Item("PORT_AGENT_ADD")
                    A40 = .Item("CLR_AGENT_NAME")
                    A41 = .Item("CLR_AGENT_ADD")
                    A42 = .Item("PRE_CARRAGE_BY")
                    A43 = .Item("PLACE_OF_RCPT")
                    A44 = .Item("VESSEL_NO")
                    A45 = .Item("PORT_OF_LOADING")
                    A46 = .Item("PORT_OF_DISCHARGE")
                    A47 = .Item("FINAL_DESTINATION")
                    A48 = .Item("COUNTRY_OF_ORIGIN")
                    A49 = .Item("FINAL_DEST")
                    A50 = .Item("BL_NO")
                    A51 = .Item("BL_DATE")
                    A52 = .Item("GR_FORM_NO")
                    A53 = .Item("NO_OF_CONT")
                    A54 = .Item("FREIGHT_RATE")
                    A55 = .Item("THC")
                    A56 = .Item("INV_AMOUNT")
                    A57 = .Item("FRT_CONV_RATE")
                    A58 = .Item("FRT_AMT_DOL")
                    A59 = .Item("FRT_AMT_RS")
                    A60 = .Item("SHIPPING_BILL_NO")
                    A61 = .Item("CUSTOM_SECURITY_NO")

                    A89 = .Item("MOISTURE")
                    A90 = .Item("BROKEN")
                    A91 = .Item("DAMAGE")
                    A92 = .Item("OTHERGRAIN")
                    A93 = .Item("LENGTHH")
                    A94 = .Item("LBRATIO")
                    A95 = .Item("bef_1")
                    A96 = .Item("bef_2")
                    A97 = .Item("bef_3")
                    A98 = .Item("bef_4")
                    ' The three insurance fields go through ToString, so a null becomes an empty
                    ' string. The other columns keep DBNull, which AddParams passes on unchanged
                    ' because DBNull.Value is not Nothing.
                    A99 = .Item("ins_comp_name").ToString
                    a100 = .Item("ins_comp_add").ToString
                    a101 = .Item("ins_pol_no").ToString
                    a102 = .Item("ADV_AMT")
                    a103 = .Item("LOTH_TXT")
                    a104 = .Item("LOTH_AMT")
                    a105 = .Item("CONSI_TYPE")
                    a106 = .Item("INS_RATE")
                    a107 = .Item("INS_AMT_DOL")
                    a108 = .Item("DECL_OF_REMITANCE")

                    ' Marks the header as loaded; from this point tile clicks are allowed to open
                    ' reports.
                    VFD = 1
                    Dim PCMD As String
                    ' Values follow the exact order of the EMS_MAIN column list: the invoice
                    ' number, the header fields, then PTRDESC and BSCERT as T_DESC and T_PACK.
                    ' Next come TBAGS, then SUMNWT to NTBAGS, SUMGWT to GTBAGS, SUMTWT to TRBAGS,
                    ' NSUMGWT to TGWT, NSUMTWT to TNWT, NSUMTRWT to TTWT and SUMAMT to TOTAMT. The
                    ' remaining header fields follow, ending with a108 in INS_FOR_REMIT.
                    Dim MVALS() As Object = {INVNOn.Text, A1, A2, A3, A4, A5, A6, A7, A8, A9, A10, A11, A12, A13, A14, A15, A16, A17, A18, A19, A20, A21, A22, A23, A29, A30, A31, A32, A33, A34, A35, A36, A37, A38, A39, A40, A41, A42, A43, A44, A45, A46, A47, A48, A49, A50, A51, A52, A53, A54, A55, A56, A57, A58, A59, A60, A61, A89, A90, A91, A92, A93, A94, A95, A96, A97, A98, A99, a100, a101, PTRDESC, BSCERT, TBAGS, SUMNWT, SUMGWT, SUMTWT, NSUMGWT, NSUMTWT, NSUMTRWT, SUMAMT, a102, a103, a104, a105, a106, a107, a108}
                    ' The placeholder list is built from MVALS.Length, so adding a value also
                    ' requires adding its column at the same position, or the insert fails on a
                    ' count mismatch.
                    PCMD = "INSERT INTO EMS_MAIN ([INV_NO],[INV_DATE],[LC_ORDER_NO],[EXPORTER_REF],[EXPORTER],[EXPORTER_ADD],[BUYER_NAME],[BUYER_ADD],[CONSI_NAME],[CONSI_ADD],[NOTIFY_1],[NOTIFY_1_ADD],[NOTIFY_2],[NOTIFY_2_ADD],[LC_OP_BANK_NAME],[LC_OP_BANK_ADD],[AGENT_NAME],[AGENT_ADD],[LC_ADV_BANK_NAME],[LC_ADV_BANK_ADD],[PAYMENT_TERM],[DRAFT1],[DRAFT2],[DECL_ON_INV],[DECL_C_ORIGIN],[BL_INST],[LC_AMOUNT],[AGENT_COM_RATE],[CURRENCY_TYPE],[LC_WEIGHT_TEXT],[SHIP_MARK],[SHIP_LINE_NAME],[SHIP_LINE_ADD],[PORT_AGENT_NAME],[PORT_AGENT_ADD],[CLR_AGENT_NAME],[CLR_AGENT_ADD],[PRE_CARRAGE_BY],[PLACE_OF_RCPT],[VESSEL_NO],[PORT_OF_LOADING],[PORT_OF_DISCHARGE],[FINAL_DESTINATION],[COUNTRY_OF_ORIGIN],[FINAL_DEST],[BL_NO],[BL_DATE],[GR_FORM_NO],[NO_OF_CONT],[FREIGHT_RATE],[THC],[INV_AMOUNT],[FRT_CONV_RATE],[FRT_AMT_DOL],[FRT_AMT_RS],[SHIPPING_BILL_NO],[CUSTOM_SECURITY_NO],[MOISTURE],[BROKEN],[DAMAGE],[OTHERGRAIN],[LENGTHH],[LBRATIO],[bef_1],[bef_2],[bef_3],[bef_4],[ins_comp_name],[ins_comp_add],[ins_polno],[T_DESC],[T_PACK],[TBAGS],[NTBAGS],[GTBAGS],[TRBAGS],[TGWT],[TNWT],[TTWT],[TOTAMT],[ADV_AMT],[LOTH_TXT],[LOTH_AMT],[CONSI_TYPE],[INS_RATE],[INS_AMT_DOL],[INS_FOR_REMIT]) Values (" & String.Join(",", Enumerable.Repeat("?", MVALS.Length)) & ")"
                    Dim PCNTCMD As New OleDbDataAdapter(PCMD, CNNREPX)
                    AddParams(PCNTCMD.SelectCommand, MVALS)
                    Dim PCNTDS As New DataSet
                    PCNTCMD.Fill(PCNTDS)
                End With
                ' PCNTCM collects container numbers each followed by ', ', so containers X and Y
                ' give 'X, Y, ' with the trailing separator kept. IHH numbers the ems_tran rows
                ' from 1.
                Dim PCNTCM As String = ""
                Dim IHH As Integer = 0
                'REM PACKING LIST MAIN

                Dim MainSQLPACKING As String = "SELECT * FROM EXPORT_CONT where EXPORT_COMP_CODE=@CODE AND EXPORT_MAINBIL=@INV ORDER BY C_SRL"
                Dim MAVPCK As New SqlClient.SqlDataAdapter(MainSQLPACKING, SQLCNN)
                MAVPCK.SelectCommand.Parameters.AddWithValue("@CODE", Convert.ToString(SOFT_CODE))
                MAVPCK.SelectCommand.Parameters.AddWithValue("@INV", INVNOn.Text)
                Dim MaindataPCK As New DataSet
                MAVPCK.Fill(MaindataPCK, "EXPORT_CONT")

                Dim mVapeck As BindingManagerBase = Me.BindingContext(MaindataPCK, "EXPORT_CONT")
                Dim RWPK As Object
                If mVapeck.Count >= 1 Then
                    For RWPK = 0 To CInt(mVapeck.Count - 1)
                        mVapeck.Position = RWPK
                        With MaindataPCK.Tables("EXPORT_CONT").Rows(CInt(mVapeck.Position))
                            A1 = .Item("C_CONTNO")
                            A2 = .Item("C_SEALNO")
                            A3 = .Item("C_BAGS")

                            IHH += 1
                            PCNTCM = PCNTCM + A1 + ", "
                            Dim PCNTCMD As String
                            PCNTCMD = "INSERT INTO ems_tran (inv_no,CONT_NO,SEAL_NO,BAGSqty,id) VALUES (?,?,?,?,?)"
                            Dim PCNTCMD1 As New OleDbDataAdapter(PCNTCMD, CNNREPX)
                            AddParams(PCNTCMD1.SelectCommand, INVNOn.Text, A1, A2, A3, IHH)
                            Dim PCNTDS As New DataSet
                            PCNTCMD1.Fill(PCNTDS)
                        End With
                    Next
                End If
                ' With CheckBox3 cleared, the header shows the fixed annexure note instead of the
                ' list, while the ems_tran rows are still written.
                If CheckBox3.Checked = False Then
                    PCNTCM = "As Per ANNEXURE-1"
                End If

                ' This must run after the EMS_MAIN insert, since it updates that row by INV_NO.
                ' Company name and logo are the empty string when their checkboxes were cleared at
                ' the time C1Button1 was pressed.
                Dim UPDCMD As String = "UPDATE EMS_MAIN SET CONT_NO=?,COMP_NAME=?,COMP_ADD=?,COMP_HEAD=?,COMP_FOOT=?,COMP_PLACE=?,COMP_LOGO=? WHERE INV_NO=?"
                Dim PBNK As New OleDbDataAdapter(UPDCMD, CNNREPX)
                AddParams(PBNK.SelectCommand, PCNTCM, SOFT_CNMX, SOFT_ADD, SOFT_HEAD, SOFT_FOOT, SOFT_PLC, COLOGOX, INVNOn.Text)
                Dim NEPBNK As New DataSet
                PBNK.Fill(NEPBNK)


                'REM BANK SPECIFICATION
                IHH = 0
                ' The counter was reset to 0 just above, so BS_ID runs from 1 whatever the
                ' container count. Bank-set rows are read in BS_SRL order and copied to ems_BSET
                ' with BS_DOC, BS_ORG and BS_DUP as read.
                Dim BSQUERY As String
                BSQUERY = "SELECT * FROM EXPORT_BSET where EXPORT_COMP_CODE=@CODE AND EXPORT_MAINBIL=@INV ORDER BY BS_SRL"
                Dim BSANK As New SqlClient.SqlDataAdapter(BSQUERY, SQLCNN)
                BSANK.SelectCommand.Parameters.AddWithValue("@CODE", Convert.ToString(SOFT_CODE))
                BSANK.SelectCommand.Parameters.AddWithValue("@INV", INVNOn.Text)
                Dim BSNK As New DataSet
                BSANK.Fill(BSNK, "EXPORT_BSET")
                Dim bsn As BindingManagerBase = Me.BindingContext(BSNK, "EXPORT_BSET")
                Dim RWBS As Object
                If bsn.Count >= 1 Then
                    For RWBS = 0 To CInt(bsn.Count) - 1
                        bsn.Position = RWBS
                        With BSNK.Tables("EXPORT_BSET").Rows(CInt(bsn.Position))
                            A1 = .Item("BS_DOC")
                            A2 = .Item("BS_ORG")
                            A3 = .Item("BS_DUP")
                            IHH += 1
                            Dim PCNTCMD As String
                            PCNTCMD = "INSERT INTO ems_BSET (INV_NO,BS_ID,BS_DOC,BS_ORG,BS_DUP) VALUES (?,?,?,?,?)"
                            Dim PCNTCMD1 As New OleDbDataAdapter(PCNTCMD, CNNREPX)
                            AddParams(PCNTCMD1.SelectCommand, INVNOn.Text, IHH, A1, A2, A3)
                            Dim PCNTDS As New DataSet
                            PCNTCMD1.Fill(PCNTDS)
                        End With
                    Next
                End If

                ' The NGO block is written only when exactly one EXPORT_NGO row matches; otherwise
                ' EMS_NGO stays empty, but the run still ends green.
                Dim MainSQL_NGO As String = "SELECT * FROM EXPORT_NGO where EXPORT_COMP_CODE=@CODE AND inv_no=@INV ORDER BY inv_no"
                Dim MAV_NGO As New SqlClient.SqlDataAdapter(MainSQL_NGO, SQLCNN)
                MAV_NGO.SelectCommand.Parameters.AddWithValue("@CODE", Convert.ToString(SOFT_CODE))
                MAV_NGO.SelectCommand.Parameters.AddWithValue("@INV", INVNOn.Text)
                Dim Maindata_NGO As New DataSet
                MAV_NGO.Fill(Maindata_NGO, "EXPORT_NGO")

                Dim mV_NGO As BindingManagerBase = Me.BindingContext(Maindata_NGO, "EXPORT_NGO")
                If mV_NGO.Count = 1 Then
                    With Maindata_NGO.Tables("EXPORT_NGO").Rows(CInt(mV.Position))

                        'DEFINE REF
                        A1 = .Item("BANK_FBN_NO")
                        ' A1 onward are overwritten with the NGO columns. The header values were
                        ' already written to EMS_MAIN, so this changes nothing that has been
                        ' inserted.
                        A2 = .Item("BANK_FBNDATE")
                        A3 = .Item("BANK_TXN_TYPE")
                        A4 = .Item("BANK_EX_RATE")
                        A5 = .Item("BANK_FOB_VALUE_RS")
                        A6 = .Item("BANK_INS_PRE_RS")
                        A7 = .Item("BANK_TOTAL_AMT_IN_RS")
                        A8 = .Item("BANK_INTEREST")
                        A9 = .Item("BANK_P_T_EXP")
                        A10 = .Item("BANK_COMM")
                        A11 = .Item("BANK_NET_AMOUNT")
                        A12 = .Item("COM_EX_RATE")
                        A13 = .Item("COM_BANK_TT_DD")
                        A14 = .Item("COM_DATE")
                        ' COM_AMT_IN_DOL goes to A1515, which is placed before A15 in NVALS to
                        ' match the column order COM_AMT_IN_DOL, COM_AMT_IN_RS.
                        A1515 = .Item("COM_AMT_IN_DOL")
                        A15 = .Item("COM_AMT_IN_RS")
                        A16 = .Item("DEPB_CLAIM")
                        A17 = .Item("DEPB_LIC_NO")
                        A18 = .Item("DEPB_AMT")
                        A19 = .Item("DEPB_LIC_DATE")
                        A20 = .Item("TERM_NO_OF_DAYS")
                        A21 = .Item("TERM_DUE_DATE")
                        A22 = .Item("TERM_RATE_OF_INT")
                        A23 = .Item("ECGC_DECL")
                        A24 = .Item("FB_ACEPT")
                        A25 = .Item("TXN_TYPE")
                        A26 = .Item("CONSI_TYPE")
                        A27 = .Item("CONSI_INS_CERT_NO")
                        A28 = .Item("CONSI_INS_CERT_DATE")
                        A29 = .Item("CONSI_INS_VALUE")
                        A30 = .Item("CONSI_INS_AMT")
                        A31 = .Item("CONSI_INS_RATE")
                        A32 = .Item("CONSI_INS_PREMIUM")
                        A33 = .Item("SHIP_DATE")
                        A34 = .Item("SHIP_LET_EX_DATE")
                        A35 = .Item("SHIP_EX_RATE")
                        A36 = .Item("SHIP_COM_DOL")
                        A37 = .Item("SHIP_FOB_VALUE")
                        A38 = .Item("SHIP_FRT_RS")
                        A39 = .Item("SHIP_INS_PREMIUM")
                        A40 = .Item("SHIP_TOTAL_RS")
                        A41 = .Item("PAYR_TYPE")
                        A42 = .Item("PAYR_DATE")
                        A43 = .Item("PAYR_AMT_DOL")
                        A44 = .Item("PAYR_AMT_RS")
                        A45 = .Item("PAYR_LESS_RELSED_DOL")
                        A46 = .Item("PAYR_LESS_RELSED_RS")
                        A47 = .Item("PAYR_REMARKS")
                        A48 = .Item("SHIPMENT_TXN_TYPE")
                        A49 = .Item("CUSTOM_CL_TYPE")
                        A50 = .Item("FBN_NGO_BANK")
                        A51 = .Item("FBN_NGO_BANK_ADD")
                        Dim PCMDN As String
                        ' Positional values for EMS_NGO; the last two, FBN_NGO_BANK and its
                        ' address, fill FBN_BANK_NAME and FBN_BANK_ADD.
                        Dim NVALS() As Object = {INVNOn.Text, A1, A2, A3, A4, A5, A6, A7, A8, A9, A10, A11, A12, A13, A14, A1515, A15, A16, A17, A18, A19, A20, A21, A22, A23, A24, A25, A26, A27, A28, A29, A30, A31, A32, A33, A34, A35, A36, A37, A38, A39, A40, A41, A42, A43, A44, A45, A46, A47, A48, A49, A50, A51}

                        PCMDN = "INSERT INTO EMS_NGO ([INV_NO],[BANK_FBN_NO],[BANK_FBNDATE],[BANK_TXN_TYPE],[BANK_EX_RATE],[BANK_FOB_VALUE_RS],[BANK_INS_PRE_RS],[BANK_TOTAL_AMT_IN_RS],[BANK_INTEREST],[BANK_P_T_EXP],[BANK_COMM],[BANK_NET_AMOUNT],[COM_EX_RATE],[COM_BANK_TT_DD],[COM_DATE],[COM_AMT_IN_DOL],[COM_AMT_IN_RS],[DEPB_CLAIM],[DEPB_LIC_NO],[DEPB_AMT],[DEPB_LIC_DATE],[TERM_NO_OF_DAYS],[TERM_DUE_DATE],[TERM_RATE_OF_INT],[ECGC_DECL],[FB_ACEPT],[TXN_TYPE],[CONSI_TYPE],[CONSI_INS_CERT_NO],[CONSI_INS_CERT_DATE],[CONSI_INS_VALUE],[CONSI_INS_AMT],[CONSI_INS_RATE],[CONSI_INS_PREMIUM],[SHIP_DATE],[SHIP_LET_EX_DATE],[SHIP_EX_RATE],[SHIP_COM_DOL],[SHIP_FOB_VALUE],[SHIP_FRT_RS],[SHIP_INS_PREMIUM],[SHIP_TOTAL_RS],[PAYR_TYPE],[PAYR_DATE],[PAYR_AMT_DOL],[PAYR_AMT_RS],[PAYR_LESS_RELSED_DOL],[PAYR_LESS_RELSED_RS],[PAYR_REMARKS],[SHIPMENT_TXN_TYPE],[CUSTOM_CL_TYPE],[FBN_BANK_NAME],[FBN_BANK_ADD]) Values (" & String.Join(",", Enumerable.Repeat("?", NVALS.Length)) & ")"
                        Dim PCNTCMD As New OleDbDataAdapter(PCMDN, CNNREPX)
                        AddParams(PCNTCMD.SelectCommand, NVALS)
                        Dim PCNTDS As New DataSet
                        PCNTCMD.Fill(PCNTDS)
                    End With


                End If

                ' Green marks a completed run for an invoice that has a header row.
                C1Button1.BackColor = Color.Green
            End If
        End If
    End Sub

    ''' <summary>
    ''' Captures the checkbox choices into COLOGOX and SOFT_CNMX before the run, so changing a box
    ''' afterwards has no effect until the button is pressed again. VFD is cleared first, so tiles
    ''' stay inactive until DOKEX finds the header again.
    ''' </summary>
    Private Sub C1Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1Button1.Click
        COLOGOX = ""
        SOFT_CNMX = ""
        If CheckBox1.Checked = True Then
            COLOGOX = COLOGO
        End If

        If CheckBox2.Checked = True Then
            SOFT_CNMX = SOFT_CNM
        End If
        VFD = 0
        Call DOKEX()
    End Sub

    ''' <summary>
    ''' Opens the report for the clicked tile, but only when an invoice number is entered and VFD =
    ''' 1; otherwise the click does nothing. The tile text is compared with each cached DOC_NAME,
    ''' and the file of the last match is kept. When no name matches, or the match has a blank or
    ''' null file, the same beep and message appear and nothing loads.
    ''' </summary>
    Private Sub itemTiles_TileClicked(ByVal sender As System.Object, ByVal e As C1.Win.C1Tile.TileEventArgs) Handles itemTiles.TileClicked
        Dim XX, KX As Object
        XX = 0
        KX = e.Tile.Text
        Dim CHKK, RGH1 As Object
        CHKK = ""
        If Len(Trim(INVNOn.Text)) <> 0 And VFD = 1 Then
            For RGH1 = 0 To RGH
                If docnm(RGH1) = KX Then
                    XX = 1
                    CHKK = docfl(RGH1)
                End If
            Next
            If Len(Trim(CHKK)) = 0 Then
                Beep()
                MsgBox("DOCUMENT FILE NOT DEFINED.......Please Define it")
            End If
            If XX = 1 And Len(Trim(CHKK)) <> 0 Then
                ' The report path is StartupPath\DOC\ plus the file name with .FRX appended; for
                ' example, a file named INV1 gives ...\DOC\INV1.FRX. The path is also shown in the
                ' window title.
                CHQNAME = Application.StartupPath + "\DOC\" + CHKK + ".FRX"


                Me.Text = "REPORT VIEW----->" + CHQNAME

                Dim E_RPT As String = CHQNAME
                ' Clearing first drops the previously loaded report. Prepare then builds the pages
                ' and ShowPrepared shows them in PreviewControl1, after which the view switches to
                ' the preview tab.
                With Report1
                    .Clear()
                    .Password = "REPORT_PASSWORD"
                    .Load(E_RPT)
                    .Preview = PreviewControl1
                    .Prepare()
                    .ShowPrepared()
                End With

                C1DockingTab1.SelectedIndex = 1


            End If

        End If
    End Sub

    ''' <summary>
    ''' Hands Report1, in whatever state the last tile click left it, to the designer on the third
    ''' tab, with the designer's help-about menu item hidden.
    ''' </summary>
    Private Sub C1Button2_Click(sender As System.Object, e As System.EventArgs) Handles C1Button2.Click
        With DesignerControl1
            .CloseAll()
            .Dock = DockStyle.Fill
            .Visible = True
            .Report = Report1
            .MainMenu.miHelpAbout.Visible = False
            .RefreshLayout()
        End With

        C1DockingTab1.SelectedIndex = 2
    End Sub

    ''' <summary>
    ''' Rebuilds the tile view from DMAST. The current groups are cleared, then five queries on
    ''' fixed DOC_PRINTNAME values each fill one name array at indices 1 to n, and one tile is made
    ''' per name. A DOC_PRINTNAME that equals none of the five values never gets a tile.
    ''' </summary>
    Private Sub RCNTpick()

        Me.itemTiles.BeginUpdate()
        Me.itemTiles.Groups.Clear(True)
        Me.itemTiles.EndUpdate()
        Dim NRW1, NRW3, NRW4, NRW5, NRW6 As Object
        Dim NRW1A(1), NRW1XR(1), NRW11(1), NRW22(1), NRW33(1) As Object

        Dim NRW11XR, NRW10, NRW3I, NRW44, IMGX As Object

        NRW1 = 0
        NRW10 = 0
        NRW3 = 0
        NRW4 = 0
        NRW5 = 0
        NRW6 = 0

        Me.itemTiles.BeginUpdate()
        Dim Group1 As C1.Win.C1Tile.Group = New C1.Win.C1Tile.Group()
        Dim Group2 As C1.Win.C1Tile.Group = New C1.Win.C1Tile.Group()
        Dim Group3 As C1.Win.C1Tile.Group = New C1.Win.C1Tile.Group()
        Dim Group4 As C1.Win.C1Tile.Group = New C1.Win.C1Tile.Group()
        Dim Group5 As C1.Win.C1Tile.Group = New C1.Win.C1Tile.Group()
        Dim TNOX As Object = 0

        NRW1 = 0
        Dim QUERY As String = "SELECT * FROM DMAST WHERE DOC_PRINTNAME='Invoice' ORDER BY DOC_NAME"
        Dim BANK As New SqlClient.SqlDataAdapter(QUERY, SQLCNN)
        Dim BNK As New DataSet
        BANK.Fill(BNK, "DMAST")
        Dim bn As BindingManagerBase = Me.BindingContext(BNK, "DMAST")
        If bn.Count >= 1 Then
            NRW3I = CInt(bn.Count) - 1
            ' ReDim to count + 1 leaves index 0 unused and makes room for names at 1 to count;
            ' blank names are skipped, so trailing slots can stay empty.
            ReDim NRW1A(NRW3I + 1)
            Dim I_var As Object
            For I_var = 0 To NRW3I
                bn.Position = I_var
                With BNK.Tables("DMAST").Rows(CInt(bn.Position))
                    If IsDBNull(.Item("DOC_NAME")) = False Then
                        If Len(Trim(.Item("DOC_NAME"))) <> 0 Then
                            NRW1 += 1
                            NRW11XR = .Item("DOC_NAME").ToString
                            NRW10 += 1
                            NRW1A(NRW1) = NRW11XR
                        End If
                    End If
                End With
            Next I_var
        End If

        NRW3 = 0
        QUERY = "SELECT * FROM DMAST WHERE DOC_PRINTNAME='Packing List' ORDER BY DOC_NAME"
        Dim BANK1 As New SqlClient.SqlDataAdapter(QUERY, SQLCNN)
        Dim BNK1 As New DataSet
        BANK1.Fill(BNK1, "DMAST")
        Dim bn1 As BindingManagerBase = Me.BindingContext(BNK1, "DMAST")
        If bn1.Count >= 1 Then
            NRW3I = CInt(bn1.Count) - 1
            ReDim NRW1XR(NRW3I + 1)
            Dim I_var As Object
            For I_var = 0 To NRW3I
                bn1.Position = I_var
                With BNK1.Tables("DMAST").Rows(CInt(bn1.Position))
                    If IsDBNull(.Item("DOC_NAME")) = False Then
                        If Len(Trim(.Item("DOC_NAME"))) <> 0 Then
                            NRW3 += 1
                            NRW11XR = .Item("DOC_NAME").ToString
                            NRW10 += 1
                            NRW1XR(NRW3) = NRW11XR
                        End If
                    End If
                End With
            Next I_var
        End If

        NRW4 = 0
        QUERY = "SELECT * FROM DMAST WHERE DOC_PRINTNAME='Letter' ORDER BY DOC_NAME"
        Dim BANK2 As New SqlClient.SqlDataAdapter(QUERY, SQLCNN)
        Dim BNK2 As New DataSet
        BANK2.Fill(BNK2, "DMAST")
        Dim bn2 As BindingManagerBase = Me.BindingContext(BNK2, "DMAST")
        If bn2.Count >= 1 Then
            NRW3I = CInt(bn2.Count) - 1
            ReDim NRW11(NRW3I + 1)
            Dim I_var As Object
            For I_var = 0 To NRW3I
                bn2.Position = I_var
                With BNK2.Tables("DMAST").Rows(CInt(bn2.Position))
                    If IsDBNull(.Item("DOC_NAME")) = False Then
                        If Len(Trim(.Item("DOC_NAME"))) <> 0 Then
                            NRW4 += 1
                            NRW11XR = .Item("DOC_NAME").ToString
                            NRW10 += 1
                            NRW11(NRW4) = NRW11XR
                        End If
                    End If
                End With
            Next I_var
        End If

        NRW5 = 0
        QUERY = "SELECT * FROM DMAST WHERE DOC_PRINTNAME='Other' ORDER BY DOC_NAME"
        Dim BANK3 As New SqlClient.SqlDataAdapter(QUERY, SQLCNN)
        Dim BNK3 As New DataSet
        BANK3.Fill(BNK3, "DMAST")
        Dim bn3 As BindingManagerBase = Me.BindingContext(BNK3, "DMAST")
        If bn3.Count >= 1 Then
            NRW3I = CInt(bn3.Count) - 1
            ReDim NRW22(NRW3I + 1)
            Dim I_var As Object
            For I_var = 0 To NRW3I
                bn3.Position = I_var
                With BNK3.Tables("DMAST").Rows(CInt(bn3.Position))
                    If IsDBNull(.Item("DOC_NAME")) = False Then
                        If Len(Trim(.Item("DOC_NAME"))) <> 0 Then
                            NRW5 += 1
                            NRW11XR = .Item("DOC_NAME").ToString
                            NRW10 += 1
                            NRW22(NRW5) = NRW11XR
                        End If
                    End If
                End With
            Next I_var
        End If

        NRW6 = 0
        QUERY = "SELECT * FROM DMAST WHERE DOC_PRINTNAME='Recent Use' ORDER BY DOC_NAME"
        Dim BANK4 As New SqlClient.SqlDataAdapter(QUERY, SQLCNN)
        Dim BNK4 As New DataSet
        BANK4.Fill(BNK4, "DMAST")
        Dim bn4 As BindingManagerBase = Me.BindingContext(BNK4, "DMAST")
        If bn4.Count >= 1 Then
            NRW3I = CInt(bn4.Count) - 1
            ReDim NRW33(NRW3I + 1)
            Dim I_var As Object
            For I_var = 0 To NRW3I
                bn4.Position = I_var
                With BNK4.Tables("DMAST").Rows(CInt(bn4.Position))
                    If IsDBNull(.Item("DOC_NAME")) = False Then
                        If Len(Trim(.Item("DOC_NAME"))) <> 0 Then
                            NRW6 += 1
                            NRW11XR = .Item("DOC_NAME").ToString
                            NRW10 += 1
                            NRW33(NRW6) = NRW11XR
                        End If
                    End If
                End With
            Next I_var
        End If


        NRW44 = 0
        Group1.Text = "Invoice"
        Group2.Text = "Packing List"
        Group3.Text = "Letter"
        Group4.Text = "Other"
        Group5.Text = "Recent Use"

        IMGX = 0
        ' Image choice runs one step behind the tile. The first tile gets image 0, and each later
        ' tile gets the index left by the previous pass: the previous counter while it is 9 or
        ' less, otherwise that counter halved and rounded. So tiles 1 to 10 use images 0 to 9, and
        ' tile 11 uses image 5 (10 / 2).
        For NRW11XR = 1 To NRW1
            Dim newTile As C1.Win.C1Tile.Tile = New C1.Win.C1Tile.Tile()
            NRW44 += 1
            TNOX += 1
            Group1.Tiles.Add(newTile)

            ' Tile text is the DOC_NAME, which itemTiles_TileClicked matches against docnm to find
            ' the report file.
            newTile.Text = NRW1A(NRW44)
            newTile.Image = ImageList1.Images(IMGX)
            IMGX = NRW11XR
            If NRW11XR > 9 Then
                IMGX = CInt(Math.Round(NRW11XR / 2))
            End If
            newTile.BackColor = Color.Green
            newTile.HorizontalSize = 2
            newTile.VerticalSize = 1
            ' Tag numbers the tiles from 1 within each group, because TNOX is reset before the
            ' next group.
            newTile.Tag = TNOX
        Next

        NRW44 = 0
        TNOX = 0
        IMGX = 0
        For NRW11XR = 1 To NRW3
            Dim newTile As C1.Win.C1Tile.Tile = New C1.Win.C1Tile.Tile()
            NRW44 += 1
            TNOX += 1
            Group2.Tiles.Add(newTile)

            newTile.Text = NRW1XR(NRW44)
            newTile.Image = ImageList1.Images(IMGX)
            IMGX = NRW11XR
            If NRW11XR > 9 Then
                IMGX = CInt(Math.Round(NRW11XR / 2))
            End If
            newTile.BackColor = Color.GreenYellow
            newTile.ForeColor = Color.Black
            newTile.HorizontalSize = 2
            newTile.VerticalSize = 1
            newTile.Tag = TNOX
        Next

        NRW44 = 0
        TNOX = 0
        IMGX = 0
        For NRW11XR = 1 To NRW4
            Dim newTile As C1.Win.C1Tile.Tile = New C1.Win.C1Tile.Tile()
            NRW44 += 1
            TNOX += 1
            Group3.Tiles.Add(newTile)

            newTile.Text = NRW11(NRW44)
            newTile.Image = ImageList1.Images(IMGX)
            IMGX = NRW11XR
            If NRW11XR > 9 Then
                IMGX = CInt(Math.Round(NRW11XR / 2))
            End If
            ' Groups are told apart by back colour; Letter and Recent Use share DarkKhaki.
            newTile.BackColor = Color.DarkKhaki
            newTile.ForeColor = Color.Black
            newTile.HorizontalSize = 2
            newTile.VerticalSize = 1
            newTile.Tag = TNOX
        Next

        NRW44 = 0
        TNOX = 0
        IMGX = 0
        For NRW11XR = 1 To NRW5
            Dim newTile As C1.Win.C1Tile.Tile = New C1.Win.C1Tile.Tile()
            NRW44 += 1
            TNOX += 1
            Group4.Tiles.Add(newTile)

            newTile.Text = NRW22(NRW44)
            newTile.Image = ImageList1.Images(IMGX)
            IMGX = NRW11XR
            If NRW11XR > 9 Then
                IMGX = CInt(Math.Round(NRW11XR / 2))
            End If
            newTile.BackColor = Color.BurlyWood
            newTile.ForeColor = Color.Black
            newTile.HorizontalSize = 2
            newTile.VerticalSize = 1
            newTile.Tag = TNOX
        Next

        NRW44 = 0
        TNOX = 0
        IMGX = 0
        For NRW11XR = 1 To NRW6
            Dim newTile As C1.Win.C1Tile.Tile = New C1.Win.C1Tile.Tile()
            NRW44 += 1
            TNOX += 1
            Group5.Tiles.Add(newTile)

            newTile.Text = NRW33(NRW44)
            newTile.Image = ImageList1.Images(IMGX)
            IMGX = NRW11XR
            If NRW11XR > 9 Then
                IMGX = CInt(Math.Round(NRW11XR / 2))
            End If
            newTile.BackColor = Color.DarkKhaki
            newTile.ForeColor = Color.Black
            newTile.HorizontalSize = 2
            newTile.VerticalSize = 1
            newTile.Tag = TNOX
        Next

        ' Recent Use is added first so its group leads the view, followed by Invoice, Packing
        ' List, Letter and Other; EndUpdate then lets the control lay them out in one pass.
        Me.itemTiles.Groups.Add(Group5)
        Me.itemTiles.Groups.Add(Group1)
        Me.itemTiles.Groups.Add(Group2)
        Me.itemTiles.Groups.Add(Group3)
        Me.itemTiles.Groups.Add(Group4)
        Me.itemTiles.EndUpdate()

    End Sub

    ''' <summary>
    ''' Appends one positional parameter per value, in argument order; the name '?' plays no part in
    ''' matching because OleDb binds by position. A value of Nothing becomes the empty string, while
    ''' DBNull and every other value are passed as given.
    ''' </summary>
    Private Sub AddParams(ByVal cmd As OleDbCommand, ByVal ParamArray vals() As Object)
        For Each v As Object In vals
            cmd.Parameters.AddWithValue("?", If(v Is Nothing, CObj(""), v))
        Next
    End Sub
End Class
