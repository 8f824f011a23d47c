Partial Class NGOFORM
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        C1Label10.BorderStyle = System.Windows.Forms.BorderStyle.None
        C1Label10.Location = New System.Drawing.Point(9, 85)
        C1Label10.Name = "C1Label10"
        C1Label10.Size = New System.Drawing.Size(44, 13)
        C1Label10.TabIndex = 97
        C1Label10.Tag = Nothing
        C1Label10.Text = "Claimed"
        C1Label10.TextDetached = True
        C1Label10.VisualStyle = C1.Win.C1Input.VisualStyle.System
        C1Label12.AutoSize = True
        C1Label12.BorderStyle = System.Windows.Forms.BorderStyle.None
        C1Label12.Location = New System.Drawing.Point(9, 62)
        C1Label12.Name = "C1Label12"
        C1Label12.Size = New System.Drawing.Size(43, 13)
        C1Label12.TabIndex = 96
        C1Label12.Tag = Nothing
        C1Label12.Text = "Amount"
        C1Label12.TextDetached = True
        C1Label12.VisualStyle = C1.Win.C1Input.VisualStyle.System
        depba.AcceptsTab = True
        depba.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        depba.Calculator.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        depba.Calculator.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        depba.Calculator.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        depba.CustomFormat = "#######0.00"
        depba.DataType = GetType(Double)
        depba.DisplayFormat.CustomFormat = "#######0.00"
        depba.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        depba.DisplayFormat.Inherit = CType(208, C1.Win.C1Input.FormatInfoInheritFlags)
        depba.DisplayFormat.NullText = "0.00"
        depba.EditFormat.CustomFormat = "#######0.00"
        depba.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        depba.EditFormat.Inherit = CType(80, C1.Win.C1Input.FormatInfoInheritFlags)
        depba.EditFormat.NullText = "0.00"
        depba.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        depba.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        depba.ImagePadding = New System.Windows.Forms.Padding(0)
        depba.Location = New System.Drawing.Point(105, 62)
        depba.Name = "depba"
        depba.ShowFocusRectangle = True
        depba.Size = New System.Drawing.Size(120, 20)
        depba.TabIndex = 95
        depba.Tag = Nothing
        depba.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        depba.Value = 0.0R
        depba.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        depba.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        depba.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        C1Label13.AutoSize = True
        C1Label13.BorderStyle = System.Windows.Forms.BorderStyle.None
        C1Label13.Location = New System.Drawing.Point(9, 40)
        C1Label13.Name = "C1Label13"
        C1Label13.Size = New System.Drawing.Size(71, 13)
        C1Label13.TabIndex = 91
        C1Label13.Tag = Nothing
        C1Label13.Text = "Licence Date"
        C1Label13.TextDetached = True
        C1Label13.VisualStyle = C1.Win.C1Input.VisualStyle.System
        depbd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        depbd.Calendar.Font = New System.Drawing.Font("Tahoma", 8.0!)
        depbd.Calendar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        depbd.Calendar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        depbd.CustomFormat = "dd/MM/yyyy"
        depbd.DisplayFormat.EmptyAsNull = True
        depbd.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        depbd.DisplayFormat.Inherit = CType(204, C1.Win.C1Input.FormatInfoInheritFlags)
        depbd.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        depbd.EditFormat.Inherit = CType(220, C1.Win.C1Input.FormatInfoInheritFlags)
        depbd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        depbd.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        depbd.ImagePadding = New System.Windows.Forms.Padding(0)
        depbd.Location = New System.Drawing.Point(105, 40)
        depbd.Name = "depbd"
        depbd.Size = New System.Drawing.Size(120, 20)
        depbd.TabIndex = 90
        depbd.Tag = Nothing
        depbd.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        depbd.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        depbd.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        C1Label14.AutoSize = True
        C1Label14.BorderStyle = System.Windows.Forms.BorderStyle.None
        C1Label14.Location = New System.Drawing.Point(9, 12)
        C1Label14.Name = "C1Label14"
        C1Label14.Size = New System.Drawing.Size(65, 13)
        C1Label14.TabIndex = 75
        C1Label14.Tag = Nothing
        C1Label14.Text = "Licence No."
        C1Label14.TextDetached = True
        C1Label14.VisualStyle = C1.Win.C1Input.VisualStyle.System
        depbln.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        depbln.Location = New System.Drawing.Point(105, 12)
        depbln.Multiline = True
        depbln.Name = "depbln"
        depbln.Size = New System.Drawing.Size(168, 26)
        depbln.TabIndex = 74
        depbln.Tag = Nothing
        depbln.TextDetached = True
        depbln.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        depbln.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        C1DockingTabPage3.Controls.Add(depbclm)
        C1DockingTabPage3.Controls.Add(C1Label10)
        C1DockingTabPage3.Controls.Add(C1Label12)
        C1DockingTabPage3.Controls.Add(depba)
        C1DockingTabPage3.Controls.Add(C1Label13)
        C1DockingTabPage3.Controls.Add(depbd)
        C1DockingTabPage3.Controls.Add(C1Label14)
        C1DockingTabPage3.Controls.Add(depbln)
        C1DockingTabPage3.Location = New System.Drawing.Point(2, 25)
        C1DockingTabPage3.Name = "C1DockingTabPage3"
        C1DockingTabPage3.Size = New System.Drawing.Size(303, 109)
        C1DockingTabPage3.TabIndex = 0
        C1DockingTabPage3.Text = "DEPB"
        C1DockingTab3.Controls.Add(Me.C1DockingTabPage3)
        C1DockingTab3.Location = New System.Drawing.Point(354, 12)
        C1DockingTab3.Name = "C1DockingTab3"
        C1DockingTab3.Size = New System.Drawing.Size(309, 138)
        C1DockingTab3.TabIndex = 128
        C1DockingTab3.TabsSpacing = 0
        C1DockingTab3.TabStyle = CType(1, C1.Win.C1Command.TabStyleEnum)
        C1DockingTab3.VisualStyle = CType(13, C1.Win.C1Command.VisualStyle)
        C1DockingTab3.VisualStyleBase = CType(13, C1.Win.C1Command.VisualStyle)
        C1Label16.AutoSize = True
        C1Label16.BorderStyle = System.Windows.Forms.BorderStyle.None
        C1Label16.Location = New System.Drawing.Point(9, 96)
        C1Label16.Name = "C1Label16"
        C1Label16.Size = New System.Drawing.Size(73, 13)
        C1Label16.TabIndex = 105
        C1Label16.Tag = Nothing
        C1Label16.Text = "Amount in Rs."
        C1Label16.TextDetached = True
        C1Label16.VisualStyle = C1.Win.C1Input.VisualStyle.System
        CAIR.AcceptsTab = True
        CAIR.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CAIR.BorderColor = System.Drawing.SystemColors.WindowFrame
        CAIR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        CAIR.CustomFormat = "#######0.00"
        CAIR.DataType = GetType(Double)
        CAIR.DisplayFormat.CustomFormat = "#######0.00"
        CAIR.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CAIR.DisplayFormat.Inherit = CType(208, C1.Win.C1Input.FormatInfoInheritFlags)
        CAIR.DisplayFormat.NullText = "0.00"
        CAIR.EditFormat.CustomFormat = "#######0.00"
        CAIR.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CAIR.EditFormat.Inherit = CType(80, C1.Win.C1Input.FormatInfoInheritFlags)
        CAIR.EditFormat.NullText = "0.00"
        CAIR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CAIR.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CAIR.ImagePadding = New System.Windows.Forms.Padding(0)
        CAIR.Location = New System.Drawing.Point(139, 96)
        CAIR.Name = "CAIR"
        CAIR.ReadOnly = True
        CAIR.ShowFocusRectangle = True
        CAIR.Size = New System.Drawing.Size(120, 20)
        CAIR.TabIndex = 104
        CAIR.Tag = Nothing
        CAIR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        CAIR.Value = 0.0R
        CAIR.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        CAIR.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        C1Label18.AutoSize = True
        C1Label18.BorderStyle = System.Windows.Forms.BorderStyle.None
        C1Label18.Location = New System.Drawing.Point(9, 75)
        C1Label18.Name = "C1Label18"
        C1Label18.Size = New System.Drawing.Size(63, 13)
        C1Label18.TabIndex = 101
        C1Label18.Tag = Nothing
        C1Label18.Text = "Amount in $"
        C1Label18.TextDetached = True
        C1Label18.VisualStyle = C1.Win.C1Input.VisualStyle.System
        caid.AcceptsTab = True
        caid.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        caid.BorderColor = System.Drawing.SystemColors.WindowFrame
        caid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        caid.CustomFormat = "#######0.00"
        caid.DataType = GetType(Double)
        caid.DisplayFormat.CustomFormat = "#######0.00"
        caid.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        caid.DisplayFormat.Inherit = CType(208, C1.Win.C1Input.FormatInfoInheritFlags)
        caid.DisplayFormat.NullText = "0.00"
        caid.EditFormat.CustomFormat = "#######0.00"
        caid.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        caid.EditFormat.Inherit = CType(80, C1.Win.C1Input.FormatInfoInheritFlags)
        caid.EditFormat.NullText = "0.00"
        caid.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        caid.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        caid.ImagePadding = New System.Windows.Forms.Padding(0)
        caid.Location = New System.Drawing.Point(139, 75)
        caid.Name = "caid"
        caid.ReadOnly = True
        caid.ShowFocusRectangle = True
        caid.Size = New System.Drawing.Size(120, 20)
        caid.TabIndex = 100
        caid.Tag = Nothing
        caid.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        caid.Value = 0.0R
        caid.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        caid.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        C1Label19.AutoSize = True
        C1Label19.BorderStyle = System.Windows.Forms.BorderStyle.None
        C1Label19.Location = New System.Drawing.Point(9, 53)
        C1Label19.Name = "C1Label19"
        C1Label19.Size = New System.Drawing.Size(103, 13)
        C1Label19.TabIndex = 96
        C1Label19.Tag = Nothing
        C1Label19.Text = "Com. Exchange rate"
        C1Label19.TextDetached = True
        C1Label19.VisualStyle = C1.Win.C1Input.VisualStyle.System
        CER.AcceptsTab = True
        CER.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        CER.Calculator.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        CER.Calculator.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        CER.Calculator.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        CER.CustomFormat = "#######0.00"
        CER.DataType = GetType(Double)
        CER.DisplayFormat.CustomFormat = "#######0.00"
        CER.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CER.DisplayFormat.Inherit = CType(208, C1.Win.C1Input.FormatInfoInheritFlags)
        CER.DisplayFormat.NullText = "0.00"
        CER.EditFormat.CustomFormat = "#######0.00"
        CER.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CER.EditFormat.Inherit = CType(80, C1.Win.C1Input.FormatInfoInheritFlags)
        CER.EditFormat.NullText = "0.00"
        CER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CER.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CER.ImagePadding = New System.Windows.Forms.Padding(0)
        CER.Location = New System.Drawing.Point(139, 53)
        CER.Name = "CER"
        CER.ShowFocusRectangle = True
        CER.Size = New System.Drawing.Size(120, 20)
        CER.TabIndex = 95
        CER.Tag = Nothing
        CER.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        CER.Value = 0.0R
        CER.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        CER.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        CER.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        C1Label21.AutoSize = True
        C1Label21.BorderStyle = System.Windows.Forms.BorderStyle.None
        C1Label21.Location = New System.Drawing.Point(9, 32)
        C1Label21.Name = "C1Label21"
        C1Label21.Size = New System.Drawing.Size(30, 13)
        C1Label21.TabIndex = 91
        C1Label21.Tag = Nothing
        C1Label21.Text = "Date"
        C1Label21.TextDetached = True
        CDT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        CDT.Calendar.Font = New System.Drawing.Font("Tahoma", 8.0!)
        CDT.Calendar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        CDT.Calendar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        CDT.CustomFormat = "dd/MM/yyyy"
        CDT.DisplayFormat.EmptyAsNull = True
        CDT.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CDT.DisplayFormat.Inherit = CType(204, C1.Win.C1Input.FormatInfoInheritFlags)
        CDT.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CDT.EditFormat.Inherit = CType(220, C1.Win.C1Input.FormatInfoInheritFlags)
        CDT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CDT.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CDT.ImagePadding = New System.Windows.Forms.Padding(0)
        CDT.Location = New System.Drawing.Point(139, 32)
        CDT.Name = "CDT"
        CDT.Size = New System.Drawing.Size(120, 20)
        CDT.TabIndex = 90
        CDT.Tag = Nothing
        CDT.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        CDT.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        CDT.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        C1Label22.AutoSize = True
        C1Label22.BorderStyle = System.Windows.Forms.BorderStyle.None
        C1Label22.Location = New System.Drawing.Point(9, 5)
        C1Label22.Name = "C1Label22"
        C1Label22.Size = New System.Drawing.Size(94, 13)
        C1Label22.TabIndex = 75
        C1Label22.Tag = Nothing
        C1Label22.Text = "BANK TT/DD No."
        C1Label22.TextDetached = True
        C1Label22.VisualStyle = C1.Win.C1Input.VisualStyle.System
        cbtd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        cbtd.Location = New System.Drawing.Point(139, 5)
        cbtd.Multiline = True
        cbtd.Name = "cbtd"
        cbtd.Size = New System.Drawing.Size(168, 26)
        cbtd.TabIndex = 74
        cbtd.Tag = Nothing
        cbtd.TextDetached = True
        cbtd.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        cbtd.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        C1DockingTabPage2.Controls.Add(C1Label16)
        C1DockingTabPage2.Controls.Add(CAIR)
        C1DockingTabPage2.Controls.Add(C1Label18)
        C1DockingTabPage2.Controls.Add(caid)
        C1DockingTabPage2.Controls.Add(C1Label19)
        C1DockingTabPage2.Controls.Add(CER)
        C1DockingTabPage2.Controls.Add(C1Label21)
        C1DockingTabPage2.Controls.Add(CDT)
        C1DockingTabPage2.Controls.Add(C1Label22)
        C1DockingTabPage2.Controls.Add(cbtd)
        C1DockingTabPage2.Location = New System.Drawing.Point(2, 25)
        C1DockingTabPage2.Name = "C1DockingTabPage2"
        C1DockingTabPage2.Size = New System.Drawing.Size(335, 115)
        C1DockingTabPage2.TabIndex = 0
        C1DockingTabPage2.Text = "Commission"
        C1DockingTab2.Controls.Add(Me.C1DockingTabPage2)
        C1DockingTab2.Location = New System.Drawing.Point(7, 451)
        C1DockingTab2.Name = "C1DockingTab2"
        C1DockingTab2.Size = New System.Drawing.Size(341, 144)
        C1DockingTab2.TabIndex = 127
        C1DockingTab2.TabsSpacing = 0
        C1DockingTab2.TabStyle = CType(1, C1.Win.C1Command.TabStyleEnum)
        C1DockingTab2.VisualStyle = CType(13, C1.Win.C1Command.VisualStyle)
        C1DockingTab2.VisualStyleBase = CType(13, C1.Win.C1Command.VisualStyle)
        'C1SizerLight1
        C1SizerLight1.SetAutoResize(Me, True)
        'NGOFORM
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1011, 605)
        Me.Controls.Add(Me.TRT)
        Me.Controls.Add(Me.C1DockingTab6)
        Me.Controls.Add(Me.C1Label25)
        Me.Controls.Add(Me.C1Label24)
        Me.Controls.Add(Me.C1DockingTab5)
        Me.Controls.Add(Me.C1Button1)
        Me.Controls.Add(Me.CCT)
        Me.Controls.Add(Me.STT)
        Me.Controls.Add(Me.C1Label50)
        Me.Controls.Add(Me.C1Label51)
        Me.Controls.Add(Me.C1DockingTab7)
        Me.Controls.Add(Me.FBA)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.C1Label61)
        Me.Controls.Add(Me.INVAMT)
        Me.Controls.Add(Me.INVNO)
        Me.Controls.Add(Me.C1DockingTab1)
        Me.Controls.Add(Me.C1Button2)
        Me.Controls.Add(Me.ecgd)
        Me.Controls.Add(Me.C1Label23)
        Me.Controls.Add(Me.C1DockingTab4)
        Me.Controls.Add(Me.C1DockingTab3)
        Me.Controls.Add(Me.C1DockingTab2)
        Me.Name = "NGOFORM"
        Me.Text = "NGOFORM"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.C1Label42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.S_TOT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.S_INS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTabPage6.ResumeLayout(False)
        Me.C1DockingTabPage6.PerformLayout()
        CType(Me.C1Label40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.S_FRT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.s_fobv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.S_COM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LED, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EXR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SBD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SBN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1DockingTab6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTab6.ResumeLayout(False)
        CType(Me.C1Label33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IRATE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cinsp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IAMT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IAIV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CSD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NOD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ROI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ICN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTabPage5.ResumeLayout(False)
        Me.C1DockingTabPage5.PerformLayout()
        CType(Me.C1Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DUD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1DockingTab5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTab5.ResumeLayout(False)
        CType(Me.C1Button1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CCT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.STT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rlrr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTabPage7.ResumeLayout(False)
        Me.C1DockingTabPage7.PerformLayout()
        CType(Me.C1Label44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rlrd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RAMTR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RAMTD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RDT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RRMK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1DockingTab7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTab7.ResumeLayout(False)
        CType(Me.EFD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ngobankadd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ngobank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NAMT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PTE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTabPage1.ResumeLayout(False)
        Me.C1DockingTabPage1.PerformLayout()
        CType(Me.C1Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TAMTR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IPR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.frtamtrs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fobvr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ERB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FBND, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FBN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.INVAMT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.INVNO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1DockingTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTab1.ResumeLayout(False)
        Me.C1DockingTabPage8.ResumeLayout(False)
        Me.C1DockingTabPage8.PerformLayout()
        CType(Me.C1Label60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.phn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ads, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.brcd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.plc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Button2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTabPage4.ResumeLayout(False)
        Me.C1DockingTabPage4.PerformLayout()
        CType(Me.C1DockingTab4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTab4.ResumeLayout(False)
        CType(Me.C1Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.depba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.depbd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.depbln, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTabPage3.ResumeLayout(False)
        Me.C1DockingTabPage3.PerformLayout()
        CType(Me.C1DockingTab3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTab3.ResumeLayout(False)
        CType(Me.C1Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CAIR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.caid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CER, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CDT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbtd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTabPage2.ResumeLayout(False)
        Me.C1DockingTabPage2.PerformLayout()
        CType(Me.C1DockingTab2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTab2.ResumeLayout(False)
        CType(Me.C1SizerLight1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
