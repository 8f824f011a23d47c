' Saves the export document shown on the form when the save button is clicked, replacing any
' stored copy with the same company code, series and number. The handler copies the date controls,
' collects the non-blank rows of the item, container and document-set grids into 1-based arrays,
' then deletes the old rows and writes the new ones inside one SQL Server transaction. The main
' row is written in two steps: an insert for the first group of header columns, then an update
' that fills the rest by the same key. AddExportParameters binds every statement's arguments by
' position as @p0, @p1 and so on, so each argument list must follow the placeholder order of its
' SQL text.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports C1.Win.C1TrueDBGrid
Imports C1.Win.C1Input

Partial Public Class EXForm

    Private Sub C1Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1Button1.Click

        ' Nothing is saved, and no message appears, unless the series box holds non-blank text and
        ' the number is nonzero; both tests are always evaluated because And does not
        ' short-circuit.
        If Len(Trim(EXSC.Text)) <> 0 And EXSCN.Value <> 0 Then

            ' These copies, not the original controls, are what get passed as date parameters
            ' below; the APEDA date goes from its own box.
            XRCVD.Value = RCVD.Value
            BRCVD.Value = EX_BLDT.Value
            LRCVD.Value = EX_LCVD.Value
            SRCVD.Value = EX_SHPV.Value
            ' Counters are incremented before each store, so slot 0 is never filled. The arrays
            ' therefore hold at most 100 item rows, 200 container rows and 50 document-set rows;
            ' one more non-blank row raises IndexOutOfRangeException before the connection is
            ' opened.
            Dim XINO(0 To 100), XIT(0 To 100), XBAGS(0 To 100), XNWB(0 To 100), XGWB(0 To 100), XTWB(0 To 100), _
            XNWT(0 To 100), XGWT(0 To 100), XTWT(0 To 100), XRATE(0 To 100), XAMT(0 To 100), _
            XCS(0 To 200), XCN(0 To 200), XCSN(0 To 200), _
            XBST(0 To 50), XBO(0 To 50), XBD(0 To 50) As Object
            ' Defaults are filled first so that a grid cell holding DBNull is saved as an empty
            ' string or zero. Left as Nothing, the value would reach the database as NULL.
            For X = 0 To 200
                XCS(X) = ""
                XCN(X) = ""
                XCSN(X) = 0
            Next
            For X = 0 To 50
                XBST(X) = ""
                XBO(X) = 0
                XBD(X) = 0
            Next
            For X = 0 To 100
                XINO(X) = ""
                XIT(X) = ""
                XBAGS(X) = 0
                XNWB(X) = 0
                XGWB(X) = 0
                XTWB(X) = 0
                XNWT(X) = 0
                XGWT(X) = 0
                XTWT(X) = 0
                XRATE(X) = 0
                XAMT(X) = 0
            Next
            ' All four deletes take the same three key placeholders, bound below in the order
            ' company code, series, number.
            Dim SQLQ11 As Object = "DELETE FROM EXPORT_MAIN WHERE EXPORT_COMP_CODE=@p0 AND EXPORT_SER=@p1 AND EXPORT_SCN=@p2"
            Dim SQLQ12 As Object = "DELETE FROM EXPORT_ITEM WHERE EXPORT_COMP_CODE=@p0 AND EXPORT_SER=@p1 AND EXPORT_SCN=@p2"
            Dim SQLQ13 As Object = "DELETE FROM EXPORT_CONT WHERE EXPORT_COMP_CODE=@p0 AND EXPORT_SER=@p1 AND EXPORT_SCN=@p2"
            Dim SQLQ14 As Object = "DELETE FROM EXPORT_BSET WHERE EXPORT_COMP_CODE=@p0 AND EXPORT_SER=@p1 AND EXPORT_SCN=@p2"
            Dim C As Object = 0
            Dim CS As Object = 0
            Dim BS As Object = 0
            ' Only rows whose first column is non-blank are taken, and they are packed together,
            ' so grid rows 0 and 2 with row 1 blank end up in slots 1 and 2. Val keeps the leading
            ' numeric part of the text, so "12.5kg" becomes 12.5.
            For I = 0 To IGRID.RowCount - 1
                If Not IsDBNull(IGRID(I, 1)) Then
                    If Len(Trim(IGRID(I, 1))) <> 0 Then
                        C = C + 1
                        XINO(C) = IGRID(I, 1)
                        If Not IsDBNull(IGRID(I, 2)) Then XIT(C) = IGRID(I, 2)
                        If Not IsDBNull(IGRID(I, 3)) Then XBAGS(C) = Val(IGRID(I, 3))
                        If Not IsDBNull(IGRID(I, 4)) Then XNWB(C) = Val(IGRID(I, 4))
                        If Not IsDBNull(IGRID(I, 5)) Then XGWB(C) = Val(IGRID(I, 5))
                        If Not IsDBNull(IGRID(I, 6)) Then XTWB(C) = IGRID(I, 6)
                        If Not IsDBNull(IGRID(I, 7)) Then XNWT(C) = Val(IGRID(I, 7))
                        If Not IsDBNull(IGRID(I, 8)) Then XGWT(C) = Val(IGRID(I, 8))
                        If Not IsDBNull(IGRID(I, 9)) Then XTWT(C) = Val(IGRID(I, 9))
                        If Not IsDBNull(IGRID(I, 10)) Then XRATE(C) = Val(IGRID(I, 10))
                        If Not IsDBNull(IGRID(I, 11)) Then XAMT(C) = Val(IGRID(I, 11))
                    End If
                End If
            Next
            ' Container rows follow the same skip-blank and packing rule, counted in CS.
            For I = 0 To CIGRID.RowCount - 1
                If Not IsDBNull(CIGRID(I, 1)) Then
                    If Len(Trim(CIGRID(I, 1))) <> 0 Then
                        CS = CS + 1
                        XCS(CS) = CIGRID(I, 1)
                        If Not IsDBNull(CIGRID(I, 2)) Then XCN(CS) = CIGRID(I, 2)
                        If Not IsDBNull(CIGRID(I, 3)) Then XCSN(CS) = Val(CIGRID(I, 3))
                    End If
                End If
            Next
            ' Document-set rows follow the same rule, counted in BS.
            For I = 0 To BTDG.RowCount - 1
                If Not IsDBNull(BTDG(I, 1)) Then
                    If Len(Trim(BTDG(I, 1))) <> 0 Then
                        BS = BS + 1
                        XBST(BS) = BTDG(I, 1)
                        If Not IsDBNull(BTDG(I, 2)) Then XBO(BS) = Val(BTDG(I, 2))
                        If Not IsDBNull(BTDG(I, 3)) Then XBD(BS) = Val(BTDG(I, 3))
                    End If
                End If
            Next
            ' The main insert has placeholders @p0 to @p57. Its argument list below must keep
            ' exactly this column order, or values land in the wrong columns.
            Dim SQLQ As Object = "INSERT INTO EXPORT_MAIN ([EXPORT_COMP_CODE],[EXPORT_SER],[EXPORT_SCN],[INV_NO],[INV_DATE],[LC_ORDER_NO],[EXPORTER_REF],[EXPORTER],[EXPORTER_ADD],[BUYER_NAME],[BUYER_ADD],[CONSI_NAME],[CONSI_ADD],[NOTIFY_1],[NOTIFY_1_ADD],[NOTIFY_2],[NOTYFY_2_ADD],[LC_OP_BANK_NAME],[LC_OP_BANK_ADD],[AGENT_NAME]" & _
",[AGENT_ADD],[LC_ADV_BANK_NAME],[LC_ADV_BANK_ADD],[PAYMENT_TERM],[DRAFT1],[DRAFT2],[DECL_ON_INV],[DECL_C_ORIGIN],[BL_INST],[LC_AMOUNT],[AGENT_COM_RATE],[CURRENCY_TYPE],[LC_WEIGHT_TEXT],[SHIP_MARK],[SHIP_LINE_NAME],[SHIP_LINE_ADD],[PORT_AGENT_NAME],[PORT_AGENT_ADD],[CLR_AGENT_NAME]" & _
",[CLR_AGENT_ADD],[PRE_CARRAGE_BY],[PLACE_OF_RCPT],[VESSEL_NO],[PORT_OF_LOADING],[PORT_OF_DISCHARGE],[FINAL_DESTINATION],[COUNTRY_OF_ORIGIN],[FINAL_DEST],[BL_NO],[BL_DATE],[GR_FORM_NO],[NO_OF_CONT],[FREIGHT_RATE],[THC],[INV_AMOUNT],[APEDA_RCNO],[APEDA_RCDATE],[APEDA_RCQTY]) " & _
"VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12,@p13,@p14,@p15,@p16,@p17,@p18,@p19,@p20,@p21,@p22,@p23,@p24,@p25,@p26,@p27,@p28,@p29,@p30,@p31,@p32,@p33,@p34,@p35,@p36,@p37,@p38,@p39,@p40,@p41,@p42,@p43,@p44,@p45,@p46,@p47,@p48,@p49,@p50,@p51,@p52,@p53,@p54,@p55,@p56,@p57)"
            ' The key comes last here as @p29 to @p31, so the update's argument list ends with
            ' company code, series and number.
            Dim SQLQU As Object = "UPDATE EXPORT_MAIN SET [FRT_CONV_RATE]=@p0,[FRT_AMT_DOL]=@p1,[FRT_AMT_RS]=@p2,[SHIPPING_BILL_NO]=@p3,[CUSTOM_SECURITY_NO]=@p4,[MOISTURE]=@p5,[BROKEN]=@p6,[DAMAGE]=@p7,[OTHERGRAIN]=@p8,[LENGTHH]=@p9,[LBRATIO]=@p10,[bef_1]=@p11,[bef_2]=@p12,[bef_3]=@p13,[bef_4]=@p14,[INS_COMP_NAME]=@p15" &
            ",[INS_COMP_ADD]=@p16,[INS_POL_NO]=@p17,[ADV_AMT]=@p18,[LOTH_TXT]=@p19,[LOTH_AMT]=@p20,[DECL_ON_PACK]=@p21,[CONSI_TYPE]=@p22,[INS_RATE]=@p23,[INS_AMT_DOL]=@p24,[PACK_MODE]=@p25,[LC_VALID]=@p26,[SHIP_VALID]=@p27,[DECL_OF_REMITANCE]=@p28 " & _
            "WHERE EXPORT_COMP_CODE=@p29 AND EXPORT_SER=@p30 AND EXPORT_SCN=@p31"
            ' An open connection is closed first so that the transaction always begins on a
            ' freshly opened connection.
            If SQLCNN.State = ConnectionState.Open Then SQLCNN.Close()
            SQLCNN.Open()
            ' The deletes, the new main row, the header update and the item, container and
            ' document-set rows commit together in this transaction; a failure rolls them all back.
            Dim SQLT1 As SqlTransaction = SQLCNN.BeginTransaction
            Try
                Dim CSQLQ11 As New SqlCommand(SQLQ11, SQLCNN, SQLT1)
                Dim CSQLQ12 As New SqlCommand(SQLQ12, SQLCNN, SQLT1)
                Dim CSQLQ13 As New SqlCommand(SQLQ13, SQLCNN, SQLT1)
                Dim CSQLQ14 As New SqlCommand(SQLQ14, SQLCNN, SQLT1)
                AddExportParameters(CSQLQ11, SOFT_CODE, EXSC.Text, EXSCN.Value)
                AddExportParameters(CSQLQ12, SOFT_CODE, EXSC.Text, EXSCN.Value)
                AddExportParameters(CSQLQ13, SOFT_CODE, EXSC.Text, EXSCN.Value)
                AddExportParameters(CSQLQ14, SOFT_CODE, EXSC.Text, EXSCN.Value)
                ' The old rows are removed before the inserts, so saving an existing key replaces
                ' it instead of adding duplicates. With no stored copy, the deletes affect zero
                ' rows.
                CSQLQ11.ExecuteNonQuery()
                CSQLQ12.ExecuteNonQuery()
                CSQLQ13.ExecuteNonQuery()
                CSQLQ14.ExecuteNonQuery()
                Dim CSQLQ As New SqlCommand(SQLQ, SQLCNN, SQLT1)
                ' XRCVD and BRCVD are passed here, not the controls they were copied from. The
                ' APEDA date is passed straight from its own box.
                AddExportParameters(CSQLQ, SOFT_CODE, EXSC.Text, EXSCN.Value, EX_INVNO.Text, XRCVD.Value, EX_BON.Text, EX_REFNO.Text, EXNAM.Text, EXADD.Text, EX_BUY.Text, _
                    EX_BUYADD.Text, EX_CONSI.Text, EX_CONSIADD.Text, EX_NOT1.Text, EX_NOT1ADD.Text, EX_NOT2.Text, EX_NOT2ADD.Text, EX_LCOB.Text, EX_LCOBADD.Text, EX_AGNT.Text, _
                    EX_AGNTADD.Text, EX_LCAB.Text, EX_LCABADD.Text, EX_PTERM.Text, EX_DRAFT1.Text, EX_DRAFT2.Text, EX_DOINV.Text, EX_DOCOO.Text, EX_BLINS.Text, EX_LCAMT.Value, _
                    EX_AGNTCOM.Value, EX_CUR.Text, EX_LCW.Text, EX_SHIPM.Text, EX_SHIPL.Text, EX_SHIPLADD.Text, EX_NOAPOD.Text, EX_NOAPODADD.Text, EX_NOCA.Text, EX_NOCAADD.Text, _
                    EX_PCBY.Text, EX_PORBP.Text, EX_VLNO.Text, EX_POLD.Text, EX_POD.Text, EX_FDEST.Text, EX_COOG.Text, EX_COFD.Text, EX_BLNO.Text, BRCVD.Value, _
                    EX_GRFN.Text, EX_NOCT.Value, EX_FR.Value, EX_THC.Value, EX_TINVAMT.Value, EX_RCACNO.Text, EX_RCACDT.Value, EX_RCACQ.Value)
                CSQLQ.ExecuteNonQuery()
                ' This statement finds the row just inserted in this transaction by its key and
                ' fills the remaining header columns. It must run after the insert, or it matches
                ' no row.
                Dim CSQLQU As New SqlCommand(SQLQU, SQLCNN, SQLT1)
                ' LRCVD and SRCVD fill LC_VALID and SHIP_VALID as @p26 and @p27, and ifr fills
                ' DECL_OF_REMITANCE as @p28.
                AddExportParameters(CSQLQU, EX_FCR.Value, EX_FAD.Value, EX_FARS.Value, EX_SBNO.Text, EX_CSNO.Text, EX_MO.Value, EX_BR.Value, EX_DD.Value, EX_OG.Value, EX_LG.Value, _
                    EX_LB.Value, EX_BC1.Text, EX_BC2.Text, EX_BC3.Text, EX_BC4.Text, EX_INS.Text, EX_INSADD.Text, EX_POLNO.Text, EX_LADV.Value, EX_LOTH.Text, _
                    EX_LOTHAMT.Value, EX_DOPL.Text, EX_COTYPE.Text, EX_INSR.Value, EX_INSAMT.Value, EX_PKMOD.Text, LRCVD.Value, SRCVD.Value, ifr.Text, SOFT_CODE, _
                    EXSC.Text, EXSCN.Value)
                CSQLQU.ExecuteNonQuery()
                If C > 0 Then
                    ' II becomes the item serial, so stored serials always run 1 to C with no
                    ' gaps, whatever the grid row positions. Each item row also carries the
                    ' series, number and invoice number.
                    For II = 1 To C
                        Dim SQLQINS As Object = "INSERT INTO EXPORT_ITEM ([EXPORT_COMP_CODE],[IT_SRL],[IT_DESC],[IT_PACK],[IT_NO_OF_BAGS],[IT_NET_WT_PER_BAG],[IT_GROSS_WT_PER_BAG],[IT_TARE_WT_PER_BAG],[IT_NET_WT],[IT_GROSS_WT],[IT_TARE_WT],[IT_RATE],[IT_AMOUNT],[EXPORT_SER],[EXPORT_SCN],[EXPORT_MAINBIL]) VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12,@p13,@p14,@p15)"
                        Dim CSQLQINS As New SqlCommand(SQLQINS, SQLCNN, SQLT1)
                        AddExportParameters(CSQLQINS, SOFT_CODE, II, XINO(II), XIT(II), XBAGS(II), XNWB(II), XGWB(II), XTWB(II), XNWT(II), XGWT(II), XTWT(II), XRATE(II), XAMT(II), EXSC.Text, EXSCN.Value, EX_INVNO.Text)
                        CSQLQINS.ExecuteNonQuery()
                    Next
                End If
                If CS > 0 Then
                    ' Container rows get serials 1 to CS and are linked by company code, series,
                    ' number and invoice number.
                    For II = 1 To CS
                        Dim SQLQCINS As Object = "INSERT INTO EXPORT_CONT ([EXPORT_COMP_CODE],[EXPORT_SER],[EXPORT_SCN],[EXPORT_MAINBIL],[C_SRL],[C_CONTNO],[C_SEALNO],[C_BAGS]) VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7)"
                        Dim CSQLQCINS As New SqlCommand(SQLQCINS, SQLCNN, SQLT1)
                        AddExportParameters(CSQLQCINS, SOFT_CODE, EXSC.Text, EXSCN.Value, EX_INVNO.Text, II, XCS(II), XCN(II), XCSN(II))
                        CSQLQCINS.ExecuteNonQuery()
                    Next
                End If
                If BS > 0 Then
                    ' Document-set rows are numbered 1 to BS in the same way. BS_ORG and BS_DUP
                    ' take the numeric values read from grid columns 2 and 3.
                    For II = 1 To BS
                        Dim SQLQBINS As Object = "INSERT INTO EXPORT_BSET ([EXPORT_COMP_CODE],[EXPORT_SER],[EXPORT_SCN],[EXPORT_MAINBIL],[BS_SRL],[BS_DOC],[BS_ORG],[BS_DUP]) VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7)"
                        Dim CSQLQBINS As New SqlCommand(SQLQBINS, SQLCNN, SQLT1)
                        AddExportParameters(CSQLQBINS, SOFT_CODE, EXSC.Text, EXSCN.Value, EX_INVNO.Text, II, XBST(II), XBO(II), XBD(II))
                        CSQLQBINS.ExecuteNonQuery()
                    Next
                End If
                SQLT1.Commit()
            Catch
                SQLT1.Rollback()
                SQLCNN.Close()
                Throw
            End Try
            SQLCNN.Close()
            Beep()
            ' The form is cleared only after the commit succeeds. Any exception above leaves the
            ' entered data on screen.
            Call FLDBLK()
            Call GRIDBLANK()
            Call CGRIDBLANK()
            Call BTDGBLANK()
            Call rfsh()
            Beep()
            ' After clearing, the first tab is shown again and the focus goes back to the series
            ' box, ready for the next entry.
            C1DockingTab1.SelectedIndex = 0
            EXSC.Focus()
        End If

    End Sub

    Private Shared Sub AddExportParameters(ByVal cmd As SqlCommand, ByVal ParamArray values() As Object)
        For i As Integer = 0 To values.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
        Next
    End Sub

End Class
