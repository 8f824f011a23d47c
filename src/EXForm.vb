<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EXForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents, so handlers in this class can attach to these controls' events through
    ''' Handles clauses, and Friend lets other code in the same assembly reach them.
    ''' </summary>
    Friend WithEvents Label71 As System.Windows.Forms.Label
    ''' <summary>
    ''' Numeric edit controls hold number values rather than free text.
    ''' </summary>
    Friend WithEvents EX_LADV As C1.Win.C1Input.C1NumericEdit
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents EX_TOTAMT As C1.Win.C1Input.C1NumericEdit
    Friend WithEvents Label74 As System.Windows.Forms.Label
    ''' <summary>
    ''' A C1Combo offers a drop-down list of choices.
    ''' </summary>
    Friend WithEvents EX_PINO As C1.Win.C1List.C1Combo
    Friend WithEvents C1Button2 As C1.Win.C1Input.C1Button
    Friend WithEvents C1Button1 As C1.Win.C1Input.C1Button
    ''' <summary>
    ''' Each of these four date-edit controls holds its own date value.
    ''' </summary>
    Friend WithEvents XRCVD As C1.Win.C1Input.C1DateEdit
    Friend WithEvents BRCVD As C1.Win.C1Input.C1DateEdit
    Friend WithEvents LRCVD As C1.Win.C1Input.C1DateEdit
    Friend WithEvents SRCVD As C1.Win.C1Input.C1DateEdit
    Friend WithEvents C1SizerLight1 As C1.Win.C1Sizer.C1SizerLight
    Friend WithEvents C1DockingTabPage6 As C1.Win.C1Command.C1DockingTabPage
    ''' <summary>
    ''' A C1TrueDBGrid shows data in rows and columns.
    ''' </summary>
    Friend WithEvents BTDG As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents ifr As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label75 As System.Windows.Forms.Label

End Class
