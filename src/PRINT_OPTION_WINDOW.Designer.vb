<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PRINT_OPTION_WINDOW
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton
        Me.SortingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FilterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SplitingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ColumnMovementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DragDropToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripSplitButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(717, 39)
        Me.ToolStrip1.TabIndex = 305
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = My.Resources.Resources.PRINT7
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(98, 36)
        Me.ToolStripButton1.Text = "Print/View"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = My.Resources.Resources.FONTS3
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(107, 36)
        Me.ToolStripButton2.Text = "Font Option"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = My.Resources.Resources.BE_PAINT
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(101, 36)
        Me.ToolStripButton3.Text = "Font Apply"
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SortingToolStripMenuItem, Me.FilterToolStripMenuItem, Me.SplitingToolStripMenuItem, Me.ColumnMovementToolStripMenuItem, Me.DragDropToolStripMenuItem})
        Me.ToolStripSplitButton1.Image = My.Resources.Resources.MENU
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(125, 36)
        Me.ToolStripSplitButton1.Text = "Other Option"
        '
        'SortingToolStripMenuItem
        '
        Me.SortingToolStripMenuItem.CheckOnClick = True
        Me.SortingToolStripMenuItem.Name = "SortingToolStripMenuItem"
        Me.SortingToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.SortingToolStripMenuItem.Text = "Sorting"
        '
        'FilterToolStripMenuItem
        '
        Me.FilterToolStripMenuItem.CheckOnClick = True
        Me.FilterToolStripMenuItem.Name = "FilterToolStripMenuItem"
        Me.FilterToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.FilterToolStripMenuItem.Text = "Filter"
        '
        'SplitingToolStripMenuItem
        '
        Me.SplitingToolStripMenuItem.CheckOnClick = True
        Me.SplitingToolStripMenuItem.Name = "SplitingToolStripMenuItem"
        Me.SplitingToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.SplitingToolStripMenuItem.Text = "Spliting"
        '
        'ColumnMovementToolStripMenuItem
        '
        Me.ColumnMovementToolStripMenuItem.CheckOnClick = True
        Me.ColumnMovementToolStripMenuItem.Name = "ColumnMovementToolStripMenuItem"
        Me.ColumnMovementToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.ColumnMovementToolStripMenuItem.Text = "Column Movement"
        '
        'DragDropToolStripMenuItem
        '
        Me.DragDropToolStripMenuItem.CheckOnClick = True
        Me.DragDropToolStripMenuItem.Name = "DragDropToolStripMenuItem"
        Me.DragDropToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.DragDropToolStripMenuItem.Text = "Drag Drop"
        '
        'PRINT_OPTION_WINDOW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(717, 430)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "PRINT_OPTION_WINDOW"
        Me.Text = "PRINT_OPTION_WINDOW"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents SortingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FilterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColumnMovementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DragDropToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
End Class
