Partial Class EXForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents EX_AGNT As C1.Win.C1List.C1Combo
    Friend WithEvents EX_LCABADD As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents EX_LCAB As C1.Win.C1List.C1Combo
    Friend WithEvents EX_LCOBADD As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents EX_LCOB As C1.Win.C1List.C1Combo
    Friend WithEvents EX_NOT2ADD As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents EX_NOT2 As C1.Win.C1List.C1Combo
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents EX_LCW As C1.Win.C1List.C1Combo
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents EX_SHIPM As C1.Win.C1List.C1Combo
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents EX_CUR As C1.Win.C1List.C1Combo
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents EX_AGNTCOM As C1.Win.C1Input.C1NumericEdit
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents EX_LCAMT As C1.Win.C1Input.C1NumericEdit
    Friend WithEvents EX_DOPL As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents EX_BC4 As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents EX_BC3 As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents EX_BC2 As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents EX_BC1 As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents EX_POLNO As C1.Win.C1List.C1Combo
    Friend WithEvents EX_INSADD As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents EX_INS As C1.Win.C1List.C1Combo
    Friend WithEvents EX_BLINS As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
End Class
