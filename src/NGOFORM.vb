' Partial form class holding designer-managed ComponentOne controls: docking tabs and pages, a
' light sizer, and labels each declared next to a text box or date editor. New calls
' InitializeComponent before anything else, and Dispose frees the component container before the
' base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NGOFORM
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when no container was created, and on the finalizer path
            ' (disposing False) managed objects are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Being in Finally, the base form is disposed even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in this partial class bind to these controls' events.
    ''' </summary>
    Friend WithEvents C1DockingTabPage2 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents C1DockingTab2 As C1.Win.C1Command.C1DockingTab
    Friend WithEvents C1SizerLight1 As C1.Win.C1Sizer.C1SizerLight
    Friend WithEvents C1DockingTabPage8 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents C1Label60 As C1.Win.C1Input.C1Label
    Friend WithEvents fax As C1.Win.C1Input.C1TextBox
    Friend WithEvents C1Label58 As C1.Win.C1Input.C1Label
    Friend WithEvents phn As C1.Win.C1Input.C1TextBox
    Friend WithEvents C1Label57 As C1.Win.C1Input.C1Label
    Friend WithEvents ads As C1.Win.C1Input.C1TextBox
    Friend WithEvents C1Label55 As C1.Win.C1Input.C1Label
    Friend WithEvents dsg As C1.Win.C1Input.C1TextBox
    Friend WithEvents C1Label54 As C1.Win.C1Input.C1Label
    Friend WithEvents nam As C1.Win.C1Input.C1TextBox
    Friend WithEvents C1Label52 As C1.Win.C1Input.C1Label
    Friend WithEvents brcd As C1.Win.C1Input.C1DateEdit
    Friend WithEvents C1Label53 As C1.Win.C1Input.C1Label
    Friend WithEvents plc As C1.Win.C1Input.C1TextBox

    ''' <summary>
    ''' Both fields start at 0.
    ''' </summary>
    Dim comrate, XY As Double

End Class
