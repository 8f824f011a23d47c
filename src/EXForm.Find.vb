' Loads one saved export record into the form, matched by company code, the series text in EXSC
' and the number in EXSCN. Four parameterised queries run in a fixed order: container rows fill
' CIGRID, document rows fill BTDG, item rows fill IGRID, and then the single header row fills the
' form's text, number and date controls. The rowno counter is shared by the first three grid loads
' and reset between them. The colno counter is not reset, so the header step can show a combined
' count. Grid totals are recomputed only after every grid and field has been written.
Imports C1.Win.C1TrueDBGrid


Imports System.Object
Imports System.Drawing.Printing
Imports System.Windows.Forms.PrintDialog
Imports System.Drawing.Text.InstalledFontCollection
Imports System.Math
Imports C1.Win.C1Input
Imports C1.Win.C1Themes
Partial Public Class EXForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs as one pass with no transaction or retry. Any exception from a query or from a field
    ''' assignment stops the load partway, leaving whatever was already written on the form.
    ''' </summary>
    Private Sub SUFIND()


        ' The three blanking calls run before any cell is written, so the loads below only ever
        ' write into grids that have already been blanked.
        GRIDBLANK()
        CGRIDBLANK()
        BTDGBLANK()

        ' rowno is the next grid row to write and is reused for each grid. colno counts non-blank
        ' rows across both the container and document queries and is never reset inside this
        ' method.
        Dim rowno, colno As Object
        rowno = 0
        colno = 0

        Dim bindman As BindingManagerBase
        ' Rows come back ordered by serial, so the grid order follows the stored C_SRL order
        ' rather than insertion order.
        Dim SJJ As String = "SELECT * FROM EXPORT_CONT WHERE EXPORT_COMP_CODE=@CODE AND EXPORT_SER=@SER AND EXPORT_SCN=@SCN ORDER BY C_SRL"
        Dim DA1 As New SqlClient.SqlDataAdapter(SJJ, SQLCNN)
        ' All three queries bind the same key triple through AddWithValue, so the parameter types
        ' are inferred from SOFT_CODE, the EXSC text and the EXSCN value.
        DA1.SelectCommand.Parameters.AddWithValue("@CODE", SOFT_CODE)
        DA1.SelectCommand.Parameters.AddWithValue("@SER", EXSC.Text)
        DA1.SelectCommand.Parameters.AddWithValue("@SCN", EXSCN.Value)
        Dim DS As New DataSet
        DA1.Fill(DS, "QUERYDATA")
        ' Setting the binding manager's Position to i selects table row i, so the loop effectively
        ' walks Rows(0) to Rows(Count-1) in query order.
        bindman = Me.BindingContext(DS, "QUERYDATA")

        If bindman.Count >= 1 Then
            For i As Integer = 0 To bindman.Count - 1
                bindman.Position = i
                Dim DR As DataRow = DS.Tables("QUERYDATA").Rows(bindman.Position)


                If Not IsDBNull(DR.Item("C_CONTNO")) Then
                    ' Rows with a null or all-space container number are skipped without advancing
                    ' rowno, so the grid is packed. For example, if source rows 0, 1 and 2 have
                    ' row 1 blank, grid rows 0 and 1 receive source rows 0 and 2.
                    If Len(Trim(DR.Item("C_CONTNO"))) <> 0 Then
                        colno = colno + 1
                        ' Cells are written from column 1 onward; column 0 of the grid is never
                        ' set here. Seal number and bags are optional, and null values leave the
                        ' blanked cell unchanged.
                        CIGRID.Item(rowno, 1) = DR.Item("C_CONTNO")
                        If Not IsDBNull(DR.Item("C_SEALNO")) Then CIGRID.Item(rowno, 2) = DR.Item("C_SEALNO")
                        If Not IsDBNull(DR.Item("C_BAGS")) Then CIGRID.Item(rowno, 3) = DR.Item("C_BAGS")

                        rowno = rowno + 1
                    End If
                End If

                DR = Nothing
            Next

        End If
        ' The container load is finished, so rowno restarts at 0 for BTDG. colno keeps its
        ' container count.
        rowno = 0
        Dim bindmanN As BindingManagerBase
        Dim SJJN As String = "SELECT * FROM EXPORT_BSET WHERE EXPORT_COMP_CODE=@CODE AND EXPORT_SER=@SER AND EXPORT_SCN=@SCN ORDER BY BS_SRL"
        Dim DAN As New SqlClient.SqlDataAdapter(SJJN, SQLCNN)
        DAN.SelectCommand.Parameters.AddWithValue("@CODE", SOFT_CODE)
        DAN.SelectCommand.Parameters.AddWithValue("@SER", EXSC.Text)
        DAN.SelectCommand.Parameters.AddWithValue("@SCN", EXSCN.Value)
        Dim DSN As New DataSet
        DAN.Fill(DSN, "QUERYDATA")
        bindmanN = Me.BindingContext(DSN, "QUERYDATA")

        If bindmanN.Count >= 1 Then
            For i As Integer = 0 To bindmanN.Count - 1
                bindmanN.Position = i
                Dim DRN As DataRow = DSN.Tables("QUERYDATA").Rows(bindmanN.Position)
                If Not IsDBNull(DRN.Item("BS_DOC")) Then
                    If Len(Trim(DRN.Item("BS_DOC"))) <> 0 Then
                        ' Each non-blank document also adds to colno. After this loop, colno holds
                        ' containers plus documents.
                        colno = colno + 1
                        BTDG.Item(rowno, 1) = DRN.Item("BS_DOC")
                        ' Val converts the stored original and duplicate counts to numbers using
                        ' the leading numeric text. For example, "3" gives 3, and text with no
                        ' leading digits gives 0.
                        If Not IsDBNull(DRN.Item("BS_ORG")) Then BTDG.Item(rowno, 2) = Val(DRN.Item("BS_ORG"))
                        If Not IsDBNull(DRN.Item("BS_DUP")) Then BTDG.Item(rowno, 3) = Val(DRN.Item("BS_DUP"))
                        rowno = rowno + 1
                    End If
                End If

                DRN = Nothing
            Next

        End If
        ' rowno restarts for IGRID. The item loop below does not touch colno.
        rowno = 0

        Dim bindmanA As BindingManagerBase
        Dim SJJA As String = "SELECT * FROM EXPORT_ITEM WHERE EXPORT_COMP_CODE=@CODE AND EXPORT_SER=@SER AND EXPORT_SCN=@SCN ORDER BY IT_SRL"
        Dim DAA As New SqlClient.SqlDataAdapter(SJJA, SQLCNN)
        DAA.SelectCommand.Parameters.AddWithValue("@CODE", SOFT_CODE)
        DAA.SelectCommand.Parameters.AddWithValue("@SER", EXSC.Text)
        DAA.SelectCommand.Parameters.AddWithValue("@SCN", EXSCN.Value)
        Dim DSA As New DataSet
        DAA.Fill(DSA, "QUERYDATA")
        bindmanA = Me.BindingContext(DSA, "QUERYDATA")

        If bindmanA.Count >= 1 Then
            For i As Integer = 0 To bindmanA.Count - 1
                bindmanA.Position = i
                Dim DRA As DataRow = DSA.Tables("QUERYDATA").Rows(bindmanA.Position)
                If Not IsDBNull(DRA.Item("IT_DESC")) Then
                    ' As with containers, items with a blank description are skipped and the grid
                    ' stays packed. Columns 2 to 11 are each filled only when their source column
                    ' is non-null.
                    If Len(Trim(DRA.Item("IT_DESC"))) <> 0 Then
                        IGRID.Item(rowno, 1) = DRA.Item("IT_DESC")
                        If Not IsDBNull(DRA.Item("IT_PACK")) Then IGRID.Item(rowno, 2) = DRA.Item("IT_PACK")
                        If Not IsDBNull(DRA.Item("IT_NO_OF_BAGS")) Then IGRID.Item(rowno, 3) = DRA.Item("IT_NO_OF_BAGS")
                        If Not IsDBNull(DRA.Item("IT_NET_WT_PER_BAG")) Then IGRID.Item(rowno, 4) = DRA.Item("IT_NET_WT_PER_BAG")
                        If Not IsDBNull(DRA.Item("IT_GROSS_WT_PER_BAG")) Then IGRID.Item(rowno, 5) = DRA.Item("IT_GROSS_WT_PER_BAG")
                        If Not IsDBNull(DRA.Item("IT_TARE_WT_PER_BAG")) Then IGRID.Item(rowno, 6) = DRA.Item("IT_TARE_WT_PER_BAG")
                        If Not IsDBNull(DRA.Item("IT_NET_WT")) Then IGRID.Item(rowno, 7) = DRA.Item("IT_NET_WT")
                        If Not IsDBNull(DRA.Item("IT_GROSS_WT")) Then IGRID.Item(rowno, 8) = DRA.Item("IT_GROSS_WT")
                        If Not IsDBNull(DRA.Item("IT_TARE_WT")) Then IGRID.Item(rowno, 9) = DRA.Item("IT_TARE_WT")
                        If Not IsDBNull(DRA.Item("IT_RATE")) Then IGRID.Item(rowno, 10) = DRA.Item("IT_RATE")
                        If Not IsDBNull(DRA.Item("IT_AMOUNT")) Then IGRID.Item(rowno, 11) = DRA.Item("IT_AMOUNT")
                        rowno = rowno + 1
                    End If
                End If

                DRA = Nothing
            Next

        End If


        Dim bindmanM As BindingManagerBase
        Dim SJJM As String = "SELECT * FROM EXPORT_MAIN WHERE EXPORT_COMP_CODE=@CODE AND EXPORT_SER=@SER AND EXPORT_SCN=@SCN"
        Dim DAM As New SqlClient.SqlDataAdapter(SJJM, SQLCNN)
        DAM.SelectCommand.Parameters.AddWithValue("@CODE", SOFT_CODE)
        DAM.SelectCommand.Parameters.AddWithValue("@SER", EXSC.Text)
        DAM.SelectCommand.Parameters.AddWithValue("@SCN", EXSCN.Value)
        Dim DSM As New DataSet
        DAM.Fill(DSM, "QUERYDATA")
        bindmanM = Me.BindingContext(DSM, "QUERYDATA")
        ' The header section runs only when the header query returns at least one row. If it
        ' returns none, every header control keeps its previous value.
        If bindmanM.Count >= 1 Then
            bindmanM.Position = 1
            Dim DRM As DataRow = DSM.Tables("QUERYDATA").Rows(bindmanM.Position)
            ' Text fields are cleared before the null-checked assignment, so a null column shows
            ' as empty rather than keeping text from a previously loaded record.
            EX_INVNO.Text = ""
            If Not IsDBNull(DRM.Item("INV_NO")) Then EX_INVNO.Text = DRM.Item("INV_NO")
            RCVD.Value = DRM.Item("INV_DATE")
            EX_BON.Text = ""
            If Not IsDBNull(DRM.Item("LC_ORDER_NO")) Then EX_BON.Text = DRM.Item("LC_ORDER_NO")
            EX_REFNO.Text = DRM.Item("EXPORTER_REF")
            EXNAM.Text = ""
            EXADD.Text = ""
            ' Names and addresses are handled in pairs. The address is read only when the name is
            ' non-null, and it is assigned without its own null check.
            If Not IsDBNull(DRM.Item("EXPORTER")) Then
                EXNAM.Text = DRM.Item("EXPORTER")
                EXADD.Text = DRM.Item("EXPORTER_ADD")
            End If
            EX_BUY.Text = ""
            EX_BUYADD.Text = ""
            If Not IsDBNull(DRM.Item("BUYER_NAME")) Then
                EX_BUY.Text = DRM.Item("BUYER_NAME")
                EX_BUYADD.Text = DRM.Item("BUYER_ADD")
            End If
            EX_CONSI.Text = ""
            EX_CONSIADD.Text = ""
            If Not IsDBNull(DRM.Item("CONSI_NAME")) Then
                EX_CONSI.Text = DRM.Item("CONSI_NAME")
                EX_CONSIADD.Text = DRM.Item("CONSI_ADD")
            End If
            EX_NOT1.Text = ""
            EX_NOT1ADD.Text = ""
            If Not IsDBNull(DRM.Item("NOTIFY_1")) Then
                EX_NOT1.Text = DRM.Item("NOTIFY_1")
                EX_NOT1ADD.Text = DRM.Item("NOTIFY_1_ADD")
            End If
            EX_NOT2.Text = ""
            EX_NOT2ADD.Text = ""
            If Not IsDBNull(DRM.Item("NOTIFY_2")) Then
                EX_NOT2.Text = DRM.Item("NOTIFY_2")
                EX_NOT2ADD.Text = DRM.Item("NOTYFY_2_ADD")
            End If
            EX_LCOB.Text = ""
            EX_LCOBADD.Text = ""
            If Not IsDBNull(DRM.Item("LC_OP_BANK_NAME")) Then
                EX_LCOB.Text = DRM.Item("LC_OP_BANK_NAME")
                EX_LCOBADD.Text = DRM.Item("LC_OP_BANK_ADD")
            End If
            EX_AGNT.Text = ""
            EX_AGNTADD.Text = ""
            If Not IsDBNull(DRM.Item("AGENT_NAME")) Then
                EX_AGNT.Text = DRM.Item("AGENT_NAME")
                EX_AGNTADD.Text = DRM.Item("AGENT_ADD")
            End If
            EX_LCAB.Text = ""
            EX_LCABADD.Text = ""
            If Not IsDBNull(DRM.Item("LC_ADV_BANK_NAME")) Then
                EX_LCAB.Text = DRM.Item("LC_ADV_BANK_NAME")
                EX_LCABADD.Text = DRM.Item("LC_ADV_BANK_ADD")
            End If
            EX_PTERM.Text = ""
            If Not IsDBNull(DRM.Item("PAYMENT_TERM")) Then EX_PTERM.Text = DRM.Item("PAYMENT_TERM")
            EX_DRAFT1.Text = ""
            If Not IsDBNull(DRM.Item("DRAFT1")) Then EX_DRAFT1.Text = DRM.Item("DRAFT1")
            EX_DRAFT2.Text = ""
            If Not IsDBNull(DRM.Item("DRAFT2")) Then EX_DRAFT2.Text = DRM.Item("DRAFT2")
            EX_DOINV.Text = ""
            If Not IsDBNull(DRM.Item("DECL_ON_INV")) Then EX_DOINV.Text = DRM.Item("DECL_ON_INV")
            EX_DOCOO.Text = ""
            If Not IsDBNull(DRM.Item("DECL_C_ORIGIN")) Then EX_DOCOO.Text = DRM.Item("DECL_C_ORIGIN")
            ' From here on, many columns are assigned with no DBNull test, so a null in any of
            ' them raises an exception at that assignment.
            EX_CUR.Text = DRM.Item("CURRENCY_TYPE")
            EX_LCW.Text = DRM.Item("LC_WEIGHT_TEXT")
            EX_SHIPM.Text = DRM.Item("SHIP_MARK")
            EX_LCAMT.Value = DRM.Item("LC_AMOUNT")


            EX_AGNTCOM.Value = DRM.Item("AGENT_COM_RATE")
            EX_BC1.Text = ""
            If Not IsDBNull(DRM.Item("BEF_1")) Then EX_BC1.Text = DRM.Item("BEF_1")
            EX_BC2.Text = ""
            If Not IsDBNull(DRM.Item("BEF_2")) Then EX_BC2.Text = DRM.Item("BEF_2")
            EX_BC3.Text = ""
            If Not IsDBNull(DRM.Item("BEF_3")) Then EX_BC3.Text = DRM.Item("BEF_3")
            EX_BC4.Text = ""
            If Not IsDBNull(DRM.Item("BEF_4")) Then EX_BC4.Text = DRM.Item("BEF_4")
            EX_DOPL.Text = ""
            If Not IsDBNull(DRM.Item("DECL_ON_PACK")) Then EX_DOPL.Text = DRM.Item("DECL_ON_PACK")
            EX_BLINS.Text = ""
            If Not IsDBNull(DRM.Item("BL_INST")) Then EX_BLINS.Text = DRM.Item("BL_INST")
            EX_INS.Text = ""
            EX_INSADD.Text = ""
            If Not IsDBNull(DRM.Item("INS_COMP_NAME")) Then
                EX_INS.Text = DRM.Item("INS_COMP_NAME")
                EX_INSADD.Text = DRM.Item("INS_COMP_ADD")
            End If
            EX_POLNO.Text = DRM.Item("INS_POL_NO")
            EX_PKMOD.Text = DRM.Item("PACK_MODE")
            LRCVD.Value = DRM.Item("LC_VALID")
            SRCVD.Value = DRM.Item("SHIP_VALID")
            EX_RCACNO.Text = DRM.Item("APEDA_RCNO")
            EX_RCACDT.Value = DRM.Item("APEDA_RCDATE")
            EX_RCACQ.Value = DRM.Item("APEDA_RCQTY")

            EX_MO.Value = DRM.Item("MOISTURE")
            EX_BR.Value = DRM.Item("BROKEN")
            EX_DD.Value = DRM.Item("DAMAGE")
            EX_OG.Value = DRM.Item("OTHERGRAIN")
            EX_LG.Value = DRM.Item("LENGTHH")
            EX_LB.Value = DRM.Item("LBRATIO")

            EX_SHIPL.Text = ""
            EX_SHIPLADD.Text = ""
            If Not IsDBNull(DRM.Item("SHIP_LINE_NAME")) Then
                EX_SHIPL.Text = DRM.Item("SHIP_LINE_NAME")
                EX_SHIPLADD.Text = DRM.Item("SHIP_LINE_ADD")
            End If
            EX_NOAPOD.Text = ""
            EX_NOAPODADD.Text = ""
            If Not IsDBNull(DRM.Item("PORT_AGENT_NAME")) Then
                EX_NOAPOD.Text = DRM.Item("PORT_AGENT_NAME")
                EX_NOAPODADD.Text = DRM.Item("PORT_AGENT_ADD")
            End If
            EX_NOCA.Text = ""
            EX_NOCAADD.Text = ""
            If Not IsDBNull(DRM.Item("CLR_AGENT_NAME")) Then
                EX_NOCA.Text = DRM.Item("CLR_AGENT_NAME")
                EX_NOCAADD.Text = DRM.Item("CLR_AGENT_ADD")
            End If

            EX_PCBY.Text = DRM.Item("PRE_CARRAGE_BY")
            EX_PORBP.Text = DRM.Item("PLACE_OF_RCPT")
            EX_VLNO.Text = DRM.Item("VESSEL_NO")
            EX_POLD.Text = DRM.Item("PORT_OF_LOADING")
            EX_POD.Text = DRM.Item("PORT_OF_DISCHARGE")
            EX_FDEST.Text = DRM.Item("FINAL_DESTINATION")
            EX_COOG.Text = DRM.Item("COUNTRY_OF_ORIGIN")
            EX_COFD.Text = DRM.Item("FINAL_DEST")
            EX_BLNO.Text = DRM.Item("BL_NO")

            BRCVD.Value = DRM.Item("BL_DATE")
            EX_GRFN.Text = DRM.Item("GR_FORM_NO")
            ' The container-count control gets colno, which is the container rows plus the
            ' document rows counted above, not a value read from the header row.
            EX_NOCT.Value = colno

            ' The freight, THC and invoice amounts are copied as stored. Nothing here recomputes
            ' them from the item grid.
            EX_FR.Value = DRM.Item("FREIGHT_RATE")
            EX_THC.Value = DRM.Item("THC")
            EX_TINVAMT.Value = DRM.Item("INV_AMOUNT")

            EX_FCR.Value = DRM.Item("FRT_CONV_RATE")
            EX_FAD.Value = DRM.Item("FRT_AMT_DOL")
            EX_FARS.Value = DRM.Item("FRT_AMT_RS")

            EX_SBNO.Text = DRM.Item("SHIPPING_BILL_NO")
            EX_CSNO.Text = DRM.Item("CUSTOM_SECURITY_NO")
            EX_LADV.Value = DRM.Item("ADV_AMT")
            EX_LOTH.Text = DRM.Item("LOTH_TXT")
            EX_LOTHAMT.Value = DRM.Item("LOTH_AMT")

            EX_COTYPE.Text = DRM.Item("CONSI_TYPE")
            EX_INSR.Value = DRM.Item("INS_RATE")
            EX_INSAMT.Value = DRM.Item("INS_AMT_DOL")

            ifr.Text = ""
            If Not IsDBNull(DRM.Item("DECL_OF_REMITANCE")) Then ifr.Text = DRM.Item("DECL_OF_REMITANCE")


            ' These three dates also fill a second set of date controls. Unlike the earlier
            ' unconditional assignments to BRCVD, SRCVD and LRCVD, these are null-checked, so a
            ' null date leaves the control unchanged.
            If Not IsDBNull(DRM.Item("BL_DATE")) Then EX_BLDT.Value = DRM.Item("BL_DATE")
            If Not IsDBNull(DRM.Item("SHIP_VALID")) Then EX_SHPV.Value = DRM.Item("SHIP_VALID")
            If Not IsDBNull(DRM.Item("LC_VALID")) Then EX_LCVD.Value = DRM.Item("LC_VALID")
            DRM = Nothing

        End If

        ' Totals run last so they see the grid values loaded above. They also run when the header
        ' query returned no rows.
        GRDTOT()
        CGRDTOT()

    End Sub
End Class
