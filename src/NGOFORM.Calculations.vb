' Loads an export invoice's main and bank negotiation records into this form and keeps the rupee
' amounts derived from them in step. On load the invoice drop-down is filled with invoice numbers
' for the current SOFT_CODE and the choice boxes get default values. Leaving the invoice box reads
' EXPORT_MAIN, then EXPORT_NGO, and copies their columns into controls. The TextChanged handlers
' form a chain: setting one field recomputes its dependants, whose own handlers then fire. For
' example, ERB feeds TAMTR, which feeds fobvr, IAMT, NAMT and BI. The XY day count is shared by
' the interest handlers.
Imports System.Math
Imports C1.Win.C1TrueDBGrid
Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Public Class NGOFORM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The defaults are set after the drop-down is bound, so a form with no invoice chosen shows
    ''' NO, Purchased, L/C and C&amp;F.
    ''' </summary>
    Private Sub NGOFORM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MdiParent = MDIMAIN
        Call CHKCHK()
        depbclm.Text = "NO"
        BNKTT.Text = "Purchased"
        ecgd.Text = "NO"
        FBA.Text = "NO"
        TRT.Text = "L/C"
        CSTY.Text = "C&F"
        RET.Text = "NO"
        WindowState = FormWindowState.Normal
        WindowState = FormWindowState.Maximized
    End Sub
    ''' <summary>
    ''' Binds the drop-down to a parameterised query, so only invoices of the company in SOFT_CODE
    ''' are offered, and typing auto-completes against them.
    ''' </summary>
    Private Sub CHKCHK()

        Dim DACHK As New SqlDataAdapter("SELECT INV_NO FROM EXPORT_MAIN where export_comp_code=@COMP", SQLCNN)
        DACHK.SelectCommand.Parameters.AddWithValue("@COMP", SOFT_CODE)
        Dim DSCHK As New DataSet
        DACHK.Fill(DSCHK, "EXPORT_MAIN")


        INVNO.DataSource = DSCHK
        INVNO.DataMember = "EXPORT_MAIN"
        INVNO.Columns(0).Caption = "Document No."
        INVNO.Columns(0).DataField = "INV_NO"
        INVNO.ColumnWidth = 400

        INVNO.MaxDropDownItems = 10
        INVNO.AutoCompletion = True
        INVNO.AutoDropDown = True
    End Sub


    Private Sub INVNO_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles INVNO.LostFocus
        ' A blank or whitespace-only entry leaves every field as it is and runs no query.
        If Len(Trim(INVNO.Text)) = 0 Then Exit Sub

        ' BLNK runs before the lookup, so it runs even when the invoice is then not found.
        Call BLNK()

        Dim DCMAIN As String
        Dim DRMAIN As System.Data.DataRow
        Dim tmr As BindingManagerBase
        DCMAIN = ("SELECT * FROM EXPORT_MAIN where EXPORT_COMP_CODE=@COMP AND inv_no=@INV ORDER BY inv_no")
        Dim DAMAIN As SqlDataAdapter = New SqlDataAdapter(DCMAIN, SQLCNN)
        DAMAIN.SelectCommand.Parameters.AddWithValue("@COMP", SOFT_CODE)
        DAMAIN.SelectCommand.Parameters.AddWithValue("@INV", INVNO.Text)
        Dim DSMAIN As DataSet = New DataSet
        DAMAIN.Fill(DSMAIN, "EXPORT_MAIN")
        tmr = Me.BindingContext(DSMAIN, "EXPORT_MAIN")

        ' Exactly one matching EXPORT_MAIN row is required, so zero or duplicate rows stop here
        ' with nothing loaded.
        If tmr.Count <> 1 Then Exit Sub
        DRMAIN = DSMAIN.Tables("EXPORT_MAIN").Rows(tmr.Position)
        INVAMT.Value = DRMAIN("INV_AMOUNT")
        comrate = DRMAIN("AGENT_COM_RATE")
        frtamtrs.Value = DRMAIN("FRT_AMT_RS")
        EFD.Value = DRMAIN("BL_DATE")
        SBN.Text = DRMAIN("SHIPPING_BILL_NO")
        ' Agent commission in invoice currency is the invoice amount times comrate over 100. For
        ' example, 10000 at 2.5 gives 250. Setting caid fires its handler, which refreshes CAIR
        ' and S_COM.
        caid.Value = (INVAMT.Value * comrate) / 100
        DRMAIN = Nothing
        '
        Dim DCNGO As String
        Dim DRNGO As System.Data.DataRow
        DCNGO = ("SELECT * FROM EXPORT_NGO where EXPORT_COMP_CODE=@COMP AND inv_no=@INV ORDER BY inv_no")
        Dim DANGO As SqlDataAdapter = New SqlDataAdapter(DCNGO, SQLCNN)
        DANGO.SelectCommand.Parameters.AddWithValue("@COMP", SOFT_CODE)
        DANGO.SelectCommand.Parameters.AddWithValue("@INV", INVNO.Text)
        Dim DSNGO As DataSet = New DataSet
        DANGO.Fill(DSNGO, "EXPORT_NGO")
        ' Without an EXPORT_NGO row only the main fields are filled, and the defaults from load
        ' remain.
        If Me.BindingContext(DSNGO, "EXPORT_NGO").Count < 1 Then Exit Sub
        ' The row index is read from the EXPORT_MAIN binding. That table holds exactly one row
        ' here, so the index is 0.
        DRNGO = DSNGO.Tables("EXPORT_NGO").Rows(tmr.Position)

        ' Each assignment below fires that control's TextChanged handler, so dependants are
        ' recomputed partway through with whatever has been loaded so far. NAMT is recomputed
        ' again as PTE and BC arrive after ERB.
        FBN.Text = DRNGO("BANK_FBN_NO")
        FBND.Value = DRNGO("BANK_FBNDATE")
        BNKTT.Text = DRNGO("BANK_TXN_TYPE")
        ERB.Value = DRNGO("BANK_EX_RATE")
        PTE.Value = DRNGO("BANK_P_T_EXP")
        BC.Value = DRNGO("BANK_COMM")
        CER.Value = DRNGO("COM_EX_RATE")
        cbtd.Text = DRNGO("COM_BANK_TT_DD")
        CDT.Value = DRNGO("COM_DATE")
        depbclm.Text = DRNGO("DEPB_CLAIM")
        depbln.Text = DRNGO("DEPB_LIC_NO")
        depba.Value = DRNGO("DEPB_AMT")
        depbd.Value = DRNGO("DEPB_LIC_DATE")
        NOD.Value = DRNGO("TERM_NO_OF_DAYS")
        DUD.Value = DRNGO("TERM_DUE_DATE")
        ROI.Value = DRNGO("TERM_RATE_OF_INT")
        ecgd.Text = DRNGO("ECGC_DECL")
        FBA.Text = DRNGO("FB_ACEPT")
        TRT.Text = DRNGO("TXN_TYPE")
        CSTY.Text = DRNGO("CONSI_TYPE")
        ICN.Text = DRNGO("CONSI_INS_CERT_NO")
        CSD.Value = DRNGO("CONSI_INS_CERT_DATE")
        IAIV.Value = DRNGO("CONSI_INS_VALUE")
        IRATE.Value = DRNGO("CONSI_INS_RATE")
        SBD.Value = DRNGO("SHIP_DATE")
        LED.Value = DRNGO("SHIP_LET_EX_DATE")
        EXR.Value = DRNGO("SHIP_EX_RATE")
        S_FRT.Value = DRNGO("SHIP_FRT_RS")
        S_INS.Value = DRNGO("SHIP_INS_PREMIUM")
        RET.Text = DRNGO("PAYR_TYPE")
        RDT.Value = DRNGO("PAYR_DATE")
        RAMTD.Value = DRNGO("PAYR_AMT_DOL")
        RRMK.Text = DRNGO("PAYR_REMARKS")
        STT.Text = DRNGO("SHIPMENT_TXN_TYPE")
        CCT.Text = DRNGO("CUSTOM_CL_TYPE")
        ngobank.Text = DRNGO("FBN_NGO_BANK")
        ngobankadd.Text = DRNGO("FBN_NGO_BANK_ADD")
        brcd.Value = DRNGO("BRC_DATE")
        plc.Text = DRNGO("BRC_PLACE")
        nam.Text = DRNGO("BRC_NAME")
        dsg.Text = DRNGO("BRC_DESIG")
        ads.Text = DRNGO("BRC_ADDRESS")
        fax.Text = DRNGO("BRC_FAX")
        phn.Text = DRNGO("BRC_PHONE")
        DRNGO = Nothing

    End Sub

    Private Sub ERB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ERB.TextChanged
        ' The rupee total is the invoice amount times the bank exchange rate. For example, 10000
        ' at 82 gives 820000, and this fires TAMTR_TextChanged.
        TAMTR.Value = INVAMT.Value * ERB.Value
        rlrr.Value = ERB.Value * rlrd.Value
    End Sub

    Private Sub frtamtrs_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles frtamtrs.TextChanged
        ' The rupee FOB value is the total less IPR, freight and commission in rupees. The same
        ' formula runs from each of its four inputs.
        fobvr.Value = TAMTR.Value - IPR.Value - frtamtrs.Value - CAIR.Value
    End Sub

    Private Sub IPR_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IPR.TextChanged
        fobvr.Value = TAMTR.Value - IPR.Value - frtamtrs.Value - CAIR.Value
    End Sub

    Private Sub TAMTR_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TAMTR.TextChanged
        fobvr.Value = TAMTR.Value - IPR.Value - frtamtrs.Value - CAIR.Value
        IAMT.Value = (TAMTR.Value * IAIV.Value) / 100
        ' The net amount here uses the old BI. Setting BI just below fires BI_TextChanged, which
        ' recomputes NAMT with the new interest.
        NAMT.Value = TAMTR.Value - BI.Value - PTE.Value - BC.Value

        XY = 1
        If Len(Trim(DUD.Text)) = 0 Then GoTo AA2
        ' DateDiff counts whole days, so a due date earlier than FBND gives a negative XY and
        ' negative interest.
        XY = DateDiff(DateInterval.Day, FBND.Value, DUD.Value)
AA2:
        ' XY is the day count from the bank negotiation date to the due date. It falls back to 1
        ' when no due date is entered. The interest runs for XY days of a 365-day year.
        BI.Value = (TAMTR.Value * ROI.Value / 100) * XY / 365
    End Sub

    Private Sub BI_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BI.TextChanged
        ' The net realisation is the total less interest, PTE and bank commission.
        NAMT.Value = TAMTR.Value - BI.Value - PTE.Value - BC.Value
    End Sub

    Private Sub PTE_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PTE.TextChanged
        NAMT.Value = TAMTR.Value - BI.Value - PTE.Value - BC.Value
    End Sub

    Private Sub BC_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BC.TextChanged
        NAMT.Value = TAMTR.Value - BI.Value - PTE.Value - BC.Value
    End Sub

    Private Sub CER_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CER.TextChanged
        ' Commission in rupees is the commission exchange rate times the commission in invoice
        ' currency.
        CAIR.Value = CER.Value * caid.Value
    End Sub

    Private Sub caid_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles caid.TextChanged
        CAIR.Value = CER.Value * caid.Value
        ' S_COM always mirrors caid.
        S_COM.Value = caid.Value
    End Sub

    Private Sub CAIR_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAIR.TextChanged
        fobvr.Value = TAMTR.Value - IPR.Value - frtamtrs.Value - CAIR.Value
    End Sub

    Private Sub NOD_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NOD.TextChanged
        XY = 1
        If Len(Trim(EFD.Text)) = 0 Then GoTo AA2
        ' The due date is the bill date plus NOD days. With no bill date the due date is left
        ' alone and interest is taken over one day.
        DUD.Value = DateAdd(DateInterval.Day, NOD.Value, EFD.Value)
        XY = DateDiff(DateInterval.Day, FBND.Value, DUD.Value)
AA2:
        ' Example: 820000 at 10 percent over 73 days gives 820000 × 0.1 × 73 / 365 = 16400.
        BI.Value = (TAMTR.Value * ROI.Value / 100) * XY / 365
    End Sub

    Private Sub EFD_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EFD.TextChanged
        If IsDBNull(EFD.Value) = True Then Exit Sub
        If Len(Trim(EFD.Value)) = 0 Then Exit Sub
        ' Val turns a blank or non-numeric NOD into 0, so the due date then equals the bill date.
        ' Interest is not recomputed here.
        DUD.Value = DateAdd(DateInterval.Day, Val(NOD.Value), EFD.Value)
    End Sub

    ''' <summary>
    ''' Because this handler is empty, changing the due date alone leaves BI unchanged until TAMTR,
    ''' NOD or ROI changes.
    ''' </summary>
    Private Sub DUD_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DUD.TextChanged

    End Sub

    Private Sub ROI_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ROI.TextChanged
        ' Same interest rule as in TAMTR_TextChanged, applied when only the rate changes.
        XY = 1
        If Len(Trim(DUD.Text)) = 0 Then GoTo AA2
        XY = DateDiff(DateInterval.Day, FBND.Value, DUD.Value)
AA2:
        BI.Value = (TAMTR.Value * ROI.Value / 100) * XY / 365
    End Sub

    Private Sub IAIV_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IAIV.TextChanged
        ' The insured value is a percentage of the rupee total. For example, 820000 at 110 gives
        ' 902000, which then fires the premium handler.
        IAMT.Value = TAMTR.Value * IAIV.Value / 100
    End Sub

    Private Sub IAMT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IAMT.TextChanged
        ' The premium multiplies IRATE by IAMT directly, with no division by 100.
        cinsp.Value = IRATE.Value * IAMT.Value
    End Sub

    Private Sub IRATE_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IRATE.TextChanged
        cinsp.Value = IRATE.Value * IAMT.Value
    End Sub
End Class
