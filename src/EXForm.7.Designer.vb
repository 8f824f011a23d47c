Partial Class EXForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents EX_SHPV As C1.Win.C1Input.C1DateEdit
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents EX_LCVD As C1.Win.C1Input.C1DateEdit
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents C1DockingTab2 As C1.Win.C1Command.C1DockingTab
    Friend WithEvents C1DockingTabPage3 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents EX_RCACQ As C1.Win.C1Input.C1NumericEdit
    Friend WithEvents EX_RCACNO As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents EX_RCACDT As C1.Win.C1Input.C1DateEdit
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents EX_PKMOD As C1.Win.C1List.C1Combo
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents EX_LB As C1.Win.C1Input.C1NumericEdit
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents EX_LG As C1.Win.C1Input.C1NumericEdit
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents EX_OG As C1.Win.C1Input.C1NumericEdit
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents EX_DD As C1.Win.C1Input.C1NumericEdit
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents EX_BR As C1.Win.C1Input.C1NumericEdit
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents EX_MO As C1.Win.C1Input.C1NumericEdit
    Friend WithEvents C1DockingTabPage4 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents IGRID As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents EX_NOCAADD As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents EX_NOCA As C1.Win.C1List.C1Combo
    Friend WithEvents EX_NOAPODADD As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents EX_NOAPOD As C1.Win.C1List.C1Combo
    Friend WithEvents EX_SHIPLADD As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents EX_SHIPL As C1.Win.C1List.C1Combo
    Friend WithEvents CIGRID As C1.Win.C1TrueDBGrid.C1TrueDBGrid
End Class
