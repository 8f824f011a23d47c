Partial Class NGOFORM
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NGOFORM))
        CType(Me.NAMT, System.Windows.Forms.TextBox).TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        CType(Me.NAMT, C1.Win.C1Input.C1TextBox).Value = 0.0R
        CType(Me.NAMT, C1.Win.C1Input.C1DropDownControl).VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        CType(Me.NAMT, C1.Win.C1Input.C1TextBox).VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.C1Label8.AutoSize = True
        Me.C1Label8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label8.Location = New System.Drawing.Point(9, 228)
        Me.C1Label8.Name = "C1Label8"
        Me.C1Label8.Size = New System.Drawing.Size(90, 13)
        Me.C1Label8.TabIndex = 113
        Me.C1Label8.Tag = Nothing
        Me.C1Label8.Text = "Bank Commission"
        Me.C1Label8.TextDetached = True
        Me.C1Label8.VisualStyle = C1.Win.C1Input.VisualStyle.System
        CType(Me.BC, C1.Win.C1Input.C1TextBox).AcceptsTab = True
        CType(Me.BC, C1.Win.C1Input.C1TextBox).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BC.Calculator.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BC.Calculator.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.BC.Calculator.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        CType(Me.BC, C1.Win.C1Input.C1TextBox).CustomFormat = "#######0.00"
        Me.BC.DataType = GetType(Double)
        CType(Me.BC, C1.Win.C1Input.C1TextBox).DisplayFormat.CustomFormat = "#######0.00"
        CType(Me.BC, C1.Win.C1Input.C1TextBox).DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CType(Me.BC, C1.Win.C1Input.C1TextBox).DisplayFormat.Inherit = CType(((C1.Win.C1Input.FormatInfoInheritFlags.EmptyAsNull Or C1.Win.C1Input.FormatInfoInheritFlags.TrimStart) _
                    Or C1.Win.C1Input.FormatInfoInheritFlags.TrimEnd), C1.Win.C1Input.FormatInfoInheritFlags)
        CType(Me.BC, C1.Win.C1Input.C1TextBox).DisplayFormat.NullText = "0.00"
        CType(Me.BC, C1.Win.C1Input.C1TextBox).EditFormat.CustomFormat = "#######0.00"
        CType(Me.BC, C1.Win.C1Input.C1TextBox).EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CType(Me.BC, C1.Win.C1Input.C1TextBox).EditFormat.Inherit = CType((C1.Win.C1Input.FormatInfoInheritFlags.EmptyAsNull Or C1.Win.C1Input.FormatInfoInheritFlags.TrimStart), C1.Win.C1Input.FormatInfoInheritFlags)
        CType(Me.BC, C1.Win.C1Input.C1TextBox).EditFormat.NullText = "0.00"
        Me.BC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BC.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CType(Me.BC, C1.Win.C1Input.C1DropDownControl).ImagePadding = New System.Windows.Forms.Padding(0)
        Me.BC.Location = New System.Drawing.Point(139, 228)
        Me.BC.Name = "BC"
        CType(Me.BC, C1.Win.C1Input.C1TextBox).ShowFocusRectangle = True
        Me.BC.Size = New System.Drawing.Size(120, 20)
        Me.BC.TabIndex = 112
        CType(Me.BC, C1.Win.C1Input.C1TextBox).Tag = Nothing
        CType(Me.BC, System.Windows.Forms.TextBox).TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        CType(Me.BC, C1.Win.C1Input.C1TextBox).Value = 0.0R
        CType(Me.BC, C1.Win.C1Input.C1DropDownControl).VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        CType(Me.BC, C1.Win.C1Input.C1TextBox).VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        CType(Me.BC, C1.Win.C1Input.C1TextBox).VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.C1Label7.AutoSize = True
        Me.C1Label7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label7.Location = New System.Drawing.Point(9, 206)
        Me.C1Label7.Name = "C1Label7"
        Me.C1Label7.Size = New System.Drawing.Size(89, 13)
        Me.C1Label7.TabIndex = 111
        Me.C1Label7.Tag = Nothing
        Me.C1Label7.Text = "P and T Expense"
        Me.C1Label7.TextDetached = True
        Me.C1Label7.VisualStyle = C1.Win.C1Input.VisualStyle.System
        CType(Me.PTE, C1.Win.C1Input.C1TextBox).AcceptsTab = True
        CType(Me.PTE, C1.Win.C1Input.C1TextBox).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PTE.Calculator.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PTE.Calculator.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.PTE.Calculator.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        CType(Me.PTE, C1.Win.C1Input.C1TextBox).CustomFormat = "#######0.00"
        Me.PTE.DataType = GetType(Double)
        CType(Me.PTE, C1.Win.C1Input.C1TextBox).DisplayFormat.CustomFormat = "#######0.00"
        CType(Me.PTE, C1.Win.C1Input.C1TextBox).DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CType(Me.PTE, C1.Win.C1Input.C1TextBox).DisplayFormat.Inherit = CType(((C1.Win.C1Input.FormatInfoInheritFlags.EmptyAsNull Or C1.Win.C1Input.FormatInfoInheritFlags.TrimStart) _
                    Or C1.Win.C1Input.FormatInfoInheritFlags.TrimEnd), C1.Win.C1Input.FormatInfoInheritFlags)
        CType(Me.PTE, C1.Win.C1Input.C1TextBox).DisplayFormat.NullText = "0.00"
        CType(Me.PTE, C1.Win.C1Input.C1TextBox).EditFormat.CustomFormat = "#######0.00"
        CType(Me.PTE, C1.Win.C1Input.C1TextBox).EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CType(Me.PTE, C1.Win.C1Input.C1TextBox).EditFormat.Inherit = CType((C1.Win.C1Input.FormatInfoInheritFlags.EmptyAsNull Or C1.Win.C1Input.FormatInfoInheritFlags.TrimStart), C1.Win.C1Input.FormatInfoInheritFlags)
        CType(Me.PTE, C1.Win.C1Input.C1TextBox).EditFormat.NullText = "0.00"
        Me.PTE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PTE.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CType(Me.PTE, C1.Win.C1Input.C1DropDownControl).ImagePadding = New System.Windows.Forms.Padding(0)
        Me.PTE.Location = New System.Drawing.Point(139, 206)
        Me.PTE.Name = "PTE"
        CType(Me.PTE, C1.Win.C1Input.C1TextBox).ShowFocusRectangle = True
        Me.PTE.Size = New System.Drawing.Size(120, 20)
        Me.PTE.TabIndex = 110
        CType(Me.PTE, C1.Win.C1Input.C1TextBox).Tag = Nothing
        CType(Me.PTE, System.Windows.Forms.TextBox).TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        CType(Me.PTE, C1.Win.C1Input.C1TextBox).Value = 0.0R
        CType(Me.PTE, C1.Win.C1Input.C1DropDownControl).VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        CType(Me.PTE, C1.Win.C1Input.C1TextBox).VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        CType(Me.PTE, C1.Win.C1Input.C1TextBox).VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 123
        Me.Label1.Text = "Invoice No."
        Me.C1DockingTabPage1.Controls.Add(Me.C1Label26)
        Me.C1DockingTabPage1.Controls.Add(Me.ngobankadd)
        Me.C1DockingTabPage1.Controls.Add(Me.ngobank)
        Me.C1DockingTabPage1.Controls.Add(Me.C1Label9)
        Me.C1DockingTabPage1.Controls.Add(Me.NAMT)
        Me.C1DockingTabPage1.Controls.Add(Me.C1Label8)
        Me.C1DockingTabPage1.Controls.Add(Me.BC)
        Me.C1DockingTabPage1.Controls.Add(Me.C1Label7)
        Me.C1DockingTabPage1.Controls.Add(Me.PTE)
        Me.C1DockingTabPage1.Controls.Add(Me.C1Label6)
        Me.C1DockingTabPage1.Controls.Add(Me.BI)
        Me.C1DockingTabPage1.Controls.Add(Me.C1Label5)
        Me.C1DockingTabPage1.Controls.Add(Me.TAMTR)
        Me.C1DockingTabPage1.Controls.Add(Me.C1Label4)
        Me.C1DockingTabPage1.Controls.Add(Me.IPR)
        Me.C1DockingTabPage1.Controls.Add(Me.C1Label3)
        Me.C1DockingTabPage1.Controls.Add(Me.frtamtrs)
        Me.C1DockingTabPage1.Controls.Add(Me.C1Label2)
        Me.C1DockingTabPage1.Controls.Add(Me.fobvr)
        Me.C1DockingTabPage1.Controls.Add(Me.C1Label63)
        Me.C1DockingTabPage1.Controls.Add(Me.ERB)
        Me.C1DockingTabPage1.Controls.Add(Me.BNKTT)
        Me.C1DockingTabPage1.Controls.Add(Me.C1Label1)
        Me.C1DockingTabPage1.Controls.Add(Me.C1Label59)
        Me.C1DockingTabPage1.Controls.Add(Me.FBND)
        Me.C1DockingTabPage1.Controls.Add(Me.C1Label56)
        Me.C1DockingTabPage1.Controls.Add(Me.FBN)
        Me.C1DockingTabPage1.Location = New System.Drawing.Point(2, 25)
        Me.C1DockingTabPage1.Name = "C1DockingTabPage1"
        Me.C1DockingTabPage1.Size = New System.Drawing.Size(335, 357)
        Me.C1DockingTabPage1.TabIndex = 0
        Me.C1DockingTabPage1.Text = "Bank Referance"
        Me.C1Label6.AutoSize = True
        Me.C1Label6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label6.Location = New System.Drawing.Point(9, 184)
        Me.C1Label6.Name = "C1Label6"
        Me.C1Label6.Size = New System.Drawing.Size(52, 13)
        Me.C1Label6.TabIndex = 109
        Me.C1Label6.Tag = Nothing
        Me.C1Label6.Text = "Bank intt."
        Me.C1Label6.TextDetached = True
        Me.C1Label6.VisualStyle = C1.Win.C1Input.VisualStyle.System
        CType(Me.BI, C1.Win.C1Input.C1TextBox).AcceptsTab = True
        CType(Me.BI, C1.Win.C1Input.C1TextBox).BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CType(Me.BI, C1.Win.C1Input.C1TextBox).BorderColor = System.Drawing.SystemColors.WindowFrame
        CType(Me.BI, C1.Win.C1Input.C1TextBox).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        CType(Me.BI, C1.Win.C1Input.C1TextBox).CustomFormat = "#######0.00"
        Me.BI.DataType = GetType(Double)
        CType(Me.BI, C1.Win.C1Input.C1TextBox).DisplayFormat.CustomFormat = "#######0.00"
        CType(Me.BI, C1.Win.C1Input.C1TextBox).DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CType(Me.BI, C1.Win.C1Input.C1TextBox).DisplayFormat.Inherit = CType(((C1.Win.C1Input.FormatInfoInheritFlags.EmptyAsNull Or C1.Win.C1Input.FormatInfoInheritFlags.TrimStart) _
                    Or C1.Win.C1Input.FormatInfoInheritFlags.TrimEnd), C1.Win.C1Input.FormatInfoInheritFlags)
        CType(Me.BI, C1.Win.C1Input.C1TextBox).DisplayFormat.NullText = "0.00"
        CType(Me.BI, C1.Win.C1Input.C1TextBox).EditFormat.CustomFormat = "#######0.00"
        CType(Me.BI, C1.Win.C1Input.C1TextBox).EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CType(Me.BI, C1.Win.C1Input.C1TextBox).EditFormat.Inherit = CType((C1.Win.C1Input.FormatInfoInheritFlags.EmptyAsNull Or C1.Win.C1Input.FormatInfoInheritFlags.TrimStart), C1.Win.C1Input.FormatInfoInheritFlags)
        CType(Me.BI, C1.Win.C1Input.C1TextBox).EditFormat.NullText = "0.00"
        Me.BI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BI.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CType(Me.BI, C1.Win.C1Input.C1DropDownControl).ImagePadding = New System.Windows.Forms.Padding(0)
        Me.BI.Location = New System.Drawing.Point(139, 184)
        Me.BI.Name = "BI"
        CType(Me.BI, C1.Win.C1Input.C1DropDownControl).ReadOnly = True
        CType(Me.BI, C1.Win.C1Input.C1TextBox).ShowFocusRectangle = True
        Me.BI.Size = New System.Drawing.Size(120, 20)
        Me.BI.TabIndex = 108
        CType(Me.BI, C1.Win.C1Input.C1TextBox).Tag = Nothing
        CType(Me.BI, System.Windows.Forms.TextBox).TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        CType(Me.BI, C1.Win.C1Input.C1TextBox).Value = 0.0R
        CType(Me.BI, C1.Win.C1Input.C1DropDownControl).VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        CType(Me.BI, C1.Win.C1Input.C1TextBox).VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.C1Label5.AutoSize = True
        Me.C1Label5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label5.Location = New System.Drawing.Point(9, 163)
        Me.C1Label5.Name = "C1Label5"
        Me.C1Label5.Size = New System.Drawing.Size(89, 13)
        Me.C1Label5.TabIndex = 107
        Me.C1Label5.Tag = Nothing
        Me.C1Label5.Text = "Total Amount Rs."
        Me.C1Label5.TextDetached = True
        Me.C1Label5.VisualStyle = C1.Win.C1Input.VisualStyle.System
        CType(Me.TAMTR, C1.Win.C1Input.C1TextBox).AcceptsTab = True
        CType(Me.TAMTR, C1.Win.C1Input.C1TextBox).BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CType(Me.TAMTR, C1.Win.C1Input.C1TextBox).BorderColor = System.Drawing.SystemColors.WindowFrame
        CType(Me.TAMTR, C1.Win.C1Input.C1TextBox).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        CType(Me.TAMTR, C1.Win.C1Input.C1TextBox).CustomFormat = "#######0.00"
        Me.TAMTR.DataType = GetType(Double)
        CType(Me.TAMTR, C1.Win.C1Input.C1TextBox).DisplayFormat.CustomFormat = "#######0.00"
        CType(Me.TAMTR, C1.Win.C1Input.C1TextBox).DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CType(Me.TAMTR, C1.Win.C1Input.C1TextBox).DisplayFormat.Inherit = CType(((C1.Win.C1Input.FormatInfoInheritFlags.EmptyAsNull Or C1.Win.C1Input.FormatInfoInheritFlags.TrimStart) _
                    Or C1.Win.C1Input.FormatInfoInheritFlags.TrimEnd), C1.Win.C1Input.FormatInfoInheritFlags)
        CType(Me.TAMTR, C1.Win.C1Input.C1TextBox).DisplayFormat.NullText = "0.00"
        CType(Me.TAMTR, C1.Win.C1Input.C1TextBox).EditFormat.CustomFormat = "#######0.00"
        CType(Me.TAMTR, C1.Win.C1Input.C1TextBox).EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CType(Me.TAMTR, C1.Win.C1Input.C1TextBox).EditFormat.Inherit = CType((C1.Win.C1Input.FormatInfoInheritFlags.EmptyAsNull Or C1.Win.C1Input.FormatInfoInheritFlags.TrimStart), C1.Win.C1Input.FormatInfoInheritFlags)
        CType(Me.TAMTR, C1.Win.C1Input.C1TextBox).EditFormat.NullText = "0.00"
        Me.TAMTR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TAMTR.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CType(Me.TAMTR, C1.Win.C1Input.C1DropDownControl).ImagePadding = New System.Windows.Forms.Padding(0)
        Me.TAMTR.Location = New System.Drawing.Point(139, 163)
        Me.TAMTR.Name = "TAMTR"
        CType(Me.TAMTR, C1.Win.C1Input.C1DropDownControl).ReadOnly = True
        CType(Me.TAMTR, C1.Win.C1Input.C1TextBox).ShowFocusRectangle = True
        Me.TAMTR.Size = New System.Drawing.Size(120, 20)
        Me.TAMTR.TabIndex = 106
        CType(Me.TAMTR, C1.Win.C1Input.C1TextBox).Tag = Nothing
        CType(Me.TAMTR, System.Windows.Forms.TextBox).TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        CType(Me.TAMTR, C1.Win.C1Input.C1TextBox).Value = 0.0R
        CType(Me.TAMTR, C1.Win.C1Input.C1DropDownControl).VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        CType(Me.TAMTR, C1.Win.C1Input.C1TextBox).VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.C1Label4.AutoSize = True
        Me.C1Label4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label4.Location = New System.Drawing.Point(9, 142)
        Me.C1Label4.Name = "C1Label4"
        Me.C1Label4.Size = New System.Drawing.Size(86, 13)
        Me.C1Label4.TabIndex = 105
        Me.C1Label4.Tag = Nothing
        Me.C1Label4.Text = "Ins. Premium Rs."
        Me.C1Label4.TextDetached = True
        Me.C1Label4.VisualStyle = C1.Win.C1Input.VisualStyle.System
        CType(Me.IPR, C1.Win.C1Input.C1TextBox).AcceptsTab = True
        CType(Me.IPR, C1.Win.C1Input.C1TextBox).BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CType(Me.IPR, C1.Win.C1Input.C1TextBox).BorderColor = System.Drawing.SystemColors.WindowFrame
        CType(Me.IPR, C1.Win.C1Input.C1TextBox).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        CType(Me.IPR, C1.Win.C1Input.C1TextBox).CustomFormat = "#######0.00"
        Me.IPR.DataType = GetType(Double)
        CType(Me.IPR, C1.Win.C1Input.C1TextBox).DisplayFormat.CustomFormat = "#######0.00"
        CType(Me.IPR, C1.Win.C1Input.C1TextBox).DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CType(Me.IPR, C1.Win.C1Input.C1TextBox).DisplayFormat.Inherit = CType(((C1.Win.C1Input.FormatInfoInheritFlags.EmptyAsNull Or C1.Win.C1Input.FormatInfoInheritFlags.TrimStart) _
                    Or C1.Win.C1Input.FormatInfoInheritFlags.TrimEnd), C1.Win.C1Input.FormatInfoInheritFlags)
        CType(Me.IPR, C1.Win.C1Input.C1TextBox).DisplayFormat.NullText = "0.00"
        CType(Me.IPR, C1.Win.C1Input.C1TextBox).EditFormat.CustomFormat = "#######0.00"
        CType(Me.IPR, C1.Win.C1Input.C1TextBox).EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CType(Me.IPR, C1.Win.C1Input.C1TextBox).EditFormat.Inherit = CType((C1.Win.C1Input.FormatInfoInheritFlags.EmptyAsNull Or C1.Win.C1Input.FormatInfoInheritFlags.TrimStart), C1.Win.C1Input.FormatInfoInheritFlags)
        CType(Me.IPR, C1.Win.C1Input.C1TextBox).EditFormat.NullText = "0.00"
        Me.IPR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IPR.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CType(Me.IPR, C1.Win.C1Input.C1DropDownControl).ImagePadding = New System.Windows.Forms.Padding(0)
        Me.IPR.Location = New System.Drawing.Point(139, 142)
        Me.IPR.Name = "IPR"
        CType(Me.IPR, C1.Win.C1Input.C1DropDownControl).ReadOnly = True
        CType(Me.IPR, C1.Win.C1Input.C1TextBox).ShowFocusRectangle = True
        Me.IPR.Size = New System.Drawing.Size(120, 20)
        Me.IPR.TabIndex = 104
        CType(Me.IPR, C1.Win.C1Input.C1TextBox).Tag = Nothing
        CType(Me.IPR, System.Windows.Forms.TextBox).TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        CType(Me.IPR, C1.Win.C1Input.C1TextBox).Value = 0.0R
        CType(Me.IPR, C1.Win.C1Input.C1DropDownControl).VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        CType(Me.IPR, C1.Win.C1Input.C1TextBox).VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.C1Label3.AutoSize = True
        Me.C1Label3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label3.Location = New System.Drawing.Point(9, 120)
        Me.C1Label3.Name = "C1Label3"
        Me.C1Label3.Size = New System.Drawing.Size(69, 13)
        Me.C1Label3.TabIndex = 103
        Me.C1Label3.Tag = Nothing
        Me.C1Label3.Text = "Freight in Rs."
        Me.C1Label3.TextDetached = True
        Me.C1Label3.VisualStyle = C1.Win.C1Input.VisualStyle.System
        CType(Me.frtamtrs, C1.Win.C1Input.C1TextBox).AcceptsTab = True
        CType(Me.frtamtrs, C1.Win.C1Input.C1TextBox).BackColor = System.Drawing.Color.Lime
        CType(Me.frtamtrs, C1.Win.C1Input.C1TextBox).BorderColor = System.Drawing.SystemColors.WindowFrame
        CType(Me.frtamtrs, C1.Win.C1Input.C1TextBox).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        CType(Me.frtamtrs, C1.Win.C1Input.C1TextBox).CustomFormat = "#######0.00"
        Me.frtamtrs.DataType = GetType(Double)
        CType(Me.frtamtrs, C1.Win.C1Input.C1TextBox).DisplayFormat.CustomFormat = "#######0.00"
        CType(Me.frtamtrs, C1.Win.C1Input.C1TextBox).DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CType(Me.frtamtrs, C1.Win.C1Input.C1TextBox).DisplayFormat.Inherit = CType(((C1.Win.C1Input.FormatInfoInheritFlags.EmptyAsNull Or C1.Win.C1Input.FormatInfoInheritFlags.TrimStart) _
                    Or C1.Win.C1Input.FormatInfoInheritFlags.TrimEnd), C1.Win.C1Input.FormatInfoInheritFlags)
        CType(Me.frtamtrs, C1.Win.C1Input.C1TextBox).DisplayFormat.NullText = "0.00"
        CType(Me.frtamtrs, C1.Win.C1Input.C1TextBox).EditFormat.CustomFormat = "#######0.00"
        CType(Me.frtamtrs, C1.Win.C1Input.C1TextBox).EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CType(Me.frtamtrs, C1.Win.C1Input.C1TextBox).EditFormat.Inherit = CType((C1.Win.C1Input.FormatInfoInheritFlags.EmptyAsNull Or C1.Win.C1Input.FormatInfoInheritFlags.TrimStart), C1.Win.C1Input.FormatInfoInheritFlags)
        CType(Me.frtamtrs, C1.Win.C1Input.C1TextBox).EditFormat.NullText = "0.00"
        Me.frtamtrs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frtamtrs.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CType(Me.frtamtrs, C1.Win.C1Input.C1DropDownControl).ImagePadding = New System.Windows.Forms.Padding(0)
        Me.frtamtrs.Location = New System.Drawing.Point(139, 120)
        Me.frtamtrs.Name = "frtamtrs"
        CType(Me.frtamtrs, C1.Win.C1Input.C1DropDownControl).ReadOnly = True
        CType(Me.frtamtrs, C1.Win.C1Input.C1TextBox).ShowFocusRectangle = True
        Me.frtamtrs.Size = New System.Drawing.Size(120, 20)
        Me.frtamtrs.TabIndex = 102
        CType(Me.frtamtrs, C1.Win.C1Input.C1TextBox).Tag = Nothing
        CType(Me.frtamtrs, System.Windows.Forms.TextBox).TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        CType(Me.frtamtrs, C1.Win.C1Input.C1TextBox).Value = 0.0R
        CType(Me.frtamtrs, C1.Win.C1Input.C1DropDownControl).VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        CType(Me.frtamtrs, C1.Win.C1Input.C1TextBox).VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.C1Label2.AutoSize = True
        Me.C1Label2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label2.Location = New System.Drawing.Point(9, 99)
        Me.C1Label2.Name = "C1Label2"
        Me.C1Label2.Size = New System.Drawing.Size(77, 13)
        Me.C1Label2.TabIndex = 101
        Me.C1Label2.Tag = Nothing
        Me.C1Label2.Text = "FOB Value Rs."
        Me.C1Label2.TextDetached = True
        Me.C1Label2.VisualStyle = C1.Win.C1Input.VisualStyle.System
        CType(Me.fobvr, C1.Win.C1Input.C1TextBox).AcceptsTab = True
        CType(Me.fobvr, C1.Win.C1Input.C1TextBox).BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CType(Me.fobvr, C1.Win.C1Input.C1TextBox).BorderColor = System.Drawing.SystemColors.WindowFrame
        CType(Me.fobvr, C1.Win.C1Input.C1TextBox).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        CType(Me.fobvr, C1.Win.C1Input.C1TextBox).CustomFormat = "#######0.00"
        Me.fobvr.DataType = GetType(Double)
        CType(Me.fobvr, C1.Win.C1Input.C1TextBox).DisplayFormat.CustomFormat = "#######0.00"
        CType(Me.fobvr, C1.Win.C1Input.C1TextBox).DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CType(Me.fobvr, C1.Win.C1Input.C1TextBox).DisplayFormat.Inherit = CType(((C1.Win.C1Input.FormatInfoInheritFlags.EmptyAsNull Or C1.Win.C1Input.FormatInfoInheritFlags.TrimStart) _
                    Or C1.Win.C1Input.FormatInfoInheritFlags.TrimEnd), C1.Win.C1Input.FormatInfoInheritFlags)
        CType(Me.fobvr, C1.Win.C1Input.C1TextBox).DisplayFormat.NullText = "0.00"
        CType(Me.fobvr, C1.Win.C1Input.C1TextBox).EditFormat.CustomFormat = "#######0.00"
        CType(Me.fobvr, C1.Win.C1Input.C1TextBox).EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CType(Me.fobvr, C1.Win.C1Input.C1TextBox).EditFormat.Inherit = CType((C1.Win.C1Input.FormatInfoInheritFlags.EmptyAsNull Or C1.Win.C1Input.FormatInfoInheritFlags.TrimStart), C1.Win.C1Input.FormatInfoInheritFlags)
        CType(Me.fobvr, C1.Win.C1Input.C1TextBox).EditFormat.NullText = "0.00"
        Me.fobvr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fobvr.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CType(Me.fobvr, C1.Win.C1Input.C1DropDownControl).ImagePadding = New System.Windows.Forms.Padding(0)
        Me.fobvr.Location = New System.Drawing.Point(139, 99)
        Me.fobvr.Name = "fobvr"
        CType(Me.fobvr, C1.Win.C1Input.C1DropDownControl).ReadOnly = True
        CType(Me.fobvr, C1.Win.C1Input.C1TextBox).ShowFocusRectangle = True
        Me.fobvr.Size = New System.Drawing.Size(120, 20)
        Me.fobvr.TabIndex = 100
        CType(Me.fobvr, C1.Win.C1Input.C1TextBox).Tag = Nothing
        CType(Me.fobvr, System.Windows.Forms.TextBox).TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        CType(Me.fobvr, C1.Win.C1Input.C1TextBox).Value = 0.0R
        CType(Me.fobvr, C1.Win.C1Input.C1DropDownControl).VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        CType(Me.fobvr, C1.Win.C1Input.C1TextBox).VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.C1Label63.AutoSize = True
        Me.C1Label63.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label63.Location = New System.Drawing.Point(9, 77)
        Me.C1Label63.Name = "C1Label63"
        Me.C1Label63.Size = New System.Drawing.Size(121, 13)
        Me.C1Label63.TabIndex = 96
        Me.C1Label63.Tag = Nothing
        Me.C1Label63.Text = "Exchange Rate of Bank"
        Me.C1Label63.TextDetached = True
        Me.C1Label63.VisualStyle = C1.Win.C1Input.VisualStyle.System
        CType(Me.ERB, C1.Win.C1Input.C1TextBox).AcceptsTab = True
        CType(Me.ERB, C1.Win.C1Input.C1TextBox).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ERB.Calculator.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ERB.Calculator.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.ERB.Calculator.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        CType(Me.ERB, C1.Win.C1Input.C1TextBox).CustomFormat = "#######0.00"
        Me.ERB.DataType = GetType(Double)
        CType(Me.ERB, C1.Win.C1Input.C1TextBox).DisplayFormat.CustomFormat = "#######0.00"
        CType(Me.ERB, C1.Win.C1Input.C1TextBox).DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CType(Me.ERB, C1.Win.C1Input.C1TextBox).DisplayFormat.Inherit = CType(((C1.Win.C1Input.FormatInfoInheritFlags.EmptyAsNull Or C1.Win.C1Input.FormatInfoInheritFlags.TrimStart) _
                    Or C1.Win.C1Input.FormatInfoInheritFlags.TrimEnd), C1.Win.C1Input.FormatInfoInheritFlags)
        CType(Me.ERB, C1.Win.C1Input.C1TextBox).DisplayFormat.NullText = "0.00"
        CType(Me.ERB, C1.Win.C1Input.C1TextBox).EditFormat.CustomFormat = "#######0.00"
        CType(Me.ERB, C1.Win.C1Input.C1TextBox).EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CType(Me.ERB, C1.Win.C1Input.C1TextBox).EditFormat.Inherit = CType((C1.Win.C1Input.FormatInfoInheritFlags.EmptyAsNull Or C1.Win.C1Input.FormatInfoInheritFlags.TrimStart), C1.Win.C1Input.FormatInfoInheritFlags)
        CType(Me.ERB, C1.Win.C1Input.C1TextBox).EditFormat.NullText = "0.00"
        Me.ERB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ERB.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CType(Me.ERB, C1.Win.C1Input.C1DropDownControl).ImagePadding = New System.Windows.Forms.Padding(0)
        Me.ERB.Location = New System.Drawing.Point(139, 77)
        Me.ERB.Name = "ERB"
        CType(Me.ERB, C1.Win.C1Input.C1TextBox).ShowFocusRectangle = True
        Me.ERB.Size = New System.Drawing.Size(120, 20)
        Me.ERB.TabIndex = 95
        CType(Me.ERB, C1.Win.C1Input.C1TextBox).Tag = Nothing
        CType(Me.ERB, System.Windows.Forms.TextBox).TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        CType(Me.ERB, C1.Win.C1Input.C1TextBox).Value = 0.0R
        CType(Me.ERB, C1.Win.C1Input.C1DropDownControl).VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        CType(Me.ERB, C1.Win.C1Input.C1TextBox).VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        CType(Me.ERB, C1.Win.C1Input.C1TextBox).VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.BNKTT.FormattingEnabled = True
        Me.BNKTT.Items.AddRange(New Object() {"Collection", "Negotation", "Purchased"})
        Me.BNKTT.Location = New System.Drawing.Point(139, 54)
        Me.BNKTT.Name = "BNKTT"
        Me.BNKTT.Size = New System.Drawing.Size(120, 21)
        Me.BNKTT.Sorted = True
        Me.BNKTT.TabIndex = 94
        Me.C1Label1.AutoSize = True
        Me.C1Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label1.Location = New System.Drawing.Point(9, 54)
        Me.C1Label1.Name = "C1Label1"
        Me.C1Label1.Size = New System.Drawing.Size(80, 13)
        Me.C1Label1.TabIndex = 93
        Me.C1Label1.Tag = Nothing
        Me.C1Label1.Text = "Bank Txn Type"
        Me.C1Label1.TextDetached = True
        Me.C1Label1.VisualStyle = C1.Win.C1Input.VisualStyle.System
        Me.C1Label59.AutoSize = True
        Me.C1Label59.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label59.Location = New System.Drawing.Point(9, 33)
        Me.C1Label59.Name = "C1Label59"
        Me.C1Label59.Size = New System.Drawing.Size(54, 13)
        Me.C1Label59.TabIndex = 91
        Me.C1Label59.Tag = Nothing
        Me.C1Label59.Text = "FBN Date"
        Me.C1Label59.TextDetached = True
        Me.C1Label59.VisualStyle = C1.Win.C1Input.VisualStyle.System
        CType(Me.FBND, C1.Win.C1Input.C1TextBox).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FBND.Calendar.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FBND.Calendar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.FBND.Calendar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        CType(Me.FBND, C1.Win.C1Input.C1TextBox).CustomFormat = "dd/MM/yyyy"
        CType(Me.FBND, C1.Win.C1Input.C1TextBox).DisplayFormat.EmptyAsNull = True
        CType(Me.FBND, C1.Win.C1Input.C1TextBox).DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CType(Me.FBND, C1.Win.C1Input.C1TextBox).DisplayFormat.Inherit = CType((((C1.Win.C1Input.FormatInfoInheritFlags.CustomFormat Or C1.Win.C1Input.FormatInfoInheritFlags.NullText) _
                    Or C1.Win.C1Input.FormatInfoInheritFlags.TrimStart) _
                    Or C1.Win.C1Input.FormatInfoInheritFlags.TrimEnd), C1.Win.C1Input.FormatInfoInheritFlags)
        CType(Me.FBND, C1.Win.C1Input.C1TextBox).EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CType(Me.FBND, C1.Win.C1Input.C1TextBox).EditFormat.Inherit = CType(((((C1.Win.C1Input.FormatInfoInheritFlags.CustomFormat Or C1.Win.C1Input.FormatInfoInheritFlags.NullText) _
                    Or C1.Win.C1Input.FormatInfoInheritFlags.EmptyAsNull) _
                    Or C1.Win.C1Input.FormatInfoInheritFlags.TrimStart) _
                    Or C1.Win.C1Input.FormatInfoInheritFlags.TrimEnd), C1.Win.C1Input.FormatInfoInheritFlags)
        Me.FBND.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FBND.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CType(Me.FBND, C1.Win.C1Input.C1DropDownControl).ImagePadding = New System.Windows.Forms.Padding(0)
        Me.FBND.Location = New System.Drawing.Point(139, 33)
        Me.FBND.Name = "FBND"
        Me.FBND.Size = New System.Drawing.Size(120, 20)
        Me.FBND.TabIndex = 90
        CType(Me.FBND, C1.Win.C1Input.C1TextBox).Tag = Nothing
        CType(Me.FBND, C1.Win.C1Input.C1DropDownControl).VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        CType(Me.FBND, C1.Win.C1Input.C1TextBox).VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        CType(Me.FBND, C1.Win.C1Input.C1TextBox).VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.C1Label56.AutoSize = True
        Me.C1Label56.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label56.Location = New System.Drawing.Point(9, 6)
        Me.C1Label56.Name = "C1Label56"
        Me.C1Label56.Size = New System.Drawing.Size(48, 13)
        Me.C1Label56.TabIndex = 75
        Me.C1Label56.Tag = Nothing
        Me.C1Label56.Text = "FBN No."
        Me.C1Label56.TextDetached = True
        Me.C1Label56.VisualStyle = C1.Win.C1Input.VisualStyle.System
        Me.FBN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FBN.Location = New System.Drawing.Point(139, 6)
        Me.FBN.Multiline = True
        Me.FBN.Name = "FBN"
        Me.FBN.Size = New System.Drawing.Size(168, 26)
        Me.FBN.TabIndex = 74
        Me.FBN.Tag = Nothing
        Me.FBN.TextDetached = True
        Me.FBN.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.FBN.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.C1Label61.AutoSize = True
        Me.C1Label61.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label61.Location = New System.Drawing.Point(6, 41)
        Me.C1Label61.Name = "C1Label61"
        Me.C1Label61.Size = New System.Drawing.Size(61, 13)
        Me.C1Label61.TabIndex = 125
        Me.C1Label61.Tag = Nothing
        Me.C1Label61.Text = "Inv.Amount"
        Me.C1Label61.TextDetached = True
        Me.C1Label61.VisualStyle = C1.Win.C1Input.VisualStyle.System
        CType(Me.INVAMT, C1.Win.C1Input.C1TextBox).AcceptsTab = True
        CType(Me.INVAMT, C1.Win.C1Input.C1TextBox).BackColor = System.Drawing.Color.Lime
        CType(Me.INVAMT, C1.Win.C1Input.C1TextBox).BorderColor = System.Drawing.SystemColors.WindowFrame
        CType(Me.INVAMT, C1.Win.C1Input.C1TextBox).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        CType(Me.INVAMT, C1.Win.C1Input.C1TextBox).CustomFormat = "#######0.00"
        Me.INVAMT.DataType = GetType(Double)
        CType(Me.INVAMT, C1.Win.C1Input.C1TextBox).DisplayFormat.CustomFormat = "#######0.00"
        CType(Me.INVAMT, C1.Win.C1Input.C1TextBox).DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CType(Me.INVAMT, C1.Win.C1Input.C1TextBox).DisplayFormat.Inherit = CType(((C1.Win.C1Input.FormatInfoInheritFlags.EmptyAsNull Or C1.Win.C1Input.FormatInfoInheritFlags.TrimStart) _
                    Or C1.Win.C1Input.FormatInfoInheritFlags.TrimEnd), C1.Win.C1Input.FormatInfoInheritFlags)
        CType(Me.INVAMT, C1.Win.C1Input.C1TextBox).DisplayFormat.NullText = "0.00"
        CType(Me.INVAMT, C1.Win.C1Input.C1TextBox).EditFormat.CustomFormat = "#######0.00"
        CType(Me.INVAMT, C1.Win.C1Input.C1TextBox).EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CType(Me.INVAMT, C1.Win.C1Input.C1TextBox).EditFormat.Inherit = CType((C1.Win.C1Input.FormatInfoInheritFlags.EmptyAsNull Or C1.Win.C1Input.FormatInfoInheritFlags.TrimStart), C1.Win.C1Input.FormatInfoInheritFlags)
        CType(Me.INVAMT, C1.Win.C1Input.C1TextBox).EditFormat.NullText = "0.00"
        Me.INVAMT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INVAMT.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CType(Me.INVAMT, C1.Win.C1Input.C1DropDownControl).ImagePadding = New System.Windows.Forms.Padding(0)
        Me.INVAMT.Location = New System.Drawing.Point(73, 39)
        Me.INVAMT.Name = "INVAMT"
        CType(Me.INVAMT, C1.Win.C1Input.C1DropDownControl).ReadOnly = True
        CType(Me.INVAMT, C1.Win.C1Input.C1TextBox).ShowFocusRectangle = True
        Me.INVAMT.Size = New System.Drawing.Size(120, 20)
        Me.INVAMT.TabIndex = 124
        CType(Me.INVAMT, C1.Win.C1Input.C1TextBox).Tag = Nothing
        CType(Me.INVAMT, System.Windows.Forms.TextBox).TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        CType(Me.INVAMT, C1.Win.C1Input.C1TextBox).Value = 0.0R
        CType(Me.INVAMT, C1.Win.C1Input.C1DropDownControl).VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        CType(Me.INVAMT, C1.Win.C1Input.C1TextBox).VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.INVNO.Caption = ""
        Me.INVNO.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.INVNO.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.INVNO.EditorBackColor = System.Drawing.SystemColors.Window
        Me.INVNO.Images.Add(CType(resources.GetObject("INVNO.Images"), System.Drawing.Image))
        Me.INVNO.Location = New System.Drawing.Point(72, 12)
        Me.INVNO.MatchEntryTimeout = CType(2000, Long)
        Me.INVNO.MaxDropDownItems = CType(5, Short)
        Me.INVNO.MaxLength = 32767
        Me.INVNO.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.INVNO.Name = "INVNO"
        Me.INVNO.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.INVNO.Size = New System.Drawing.Size(276, 21)
        Me.INVNO.TabIndex = 122
        Me.INVNO.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Blue
        Me.INVNO.PropBag = resources.GetString("INVNO.PropBag")
        Me.C1DockingTab1.Controls.Add(Me.C1DockingTabPage1)
        Me.C1DockingTab1.Controls.Add(Me.C1DockingTabPage8)
        Me.C1DockingTab1.Location = New System.Drawing.Point(7, 61)
        Me.C1DockingTab1.Name = "C1DockingTab1"
        Me.C1DockingTab1.SelectedIndex = 1
        Me.C1DockingTab1.Size = New System.Drawing.Size(341, 386)
        Me.C1DockingTab1.TabIndex = 126
        Me.C1DockingTab1.TabsSpacing = 0
        Me.C1DockingTab1.TabStyle = C1.Win.C1Command.TabStyleEnum.Office2003
        Me.C1DockingTab1.VisualStyle = C1.Win.C1Command.VisualStyle.Office2010Black
        Me.C1DockingTab1.VisualStyleBase = C1.Win.C1Command.VisualStyle.Office2010Black
        Me.C1DockingTabPage8.Controls.Add(Me.C1Label60)
        Me.C1DockingTabPage8.Controls.Add(Me.fax)
        Me.C1DockingTabPage8.Controls.Add(Me.C1Label58)
        Me.C1DockingTabPage8.Controls.Add(Me.phn)
        Me.C1DockingTabPage8.Controls.Add(Me.C1Label57)
        Me.C1DockingTabPage8.Controls.Add(Me.ads)
        Me.C1DockingTabPage8.Controls.Add(Me.C1Label55)
        Me.C1DockingTabPage8.Controls.Add(Me.dsg)
        Me.C1DockingTabPage8.Controls.Add(Me.C1Label54)
        Me.C1DockingTabPage8.Controls.Add(Me.nam)
        Me.C1DockingTabPage8.Controls.Add(Me.C1Label52)
        Me.C1DockingTabPage8.Controls.Add(Me.brcd)
        Me.C1DockingTabPage8.Controls.Add(Me.C1Label53)
        Me.C1DockingTabPage8.Controls.Add(Me.plc)
        Me.C1DockingTabPage8.Location = New System.Drawing.Point(2, 25)
        Me.C1DockingTabPage8.Name = "C1DockingTabPage8"
        Me.C1DockingTabPage8.Size = New System.Drawing.Size(335, 357)
        Me.C1DockingTabPage8.TabIndex = 1
        Me.C1DockingTabPage8.Text = "BRC"
        Me.C1Label60.AutoSize = True
        Me.C1Label60.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label60.Location = New System.Drawing.Point(15, 213)
        Me.C1Label60.Name = "C1Label60"
        Me.C1Label60.Size = New System.Drawing.Size(44, 13)
        Me.C1Label60.TabIndex = 105
        Me.C1Label60.Tag = Nothing
        Me.C1Label60.Text = "Fax No."
        Me.C1Label60.TextDetached = True
        Me.C1Label60.VisualStyle = C1.Win.C1Input.VisualStyle.System
        Me.fax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fax.Location = New System.Drawing.Point(91, 211)
        Me.fax.Multiline = True
        Me.fax.Name = "fax"
        Me.fax.Size = New System.Drawing.Size(206, 26)
        Me.fax.TabIndex = 104
        Me.fax.Tag = Nothing
        Me.fax.TextDetached = True
        Me.fax.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.fax.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.C1Label58.AutoSize = True
        Me.C1Label58.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label58.Location = New System.Drawing.Point(15, 181)
        Me.C1Label58.Name = "C1Label58"
        Me.C1Label58.Size = New System.Drawing.Size(58, 13)
        Me.C1Label58.TabIndex = 103
        Me.C1Label58.Tag = Nothing
        Me.C1Label58.Text = "Phone No."
        Me.C1Label58.TextDetached = True
        Me.C1Label58.VisualStyle = C1.Win.C1Input.VisualStyle.System
        Me.phn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.phn.Location = New System.Drawing.Point(91, 179)
        Me.phn.Multiline = True
        Me.phn.Name = "phn"
        Me.phn.Size = New System.Drawing.Size(206, 26)
        Me.phn.TabIndex = 102
        Me.phn.Tag = Nothing
        Me.phn.TextDetached = True
        Me.phn.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.phn.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.C1Label57.AutoSize = True
        Me.C1Label57.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label57.Location = New System.Drawing.Point(15, 149)
        Me.C1Label57.Name = "C1Label57"
        Me.C1Label57.Size = New System.Drawing.Size(45, 13)
        Me.C1Label57.TabIndex = 101
        Me.C1Label57.Tag = Nothing
        Me.C1Label57.Text = "Address"
        Me.C1Label57.TextDetached = True
        Me.C1Label57.VisualStyle = C1.Win.C1Input.VisualStyle.System
        Me.ads.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ads.Location = New System.Drawing.Point(91, 147)
        Me.ads.Multiline = True
        Me.ads.Name = "ads"
        Me.ads.Size = New System.Drawing.Size(206, 26)
        Me.ads.TabIndex = 100
        Me.ads.Tag = Nothing
        Me.ads.TextDetached = True
        Me.ads.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.ads.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.C1Label55.AutoSize = True
        Me.C1Label55.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label55.Location = New System.Drawing.Point(15, 117)
        Me.C1Label55.Name = "C1Label55"
        Me.C1Label55.Size = New System.Drawing.Size(63, 13)
        Me.C1Label55.TabIndex = 99
        Me.C1Label55.Tag = Nothing
        Me.C1Label55.Text = "Designation"
        Me.C1Label55.TextDetached = True
        Me.C1Label55.VisualStyle = C1.Win.C1Input.VisualStyle.System
        Me.dsg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dsg.Location = New System.Drawing.Point(91, 115)
        Me.dsg.Multiline = True
        Me.dsg.Name = "dsg"
        Me.dsg.Size = New System.Drawing.Size(206, 26)
        Me.dsg.TabIndex = 98
        Me.dsg.Tag = Nothing
        Me.dsg.TextDetached = True
        Me.dsg.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.dsg.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.C1Label54.AutoSize = True
        Me.C1Label54.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label54.Location = New System.Drawing.Point(15, 85)
        Me.C1Label54.Name = "C1Label54"
        Me.C1Label54.Size = New System.Drawing.Size(35, 13)
        Me.C1Label54.TabIndex = 97
        Me.C1Label54.Tag = Nothing
        Me.C1Label54.Text = "Name"
        Me.C1Label54.TextDetached = True
        Me.C1Label54.VisualStyle = C1.Win.C1Input.VisualStyle.System
        Me.nam.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nam.Location = New System.Drawing.Point(91, 83)
        Me.nam.Multiline = True
        Me.nam.Name = "nam"
        Me.nam.Size = New System.Drawing.Size(206, 26)
        Me.nam.TabIndex = 96
        Me.nam.Tag = Nothing
        Me.nam.TextDetached = True
        Me.nam.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.nam.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.C1Label52.AutoSize = True
        Me.C1Label52.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label52.Location = New System.Drawing.Point(15, 23)
        Me.C1Label52.Name = "C1Label52"
        Me.C1Label52.Size = New System.Drawing.Size(55, 13)
        Me.C1Label52.TabIndex = 95
        Me.C1Label52.Tag = Nothing
        Me.C1Label52.Text = "BRC Date"
        Me.C1Label52.TextDetached = True
        Me.C1Label52.VisualStyle = C1.Win.C1Input.VisualStyle.System
        CType(Me.brcd, C1.Win.C1Input.C1TextBox).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.brcd.Calendar.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.brcd.Calendar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.brcd.Calendar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        CType(Me.brcd, C1.Win.C1Input.C1TextBox).CustomFormat = "dd/MM/yyyy"
        CType(Me.brcd, C1.Win.C1Input.C1TextBox).DisplayFormat.EmptyAsNull = True
        CType(Me.brcd, C1.Win.C1Input.C1TextBox).DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CType(Me.brcd, C1.Win.C1Input.C1TextBox).DisplayFormat.Inherit = CType((((C1.Win.C1Input.FormatInfoInheritFlags.CustomFormat Or C1.Win.C1Input.FormatInfoInheritFlags.NullText) _
                    Or C1.Win.C1Input.FormatInfoInheritFlags.TrimStart) _
                    Or C1.Win.C1Input.FormatInfoInheritFlags.TrimEnd), C1.Win.C1Input.FormatInfoInheritFlags)
        CType(Me.brcd, C1.Win.C1Input.C1TextBox).EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CType(Me.brcd, C1.Win.C1Input.C1TextBox).EditFormat.Inherit = CType(((((C1.Win.C1Input.FormatInfoInheritFlags.CustomFormat Or C1.Win.C1Input.FormatInfoInheritFlags.NullText) _
                    Or C1.Win.C1Input.FormatInfoInheritFlags.EmptyAsNull) _
                    Or C1.Win.C1Input.FormatInfoInheritFlags.TrimStart) _
                    Or C1.Win.C1Input.FormatInfoInheritFlags.TrimEnd), C1.Win.C1Input.FormatInfoInheritFlags)
        Me.brcd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.brcd.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        CType(Me.brcd, C1.Win.C1Input.C1DropDownControl).ImagePadding = New System.Windows.Forms.Padding(0)
        Me.brcd.Location = New System.Drawing.Point(91, 23)
        Me.brcd.Name = "brcd"
        Me.brcd.Size = New System.Drawing.Size(120, 20)
        Me.brcd.TabIndex = 94
        CType(Me.brcd, C1.Win.C1Input.C1TextBox).Tag = Nothing
        CType(Me.brcd, C1.Win.C1Input.C1DropDownControl).VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        CType(Me.brcd, C1.Win.C1Input.C1TextBox).VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        CType(Me.brcd, C1.Win.C1Input.C1TextBox).VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.C1Label53.AutoSize = True
        Me.C1Label53.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label53.Location = New System.Drawing.Point(15, 51)
        Me.C1Label53.Name = "C1Label53"
        Me.C1Label53.Size = New System.Drawing.Size(34, 13)
        Me.C1Label53.TabIndex = 93
        Me.C1Label53.Tag = Nothing
        Me.C1Label53.Text = "Place"
        Me.C1Label53.TextDetached = True
        Me.C1Label53.VisualStyle = C1.Win.C1Input.VisualStyle.System
        Me.plc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.plc.Location = New System.Drawing.Point(91, 49)
        Me.plc.Multiline = True
        Me.plc.Name = "plc"
        Me.plc.Size = New System.Drawing.Size(206, 26)
        Me.plc.TabIndex = 92
        Me.plc.Tag = Nothing
        Me.plc.TextDetached = True
        Me.plc.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.plc.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.C1Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Button2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.C1Button2.ImageIndex = 0
        Me.C1Button2.Location = New System.Drawing.Point(781, 541)
        Me.C1Button2.Name = "C1Button2"
        Me.C1Button2.Size = New System.Drawing.Size(75, 55)
        Me.C1Button2.TabIndex = 144
        Me.C1Button2.Text = "&Delete"
        Me.C1Button2.UseVisualStyleBackColor = True
        Me.C1Button2.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.ecgd.FormattingEnabled = True
        Me.ecgd.Items.AddRange(New Object() {"NO", "YES"})
        Me.ecgd.Location = New System.Drawing.Point(508, 281)
        Me.ecgd.Name = "ecgd"
        Me.ecgd.Size = New System.Drawing.Size(120, 21)
        Me.ecgd.Sorted = True
        Me.ecgd.TabIndex = 131
        Me.C1Label23.AutoSize = True
        Me.C1Label23.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label23.Location = New System.Drawing.Point(365, 281)
        Me.C1Label23.Name = "C1Label23"
        Me.C1Label23.Size = New System.Drawing.Size(93, 13)
        Me.C1Label23.TabIndex = 130
        Me.C1Label23.Tag = Nothing
        Me.C1Label23.Text = "ECGC Declaration"
        Me.C1Label23.TextDetached = True
        Me.C1Label23.VisualStyle = C1.Win.C1Input.VisualStyle.System
        Me.C1DockingTabPage4.Controls.Add(Me.C1Label20)
        Me.C1DockingTabPage4.Controls.Add(Me.DUD)
        Me.C1DockingTabPage4.Controls.Add(Me.C1Label11)
        Me.C1DockingTabPage4.Controls.Add(Me.NOD)
        Me.C1DockingTabPage4.Controls.Add(Me.C1Label15)
        Me.C1DockingTabPage4.Controls.Add(Me.ROI)
        Me.C1DockingTabPage4.Controls.Add(Me.C1Label17)
        Me.C1DockingTabPage4.Controls.Add(Me.EFD)
        Me.C1DockingTabPage4.Location = New System.Drawing.Point(2, 25)
        Me.C1DockingTabPage4.Name = "C1DockingTabPage4"
        Me.C1DockingTabPage4.Size = New System.Drawing.Size(303, 94)
        Me.C1DockingTabPage4.TabIndex = 0
        Me.C1DockingTabPage4.Text = "Payment terms"
        Me.C1DockingTab4.Controls.Add(Me.C1DockingTabPage4)
        Me.C1DockingTab4.Location = New System.Drawing.Point(354, 154)
        Me.C1DockingTab4.Name = "C1DockingTab4"
        Me.C1DockingTab4.Size = New System.Drawing.Size(309, 123)
        Me.C1DockingTab4.TabIndex = 129
        Me.C1DockingTab4.TabsSpacing = 0
        Me.C1DockingTab4.TabStyle = C1.Win.C1Command.TabStyleEnum.Office2003
        Me.C1DockingTab4.VisualStyle = C1.Win.C1Command.VisualStyle.Office2010Black
        Me.C1DockingTab4.VisualStyleBase = C1.Win.C1Command.VisualStyle.Office2010Black
        Me.depbclm.FormattingEnabled = True
        Me.depbclm.Items.AddRange(New Object() {"NO", "YES"})
        Me.depbclm.Location = New System.Drawing.Point(105, 85)
        Me.depbclm.Name = "depbclm"
        Me.depbclm.Size = New System.Drawing.Size(120, 21)
        Me.depbclm.Sorted = True
        Me.depbclm.TabIndex = 98
        Me.C1Label10.AutoSize = True
    End Sub

End Class
