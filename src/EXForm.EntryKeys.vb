' Drives keyboard entry and derived values on a multi-field form. KeyDown handlers pass focus from
' one input to the next, using Tab in some fields and Return in others, so each section can be
' filled in without the mouse. LostFocus handlers on four name fields put the typed name and a
' type code into the shared fields NAMQ and TYPQ, call FIpick, then copy ADQ into the paired
' address box. TextChanged and LostFocus handlers on amount and rate fields recompute the net
' invoice amount, the insurance amount and a converted freight figure.
Imports C1.C1Excel
Imports C1.Win.C1TrueDBGrid
Imports C1.Win.C1Input

Partial Public Class EXForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Form-level scratch values shared by all four name lookups. NAMQ holds the typed name, TYPQ
    ''' the type code set by the caller ("I", "S", "APOD" or "CA"), and ADQ is read back after
    ''' FIpick returns. Because every lookup reuses them, a handler must set both inputs just before
    ''' calling FIpick and read ADQ straight after.
    ''' </summary>
    Dim NAMQ, TYPQ, ADQ As Object

    ''' <summary>
    ''' First link of the header chain. Tab moves from BC3 through BC4, DOPL and BLINS to INS. From
    ''' INS onward, Return advances instead.
    ''' </summary>
    Private Sub EX_BC3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_BC3.KeyDown
        If e.KeyCode = Keys.Tab Then
            EX_BC4.Focus()
        End If
    End Sub

    Private Sub EX_BC3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_BC3.TextChanged

    End Sub

    Private Sub EX_BC4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_BC4.KeyDown
        If e.KeyCode = Keys.Tab Then
            EX_DOPL.Focus()
        End If
    End Sub

    Private Sub EX_BC4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_BC4.TextChanged

    End Sub

    Private Sub EX_DOPL_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_DOPL.KeyDown
        If e.KeyCode = Keys.Tab Then
            EX_BLINS.Focus()
        End If
    End Sub

    Private Sub EX_DOPL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_DOPL.TextChanged

    End Sub

    Private Sub EX_BLINS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_BLINS.KeyDown
        If e.KeyCode = Keys.Tab Then
            EX_INS.Focus()
        End If
    End Sub

    Private Sub EX_BLINS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_BLINS.TextChanged

    End Sub

    ''' <summary>
    ''' Return moves to the address box. That also makes INS lose focus and fires EX_INS_LostFocus,
    ''' so the address is filled in as the caret arrives.
    ''' </summary>
    Private Sub EX_INS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_INS.KeyDown
        If e.KeyCode = Keys.Return Then
            EX_INSADD.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Looks up the address for the name in INS using type "I". NAMQ and TYPQ are set before FIpick
    ''' is called, and ADQ is copied only after it returns. Reordering these steps would copy a
    ''' value left over from an earlier lookup. This runs whenever INS loses focus, including by
    ''' mouse click, so a manual edit to INSADD is overwritten the next time INS is left.
    ''' </summary>
    Private Sub EX_INS_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles EX_INS.LostFocus
        NAMQ = EX_INS.Text
        TYPQ = "I"
        FIpick()
        EX_INSADD.Text = ADQ
    End Sub

    Private Sub EX_INS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_INS.TextChanged

    End Sub

    ''' <summary>
    ''' Tab leaves the address box for the policy section. That section advances on Return from
    ''' POLNO through PKMOD, LCVD, SHPV, RCACNO, RCACDT, RCACQ, MO, BR, DD, OG and LG to LB.
    ''' </summary>
    Private Sub EX_INSADD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_INSADD.KeyDown
        If e.KeyCode = Keys.Tab Then
            EX_POLNO.Focus()
        End If
    End Sub

    Private Sub EX_INSADD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_INSADD.TextChanged

    End Sub

    Private Sub EX_POLNO_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_POLNO.KeyDown
        If e.KeyCode = Keys.Return Then
            EX_PKMOD.Focus()
        End If
    End Sub

    Private Sub EX_POLNO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_POLNO.TextChanged

    End Sub

    Private Sub EX_PKMOD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_PKMOD.KeyDown
        If e.KeyCode = Keys.Return Then
            EX_LCVD.Focus()
        End If
    End Sub

    Private Sub EX_PKMOD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_PKMOD.TextChanged

    End Sub

    Private Sub EX_LCVD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_LCVD.KeyDown
        If e.KeyCode = Keys.Return Then
            EX_SHPV.Focus()
        End If
    End Sub

    Private Sub EX_LCVD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_LCVD.TextChanged

    End Sub

    Private Sub EX_SHPV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_SHPV.KeyDown
        If e.KeyCode = Keys.Return Then
            EX_RCACNO.Focus()
        End If

    End Sub

    Private Sub EX_SHPV_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_SHPV.TextChanged

    End Sub

    Private Sub EX_RCACNO_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_RCACNO.KeyDown
        If e.KeyCode = Keys.Return Then
            EX_RCACDT.Focus()
        End If
    End Sub

    Private Sub EX_RCACNO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_RCACNO.TextChanged

    End Sub

    Private Sub EX_RCACDT_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_RCACDT.KeyDown
        If e.KeyCode = Keys.Return Then
            EX_RCACQ.Focus()
        End If
    End Sub

    Private Sub EX_RCACDT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_RCACDT.TextChanged

    End Sub

    Private Sub EX_RCACQ_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_RCACQ.KeyDown
        If e.KeyCode = Keys.Return Then
            EX_MO.Focus()
        End If
    End Sub

    Private Sub EX_RCACQ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_RCACQ.TextChanged

    End Sub

    Private Sub EX_MO_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_MO.KeyDown
        If e.KeyCode = Keys.Return Then
            EX_BR.Focus()
        End If
    End Sub

    Private Sub EX_MO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_MO.TextChanged

    End Sub

    Private Sub EX_BR_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_BR.KeyDown
        If e.KeyCode = Keys.Return Then
            EX_DD.Focus()
        End If
    End Sub

    Private Sub EX_BR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_BR.TextChanged

    End Sub

    Private Sub EX_DD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_DD.KeyDown
        If e.KeyCode = Keys.Return Then
            EX_OG.Focus()
        End If
    End Sub

    Private Sub EX_DD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_DD.TextChanged

    End Sub

    Private Sub EX_OG_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_OG.KeyDown
        If e.KeyCode = Keys.Return Then
            EX_LG.Focus()
        End If
    End Sub

    Private Sub EX_OG_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_OG.TextChanged

    End Sub

    Private Sub EX_LG_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_LG.KeyDown
        If e.KeyCode = Keys.Return Then
            EX_LB.Focus()
        End If
    End Sub

    Private Sub EX_LG_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_LG.TextChanged

    End Sub

    ''' <summary>
    ''' Last field of this chain. Return switches the docking tab to page index 2 (zero-based, so
    ''' the third page) and then focuses IGRID.
    ''' </summary>
    Private Sub EX_LB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_LB.KeyDown
        If e.KeyCode = Keys.Return Then
            ' The page is selected before Focus is called. WinForms does not give focus to a
            ' control that is not visible, so this order matters if IGRID sits on that page.
            C1DockingTab1.SelectedIndex = 2
            IGRID.Focus()
        End If
    End Sub

    Private Sub EX_LB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_LB.TextChanged

    End Sub

    ''' <summary>
    ''' Start of the parties chain. SHIPL, NOAPOD and NOCA each advance to their address box on
    ''' Return, and each address box advances on Tab, ending at CIGRID.
    ''' </summary>
    Private Sub EX_SHIPL_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_SHIPL.KeyDown
        If e.KeyCode = Keys.Return Then
            EX_SHIPLADD.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same lookup pattern as EX_INS_LostFocus, with type code "S"; the result goes to SHIPLADD.
    ''' </summary>
    Private Sub EX_SHIPL_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles EX_SHIPL.LostFocus
        NAMQ = EX_SHIPL.Text
        TYPQ = "S"
        FIpick()
        EX_SHIPLADD.Text = ADQ

    End Sub

    Private Sub EX_SHIPL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_SHIPL.TextChanged

    End Sub

    Private Sub EX_SHIPLADD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_SHIPLADD.KeyDown
        If e.KeyCode = Keys.Tab Then
            EX_NOAPOD.Focus()
        End If

    End Sub

    Private Sub EX_SHIPLADD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_SHIPLADD.TextChanged

    End Sub

    ''' <summary>
    ''' Return moves to NOAPODADD. This fires EX_NOAPOD_LostFocus first, so the address is already
    ''' filled when the box gets focus.
    ''' </summary>
    Private Sub EX_NOAPOD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_NOAPOD.KeyDown
        If e.KeyCode = Keys.Return Then
            EX_NOAPODADD.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Same lookup with type code "APOD", filling NOAPODADD.
    ''' </summary>
    Private Sub EX_NOAPOD_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles EX_NOAPOD.LostFocus
        NAMQ = EX_NOAPOD.Text
        TYPQ = "APOD"
        FIpick()
        EX_NOAPODADD.Text = ADQ
    End Sub

    Private Sub EX_NOAPOD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_NOAPOD.TextChanged

    End Sub

    Private Sub EX_NOAPODADD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_NOAPODADD.KeyDown
        If e.KeyCode = Keys.Tab Then
            EX_NOCA.Focus()
        End If

    End Sub

    Private Sub EX_NOAPODADD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_NOAPODADD.TextChanged

    End Sub

    Private Sub EX_NOCA_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_NOCA.KeyDown
        If e.KeyCode = Keys.Return Then
            EX_NOCAADD.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same lookup with type code "CA", filling NOCAADD.
    ''' </summary>
    Private Sub EX_NOCA_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles EX_NOCA.LostFocus
        NAMQ = EX_NOCA.Text
        TYPQ = "CA"
        FIpick()
        EX_NOCAADD.Text = ADQ
    End Sub

    Private Sub EX_NOCA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_NOCA.TextChanged

    End Sub

    ''' <summary>
    ''' Tab from the last address box leaves the text inputs for the CIGRID grid.
    ''' </summary>
    Private Sub EX_NOCAADD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_NOCAADD.KeyDown
        If e.KeyCode = Keys.Tab Then
            CIGRID.Focus()
        End If
    End Sub

    Private Sub EX_NOCAADD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_NOCAADD.TextChanged

    End Sub

    ''' <summary>
    ''' Start of the shipment chain. It advances on Return through PCBY, VLNO, POD, COOG, PORBP,
    ''' POLD, FDEST, COFD, BLNO, BLDT, GRFN and SBNO to CSNO, and ends at COTYPE.
    ''' </summary>
    Private Sub EX_PCBY_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_PCBY.KeyDown
        If e.KeyCode = Keys.Return Then
            EX_VLNO.Focus()
        End If
    End Sub

    Private Sub EX_PCBY_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_PCBY.TextChanged

    End Sub

    Private Sub EX_VLNO_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_VLNO.KeyDown
        If e.KeyCode = Keys.Return Then
            EX_POD.Focus()
        End If
    End Sub

    Private Sub EX_VLNO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_VLNO.TextChanged

    End Sub

    Private Sub EX_POD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_POD.KeyDown
        If e.KeyCode = Keys.Return Then
            EX_COOG.Focus()
        End If

    End Sub

    Private Sub EX_POD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_POD.TextChanged

    End Sub

    Private Sub EX_COOG_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_COOG.KeyDown
        If e.KeyCode = Keys.Return Then
            EX_PORBP.Focus()
        End If

    End Sub

    Private Sub EX_COOG_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_COOG.TextChanged

    End Sub

    Private Sub EX_PORBP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_PORBP.KeyDown
        If e.KeyCode = Keys.Return Then
            EX_POLD.Focus()
        End If

    End Sub

    Private Sub EX_PORBP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_PORBP.TextChanged

    End Sub

    Private Sub EX_POLD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_POLD.KeyDown
        If e.KeyCode = Keys.Return Then
            EX_FDEST.Focus()
        End If

    End Sub

    Private Sub EX_POLD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_POLD.TextChanged

    End Sub

    Private Sub EX_FDEST_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_FDEST.KeyDown
        If e.KeyCode = Keys.Return Then
            EX_COFD.Focus()
        End If

    End Sub

    Private Sub EX_FDEST_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_FDEST.TextChanged

    End Sub

    Private Sub EX_COFD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_COFD.KeyDown
        If e.KeyCode = Keys.Return Then
            EX_BLNO.Focus()
        End If
    End Sub

    Private Sub EX_COFD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_COFD.TextChanged

    End Sub

    ''' <summary>
    ''' BLNO hands off to BLDT, whose handler at the end of this class continues to GRFN.
    ''' </summary>
    Private Sub EX_BLNO_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_BLNO.KeyDown
        If e.KeyCode = Keys.Return Then
            EX_BLDT.Focus()
        End If

    End Sub

    Private Sub EX_BLNO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_BLNO.TextChanged

    End Sub

    Private Sub EX_GRFN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_GRFN.KeyDown
        If e.KeyCode = Keys.Return Then
            EX_SBNO.Focus()
        End If
    End Sub

    Private Sub EX_GRFN_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_GRFN.TextChanged

    End Sub

    Private Sub EX_SBNO_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_SBNO.KeyDown
        If e.KeyCode = Keys.Return Then
            EX_CSNO.Focus()
        End If
    End Sub

    Private Sub EX_SBNO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_SBNO.TextChanged

    End Sub

    ''' <summary>
    ''' Return here ends the chain at COTYPE. Its text decides the LESSFI case in the invoice total
    ''' below.
    ''' </summary>
    Private Sub EX_CSNO_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_CSNO.KeyDown
        If e.KeyCode = Keys.Return Then
            EX_COTYPE.Focus()
        End If

    End Sub

    Private Sub EX_CSNO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_CSNO.TextChanged

    End Sub

    ''' <summary>
    ''' Computes FARS as FAD times FCR when the rate field is left, not on each keystroke. For
    ''' example, FAD 100 and FCR 82.5 give 8250. Changing FAD alone does not refresh FARS in this
    ''' class.
    ''' </summary>
    Private Sub EX_FCR_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles EX_FCR.LostFocus
        EX_FARS.Value = EX_FAD.Value * EX_FCR.Value
    End Sub

    Private Sub EX_FCR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_FCR.TextChanged

    End Sub

    ''' <summary>
    ''' Recomputes the net invoice amount TINVAMT. The same two statements appear in the LOTHAMT and
    ''' TOTAMT handlers, so editing any of the three inputs refreshes the total. A change to the
    ''' formula must be copied to all three.
    ''' </summary>
    Private Sub EX_LADV_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_LADV.TextChanged
        ' With On Error Resume Next, a failing statement is skipped and the next one runs. If an
        ' operand cannot be subtracted, TINVAMT keeps its previous value and the LESSFI check
        ' still runs.
        On Error Resume Next
        EX_TINVAMT.Value = EX_TOTAMT.Value - EX_LADV.Value - EX_LOTHAMT.Value
        ' Base case: TOTAMT 1000, LADV 50 and LOTHAMT 20 give 930. When COTYPE reads exactly
        ' "LESSFI", FAD and INSAMT are also taken off, so FAD 100 and INSAMT 10 give 820. In that
        ' case the first assignment is simply overwritten.
        If EX_COTYPE.Text = "LESSFI" Then
            EX_TINVAMT.Value = EX_TOTAMT.Value - EX_LADV.Value - EX_LOTHAMT.Value - (EX_FAD.Value + EX_INSAMT.Value)
        End If

    End Sub

    ''' <summary>
    ''' Same formula as EX_LADV_TextChanged, triggered by edits to the other deduction.
    ''' </summary>
    Private Sub EX_LOTHAMT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_LOTHAMT.TextChanged
        On Error Resume Next
        EX_TINVAMT.Value = EX_TOTAMT.Value - EX_LADV.Value - EX_LOTHAMT.Value
        If EX_COTYPE.Text = "LESSFI" Then
            EX_TINVAMT.Value = EX_TOTAMT.Value - EX_LADV.Value - EX_LOTHAMT.Value - (EX_FAD.Value + EX_INSAMT.Value)
        End If

    End Sub

    ''' <summary>
    ''' Same formula again, triggered by edits to the gross amount.
    ''' </summary>
    Private Sub EX_TOTAMT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_TOTAMT.TextChanged
        On Error Resume Next
        EX_TINVAMT.Value = EX_TOTAMT.Value - EX_LADV.Value - EX_LOTHAMT.Value
        If EX_COTYPE.Text = "LESSFI" Then
            EX_TINVAMT.Value = EX_TOTAMT.Value - EX_LADV.Value - EX_LOTHAMT.Value - (EX_FAD.Value + EX_INSAMT.Value)
        End If
    End Sub

    ''' <summary>
    ''' Derives the insurance amount as a percentage of the current net invoice amount. It is
    ''' refreshed only when INSR's text changes, so it reflects TINVAMT as it stood at that moment.
    ''' </summary>
    Private Sub EX_INSR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EX_INSR.TextChanged
        On Error Resume Next
        ' INSR is a percent: TINVAMT 930 with INSR 0.5 gives 4.65. Math.Round to two places uses
        ' its default midpoint rule, which rounds halves to the even digit. In the LESSFI case
        ' TINVAMT itself subtracts INSAMT, so the two values depend on each other and the order of
        ' edits affects the result.
        EX_INSAMT.Value = Math.Round(EX_TINVAMT.Value * EX_INSR.Value / 100, 2)
    End Sub

    ''' <summary>
    ''' Return in BLDT moves to GRFN, continuing the shipment chain toward SBNO and CSNO.
    ''' </summary>
    Private Sub EX_BLDT_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EX_BLDT.KeyDown
        If e.KeyCode = Keys.Return Then
            EX_GRFN.Focus()
        End If

    End Sub
End Class
