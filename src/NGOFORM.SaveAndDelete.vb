' Keeps the derived amount fields in step with their inputs, and saves or deletes the export_NGO
' row for the current company code and invoice number. Each TextChanged handler recomputes
' dependent controls, and those assignments fire further handlers, so one edit cascades: EXR sets
' S_TOT, which sets s_fobv. Save deletes the existing row and inserts a fresh one from the form
' controls in one transaction on the shared SQLCNN, then resets the form through BLNK. Delete asks
' for confirmation and then removes the row without a transaction.
Imports System.Data.SqlClient
Partial Public Class NGOFORM
    Inherits System.Windows.Forms.Form

    '------------------------------------------------------------------------------------------------
    'CALCULATION OF TOTAL INVOICE VALUE IN RUPEES
    '------------------------------------------------------------------------------------------------

    Private Sub cinsp_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cinsp.TextChanged
        ' The same premium value is later saved twice, as BANK_INS_PRE_RS from IPR and as
        ' CONSI_INS_PREMIUM from cinsp.
        IPR.Value = cinsp.Value
    End Sub

    Private Sub EXR_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EXR.TextChanged
        ' Rupee total is invoice amount times exchange rate, for example 1000 * 82 = 82000. It is
        ' recomputed here only when EXR changes, and the assignment fires S_TOT_TextChanged.
        S_TOT.Value = INVAMT.Value * EXR.Value
    End Sub
    Private Sub S_FRT_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles S_FRT.TextChanged
        ' All three handlers share this formula, so a change to the total, insurance or freight
        ' refreshes FOB, for example 82000 - 500 - 1500 = 80000.
        s_fobv.Value = S_TOT.Value - S_INS.Value - S_FRT.Value
    End Sub
    Private Sub S_INS_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles S_INS.TextChanged
        s_fobv.Value = S_TOT.Value - S_INS.Value - S_FRT.Value
    End Sub
    Private Sub S_TOT_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles S_TOT.TextChanged
        s_fobv.Value = S_TOT.Value - S_INS.Value - S_FRT.Value
    End Sub

    '------------------------------------------------------------------------------------------------
    'CALCULATION OF TOTAL INVOICE VALUE IN RUPEES ENDING
    '------------------------------------------------------------------------------------------------

    '-----------------------------------------------------------------------------------------------------------------------------
    'SHIPMENT SECTION CALCULATION
    '-----------------------------------------------------------------------------------------------------------------------------
    Private Sub RAMTD_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RAMTD.TextChanged
        ' Balance still due is invoice amount minus amount received, for example 1000 - 600 = 400.
        ' Both rupee figures use the bank rate ERB, not EXR.
        rlrd.Value = INVAMT.Value - RAMTD.Value
        RAMTR.Value = RAMTD.Value * ERB.Value
    End Sub
    Private Sub rlrd_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rlrd.TextChanged
        ' Fired by the rlrd assignment above: with ERB 80 and rlrd 400, rlrr becomes 32000.
        rlrr.Value = ERB.Value * rlrd.Value
    End Sub

    '-----------------------------------------------------------------------------------------------------------------------------
    'SHIPMENT SECTION CALCULATION ENDING
    '-----------------------------------------------------------------------------------------------------------------------------


    Private Sub C1Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1Button1.Click
        ' A blank or all-space invoice number saves nothing.
        If Len(Trim(INVNO.Text)) = 0 Then Exit Sub
        Dim SADP1, SADP2 As SqlDataAdapter
        ' Fill on the adapter's SelectCommand is used only to execute the delete and insert
        ' statements. A null SOFT_CODE becomes an empty string here but becomes DBNull in the
        ' insert.
        SADP1 = New SqlDataAdapter("delete from export_NGO where EXPORT_COMP_CODE=@CODE AND inv_no=@INVNO", SQLCNN)
        SADP1.SelectCommand.Parameters.AddWithValue("@CODE", If(SOFT_CODE, ""))
        SADP1.SelectCommand.Parameters.AddWithValue("@INVNO", INVNO.Text)
        Dim DST1 As New DataSet
        SADP2 = New SqlDataAdapter("INSERT INTO EXPORT_NGO ([EXPORT_COMP_CODE],[INV_NO],[BANK_FBN_NO],[BANK_FBNDATE],[BANK_TXN_TYPE],[BANK_EX_RATE],[BANK_FOB_VALUE_RS],[BANK_INS_PRE_RS],[BANK_TOTAL_AMT_IN_RS],[BANK_INTEREST],[BANK_P_T_EXP],[BANK_COMM],[BANK_NET_AMOUNT],[COM_EX_RATE],[COM_BANK_TT_DD],[COM_DATE],[COM_AMT_IN_DOL],[COM_AMT_IN_RS],[DEPB_CLAIM],[DEPB_LIC_NO],[DEPB_AMT],[DEPB_LIC_DATE],[TERM_NO_OF_DAYS],[TERM_DUE_DATE],[TERM_RATE_OF_INT],[ECGC_DECL],[FB_ACEPT],[TXN_TYPE],[CONSI_TYPE],[CONSI_INS_CERT_NO],[CONSI_INS_CERT_DATE],[CONSI_INS_VALUE],[CONSI_INS_AMT],[CONSI_INS_RATE],[CONSI_INS_PREMIUM],[SHIP_DATE],[SHIP_LET_EX_DATE],[SHIP_EX_RATE],[SHIP_COM_DOL],[SHIP_FOB_VALUE],[SHIP_FRT_RS],[SHIP_INS_PREMIUM],[SHIP_TOTAL_RS],[PAYR_TYPE],[PAYR_DATE],[PAYR_AMT_DOL],[PAYR_AMT_RS],[PAYR_LESS_RELSED_DOL],[PAYR_LESS_RELSED_RS],[PAYR_REMARKS],[SHIPMENT_TXN_TYPE],[CUSTOM_CL_TYPE],[FBN_NGO_BANK],[FBN_NGO_BANK_ADD],[BRC_DATE],[BRC_PLACE],[BRC_NAME],[BRC_DESIG],[BRC_ADDRESS],[BRC_FAX],[BRC_PHONE]) Values (@P0,@P1,@P2,@P3,@P4,@P5,@P6,@P7,@P8,@P9,@P10,@P11,@P12,@P13,@P14,@P15,@P16,@P17,@P18,@P19,@P20,@P21,@P22,@P23,@P24,@P25,@P26,@P27,@P28,@P29,@P30,@P31,@P32,@P33,@P34,@P35,@P36,@P37,@P38,@P39,@P40,@P41,@P42,@P43,@P44,@P45,@P46,@P47,@P48,@P49,@P50,@P51,@P52,@P53,@P54,@P55,@P56,@P57,@P58,@P59,@P60)", SQLCNN)
        Dim PRM() As Object = {SOFT_CODE, INVNO.Text, FBN.Text, FBND.Text, BNKTT.Text, ERB.Value, fobvr.Value, IPR.Value, TAMTR.Value, BI.Value, PTE.Value, BC.Value, NAMT.Value, CER.Value, cbtd.Text, CDT.Text, caid.Value, CAIR.Value, depbclm.Text, depbln.Text, depba.Value, depbd.Text, NOD.Value, DUD.Text, ROI.Value, ecgd.Text, FBA.Text, TRT.Text, CSTY.Text, ICN.Text, CSD.Text, IAIV.Value, IAMT.Value, IRATE.Value, cinsp.Value, SBD.Text, LED.Text, EXR.Value, S_COM.Value, s_fobv.Value, S_FRT.Value, S_INS.Value, S_TOT.Value, RET.Text, RDT.Text, RAMTD.Value, RAMTR.Value, rlrd.Value, rlrr.Value, RRMK.Text, STT.Text, CCT.Text, ngobank.Text, ngobankadd.Text, brcd.Text, plc.Text, nam.Text, dsg.Text, ads.Text, fax.Text, phn.Text}
        For I As Integer = 0 To PRM.Length - 1
            ' A Nothing entry becomes DBNull, because AddWithValue cannot infer a type from
            ' Nothing.
            SADP2.SelectCommand.Parameters.AddWithValue("@P" & I, If(PRM(I), DBNull.Value))
        Next
        Dim DST2 As New DataSet
        DST2.BeginInit()
        ' The delete runs first, in one transaction with the insert, so a failing insert keeps the
        ' old row.
        If SQLCNN.State = ConnectionState.Open Then SQLCNN.Close()
        ' The connection is reopened so that the transaction starts on a freshly opened
        ' connection.
        SQLCNN.Open()
        Dim NGOTRN As SqlTransaction = SQLCNN.BeginTransaction()
        ' Both commands must be enlisted, because SqlClient refuses to run a command without its
        ' Transaction set while a local transaction is pending on the connection.
        SADP1.SelectCommand.Transaction = NGOTRN
        SADP2.SelectCommand.Transaction = NGOTRN
        Try
            SADP1.Fill(DST1)
            SADP2.Fill(DST2)
            NGOTRN.Commit()
        Catch
            ' On any failure both statements are undone and the error propagates, so BLNK below is
            ' skipped and the user's entries stay on the form.
            NGOTRN.Rollback()
            Throw
        Finally
            SQLCNN.Close()
        End Try
        DST2.EndInit()
        ' INVNO is not cleared by BLNK, so the saved invoice number stays in the box.
        BLNK()
        Beep()
        INVNO.Focus()

    End Sub

    Private Sub C1Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1Button2.Click
        If Len(Trim(INVNO.Text)) = 0 Then Exit Sub
        ' Only a Yes answer deletes.
        If MsgBox("Are you Sure to delete Document....", vbCritical + vbYesNo + vbQuestion, "Message") = vbYes Then
            Dim SADP1 As SqlDataAdapter
            SADP1 = New SqlDataAdapter("delete from export_NGO where EXPORT_COMP_CODE=@CODE AND inv_no=@INVNO", SQLCNN)
            SADP1.SelectCommand.Parameters.AddWithValue("@CODE", If(SOFT_CODE, ""))
            SADP1.SelectCommand.Parameters.AddWithValue("@INVNO", INVNO.Text)
            Dim DST1 As New DataSet
            DST1.BeginInit()
            ' Runs directly on SQLCNN without a transaction, and gives no feedback on whether any
            ' row matched.
            SADP1.Fill(DST1)
            DST1.EndInit()
            BLNK()
            Beep()
            INVNO.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Resets the entry fields to zero, empty or today's date, but leaves INVNO and several
    ''' computed fields, such as S_TOT, TAMTR and NAMT, as they are.
    ''' </summary>
    Private Sub BLNK()
        FBN.Text = ""
        FBND.Value = Today
        BNKTT.Text = ""
        ERB.Value = 0
        PTE.Value = 0 : BC.Value = 0
        CER.Value = 0 : cbtd.Text = ""
        CDT.Value = Today : depbclm.Text = ""
        depbln.Text = "" : depba.Value = 0 : depbd.Value = Today
        NOD.Value = 0 : DUD.Value = Today
        ROI.Value = 0 : ecgd.Text = "" : FBA.Text = ""
        TRT.Text = "" : CSTY.Text = "" : ICN.Text = ""
        CSD.Value = Today : IAIV.Value = 0 : IRATE.Value = 0
        SBD.Value = Today : LED.Value = Today : EXR.Value = 0
        S_FRT.Value = 0 : S_INS.Value = 0 : RET.Text = ""
        RDT.Value = Today : RAMTD.Value = 0 : RRMK.Text = "" : STT.Text = "" : CCT.Text = ""
        ngobank.Text = "" : ngobankadd.Text = ""
        ' These overwrite the blanks set above, so the fields end at their default choices: NO,
        ' Purchased, L/C and C&F.
        depbclm.Text = "NO" : BNKTT.Text = "Purchased" : ecgd.Text = "NO"
        FBA.Text = "NO" : TRT.Text = "L/C" : CSTY.Text = "C&F"
        RET.Text = "NO"


    End Sub
    Private Sub INVNO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles INVNO.TextChanged

    End Sub
End Class
