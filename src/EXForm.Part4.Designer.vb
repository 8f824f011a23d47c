Partial Class EXForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EXForm))
        '
        'EX_FR
        '
        Me.EX_FR.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_FR.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_FR.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.EX_FR.Location = New System.Drawing.Point(568, 230)
        Me.EX_FR.Name = "EX_FR"
        Me.EX_FR.Size = New System.Drawing.Size(141, 29)
        Me.EX_FR.TabIndex = 408
        Me.EX_FR.Tag = Nothing
        Me.EX_FR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.EX_FR.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(446, 207)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(96, 15)
        Me.Label62.TabIndex = 407
        Me.Label62.Text = "No. of Container"
        '
        'EX_NOCT
        '
        Me.EX_NOCT.AutoSize = False
        Me.EX_NOCT.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EX_NOCT.BorderColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.EX_NOCT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_NOCT.Calculator.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.EX_NOCT.Calculator.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_NOCT.Calculator.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_NOCT.CustomFormat = "###########0.00"
        Me.EX_NOCT.DisplayFormat.CustomFormat = "######0.00"
        Me.EX_NOCT.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_NOCT.DisplayFormat.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_NOCT.EditFormat.CustomFormat = "######0.00"
        Me.EX_NOCT.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_NOCT.EditFormat.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_NOCT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_NOCT.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_NOCT.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.EX_NOCT.Location = New System.Drawing.Point(568, 204)
        Me.EX_NOCT.Name = "EX_NOCT"
        Me.EX_NOCT.ReadOnly = True
        Me.EX_NOCT.Size = New System.Drawing.Size(141, 29)
        Me.EX_NOCT.TabIndex = 406
        Me.EX_NOCT.Tag = Nothing
        Me.EX_NOCT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.EX_NOCT.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(446, 145)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(121, 16)
        Me.Label61.TabIndex = 395
        Me.Label61.Text = "Consignment Type"
        '
        'EX_COTYPE
        '
        Me.EX_COTYPE.Caption = ""
        Me.EX_COTYPE.CaptionHeight = 17
        Me.EX_COTYPE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EX_COTYPE.ColumnCaptionHeight = 17
        Me.EX_COTYPE.ColumnFooterHeight = 17
        Me.EX_COTYPE.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.EX_COTYPE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_COTYPE.Images.Add(CType(resources.GetObject("EX_COTYPE.Images"), System.Drawing.Image))
        Me.EX_COTYPE.ItemHeight = 15
        Me.EX_COTYPE.Location = New System.Drawing.Point(568, 145)
        Me.EX_COTYPE.MatchEntryTimeout = CType(2000, Long)
        Me.EX_COTYPE.MaxDropDownItems = CType(15, Short)
        Me.EX_COTYPE.MaxLength = 32767
        Me.EX_COTYPE.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.EX_COTYPE.Name = "EX_COTYPE"
        Me.EX_COTYPE.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.EX_COTYPE.Size = New System.Drawing.Size(202, 23)
        Me.EX_COTYPE.TabIndex = 394
        Me.EX_COTYPE.PropBag = resources.GetString("EX_COTYPE.PropBag")
        '
        'EX_CSNO
        '
        Me.EX_CSNO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_CSNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_CSNO.Location = New System.Drawing.Point(568, 116)
        Me.EX_CSNO.Name = "EX_CSNO"
        Me.EX_CSNO.Size = New System.Drawing.Size(202, 20)
        Me.EX_CSNO.TabIndex = 392
        Me.EX_CSNO.Tag = Nothing
        Me.EX_CSNO.TextDetached = True
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(446, 116)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(119, 15)
        Me.Label60.TabIndex = 393
        Me.Label60.Text = "Custom Security No."
        '
        'EX_SBNO
        '
        Me.EX_SBNO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_SBNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_SBNO.Location = New System.Drawing.Point(568, 91)
        Me.EX_SBNO.Name = "EX_SBNO"
        Me.EX_SBNO.Size = New System.Drawing.Size(202, 20)
        Me.EX_SBNO.TabIndex = 390
        Me.EX_SBNO.Tag = Nothing
        Me.EX_SBNO.TextDetached = True
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(446, 91)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(98, 15)
        Me.Label59.TabIndex = 391
        Me.Label59.Text = "Shipping Bill No."
        '
        'EX_GRFN
        '
        Me.EX_GRFN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_GRFN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_GRFN.Location = New System.Drawing.Point(568, 65)
        Me.EX_GRFN.Name = "EX_GRFN"
        Me.EX_GRFN.Size = New System.Drawing.Size(202, 20)
        Me.EX_GRFN.TabIndex = 388
        Me.EX_GRFN.Tag = Nothing
        Me.EX_GRFN.TextDetached = True
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(446, 65)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(79, 15)
        Me.Label58.TabIndex = 389
        Me.Label58.Text = "GR Form No."
        '
        'EX_BLNO
        '
        Me.EX_BLNO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_BLNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_BLNO.Location = New System.Drawing.Point(568, 38)
        Me.EX_BLNO.Name = "EX_BLNO"
        Me.EX_BLNO.Size = New System.Drawing.Size(202, 20)
        Me.EX_BLNO.TabIndex = 386
        Me.EX_BLNO.Tag = Nothing
        Me.EX_BLNO.TextDetached = True
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(446, 38)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(47, 15)
        Me.Label56.TabIndex = 387
        Me.Label56.Text = "B/L No."
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(802, 38)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(54, 15)
        Me.Label57.TabIndex = 385
        Me.Label57.Text = "B/L Date"
        '
        'EX_BLDT
        '
        Me.EX_BLDT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_BLDT.Calendar.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.EX_BLDT.Calendar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.EX_BLDT.Calendar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.EX_BLDT.CustomFormat = "dd/MM/yyyy"
        Me.EX_BLDT.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_BLDT.DisplayFormat.Inherit = CType(220, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_BLDT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_BLDT.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_BLDT.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.EX_BLDT.Location = New System.Drawing.Point(860, 38)
        Me.EX_BLDT.Name = "EX_BLDT"
        Me.EX_BLDT.Size = New System.Drawing.Size(141, 20)
        Me.EX_BLDT.TabIndex = 384
        Me.EX_BLDT.Tag = Nothing
        Me.EX_BLDT.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.DropDown
        Me.EX_BLDT.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.EX_BLDT.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(9, 352)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(169, 16)
        Me.Label52.TabIndex = 383
        Me.Label52.Text = "Country of Final Destination"
        '
        'EX_COFD
        '
        Me.EX_COFD.Caption = ""
        Me.EX_COFD.CaptionHeight = 17
        Me.EX_COFD.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EX_COFD.ColumnCaptionHeight = 17
        Me.EX_COFD.ColumnFooterHeight = 17
        Me.EX_COFD.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.EX_COFD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_COFD.Images.Add(CType(resources.GetObject("EX_COFD.Images"), System.Drawing.Image))
        Me.EX_COFD.ItemHeight = 15
        Me.EX_COFD.Location = New System.Drawing.Point(7, 371)
        Me.EX_COFD.MatchEntryTimeout = CType(2000, Long)
        Me.EX_COFD.MaxDropDownItems = CType(15, Short)
        Me.EX_COFD.MaxLength = 32767
        Me.EX_COFD.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.EX_COFD.Name = "EX_COFD"
        Me.EX_COFD.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.EX_COFD.Size = New System.Drawing.Size(383, 23)
        Me.EX_COFD.TabIndex = 382
        Me.EX_COFD.PropBag = resources.GetString("EX_COFD.PropBag")
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(9, 305)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(107, 16)
        Me.Label53.TabIndex = 381
        Me.Label53.Text = "Final Destination"
        '
        'EX_FDEST
        '
        Me.EX_FDEST.Caption = ""
        Me.EX_FDEST.CaptionHeight = 17
        Me.EX_FDEST.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EX_FDEST.ColumnCaptionHeight = 17
        Me.EX_FDEST.ColumnFooterHeight = 17
        Me.EX_FDEST.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.EX_FDEST.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_FDEST.Images.Add(CType(resources.GetObject("EX_FDEST.Images"), System.Drawing.Image))
        Me.EX_FDEST.ItemHeight = 15
        Me.EX_FDEST.Location = New System.Drawing.Point(7, 324)
        Me.EX_FDEST.MatchEntryTimeout = CType(2000, Long)
        Me.EX_FDEST.MaxDropDownItems = CType(15, Short)
        Me.EX_FDEST.MaxLength = 32767
        Me.EX_FDEST.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.EX_FDEST.Name = "EX_FDEST"
        Me.EX_FDEST.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.EX_FDEST.Size = New System.Drawing.Size(383, 23)
        Me.EX_FDEST.TabIndex = 380
        Me.EX_FDEST.PropBag = resources.GetString("EX_FDEST.PropBag")
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(9, 254)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(98, 16)
        Me.Label54.TabIndex = 379
        Me.Label54.Text = "Port of Loading"
        '
        'EX_POLD
        '
        Me.EX_POLD.Caption = ""
        Me.EX_POLD.CaptionHeight = 17
        Me.EX_POLD.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EX_POLD.ColumnCaptionHeight = 17
        Me.EX_POLD.ColumnFooterHeight = 17
        Me.EX_POLD.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.EX_POLD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_POLD.Images.Add(CType(resources.GetObject("EX_POLD.Images"), System.Drawing.Image))
        Me.EX_POLD.ItemHeight = 15
        Me.EX_POLD.Location = New System.Drawing.Point(7, 273)
        Me.EX_POLD.MatchEntryTimeout = CType(2000, Long)
        Me.EX_POLD.MaxDropDownItems = CType(15, Short)
        Me.EX_POLD.MaxLength = 32767
        Me.EX_POLD.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.EX_POLD.Name = "EX_POLD"
        Me.EX_POLD.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.EX_POLD.Size = New System.Drawing.Size(383, 23)
        Me.EX_POLD.TabIndex = 378
        Me.EX_POLD.PropBag = resources.GetString("EX_POLD.PropBag")
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(9, 208)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(190, 16)
        Me.Label55.TabIndex = 377
        Me.Label55.Text = "Place of Receipt by pre-carrier"
        '
        'EX_PORBP
        '
        Me.EX_PORBP.Caption = ""
        Me.EX_PORBP.CaptionHeight = 17
        Me.EX_PORBP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EX_PORBP.ColumnCaptionHeight = 17
        Me.EX_PORBP.ColumnFooterHeight = 17
        Me.EX_PORBP.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.EX_PORBP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_PORBP.Images.Add(CType(resources.GetObject("EX_PORBP.Images"), System.Drawing.Image))
        Me.EX_PORBP.ItemHeight = 15
        Me.EX_PORBP.Location = New System.Drawing.Point(7, 227)
        Me.EX_PORBP.MatchEntryTimeout = CType(2000, Long)
        Me.EX_PORBP.MaxDropDownItems = CType(15, Short)
        Me.EX_PORBP.MaxLength = 32767
        Me.EX_PORBP.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.EX_PORBP.Name = "EX_PORBP"
        Me.EX_PORBP.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.EX_PORBP.Size = New System.Drawing.Size(383, 23)
        Me.EX_PORBP.TabIndex = 376
        Me.EX_PORBP.PropBag = resources.GetString("EX_PORBP.PropBag")
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(9, 163)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(163, 16)
        Me.Label51.TabIndex = 375
        Me.Label51.Text = "Country of Origin of Goods"
        '
        'EX_COOG
        '
        Me.EX_COOG.Caption = ""
        Me.EX_COOG.CaptionHeight = 17
        Me.EX_COOG.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EX_COOG.ColumnCaptionHeight = 17
        Me.EX_COOG.ColumnFooterHeight = 17
        Me.EX_COOG.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.EX_COOG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_COOG.Images.Add(CType(resources.GetObject("EX_COOG.Images"), System.Drawing.Image))
        Me.EX_COOG.ItemHeight = 15
        Me.EX_COOG.Location = New System.Drawing.Point(7, 182)
        Me.EX_COOG.MatchEntryTimeout = CType(2000, Long)
        Me.EX_COOG.MaxDropDownItems = CType(15, Short)
        Me.EX_COOG.MaxLength = 32767
        Me.EX_COOG.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.EX_COOG.Name = "EX_COOG"
        Me.EX_COOG.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.EX_COOG.Size = New System.Drawing.Size(383, 23)
        Me.EX_COOG.TabIndex = 374
        Me.EX_COOG.PropBag = resources.GetString("EX_COOG.PropBag")
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(9, 116)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(111, 16)
        Me.Label50.TabIndex = 373
        Me.Label50.Text = "Port of Discharge"
        '
        'EX_POD
        '
        Me.EX_POD.Caption = ""
        Me.EX_POD.CaptionHeight = 17
        Me.EX_POD.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EX_POD.ColumnCaptionHeight = 17
        Me.EX_POD.ColumnFooterHeight = 17
        Me.EX_POD.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.EX_POD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_POD.Images.Add(CType(resources.GetObject("EX_POD.Images"), System.Drawing.Image))
        Me.EX_POD.ItemHeight = 15
        Me.EX_POD.Location = New System.Drawing.Point(7, 135)
        Me.EX_POD.MatchEntryTimeout = CType(2000, Long)
        Me.EX_POD.MaxDropDownItems = CType(15, Short)
        Me.EX_POD.MaxLength = 32767
        Me.EX_POD.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.EX_POD.Name = "EX_POD"
        Me.EX_POD.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.EX_POD.Size = New System.Drawing.Size(383, 23)
        Me.EX_POD.TabIndex = 372
        Me.EX_POD.PropBag = resources.GetString("EX_POD.PropBag")
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(9, 65)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(124, 16)
        Me.Label49.TabIndex = 371
        Me.Label49.Text = "Vessel or Flight No."
        '
        'EX_VLNO
        '
        Me.EX_VLNO.Caption = ""
        Me.EX_VLNO.CaptionHeight = 17
        Me.EX_VLNO.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EX_VLNO.ColumnCaptionHeight = 17
        Me.EX_VLNO.ColumnFooterHeight = 17
        Me.EX_VLNO.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.EX_VLNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_VLNO.Images.Add(CType(resources.GetObject("EX_VLNO.Images"), System.Drawing.Image))
        Me.EX_VLNO.ItemHeight = 15
        Me.EX_VLNO.Location = New System.Drawing.Point(7, 84)
        Me.EX_VLNO.MatchEntryTimeout = CType(2000, Long)
        Me.EX_VLNO.MaxDropDownItems = CType(15, Short)
        Me.EX_VLNO.MaxLength = 32767
        Me.EX_VLNO.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.EX_VLNO.Name = "EX_VLNO"
        Me.EX_VLNO.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.EX_VLNO.Size = New System.Drawing.Size(383, 23)
        Me.EX_VLNO.TabIndex = 370
        Me.EX_VLNO.PropBag = resources.GetString("EX_VLNO.PropBag")
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(9, 19)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(100, 16)
        Me.Label48.TabIndex = 369
        Me.Label48.Text = "Pre-Carrage by"
        '
        'EX_PCBY
        '
        Me.EX_PCBY.Caption = ""
        Me.EX_PCBY.CaptionHeight = 17
        Me.EX_PCBY.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EX_PCBY.ColumnCaptionHeight = 17
        Me.EX_PCBY.ColumnFooterHeight = 17
        Me.EX_PCBY.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.EX_PCBY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_PCBY.Images.Add(CType(resources.GetObject("EX_PCBY.Images"), System.Drawing.Image))
        Me.EX_PCBY.ItemHeight = 15
        Me.EX_PCBY.Location = New System.Drawing.Point(7, 38)
        Me.EX_PCBY.MatchEntryTimeout = CType(2000, Long)
        Me.EX_PCBY.MaxDropDownItems = CType(15, Short)
        Me.EX_PCBY.MaxLength = 32767
        Me.EX_PCBY.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.EX_PCBY.Name = "EX_PCBY"
        Me.EX_PCBY.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.EX_PCBY.Size = New System.Drawing.Size(383, 23)
        Me.EX_PCBY.TabIndex = 368
        Me.EX_PCBY.PropBag = resources.GetString("EX_PCBY.PropBag")
        '
        'C1DockingTabPage6
        '
        Me.C1DockingTabPage6.Controls.Add(Me.ifr)
        Me.C1DockingTabPage6.Controls.Add(Me.Label75)
        Me.C1DockingTabPage6.Controls.Add(Me.BTDG)
        Me.C1DockingTabPage6.Location = New System.Drawing.Point(1, 24)
        Me.C1DockingTabPage6.Name = "C1DockingTabPage6"
        Me.C1DockingTabPage6.Size = New System.Drawing.Size(1007, 564)
        Me.C1DockingTabPage6.TabIndex = 4
        Me.C1DockingTabPage6.Text = "BANK SET"
        '
        'ifr
        '
        Me.ifr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ifr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ifr.Location = New System.Drawing.Point(505, 47)
        Me.ifr.Multiline = True
        Me.ifr.Name = "ifr"
        Me.ifr.Size = New System.Drawing.Size(317, 77)
        Me.ifr.TabIndex = 410
        Me.ifr.Tag = Nothing
        Me.ifr.TextDetached = True
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(505, 30)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(165, 16)
        Me.Label75.TabIndex = 409
        Me.Label75.Text = "Instructions For Remitance"
        '
        'BTDG
        '
        Me.BTDG.Caption = "Document Attached"
        Me.BTDG.CaptionHeight = 17
        Me.BTDG.GroupByCaption = "Drag a column header here to group by that column"
        Me.BTDG.Images.Add(CType(resources.GetObject("BTDG.Images"), System.Drawing.Image))
        Me.BTDG.Location = New System.Drawing.Point(34, 30)
        Me.BTDG.Name = "BTDG"
        Me.BTDG.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.BTDG.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.BTDG.PreviewInfo.ZoomFactor = 75.0R
        Me.BTDG.PrintInfo.MeasurementDevice = C1.Win.C1TrueDBGrid.PrintInfo.MeasurementDeviceEnum.Printer
        Me.BTDG.PrintInfo.MeasurementPrinterName = Nothing
        Me.BTDG.Size = New System.Drawing.Size(459, 350)
        Me.BTDG.TabIndex = 390
        Me.BTDG.UseCompatibleTextRendering = False
        Me.BTDG.VisualStyle = C1.Win.C1TrueDBGrid.VisualStyle.Office2010Blue
        Me.BTDG.PropBag = resources.GetString("BTDG.PropBag")
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(623, 46)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(44, 16)
        Me.Label74.TabIndex = 374
        Me.Label74.Text = "PI No."
        '
        'EX_PINO
        '
        Me.EX_PINO.Caption = ""
        Me.EX_PINO.CaptionHeight = 17
        Me.EX_PINO.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EX_PINO.ColumnCaptionHeight = 17
        Me.EX_PINO.ColumnFooterHeight = 17
        Me.EX_PINO.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.EX_PINO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_PINO.Images.Add(CType(resources.GetObject("EX_PINO.Images"), System.Drawing.Image))
        Me.EX_PINO.ItemHeight = 15
        Me.EX_PINO.Location = New System.Drawing.Point(625, 65)
        Me.EX_PINO.MatchEntryTimeout = CType(2000, Long)
        Me.EX_PINO.MaxDropDownItems = CType(15, Short)
        Me.EX_PINO.MaxLength = 32767
        Me.EX_PINO.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.EX_PINO.Name = "EX_PINO"
        Me.EX_PINO.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.EX_PINO.Size = New System.Drawing.Size(383, 23)
        Me.EX_PINO.TabIndex = 373
        Me.EX_PINO.PropBag = resources.GetString("EX_PINO.PropBag")
        '
        'XRCVD
        '
        Me.XRCVD.Calendar.DayNameLength = 1
        Me.XRCVD.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.XRCVD.Location = New System.Drawing.Point(513, 672)
        Me.XRCVD.Name = "XRCVD"
        Me.XRCVD.Size = New System.Drawing.Size(141, 18)
        Me.XRCVD.TabIndex = 378
        Me.XRCVD.Tag = Nothing
        Me.XRCVD.Visible = False
        '
        'BRCVD
        '
        Me.BRCVD.Calendar.DayNameLength = 1
        Me.BRCVD.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.BRCVD.Location = New System.Drawing.Point(660, 672)
        Me.BRCVD.Name = "BRCVD"
        Me.BRCVD.Size = New System.Drawing.Size(141, 18)
        Me.BRCVD.TabIndex = 379
        Me.BRCVD.Tag = Nothing
        Me.BRCVD.Visible = False
        '
        'EXForm
        '
        Me.C1SizerLight1.SetAutoResize(Me, True)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 684)
        Me.Controls.Add(Me.BRCVD)
        Me.Controls.Add(Me.XRCVD)
        Me.Controls.Add(Me.Label74)
        Me.Controls.Add(Me.EX_PINO)
        Me.Controls.Add(Me.C1DockingTab1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.EX_REFNO)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.EX_INVNO)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.EX_BON)
        Me.Controls.Add(Me.RCVD)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.EXSCN)
        Me.Controls.Add(Me.EXSC)
        Me.Controls.Add(Me.Label1)
        Me.Name = "EXForm"
        Me.Text = "Export Documentation "
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.EXSCN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EXSC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RCVD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_BON, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_INVNO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_REFNO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1DockingTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTab1.ResumeLayout(False)
        Me.C1DockingTabPage1.ResumeLayout(False)
        Me.C1DockingTabPage1.PerformLayout()
        CType(Me.EX_AGNTCOM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_LCAMT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_LCW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_SHIPM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_CUR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_DOCOO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_DOINV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_DRAFT2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_DRAFT1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_PTERM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_AGNTADD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_AGNT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_LCABADD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_LCAB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_LCOBADD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_LCOB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_NOT2ADD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_NOT2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_NOT1ADD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_NOT1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_CONSIADD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_CONSI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_BUYADD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_BUY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EXADD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EXNAM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTabPage2.ResumeLayout(False)
        Me.C1DockingTabPage2.PerformLayout()
        CType(Me.SRCVD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LRCVD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_LB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_LG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_OG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_DD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_BR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_MO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1DockingTab2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTab2.ResumeLayout(False)
        Me.C1DockingTabPage3.ResumeLayout(False)
        Me.C1DockingTabPage3.PerformLayout()
        CType(Me.EX_RCACQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_RCACNO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_RCACDT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_PKMOD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_SHPV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_LCVD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_POLNO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_INSADD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_INS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_BLINS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_DOPL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_BC4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_BC3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_BC2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_BC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTabPage4.ResumeLayout(False)
        Me.C1DockingTabPage4.PerformLayout()
        CType(Me.CIGRID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_NOCAADD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_NOCA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_NOAPODADD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_NOAPOD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_SHIPLADD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_SHIPL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IGRID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTabPage5.ResumeLayout(False)
        Me.C1DockingTabPage5.PerformLayout()
        CType(Me.C1Button2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Button1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_TINVAMT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_LOTH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_LOTHAMT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_LADV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_TOTAMT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_INSAMT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_INSR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_THC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_FARS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_FCR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_FAD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_FR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_NOCT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_COTYPE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_CSNO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_SBNO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_GRFN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_BLNO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_BLDT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_COFD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_FDEST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_POLD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_PORBP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_COOG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_POD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_VLNO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_PCBY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTabPage6.ResumeLayout(False)
        Me.C1DockingTabPage6.PerformLayout()
        CType(Me.ifr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTDG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EX_PINO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XRCVD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRCVD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1SizerLight1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
