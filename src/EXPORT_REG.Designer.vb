<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EXPORT_REG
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EXPORT_REG))
        Me.OGRID = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.MergeCellToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DragDropReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColumnMovementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FilterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SortingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExcelExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.DF_F = New C1.Win.C1Input.C1DateEdit()
        Me.exeu = New C1.Win.C1Input.C1Button()
        Me.de = New C1.Win.C1Input.C1DateEdit()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.df = New C1.Win.C1Input.C1DateEdit()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.DF_TT = New C1.Win.C1Input.C1DateEdit()
        Me.C1SizerLight1 = New C1.Win.C1Sizer.C1SizerLight(Me.components)
        Me.C1Button1 = New C1.Win.C1Input.C1Button()
        Me.C1Button2 = New C1.Win.C1Input.C1Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        CType(Me.OGRID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DF_F, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.exeu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.de, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.df, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DF_TT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1SizerLight1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Button1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Button2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OGRID
        '
        Me.OGRID.AllowColMove = False
        Me.OGRID.AllowFilter = False
        Me.OGRID.AllowHorizontalSplit = True
        Me.OGRID.AllowSort = False
        Me.OGRID.AllowUpdate = False
        Me.OGRID.AllowVerticalSplit = True
        Me.OGRID.CaptionHeight = 17
        Me.OGRID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OGRID.GroupByCaption = "Drag a column header here to group by that column"
        Me.OGRID.Images.Add(CType(resources.GetObject("OGRID.Images"), System.Drawing.Image))
        Me.OGRID.Location = New System.Drawing.Point(10, 95)
        Me.OGRID.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder
        Me.OGRID.Name = "OGRID"
        Me.OGRID.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.OGRID.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.OGRID.PreviewInfo.ZoomFactor = 75.0R
        Me.OGRID.PrintInfo.MeasurementDevice = C1.Win.C1TrueDBGrid.PrintInfo.MeasurementDeviceEnum.Screen
        Me.OGRID.PrintInfo.MeasurementPrinterName = Nothing
        Me.OGRID.PrintInfo.RepeatGridHeader = True
        Me.OGRID.RowHeight = 15
        Me.OGRID.Size = New System.Drawing.Size(1224, 603)
        Me.OGRID.SpringMode = True
        Me.OGRID.TabIndex = 332
        Me.OGRID.Text = "C1TrueDBGrid1"
        Me.OGRID.UseCompatibleTextRendering = False
        Me.OGRID.VisualStyle = C1.Win.C1TrueDBGrid.VisualStyle.Office2010Blue
        Me.OGRID.PropBag = resources.GetString("OGRID.PropBag")
        '
        'MergeCellToolStripMenuItem
        '
        Me.MergeCellToolStripMenuItem.Name = "MergeCellToolStripMenuItem"
        Me.MergeCellToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.MergeCellToolStripMenuItem.Text = "Merge Cell"
        '
        'DragDropReportToolStripMenuItem
        '
        Me.DragDropReportToolStripMenuItem.Name = "DragDropReportToolStripMenuItem"
        Me.DragDropReportToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.DragDropReportToolStripMenuItem.Text = "Drag Drop Report"
        '
        'ColumnMovementToolStripMenuItem
        '
        Me.ColumnMovementToolStripMenuItem.CheckOnClick = True
        Me.ColumnMovementToolStripMenuItem.Name = "ColumnMovementToolStripMenuItem"
        Me.ColumnMovementToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.ColumnMovementToolStripMenuItem.Text = "Column Movement"
        '
        'SplitingToolStripMenuItem
        '
        Me.SplitingToolStripMenuItem.CheckOnClick = True
        Me.SplitingToolStripMenuItem.Name = "SplitingToolStripMenuItem"
        Me.SplitingToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.SplitingToolStripMenuItem.Text = "Spliting"
        '
        'FilterToolStripMenuItem
        '
        Me.FilterToolStripMenuItem.CheckOnClick = True
        Me.FilterToolStripMenuItem.Name = "FilterToolStripMenuItem"
        Me.FilterToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.FilterToolStripMenuItem.Text = "Filter"
        '
        'SortingToolStripMenuItem
        '
        Me.SortingToolStripMenuItem.CheckOnClick = True
        Me.SortingToolStripMenuItem.Name = "SortingToolStripMenuItem"
        Me.SortingToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.SortingToolStripMenuItem.Text = "Sorting"
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SortingToolStripMenuItem, Me.FilterToolStripMenuItem, Me.ToolStripMenuItem1, Me.SplitingToolStripMenuItem, Me.ColumnMovementToolStripMenuItem, Me.DragDropReportToolStripMenuItem, Me.MergeCellToolStripMenuItem, Me.ToolStripMenuItem2, Me.ExcelExportToolStripMenuItem})
        Me.ToolStripSplitButton1.Image = My.Resources.Color_balance
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(125, 36)
        Me.ToolStripSplitButton1.Text = "Other Option"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(178, 22)
        Me.ToolStripMenuItem1.Text = "Filter Condiational"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(175, 6)
        '
        'ExcelExportToolStripMenuItem
        '
        Me.ExcelExportToolStripMenuItem.Name = "ExcelExportToolStripMenuItem"
        Me.ExcelExportToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.ExcelExportToolStripMenuItem.Text = "Excel Export"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = My.Resources.Writing_pencil
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(101, 36)
        Me.ToolStripButton3.Text = "Font Apply"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = My.Resources.FONTS3
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(107, 36)
        Me.ToolStripButton2.Text = "Font Option"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = My.Resources.Print
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(98, 36)
        Me.ToolStripButton1.Text = "Print/View"
        '
        'DF_F
        '
        Me.DF_F.Calendar.DayNameLength = 1
        Me.DF_F.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.DF_F.Location = New System.Drawing.Point(92, 720)
        Me.DF_F.Name = "DF_F"
        Me.DF_F.Size = New System.Drawing.Size(200, 18)
        Me.DF_F.TabIndex = 338
        Me.DF_F.Tag = Nothing
        Me.DF_F.Visible = False
        '
        'exeu
        '
        Me.exeu.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exeu.Location = New System.Drawing.Point(322, 37)
        Me.exeu.Name = "exeu"
        Me.exeu.Size = New System.Drawing.Size(146, 52)
        Me.exeu.TabIndex = 337
        Me.exeu.Text = "&Execute"
        Me.exeu.UseVisualStyleBackColor = True
        '
        'de
        '
        Me.de.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.de.Calendar.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.de.Calendar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.de.Calendar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.de.CustomFormat = "dd/MM/yyyy"
        Me.de.DisplayFormat.CustomFormat = "dd/MM/yyyy"
        Me.de.DisplayFormat.EmptyAsNull = False
        Me.de.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.de.DisplayFormat.Inherit = CType(200, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.de.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.de.EditFormat.Inherit = CType(220, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.de.EmptyAsNull = True
        Me.de.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.de.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.de.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.de.Location = New System.Drawing.Point(158, 62)
        Me.de.Name = "de"
        Me.de.Size = New System.Drawing.Size(140, 27)
        Me.de.TabIndex = 334
        Me.de.Tag = Nothing
        Me.de.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.DropDown
        Me.de.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.de.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 45)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 14)
        Me.Label6.TabIndex = 335
        Me.Label6.Text = "From"
        '
        'df
        '
        Me.df.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.df.Calendar.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.df.Calendar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.df.Calendar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.df.CustomFormat = "dd/MM/yyyy"
        Me.df.DisplayFormat.CustomFormat = "dd/MM/yyyy"
        Me.df.DisplayFormat.EmptyAsNull = False
        Me.df.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.df.DisplayFormat.Inherit = CType(200, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.df.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.df.EditFormat.Inherit = CType(220, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.df.EmptyAsNull = True
        Me.df.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.df.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.df.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.df.Location = New System.Drawing.Point(12, 62)
        Me.df.Name = "df"
        Me.df.Size = New System.Drawing.Size(140, 27)
        Me.df.TabIndex = 333
        Me.df.Tag = Nothing
        Me.df.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.DropDown
        Me.df.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.df.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(158, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(18, 14)
        Me.Label1.TabIndex = 336
        Me.Label1.Text = "To"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripSplitButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1246, 39)
        Me.ToolStrip1.TabIndex = 331
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'DF_TT
        '
        Me.DF_TT.Calendar.DayNameLength = 1
        Me.DF_TT.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.DF_TT.Location = New System.Drawing.Point(298, 720)
        Me.DF_TT.Name = "DF_TT"
        Me.DF_TT.Size = New System.Drawing.Size(200, 18)
        Me.DF_TT.TabIndex = 339
        Me.DF_TT.Tag = Nothing
        Me.DF_TT.Visible = False
        '
        'C1Button1
        '
        Me.C1Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Button1.Location = New System.Drawing.Point(484, 45)
        Me.C1Button1.Name = "C1Button1"
        Me.C1Button1.Size = New System.Drawing.Size(146, 44)
        Me.C1Button1.TabIndex = 340
        Me.C1Button1.Text = "Save Style"
        Me.C1Button1.UseVisualStyleBackColor = True
        '
        'C1Button2
        '
        Me.C1Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Button2.Location = New System.Drawing.Point(636, 45)
        Me.C1Button2.Name = "C1Button2"
        Me.C1Button2.Size = New System.Drawing.Size(146, 44)
        Me.C1Button2.TabIndex = 341
        Me.C1Button2.Text = "Load Style"
        Me.C1Button2.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'C1SizerLight1
        '
        Me.C1SizerLight1.SetAutoResize(Me, True)
        '
        'EXPORT_REG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1246, 725)
        Me.Controls.Add(Me.C1Button2)
        Me.Controls.Add(Me.C1Button1)
        Me.Controls.Add(Me.DF_F)
        Me.Controls.Add(Me.exeu)
        Me.Controls.Add(Me.de)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.df)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.DF_TT)
        Me.Controls.Add(Me.OGRID)
        Me.Name = "EXPORT_REG"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EXPORT REGISTER"
        Me.TopMost = True
        CType(Me.OGRID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DF_F, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.exeu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.de, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.df, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.DF_TT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1SizerLight1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Button1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Button2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OGRID As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents MergeCellToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DragDropReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColumnMovementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FilterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SortingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents DF_F As C1.Win.C1Input.C1DateEdit
    Friend WithEvents exeu As C1.Win.C1Input.C1Button
    Friend WithEvents de As C1.Win.C1Input.C1DateEdit
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents df As C1.Win.C1Input.C1DateEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents DF_TT As C1.Win.C1Input.C1DateEdit
    Friend WithEvents C1SizerLight1 As C1.Win.C1Sizer.C1SizerLight
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents C1Button1 As C1.Win.C1Input.C1Button
    Friend WithEvents C1Button2 As C1.Win.C1Input.C1Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExcelExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
