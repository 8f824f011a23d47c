''' <summary>
''' Shows an export register: each run loads the rows of EX_Q1 whose INV_DATE falls between the From
''' and To dates into a shared DataSet and binds them to the OGRID grid. HEADH sets the two-line
''' split caption and 145 column captions, and exeu_Click pairs each of those columns, by index,
''' with a data field. Menu and toolbar handlers each flip one grid feature, using a local flag so
''' that a single click flips it only once. rptp, set just before SaveFileDialog1 opens, decides
''' whether its FileOk handler writes the grid layout or an Excel file, and OpenFileDialog1 reloads
''' a saved layout.
''' </summary>
Public Class EXPORT_REG
    ''' <summary>
    ''' Late-bound state shared by the handlers: mrg records whether merging is on (0 or 1), rptp
    ''' picks the save action (0 none, 1 layout, 2 Excel), and exxtn holds the extension for Excel
    ''' saves. mrg is never assigned before the first merge click; an unset Object compares equal to
    ''' 0, so that first click turns merging on.
    ''' </summary>
    Dim mrg, pww, exxtn, rptp
    ''' <summary>
    ''' Holds the fetched rows in the "QUERYDATA" table. It lives at form level because the grid
    ''' stays bound to it between runs.
    ''' </summary>
    Dim dssTAAREP As New DataSet
    Private Sub EXPORT_REG_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = MDIMAIN
        ' Both pickers start at today, so a run made straight away covers a single day.
        df.Value = Today()
        de.Value = Today()
        pww = 0
        ' rptp 0 means neither save branch in SaveFileDialog1_FileOk runs until a button or menu
        ' item chooses one.
        rptp = 0
        ' Called before any data is bound, so the grid shows its captions and a caption with
        ' today's dates from the start.
        HEADH()
        Me.WindowState = FormWindowState.Normal
        ' Setting Normal and then Maximized leaves this MDI child maximized inside MDIMAIN.
        Me.WindowState = FormWindowState.Maximized
    End Sub
    ''' <summary>
    ''' Builds the caption from df.Text and de.Text as they are at call time, which is why
    ''' exeu_Click calls it again on every run. The column indexes here must match the DataField
    ''' indexes set in exeu_Click, or the headers will label the wrong data.
    ''' </summary>
    Private Sub HEADH()
        Dim FNT As New System.Drawing.Font(OGRID.Font.Size, 12)
        With OGRID
            ' Chr(13) & Chr(10) splits the caption into a title line and a date-range line. For
            ' example, it reads "Export Register", then "From 01/04/2024 To 30/04/2024" on the
            ' second line.
            .Splits(0).Caption = "Export Register" & Chr(13) & Chr(10) & "From " & df.Text & " To " & de.Text
            ' Sixty pixels is tall enough for both caption lines. A smaller value would cut off
            ' the date line.
            .Splits(0).CaptionHeight = 60
            .Splits(0).CaptionStyle.Font = FNT
            .RowHeight = 40
            ' Each caption repeats its field name, so the filter watermarks copied from the
            ' captions in FilterToolStripMenuItem_Click show the field names too.
            .Columns(0).Caption = "INV_NO"
            .Columns(1).Caption = "LC_ORDER_NO"
            .Columns(2).Caption = "EXPORTER_REF"
            .Columns(3).Caption = "EXPORTER"
            .Columns(4).Caption = "EXPORTER_ADD"
            .Columns(5).Caption = "BUYER_NAME"
            .Columns(6).Caption = "BUYER_ADD"
            .Columns(7).Caption = "CONSI_NAME"
            .Columns(8).Caption = "CONSI_ADD"
            .Columns(9).Caption = "NOTIFY_1"
            .Columns(10).Caption = "NOTIFY_1_ADD"
            .Columns(11).Caption = "NOTIFY_2"
            .Columns(12).Caption = "NOTYFY_2_ADD"
            .Columns(13).Caption = "LC_OP_BANK_NAME"
            .Columns(14).Caption = "LC_OP_BANK_ADD"
            .Columns(15).Caption = "AGENT_NAME"
            .Columns(16).Caption = "AGENT_ADD"
            .Columns(17).Caption = "LC_ADV_BANK_NAME"
            .Columns(18).Caption = "LC_ADV_BANK_ADD"
            .Columns(19).Caption = "PAYMENT_TERM"
            .Columns(20).Caption = "DRAFT1"
            .Columns(21).Caption = "DRAFT2"
            .Columns(22).Caption = "DECL_ON_INV"
            .Columns(23).Caption = "DECL_C_ORIGIN"
            .Columns(24).Caption = "BL_INST"
            .Columns(25).Caption = "LC_AMOUNT"
            .Columns(26).Caption = "AGENT_COM_RATE"
            .Columns(27).Caption = "CURRENCY_TYPE"
            .Columns(28).Caption = "LC_WEIGHT_TEXT"
            .Columns(29).Caption = "SHIP_MARK"
            .Columns(30).Caption = "SHIP_LINE_NAME"
            .Columns(31).Caption = "SHIP_LINE_ADD"
            .Columns(32).Caption = "PORT_AGENT_NAME"
            .Columns(33).Caption = "PORT_AGENT_ADD"
            .Columns(34).Caption = "CLR_AGENT_NAME"
            .Columns(35).Caption = "CLR_AGENT_ADD"
            .Columns(36).Caption = "PRE_CARRAGE_BY"
            .Columns(37).Caption = "PLACE_OF_RCPT"
            .Columns(38).Caption = "VESSEL_NO"
            .Columns(39).Caption = "PORT_OF_LOADING"
            .Columns(40).Caption = "PORT_OF_DISCHARGE"
            .Columns(41).Caption = "FINAL_DESTINATION"
            .Columns(42).Caption = "COUNTRY_OF_ORIGIN"
            .Columns(43).Caption = "FINAL_DEST"
            .Columns(44).Caption = "BL_NO"
            .Columns(45).Caption = "GR_FORM_NO"
            .Columns(46).Caption = "NO_OF_CONT"
            .Columns(47).Caption = "FREIGHT_RATE"
            .Columns(48).Caption = "THC"
            .Columns(49).Caption = "INV_AMOUNT"
            .Columns(50).Caption = "FRT_CONV_RATE"
            .Columns(51).Caption = "FRT_AMT_DOL"
            .Columns(52).Caption = "FRT_AMT_RS"
            .Columns(53).Caption = "SHIPPING_BILL_NO"
            .Columns(54).Caption = "CUSTOM_SECURITY_NO"
            .Columns(55).Caption = "MOISTURE"
            .Columns(56).Caption = "BROKEN"
            .Columns(57).Caption = "DAMAGE"
            .Columns(58).Caption = "OTHERGRAIN"
            .Columns(59).Caption = "LENGTHH"
            .Columns(60).Caption = "LBRATIO"
            .Columns(61).Caption = "bef_1"
            .Columns(62).Caption = "bef_2"
            .Columns(63).Caption = "bef_3"
            .Columns(64).Caption = "bef_4"
            .Columns(65).Caption = "INS_COMP_NAME"
            .Columns(66).Caption = "INS_COMP_ADD"
            .Columns(67).Caption = "INS_POL_NO"
            .Columns(68).Caption = "ADV_AMT"
            .Columns(69).Caption = "LOTH_TXT"

            .Columns(70).Caption = "LOTH_AMT"
            .Columns(71).Caption = "DECL_ON_PACK"
            .Columns(72).Caption = "CONSI_TYPE"
            .Columns(73).Caption = "INS_RATE"
            .Columns(74).Caption = "INS_AMT_DOL"
            .Columns(75).Caption = "PACK_MODE"
            .Columns(76).Caption = "EXPORT_SER"
            .Columns(77).Caption = "EXPORT_SCN"
            .Columns(78).Caption = "INV_DATE"
            .Columns(79).Caption = "BL_DATE"
            .Columns(80).Caption = "LC_VALID"
            .Columns(81).Caption = "SHIP_VALID"
            .Columns(82).Caption = "APEDA_RCNO"
            .Columns(83).Caption = "APEDA_RCDATE"
            .Columns(84).Caption = "APEDA_RCQTY"
            .Columns(85).Caption = "DECL_OF_REMITANCE"
            .Columns(86).Caption = "BANK_FBN_NO"
            .Columns(87).Caption = "BANK_FBNDATE"
            .Columns(88).Caption = "BANK_TXN_TYPE"
            .Columns(89).Caption = "BANK_EX_RATE"
            .Columns(90).Caption = "BANK_FOB_VALUE_RS"
            .Columns(91).Caption = "BANK_INS_PRE_RS"
            .Columns(92).Caption = "BANK_TOTAL_AMT_IN_RS"
            .Columns(93).Caption = "BANK_INTEREST"
            .Columns(94).Caption = "BANK_P_T_EXP"
            .Columns(95).Caption = "BANK_COMM"
            .Columns(96).Caption = "BANK_NET_AMOUNT"
            .Columns(97).Caption = "COM_EX_RATE"
            .Columns(98).Caption = "COM_BANK_TT_DD"
            .Columns(99).Caption = "COM_DATE"
            .Columns(100).Caption = "COM_AMT_IN_DOL"
            .Columns(101).Caption = "COM_AMT_IN_RS"
            .Columns(102).Caption = "DEPB_CLAIM"
            .Columns(103).Caption = "DEPB_LIC_NO"
            .Columns(104).Caption = "DEPB_AMT"
            .Columns(105).Caption = "DEPB_LIC_DATE"
            .Columns(106).Caption = "TERM_NO_OF_DAYS"
            .Columns(107).Caption = "TERM_DUE_DATE"
            .Columns(108).Caption = "TERM_RATE_OF_INT"
            .Columns(109).Caption = "ECGC_DECL"
            .Columns(110).Caption = "FB_ACEPT"
            .Columns(111).Caption = "TXN_TYPE"
            ' Index 112 is captioned, and in exeu_Click bound, to a field literally named Expr1.
            ' The query must return a column with that name for this binding to find it.
            .Columns(112).Caption = "Expr1"
            .Columns(113).Caption = "CONSI_INS_CERT_NO"
            .Columns(114).Caption = "CONSI_INS_CERT_DATE"
            .Columns(115).Caption = "CONSI_INS_VALUE"
            .Columns(116).Caption = "CONSI_INS_AMT"
            .Columns(117).Caption = "CONSI_INS_RATE"
            .Columns(118).Caption = "CONSI_INS_PREMIUM"
            .Columns(119).Caption = "SHIP_DATE"
            .Columns(120).Caption = "SHIP_LET_EX_DATE"
            .Columns(121).Caption = "SHIP_EX_RATE"
            .Columns(122).Caption = "SHIP_COM_DOL"
            .Columns(123).Caption = "SHIP_FOB_VALUE"
            .Columns(124).Caption = "SHIP_FRT_RS"
            .Columns(125).Caption = "SHIP_INS_PREMIUM"
            .Columns(126).Caption = "SHIP_TOTAL_RS"
            .Columns(127).Caption = "PAYR_TYPE"
            .Columns(128).Caption = "PAYR_DATE"
            .Columns(129).Caption = "PAYR_AMT_DOL"
            .Columns(130).Caption = "PAYR_AMT_RS"
            .Columns(131).Caption = "PAYR_LESS_RELSED_DOL"
            .Columns(132).Caption = "PAYR_LESS_RELSED_RS"
            .Columns(133).Caption = "PAYR_REMARKS"
            .Columns(134).Caption = "SHIPMENT_TXN_TYPE"
            .Columns(135).Caption = "CUSTOM_CL_TYPE"
            .Columns(136).Caption = "FBN_NGO_BANK"
            .Columns(137).Caption = "FBN_NGO_BANK_ADD"
            .Columns(138).Caption = "BRC_DATE"
            .Columns(139).Caption = "BRC_PLACE"
            .Columns(140).Caption = "BRC_NAME"
            .Columns(141).Caption = "BRC_DESIG"
            .Columns(142).Caption = "BRC_ADDRESS"
            .Columns(143).Caption = "BRC_FAX"
            .Columns(144).Caption = "BRC_PHONE"
        End With
    End Sub

    ''' <summary>
    ''' The dates are copied into DF_F and DF_TT first, and the query reads its parameters from
    ''' those copies. The range is inclusive at both ends, so From = To returns that one day and
    ''' From later than To returns no rows.
    ''' </summary>
    Private Sub exeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exeu.Click
        DF_F.Value = df.Value
        DF_TT.Value = de.Value
        ' Sort keys in order: rows are ordered by invoice date, then EXPORT_SER, then EXPORT_SCN,
        ' then INV_NO, so invoices from the same day stay grouped.
        Dim ODRDT = "INV_DATE,EXPORT_SER,EXPORT_SCN,INV_NO"
        ' The dates are passed as parameters rather than pasted into the SQL text. Only the fixed
        ' ORDER BY list is joined into the string.
        Dim oSRC = "SELECT * from EX_Q1 WHERE INV_DATE>=@FROMDT AND INV_DATE<=@TODT order by " & ODRDT
        ' Clearing removes the rows of the earlier run. Without it, Fill would add the new rows to
        ' the old ones in "QUERYDATA".
        dssTAAREP.Clear()
        Dim COM4 = New SqlClient.SqlDataAdapter(oSRC, SQLCNN)
        COM4.SelectCommand.Parameters.AddWithValue("@FROMDT", DF_F.Value)
        COM4.SelectCommand.Parameters.AddWithValue("@TODT", DF_TT.Value)
        ' Fill opens and closes SQLCNN itself if it is closed. Any database error escapes this
        ' handler unhandled.
        COM4.Fill(dssTAAREP, "QUERYDATA")
        With OGRID
            ' Re-run here so the caption shows the dates just queried.
            HEADH()
            ' Binding resets the column setup, so each DataField is set again after it. The True
            ' argument keeps the columns already defined in the grid instead of creating them from
            ' the table.
            .SetDataBinding(dssTAAREP, "QUERYDATA", True)
            ' Column index N gets the field whose name HEADH used as caption N. Adding a field
            ' means adding it at the same index in both methods.
            .Columns(0).DataField = "INV_NO"
            .Columns(1).DataField = "LC_ORDER_NO"
            .Columns(2).DataField = "EXPORTER_REF"
            .Columns(3).DataField = "EXPORTER"
            .Columns(4).DataField = "EXPORTER_ADD"
            .Columns(5).DataField = "BUYER_NAME"
            .Columns(6).DataField = "BUYER_ADD"
            .Columns(7).DataField = "CONSI_NAME"
            .Columns(8).DataField = "CONSI_ADD"
            .Columns(9).DataField = "NOTIFY_1"
            .Columns(10).DataField = "NOTIFY_1_ADD"
            .Columns(11).DataField = "NOTIFY_2"
            .Columns(12).DataField = "NOTYFY_2_ADD"
            .Columns(13).DataField = "LC_OP_BANK_NAME"
            .Columns(14).DataField = "LC_OP_BANK_ADD"
            .Columns(15).DataField = "AGENT_NAME"
            .Columns(16).DataField = "AGENT_ADD"
            .Columns(17).DataField = "LC_ADV_BANK_NAME"
            .Columns(18).DataField = "LC_ADV_BANK_ADD"
            .Columns(19).DataField = "PAYMENT_TERM"
            .Columns(20).DataField = "DRAFT1"
            .Columns(21).DataField = "DRAFT2"
            .Columns(22).DataField = "DECL_ON_INV"
            .Columns(23).DataField = "DECL_C_ORIGIN"
            .Columns(24).DataField = "BL_INST"
            .Columns(25).DataField = "LC_AMOUNT"


            .Columns(26).DataField = "AGENT_COM_RATE"
            .Columns(27).DataField = "CURRENCY_TYPE"
            .Columns(28).DataField = "LC_WEIGHT_TEXT"
            .Columns(29).DataField = "SHIP_MARK"
            .Columns(30).DataField = "SHIP_LINE_NAME"
            .Columns(31).DataField = "SHIP_LINE_ADD"
            .Columns(32).DataField = "PORT_AGENT_NAME"
            .Columns(33).DataField = "PORT_AGENT_ADD"
            .Columns(34).DataField = "CLR_AGENT_NAME"

            .Columns(35).DataField = "CLR_AGENT_ADD"
            .Columns(36).DataField = "PRE_CARRAGE_BY"
            .Columns(37).DataField = "PLACE_OF_RCPT"
            .Columns(38).DataField = "VESSEL_NO"
            .Columns(39).DataField = "PORT_OF_LOADING"
            .Columns(40).DataField = "PORT_OF_DISCHARGE"
            .Columns(41).DataField = "FINAL_DESTINATION"
            .Columns(42).DataField = "COUNTRY_OF_ORIGIN"
            .Columns(43).DataField = "FINAL_DEST"
            .Columns(44).DataField = "BL_NO"
            .Columns(45).DataField = "GR_FORM_NO"
            .Columns(46).DataField = "NO_OF_CONT"
            .Columns(47).DataField = "FREIGHT_RATE"
            .Columns(48).DataField = "THC"
            .Columns(49).DataField = "INV_AMOUNT"
            .Columns(50).DataField = "FRT_CONV_RATE"
            .Columns(51).DataField = "FRT_AMT_DOL"
            .Columns(52).DataField = "FRT_AMT_RS"
            .Columns(53).DataField = "SHIPPING_BILL_NO"
            .Columns(54).DataField = "CUSTOM_SECURITY_NO"
            .Columns(55).DataField = "MOISTURE"
            .Columns(56).DataField = "BROKEN"
            .Columns(57).DataField = "DAMAGE"
            .Columns(58).DataField = "OTHERGRAIN"
            .Columns(59).DataField = "LENGTHH"
            .Columns(60).DataField = "LBRATIO"
            .Columns(61).DataField = "bef_1"
            .Columns(62).DataField = "bef_2"
            .Columns(63).DataField = "bef_3"
            .Columns(64).DataField = "bef_4"
            .Columns(65).DataField = "INS_COMP_NAME"
            .Columns(66).DataField = "INS_COMP_ADD"
            .Columns(67).DataField = "INS_POL_NO"
            .Columns(68).DataField = "ADV_AMT"
            .Columns(69).DataField = "LOTH_TXT"
            .Columns(70).DataField = "LOTH_AMT"
            .Columns(71).DataField = "DECL_ON_PACK"
            .Columns(72).DataField = "CONSI_TYPE"
            .Columns(73).DataField = "INS_RATE"
            .Columns(74).DataField = "INS_AMT_DOL"
            .Columns(75).DataField = "PACK_MODE"
            .Columns(76).DataField = "EXPORT_SER"
            .Columns(77).DataField = "EXPORT_SCN"
            .Columns(78).DataField = "INV_DATE"
            .Columns(79).DataField = "BL_DATE"
            .Columns(80).DataField = "LC_VALID"
            .Columns(81).DataField = "SHIP_VALID"
            .Columns(82).DataField = "APEDA_RCNO"
            .Columns(83).DataField = "APEDA_RCDATE"
            .Columns(84).DataField = "APEDA_RCQTY"
            .Columns(85).DataField = "DECL_OF_REMITANCE"
            .Columns(86).DataField = "BANK_FBN_NO"
            .Columns(87).DataField = "BANK_FBNDATE"
            .Columns(88).DataField = "BANK_TXN_TYPE"
            .Columns(89).DataField = "BANK_EX_RATE"
            .Columns(90).DataField = "BANK_FOB_VALUE_RS"
            .Columns(91).DataField = "BANK_INS_PRE_RS"
            .Columns(92).DataField = "BANK_TOTAL_AMT_IN_RS"
            .Columns(93).DataField = "BANK_INTEREST"
            .Columns(94).DataField = "BANK_P_T_EXP"
            .Columns(95).DataField = "BANK_COMM"
            .Columns(96).DataField = "BANK_NET_AMOUNT"
            .Columns(97).DataField = "COM_EX_RATE"
            .Columns(98).DataField = "COM_BANK_TT_DD"
            .Columns(99).DataField = "COM_DATE"
            .Columns(100).DataField = "COM_AMT_IN_DOL"
            .Columns(101).DataField = "COM_AMT_IN_RS"
            .Columns(102).DataField = "DEPB_CLAIM"
            .Columns(103).DataField = "DEPB_LIC_NO"
            .Columns(104).DataField = "DEPB_AMT"
            .Columns(105).DataField = "DEPB_LIC_DATE"
            .Columns(106).DataField = "TERM_NO_OF_DAYS"
            .Columns(107).DataField = "TERM_DUE_DATE"
            .Columns(108).DataField = "TERM_RATE_OF_INT"
            .Columns(109).DataField = "ECGC_DECL"
            .Columns(110).DataField = "FB_ACEPT"
            .Columns(111).DataField = "TXN_TYPE"
            .Columns(112).DataField = "Expr1"
            .Columns(113).DataField = "CONSI_INS_CERT_NO"
            .Columns(114).DataField = "CONSI_INS_CERT_DATE"
            .Columns(115).DataField = "CONSI_INS_VALUE"
            .Columns(116).DataField = "CONSI_INS_AMT"
            .Columns(117).DataField = "CONSI_INS_RATE"
            .Columns(118).DataField = "CONSI_INS_PREMIUM"
            .Columns(119).DataField = "SHIP_DATE"
            .Columns(120).DataField = "SHIP_LET_EX_DATE"
            .Columns(121).DataField = "SHIP_EX_RATE"
            .Columns(122).DataField = "SHIP_COM_DOL"
            .Columns(123).DataField = "SHIP_FOB_VALUE"
            .Columns(124).DataField = "SHIP_FRT_RS"
            .Columns(125).DataField = "SHIP_INS_PREMIUM"
            .Columns(126).DataField = "SHIP_TOTAL_RS"
            .Columns(127).DataField = "PAYR_TYPE"
            .Columns(128).DataField = "PAYR_DATE"
            .Columns(129).DataField = "PAYR_AMT_DOL"
            .Columns(130).DataField = "PAYR_AMT_RS"
            .Columns(131).DataField = "PAYR_LESS_RELSED_DOL"
            .Columns(132).DataField = "PAYR_LESS_RELSED_RS"
            .Columns(133).DataField = "PAYR_REMARKS"
            .Columns(134).DataField = "SHIPMENT_TXN_TYPE"
            .Columns(135).DataField = "CUSTOM_CL_TYPE"
            .Columns(136).DataField = "FBN_NGO_BANK"
            .Columns(137).DataField = "FBN_NGO_BANK_ADD"
            .Columns(138).DataField = "BRC_DATE"
            .Columns(139).DataField = "BRC_PLACE"
            .Columns(140).DataField = "BRC_NAME"
            .Columns(141).DataField = "BRC_DESIG"
            .Columns(142).DataField = "BRC_ADDRESS"
            .Columns(143).DataField = "BRC_FAX"
            .Columns(144).DataField = "BRC_PHONE"
        End With
        ' Refresh redraws the grid, and Rebind(True) reloads it from the data source while keeping
        ' the column layout set above.
        OGRID.Refresh()
        OGRID.Rebind(True)
    End Sub

    Private Sub OGRID_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OGRID.Click

    End Sub

    ''' <summary>
    ''' C1TrueDBGrid raises this event for each cell as it draws it; whatever is put in e.Value is
    ''' what the user sees. Columns are picked by index, not by field name, so changing the column
    ''' order in HEADH and exeu_Click changes which fields get this formatting.
    ''' </summary>
    Private Sub OGRID_FormatText(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.FormatTextEventArgs) Handles OGRID.FormatText
        ' Or evaluates every test, which does no harm here since each is a plain comparison.
        ' Columns 2, 6 and 15 get dates shown day first, so a stored 2024-03-05 shows as
        ' "05/03/2024".
        If e.ColIndex = 2 Or e.ColIndex = 6 Or e.ColIndex = 15 Then
            ' Blank or all-space values, and values that are not dates, are left as they are, so
            ' CDate never sees them.
            If Len(Trim(e.Value)) <> 0 AndAlso IsDate(e.Value) Then
                e.Value = Format(CDate(e.Value), "dd/MM/yyyy")
            End If
        End If
        ' Indexes 11 to 14, both ends included, are formatted as numbers with two decimals.
        If e.ColIndex >= 11 And e.ColIndex <= 14 Then
            ' Text that is not a number is left as it is. For example, 1234.5 shows as "1234.50"
            ' and 0.456 as "0.46".
            If IsNumeric(e.Value) Then
                ' Val parses only the leading digits of its text, so text IsNumeric accepts but
                ' Val reads differently, such as a thousands separator, can show a different
                ' figure.
                e.Value = Format(Val(e.Value), "##########0.00")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The flag ss stops the second If from undoing the first. If sorting is on, the first If turns
    ''' it off and sets ss = 1, so the second If is skipped; if it is off, only the second If runs
    ''' and turns it on. The same pattern is used by the other toggle handlers.
    ''' </summary>
    Private Sub SortingToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SortingToolStripMenuItem.Click
        Dim ss = 0
        If OGRID.AllowSort = True Then
            OGRID.AllowSort = False
            ss = 1
        End If
        If OGRID.AllowSort = False And ss = 0 Then
            OGRID.AllowSort = True
            ss = 1
        End If
    End Sub

    ''' <summary>
    ''' Turning filtering on also shows the filter bar and sets up every column. Each column gets
    ''' its caption as a watermark and a drop-down that allows several values at once. Turning it
    ''' off hides the bar as well.
    ''' </summary>
    Private Sub FilterToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FilterToolStripMenuItem.Click
        Dim ss = 0
        If OGRID.AllowFilter = True Then
            OGRID.AllowFilter = False
            OGRID.FilterBar = False
            ss = 1
        End If
        If OGRID.AllowFilter = False And ss = 0 Then
            OGRID.AllowFilter = True
            OGRID.FilterBar = True
            ss = 1
            ' The loop runs over every column the grid has at click time, so columns added later
            ' are not set up until the next time filtering is switched on.
            For ssd As Integer = 0 To OGRID.Columns.Count - 1 Step 1
                OGRID.Columns(ssd).FilterWatermark = OGRID.Columns(ssd).Caption
                OGRID.Columns(ssd).FilterMultiSelect = True
                OGRID.Columns(ssd).FilterDropdown = True
            Next
        End If
    End Sub

    ''' <summary>
    ''' Switches whether the user may split the grid vertically into separate scroll areas.
    ''' </summary>
    Private Sub SplitingToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SplitingToolStripMenuItem.Click
        Dim ss = 0
        If OGRID.AllowVerticalSplit = True Then
            OGRID.AllowVerticalSplit = False
            ss = 1
        End If
        If OGRID.AllowVerticalSplit = False And ss = 0 Then
            OGRID.AllowVerticalSplit = True
            ss = 1
        End If
    End Sub

    ''' <summary>
    ''' Switches whether columns can be reordered by dragging. Moving columns does not change the
    ''' indexes OGRID_FormatText tests.
    ''' </summary>
    Private Sub ColumnMovementToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColumnMovementToolStripMenuItem.Click
        Dim ss = 0
        If OGRID.AllowColMove = True Then
            OGRID.AllowColMove = False
            ss = 1
        End If
        If OGRID.AllowColMove = False And ss = 0 Then
            OGRID.AllowColMove = True
            ss = 1
        End If
    End Sub

    ''' <summary>
    ''' Applies the font currently held by FontDialog1. It picks up a new font only after
    ''' ToolStripButton2 has shown the dialog and the user has picked one; otherwise the dialog's
    ''' existing Font is used.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        OGRID.Font = FontDialog1.Font
        OGRID.Refresh()
    End Sub

    ''' <summary>
    ''' The dialog's result is not checked. Any font chosen stays in FontDialog1 until
    ''' ToolStripButton3 applies it.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        FontDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens a print preview with a progress form. Each page header shows SOFT_CNM in the FNT font.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Dim FNT As New System.Drawing.Font(OGRID.Font.Size, 14)
        With OGRID.PrintInfo
            .PageHeader = SOFT_CNM
            .PageHeaderStyle.Font = FNT
            .ShowProgressForm = True
            .PrintPreview()
        End With
    End Sub

    ''' <summary>
    ''' Switches between the normal view and group-by view, where the user drags column headers into
    ''' a grouping area. The SS flag stops a switch to Normal from being switched straight back.
    ''' </summary>
    Private Sub DragDropReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DragDropReportToolStripMenuItem.Click
        Dim SS = 0
        If OGRID.DataView = C1.Win.C1TrueDBGrid.DataViewEnum.GroupBy Then
            OGRID.DataView = C1.Win.C1TrueDBGrid.DataViewEnum.Normal
            SS = 1
        End If
        If OGRID.DataView = C1.Win.C1TrueDBGrid.DataViewEnum.Normal And SS = 0 Then
            OGRID.DataView = C1.Win.C1TrueDBGrid.DataViewEnum.GroupBy
            SS = 1
        End If
    End Sub


    ''' <summary>
    ''' passss starts at 0 on every call, and whichever branch runs sets it to 1 so the other branch
    ''' is skipped. Each click therefore flips mrg exactly once, between 0 and 1.
    ''' </summary>
    Private Sub MergeCellToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MergeCellToolStripMenuItem.Click
        Dim passss = 0
        If mrg = 0 And passss = 0 Then
            Dim Sp As C1.Win.C1TrueDBGrid.Split
            With OGRID
                Sp = .Splits(0)
                ' Merge applies only to columns 0 to 9 and column 18 of the first split. With Free
                ' merging, neighbouring rows with equal values in one of these columns show as one
                ' cell, for example a repeated exporter name down several rows.
                For Col As Integer = 0 To 9
                    Sp.DisplayColumns(Col).Merge = C1.Win.C1TrueDBGrid.ColumnMergeEnum.Free
                Next
                Sp.DisplayColumns(18).Merge = C1.Win.C1TrueDBGrid.ColumnMergeEnum.Free
            End With
            passss = 1
            mrg = 1
        End If
        ' Sets the same columns back to None, so each row shows its own value again.
        If mrg = 1 And passss = 0 Then
            Dim Sp As C1.Win.C1TrueDBGrid.Split
            With OGRID
                Sp = .Splits(0)
                For Col As Integer = 0 To 9
                    Sp.DisplayColumns(Col).Merge = C1.Win.C1TrueDBGrid.ColumnMergeEnum.None
                Next
                Sp.DisplayColumns(18).Merge = C1.Win.C1TrueDBGrid.ColumnMergeEnum.None
            End With
            passss = 1
            mrg = 0
        End If
    End Sub

    ''' <summary>
    ''' Works like FilterToolStripMenuItem_Click, except the filter bar stays hidden even when
    ''' filtering is turned on; only the column filter drop-downs are set up.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim ss = 0
        If OGRID.AllowFilter = True Then
            OGRID.AllowFilter = False
            OGRID.FilterBar = False
            ss = 1
        End If
        If OGRID.AllowFilter = False And ss = 0 Then
            OGRID.AllowFilter = True
            OGRID.FilterBar = False
            ss = 1
            For ssd As Integer = 0 To OGRID.Columns.Count - 1 Step 1
                OGRID.Columns(ssd).FilterWatermark = OGRID.Columns(ssd).Caption
                OGRID.Columns(ssd).FilterMultiSelect = True
                OGRID.Columns(ssd).FilterDropdown = True
            Next
        End If
    End Sub

    ''' <summary>
    ''' rptp = 1 must be set before the dialog opens, because SaveFileDialog1_FileOk reads it to
    ''' decide to save the layout instead of an Excel file.
    ''' </summary>
    Private Sub C1Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1Button1.Click
        rptp = 1
        pww = 1
        SaveFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' FileOk fires only after the user confirms a file name. LoadLayout then restores grid
    ''' settings from a file saved earlier through C1Button1.
    ''' </summary>
    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        ' Open the file for reading
        Dim LAYFILE = OpenFileDialog1.FileName
        OGRID.LoadLayout(LAYFILE)
    End Sub
    ''' <summary>
    ''' One save dialog serves two actions, chosen by whichever handler last set rptp. With rptp at
    ''' 0, as after load, confirming the dialog writes nothing.
    ''' </summary>
    Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        If rptp = 1 Then
            ' Save the file to the disk
            Dim LAYFILE = SaveFileDialog1.FileName
            OGRID.SaveLayout(LAYFILE)
        End If

        If rptp = 2 Then
            ' The extension is added when the name the dialog returns lacks it, so "report" becomes
            ' "report.xlsx".
            Dim exfile = SaveFileDialog1.FileName
            If Not exfile.EndsWith(CStr(exxtn), StringComparison.OrdinalIgnoreCase) Then exfile = exfile + exxtn
            ' SaveExcel writes the grid's current rows and columns, so active filters, sorting and
            ' column order show in the file.
            OGRID.SaveExcel(exfile)

        End If
    End Sub

    ''' <summary>
    ''' The layout is loaded in OpenFileDialog1_FileOk, not here, because ShowDialog returns only
    ''' after that event has run.
    ''' </summary>
    Private Sub C1Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1Button2.Click
        OpenFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Both values must be set before the dialog opens: rptp = 2 selects the Excel branch, and
    ''' exxtn supplies the extension added there.
    ''' </summary>
    Private Sub ExcelExportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcelExportToolStripMenuItem.Click
        rptp = 2
        exxtn = ".xlsx"
        SaveFileDialog1.ShowDialog()
    End Sub

End Class
