Partial Class EXForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EXForm))
        Me.EX_LCAB.Images.Add(CType(resources.GetObject("EX_LCAB.Images"), System.Drawing.Image))
        Me.EX_LCAB.ItemHeight = 15
        Me.EX_LCAB.Location = New System.Drawing.Point(346, 272)
        Me.EX_LCAB.MatchEntryTimeout = CType(2000, Long)
        Me.EX_LCAB.MaxDropDownItems = CType(15, Short)
        Me.EX_LCAB.MaxLength = 32767
        Me.EX_LCAB.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.EX_LCAB.Name = "EX_LCAB"
        Me.EX_LCAB.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.EX_LCAB.Size = New System.Drawing.Size(333, 23)
        Me.EX_LCAB.TabIndex = 380
        Me.EX_LCAB.PropBag = resources.GetString("EX_LCAB.PropBag")
        '
        'EX_LCOBADD
        '
        Me.EX_LCOBADD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_LCOBADD.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_LCOBADD.Location = New System.Drawing.Point(346, 175)
        Me.EX_LCOBADD.Multiline = True
        Me.EX_LCOBADD.Name = "EX_LCOBADD"
        Me.EX_LCOBADD.Size = New System.Drawing.Size(334, 77)
        Me.EX_LCOBADD.TabIndex = 379
        Me.EX_LCOBADD.Tag = Nothing
        Me.EX_LCOBADD.Text = "EX_LCOBADD"
        Me.EX_LCOBADD.TextDetached = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(346, 132)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(116, 16)
        Me.Label12.TabIndex = 378
        Me.Label12.Text = "L/C Opening Bank"
        '
        'EX_LCOB
        '
        Me.EX_LCOB.Caption = ""
        Me.EX_LCOB.CaptionHeight = 17
        Me.EX_LCOB.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EX_LCOB.ColumnCaptionHeight = 17
        Me.EX_LCOB.ColumnFooterHeight = 17
        Me.EX_LCOB.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.EX_LCOB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_LCOB.Images.Add(CType(resources.GetObject("EX_LCOB.Images"), System.Drawing.Image))
        Me.EX_LCOB.ItemHeight = 15
        Me.EX_LCOB.Location = New System.Drawing.Point(346, 149)
        Me.EX_LCOB.MatchEntryTimeout = CType(2000, Long)
        Me.EX_LCOB.MaxDropDownItems = CType(15, Short)
        Me.EX_LCOB.MaxLength = 32767
        Me.EX_LCOB.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.EX_LCOB.Name = "EX_LCOB"
        Me.EX_LCOB.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.EX_LCOB.Size = New System.Drawing.Size(333, 23)
        Me.EX_LCOB.TabIndex = 377
        Me.EX_LCOB.PropBag = resources.GetString("EX_LCOB.PropBag")
        '
        'EX_NOT2ADD
        '
        Me.EX_NOT2ADD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_NOT2ADD.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_NOT2ADD.Location = New System.Drawing.Point(346, 51)
        Me.EX_NOT2ADD.Multiline = True
        Me.EX_NOT2ADD.Name = "EX_NOT2ADD"
        Me.EX_NOT2ADD.Size = New System.Drawing.Size(334, 77)
        Me.EX_NOT2ADD.TabIndex = 376
        Me.EX_NOT2ADD.Tag = Nothing
        Me.EX_NOT2ADD.Text = "EX_NOT2ADD"
        Me.EX_NOT2ADD.TextDetached = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(346, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 16)
        Me.Label11.TabIndex = 375
        Me.Label11.Text = "Notify-2"
        '
        'EX_NOT2
        '
        Me.EX_NOT2.Caption = ""
        Me.EX_NOT2.CaptionHeight = 17
        Me.EX_NOT2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EX_NOT2.ColumnCaptionHeight = 17
        Me.EX_NOT2.ColumnFooterHeight = 17
        Me.EX_NOT2.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.EX_NOT2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_NOT2.Images.Add(CType(resources.GetObject("EX_NOT2.Images"), System.Drawing.Image))
        Me.EX_NOT2.ItemHeight = 15
        Me.EX_NOT2.Location = New System.Drawing.Point(346, 25)
        Me.EX_NOT2.MatchEntryTimeout = CType(2000, Long)
        Me.EX_NOT2.MaxDropDownItems = CType(15, Short)
        Me.EX_NOT2.MaxLength = 32767
        Me.EX_NOT2.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.EX_NOT2.Name = "EX_NOT2"
        Me.EX_NOT2.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.EX_NOT2.Size = New System.Drawing.Size(333, 23)
        Me.EX_NOT2.TabIndex = 374
        Me.EX_NOT2.PropBag = resources.GetString("EX_NOT2.PropBag")
        '
        'EX_NOT1ADD
        '
        Me.EX_NOT1ADD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_NOT1ADD.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_NOT1ADD.Location = New System.Drawing.Point(2, 420)
        Me.EX_NOT1ADD.Multiline = True
        Me.EX_NOT1ADD.Name = "EX_NOT1ADD"
        Me.EX_NOT1ADD.Size = New System.Drawing.Size(339, 77)
        Me.EX_NOT1ADD.TabIndex = 373
        Me.EX_NOT1ADD.Tag = Nothing
        Me.EX_NOT1ADD.Text = "EX_NOT1ADD"
        Me.EX_NOT1ADD.TextDetached = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(2, 377)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 16)
        Me.Label10.TabIndex = 372
        Me.Label10.Text = "Notify-1"
        '
        'EX_NOT1
        '
        Me.EX_NOT1.Caption = ""
        Me.EX_NOT1.CaptionHeight = 17
        Me.EX_NOT1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EX_NOT1.ColumnCaptionHeight = 17
        Me.EX_NOT1.ColumnFooterHeight = 17
        Me.EX_NOT1.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.EX_NOT1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_NOT1.Images.Add(CType(resources.GetObject("EX_NOT1.Images"), System.Drawing.Image))
        Me.EX_NOT1.ItemHeight = 15
        Me.EX_NOT1.Location = New System.Drawing.Point(2, 394)
        Me.EX_NOT1.MatchEntryTimeout = CType(2000, Long)
        Me.EX_NOT1.MaxDropDownItems = CType(15, Short)
        Me.EX_NOT1.MaxLength = 32767
        Me.EX_NOT1.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.EX_NOT1.Name = "EX_NOT1"
        Me.EX_NOT1.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.EX_NOT1.Size = New System.Drawing.Size(338, 23)
        Me.EX_NOT1.TabIndex = 371
        Me.EX_NOT1.PropBag = resources.GetString("EX_NOT1.PropBag")
        '
        'EX_CONSIADD
        '
        Me.EX_CONSIADD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_CONSIADD.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_CONSIADD.Location = New System.Drawing.Point(2, 298)
        Me.EX_CONSIADD.Multiline = True
        Me.EX_CONSIADD.Name = "EX_CONSIADD"
        Me.EX_CONSIADD.Size = New System.Drawing.Size(338, 77)
        Me.EX_CONSIADD.TabIndex = 370
        Me.EX_CONSIADD.Tag = Nothing
        Me.EX_CONSIADD.Text = "EX_CONSIADD"
        Me.EX_CONSIADD.TextDetached = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(2, 255)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 16)
        Me.Label9.TabIndex = 369
        Me.Label9.Text = "Consignee"
        '
        'EX_CONSI
        '
        Me.EX_CONSI.Caption = ""
        Me.EX_CONSI.CaptionHeight = 17
        Me.EX_CONSI.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EX_CONSI.ColumnCaptionHeight = 17
        Me.EX_CONSI.ColumnFooterHeight = 17
        Me.EX_CONSI.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.EX_CONSI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_CONSI.Images.Add(CType(resources.GetObject("EX_CONSI.Images"), System.Drawing.Image))
        Me.EX_CONSI.ItemHeight = 15
        Me.EX_CONSI.Location = New System.Drawing.Point(2, 272)
        Me.EX_CONSI.MatchEntryTimeout = CType(2000, Long)
        Me.EX_CONSI.MaxDropDownItems = CType(15, Short)
        Me.EX_CONSI.MaxLength = 32767
        Me.EX_CONSI.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.EX_CONSI.Name = "EX_CONSI"
        Me.EX_CONSI.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.EX_CONSI.Size = New System.Drawing.Size(337, 23)
        Me.EX_CONSI.TabIndex = 368
        Me.EX_CONSI.PropBag = resources.GetString("EX_CONSI.PropBag")
        '
        'EX_BUYADD
        '
        Me.EX_BUYADD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_BUYADD.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_BUYADD.Location = New System.Drawing.Point(3, 175)
        Me.EX_BUYADD.Multiline = True
        Me.EX_BUYADD.Name = "EX_BUYADD"
        Me.EX_BUYADD.Size = New System.Drawing.Size(336, 77)
        Me.EX_BUYADD.TabIndex = 367
        Me.EX_BUYADD.Tag = Nothing
        Me.EX_BUYADD.Text = "EX_BUYADD"
        Me.EX_BUYADD.TextDetached = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 132)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(189, 16)
        Me.Label6.TabIndex = 366
        Me.Label6.Text = "Buyer (if other than Consignee)"
        '
        'EX_BUY
        '
        Me.EX_BUY.Caption = ""
        Me.EX_BUY.CaptionHeight = 17
        Me.EX_BUY.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EX_BUY.ColumnCaptionHeight = 17
        Me.EX_BUY.ColumnFooterHeight = 17
        Me.EX_BUY.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.EX_BUY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_BUY.Images.Add(CType(resources.GetObject("EX_BUY.Images"), System.Drawing.Image))
        Me.EX_BUY.ItemHeight = 15
        Me.EX_BUY.Location = New System.Drawing.Point(3, 149)
        Me.EX_BUY.MatchEntryTimeout = CType(2000, Long)
        Me.EX_BUY.MaxDropDownItems = CType(15, Short)
        Me.EX_BUY.MaxLength = 32767
        Me.EX_BUY.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.EX_BUY.Name = "EX_BUY"
        Me.EX_BUY.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.EX_BUY.Size = New System.Drawing.Size(335, 23)
        Me.EX_BUY.TabIndex = 365
        Me.EX_BUY.PropBag = resources.GetString("EX_BUY.PropBag")
        '
        'EXADD
        '
        Me.EXADD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EXADD.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EXADD.Location = New System.Drawing.Point(3, 52)
        Me.EXADD.Multiline = True
        Me.EXADD.Name = "EXADD"
        Me.EXADD.Size = New System.Drawing.Size(335, 77)
        Me.EXADD.TabIndex = 364
        Me.EXADD.Tag = Nothing
        Me.EXADD.Text = "EXADD"
        Me.EXADD.TextDetached = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 16)
        Me.Label8.TabIndex = 363
        Me.Label8.Text = "Exporter"
        '
        'EXNAM
        '
        Me.EXNAM.Caption = ""
        Me.EXNAM.CaptionHeight = 17
        Me.EXNAM.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EXNAM.ColumnCaptionHeight = 17
        Me.EXNAM.ColumnFooterHeight = 17
        Me.EXNAM.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.EXNAM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EXNAM.Images.Add(CType(resources.GetObject("EXNAM.Images"), System.Drawing.Image))
        Me.EXNAM.ItemHeight = 15
        Me.EXNAM.Location = New System.Drawing.Point(3, 25)
        Me.EXNAM.MatchEntryTimeout = CType(2000, Long)
        Me.EXNAM.MaxDropDownItems = CType(15, Short)
        Me.EXNAM.MaxLength = 32767
        Me.EXNAM.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.EXNAM.Name = "EXNAM"
        Me.EXNAM.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.EXNAM.Size = New System.Drawing.Size(335, 23)
        Me.EXNAM.TabIndex = 362
        Me.EXNAM.PropBag = resources.GetString("EXNAM.PropBag")
        '
        'C1DockingTabPage2
        '
        Me.C1DockingTabPage2.Controls.Add(Me.SRCVD)
        Me.C1DockingTabPage2.Controls.Add(Me.LRCVD)
        Me.C1DockingTabPage2.Controls.Add(Me.Label44)
        Me.C1DockingTabPage2.Controls.Add(Me.EX_LB)
        Me.C1DockingTabPage2.Controls.Add(Me.Label43)
        Me.C1DockingTabPage2.Controls.Add(Me.EX_LG)
        Me.C1DockingTabPage2.Controls.Add(Me.Label42)
        Me.C1DockingTabPage2.Controls.Add(Me.EX_OG)
        Me.C1DockingTabPage2.Controls.Add(Me.Label41)
        Me.C1DockingTabPage2.Controls.Add(Me.EX_DD)
        Me.C1DockingTabPage2.Controls.Add(Me.Label40)
        Me.C1DockingTabPage2.Controls.Add(Me.EX_BR)
        Me.C1DockingTabPage2.Controls.Add(Me.Label39)
        Me.C1DockingTabPage2.Controls.Add(Me.EX_MO)
        Me.C1DockingTabPage2.Controls.Add(Me.C1DockingTab2)
        Me.C1DockingTabPage2.Controls.Add(Me.Label35)
        Me.C1DockingTabPage2.Controls.Add(Me.EX_PKMOD)
        Me.C1DockingTabPage2.Controls.Add(Me.EX_SHPV)
        Me.C1DockingTabPage2.Controls.Add(Me.Label34)
        Me.C1DockingTabPage2.Controls.Add(Me.EX_LCVD)
        Me.C1DockingTabPage2.Controls.Add(Me.Label33)
        Me.C1DockingTabPage2.Controls.Add(Me.Label32)
        Me.C1DockingTabPage2.Controls.Add(Me.EX_POLNO)
        Me.C1DockingTabPage2.Controls.Add(Me.EX_INSADD)
        Me.C1DockingTabPage2.Controls.Add(Me.Label31)
        Me.C1DockingTabPage2.Controls.Add(Me.EX_INS)
        Me.C1DockingTabPage2.Controls.Add(Me.EX_BLINS)
        Me.C1DockingTabPage2.Controls.Add(Me.Label30)
        Me.C1DockingTabPage2.Controls.Add(Me.EX_DOPL)
        Me.C1DockingTabPage2.Controls.Add(Me.Label25)
        Me.C1DockingTabPage2.Controls.Add(Me.EX_BC4)
        Me.C1DockingTabPage2.Controls.Add(Me.Label26)
        Me.C1DockingTabPage2.Controls.Add(Me.EX_BC3)
        Me.C1DockingTabPage2.Controls.Add(Me.Label27)
        Me.C1DockingTabPage2.Controls.Add(Me.EX_BC2)
        Me.C1DockingTabPage2.Controls.Add(Me.Label28)
        Me.C1DockingTabPage2.Controls.Add(Me.EX_BC1)
        Me.C1DockingTabPage2.Controls.Add(Me.Label29)
        Me.C1DockingTabPage2.Location = New System.Drawing.Point(1, 24)
        Me.C1DockingTabPage2.Name = "C1DockingTabPage2"
        Me.C1DockingTabPage2.Size = New System.Drawing.Size(1007, 564)
        Me.C1DockingTabPage2.TabIndex = 1
        Me.C1DockingTabPage2.Text = "Pre-Shipment Information-2"
        '
        'SRCVD
        '
        Me.SRCVD.Calendar.DayNameLength = 1
        Me.SRCVD.Calendar.VisualStyle = C1.Win.C1Input.VisualStyle.System
        Me.SRCVD.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.SRCVD.Location = New System.Drawing.Point(860, 546)
        Me.SRCVD.Name = "SRCVD"
        Me.SRCVD.Size = New System.Drawing.Size(141, 18)
        Me.SRCVD.TabIndex = 433
        Me.SRCVD.Tag = Nothing
        Me.SRCVD.Visible = False
        '
        'LRCVD
        '
        Me.LRCVD.Calendar.DayNameLength = 1
        Me.LRCVD.Calendar.VisualStyle = C1.Win.C1Input.VisualStyle.System
        Me.LRCVD.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.LRCVD.Location = New System.Drawing.Point(802, 547)
        Me.LRCVD.Name = "LRCVD"
        Me.LRCVD.Size = New System.Drawing.Size(141, 18)
        Me.LRCVD.TabIndex = 380
        Me.LRCVD.Tag = Nothing
        Me.LRCVD.Visible = False
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(683, 354)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(57, 15)
        Me.Label44.TabIndex = 432
        Me.Label44.Text = "L/B Ratio"
        '
        'EX_LB
        '
        Me.EX_LB.BorderColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.EX_LB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_LB.Calculator.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.EX_LB.Calculator.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_LB.Calculator.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_LB.CustomFormat = "###########0.00 %"
        Me.EX_LB.DisplayFormat.CustomFormat = "######0.00"
        Me.EX_LB.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_LB.DisplayFormat.Inherit = CType((((C1.Win.C1Input.FormatInfoInheritFlags.ShowCurrencySymbol Or C1.Win.C1Input.FormatInfoInheritFlags.ShowThousandsSeparator) _
            Or C1.Win.C1Input.FormatInfoInheritFlags.Width) _
            Or C1.Win.C1Input.FormatInfoInheritFlags.DateFormat), C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_LB.EditFormat.CustomFormat = "######0.00"
        Me.EX_LB.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_LB.EditFormat.Inherit = CType((((C1.Win.C1Input.FormatInfoInheritFlags.ShowCurrencySymbol Or C1.Win.C1Input.FormatInfoInheritFlags.ShowThousandsSeparator) _
            Or C1.Win.C1Input.FormatInfoInheritFlags.Width) _
            Or C1.Win.C1Input.FormatInfoInheritFlags.DateFormat), C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_LB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_LB.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_LB.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.EX_LB.Location = New System.Drawing.Point(864, 354)
        Me.EX_LB.Name = "EX_LB"
        Me.EX_LB.Size = New System.Drawing.Size(97, 20)
        Me.EX_LB.TabIndex = 431
        Me.EX_LB.Tag = Nothing
        Me.EX_LB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.EX_LB.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(683, 328)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(45, 15)
        Me.Label43.TabIndex = 430
        Me.Label43.Text = "Length"
        '
        'EX_LG
        '
        Me.EX_LG.BorderColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.EX_LG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_LG.Calculator.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.EX_LG.Calculator.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_LG.Calculator.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_LG.CustomFormat = "###########0.00 %"
        Me.EX_LG.DisplayFormat.CustomFormat = "######0.00"
        Me.EX_LG.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_LG.DisplayFormat.Inherit = CType((((C1.Win.C1Input.FormatInfoInheritFlags.ShowCurrencySymbol Or C1.Win.C1Input.FormatInfoInheritFlags.ShowThousandsSeparator) _
            Or C1.Win.C1Input.FormatInfoInheritFlags.Width) _
            Or C1.Win.C1Input.FormatInfoInheritFlags.DateFormat), C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_LG.EditFormat.CustomFormat = "######0.00"
        Me.EX_LG.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_LG.EditFormat.Inherit = CType((((C1.Win.C1Input.FormatInfoInheritFlags.ShowCurrencySymbol Or C1.Win.C1Input.FormatInfoInheritFlags.ShowThousandsSeparator) _
            Or C1.Win.C1Input.FormatInfoInheritFlags.Width) _
            Or C1.Win.C1Input.FormatInfoInheritFlags.DateFormat), C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_LG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_LG.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_LG.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.EX_LG.Location = New System.Drawing.Point(864, 328)
        Me.EX_LG.Name = "EX_LG"
        Me.EX_LG.Size = New System.Drawing.Size(97, 20)
        Me.EX_LG.TabIndex = 429
        Me.EX_LG.Tag = Nothing
        Me.EX_LG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.EX_LG.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(683, 303)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(77, 15)
        Me.Label42.TabIndex = 428
        Me.Label42.Text = "Other Grains"
        '
        'EX_OG
        '
        Me.EX_OG.BorderColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.EX_OG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_OG.Calculator.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.EX_OG.Calculator.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_OG.Calculator.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_OG.CustomFormat = "###########0.00 %"
        Me.EX_OG.DisplayFormat.CustomFormat = "######0.00"
        Me.EX_OG.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_OG.DisplayFormat.Inherit = CType((((C1.Win.C1Input.FormatInfoInheritFlags.ShowCurrencySymbol Or C1.Win.C1Input.FormatInfoInheritFlags.ShowThousandsSeparator) _
            Or C1.Win.C1Input.FormatInfoInheritFlags.Width) _
            Or C1.Win.C1Input.FormatInfoInheritFlags.DateFormat), C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_OG.EditFormat.CustomFormat = "######0.00"
        Me.EX_OG.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_OG.EditFormat.Inherit = CType((((C1.Win.C1Input.FormatInfoInheritFlags.ShowCurrencySymbol Or C1.Win.C1Input.FormatInfoInheritFlags.ShowThousandsSeparator) _
            Or C1.Win.C1Input.FormatInfoInheritFlags.Width) _
            Or C1.Win.C1Input.FormatInfoInheritFlags.DateFormat), C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_OG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_OG.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_OG.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.EX_OG.Location = New System.Drawing.Point(864, 303)
        Me.EX_OG.Name = "EX_OG"
        Me.EX_OG.Size = New System.Drawing.Size(97, 20)
        Me.EX_OG.TabIndex = 427
        Me.EX_OG.Tag = Nothing
        Me.EX_OG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.EX_OG.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(683, 277)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(175, 15)
        Me.Label41.TabIndex = 426
        Me.Label41.Text = "Damage and Discolour Grains"
        '
        'EX_DD
        '
        Me.EX_DD.BorderColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.EX_DD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_DD.Calculator.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.EX_DD.Calculator.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_DD.Calculator.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_DD.CustomFormat = "###########0.00 %"
        Me.EX_DD.DisplayFormat.CustomFormat = "######0.00"
        Me.EX_DD.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_DD.DisplayFormat.Inherit = CType((((C1.Win.C1Input.FormatInfoInheritFlags.ShowCurrencySymbol Or C1.Win.C1Input.FormatInfoInheritFlags.ShowThousandsSeparator) _
            Or C1.Win.C1Input.FormatInfoInheritFlags.Width) _
            Or C1.Win.C1Input.FormatInfoInheritFlags.DateFormat), C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_DD.EditFormat.CustomFormat = "######0.00"
        Me.EX_DD.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_DD.EditFormat.Inherit = CType((((C1.Win.C1Input.FormatInfoInheritFlags.ShowCurrencySymbol Or C1.Win.C1Input.FormatInfoInheritFlags.ShowThousandsSeparator) _
            Or C1.Win.C1Input.FormatInfoInheritFlags.Width) _
            Or C1.Win.C1Input.FormatInfoInheritFlags.DateFormat), C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_DD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_DD.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_DD.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.EX_DD.Location = New System.Drawing.Point(864, 277)
        Me.EX_DD.Name = "EX_DD"
        Me.EX_DD.Size = New System.Drawing.Size(97, 20)
        Me.EX_DD.TabIndex = 425
        Me.EX_DD.Tag = Nothing
        Me.EX_DD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.EX_DD.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(683, 251)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(58, 15)
        Me.Label40.TabIndex = 424
        Me.Label40.Text = "BROKEN"
        '
        'EX_BR
        '
        Me.EX_BR.BorderColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.EX_BR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_BR.Calculator.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.EX_BR.Calculator.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_BR.Calculator.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_BR.CustomFormat = "###########0.00 %"
        Me.EX_BR.DisplayFormat.CustomFormat = "######0.00"
        Me.EX_BR.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_BR.DisplayFormat.Inherit = CType((((C1.Win.C1Input.FormatInfoInheritFlags.ShowCurrencySymbol Or C1.Win.C1Input.FormatInfoInheritFlags.ShowThousandsSeparator) _
            Or C1.Win.C1Input.FormatInfoInheritFlags.Width) _
            Or C1.Win.C1Input.FormatInfoInheritFlags.DateFormat), C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_BR.EditFormat.CustomFormat = "######0.00"
        Me.EX_BR.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_BR.EditFormat.Inherit = CType((((C1.Win.C1Input.FormatInfoInheritFlags.ShowCurrencySymbol Or C1.Win.C1Input.FormatInfoInheritFlags.ShowThousandsSeparator) _
            Or C1.Win.C1Input.FormatInfoInheritFlags.Width) _
            Or C1.Win.C1Input.FormatInfoInheritFlags.DateFormat), C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_BR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_BR.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_BR.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.EX_BR.Location = New System.Drawing.Point(864, 251)
        Me.EX_BR.Name = "EX_BR"
        Me.EX_BR.Size = New System.Drawing.Size(97, 20)
        Me.EX_BR.TabIndex = 423
        Me.EX_BR.Tag = Nothing
        Me.EX_BR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.EX_BR.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(683, 225)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(69, 15)
        Me.Label39.TabIndex = 422
        Me.Label39.Text = "MOISTURE"
        '
        'EX_MO
        '
        Me.EX_MO.BorderColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.EX_MO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_MO.Calculator.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.EX_MO.Calculator.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_MO.Calculator.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_MO.CustomFormat = "###########0.00 %"
        Me.EX_MO.DisplayFormat.CustomFormat = "######0.00"
        Me.EX_MO.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_MO.DisplayFormat.Inherit = CType((((C1.Win.C1Input.FormatInfoInheritFlags.ShowCurrencySymbol Or C1.Win.C1Input.FormatInfoInheritFlags.ShowThousandsSeparator) _
            Or C1.Win.C1Input.FormatInfoInheritFlags.Width) _
            Or C1.Win.C1Input.FormatInfoInheritFlags.DateFormat), C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_MO.EditFormat.CustomFormat = "######0.00"
        Me.EX_MO.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_MO.EditFormat.Inherit = CType((((C1.Win.C1Input.FormatInfoInheritFlags.ShowCurrencySymbol Or C1.Win.C1Input.FormatInfoInheritFlags.ShowThousandsSeparator) _
            Or C1.Win.C1Input.FormatInfoInheritFlags.Width) _
            Or C1.Win.C1Input.FormatInfoInheritFlags.DateFormat), C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_MO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_MO.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_MO.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.EX_MO.Location = New System.Drawing.Point(864, 225)
        Me.EX_MO.Name = "EX_MO"
        Me.EX_MO.Size = New System.Drawing.Size(97, 20)
        Me.EX_MO.TabIndex = 421
        Me.EX_MO.Tag = Nothing
        Me.EX_MO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.EX_MO.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        '
        'C1DockingTab2
        '
        Me.C1DockingTab2.Controls.Add(Me.C1DockingTabPage3)
        Me.C1DockingTab2.Location = New System.Drawing.Point(658, 18)
        Me.C1DockingTab2.Name = "C1DockingTab2"
        Me.C1DockingTab2.Size = New System.Drawing.Size(344, 175)
        Me.C1DockingTab2.TabIndex = 420
        Me.C1DockingTab2.TabsSpacing = 0
        Me.C1DockingTab2.TabStyle = C1.Win.C1Command.TabStyleEnum.Office2007
        Me.C1DockingTab2.VisualStyle = C1.Win.C1Command.VisualStyle.Office2010Blue
        Me.C1DockingTab2.VisualStyleBase = C1.Win.C1Command.VisualStyle.Office2010Blue
        '
        'C1DockingTabPage3
        '
        Me.C1DockingTabPage3.Controls.Add(Me.Label38)
        Me.C1DockingTabPage3.Controls.Add(Me.EX_RCACQ)
        Me.C1DockingTabPage3.Controls.Add(Me.EX_RCACNO)
        Me.C1DockingTabPage3.Controls.Add(Me.Label36)
        Me.C1DockingTabPage3.Controls.Add(Me.Label37)
        Me.C1DockingTabPage3.Controls.Add(Me.EX_RCACDT)
        Me.C1DockingTabPage3.Location = New System.Drawing.Point(2, 25)
        Me.C1DockingTabPage3.Name = "C1DockingTabPage3"
        Me.C1DockingTabPage3.Size = New System.Drawing.Size(340, 148)
        Me.C1DockingTabPage3.TabIndex = 0
        Me.C1DockingTabPage3.Text = "APPEDA INFORMATION"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(24, 82)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(61, 15)
        Me.Label38.TabIndex = 405
        Me.Label38.Text = "RCAC Qty"
        '
        'EX_RCACQ
        '
        Me.EX_RCACQ.BorderColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.EX_RCACQ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_RCACQ.Calculator.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.EX_RCACQ.Calculator.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_RCACQ.Calculator.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_RCACQ.CustomFormat = "###########0.00"
        Me.EX_RCACQ.DisplayFormat.CustomFormat = "######0.00"
        Me.EX_RCACQ.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_RCACQ.DisplayFormat.Inherit = CType((((C1.Win.C1Input.FormatInfoInheritFlags.ShowCurrencySymbol Or C1.Win.C1Input.FormatInfoInheritFlags.ShowThousandsSeparator) _
            Or C1.Win.C1Input.FormatInfoInheritFlags.Width) _
            Or C1.Win.C1Input.FormatInfoInheritFlags.DateFormat), C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_RCACQ.EditFormat.CustomFormat = "######0.00"
        Me.EX_RCACQ.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_RCACQ.EditFormat.Inherit = CType((((C1.Win.C1Input.FormatInfoInheritFlags.ShowCurrencySymbol Or C1.Win.C1Input.FormatInfoInheritFlags.ShowThousandsSeparator) _
            Or C1.Win.C1Input.FormatInfoInheritFlags.Width) _
            Or C1.Win.C1Input.FormatInfoInheritFlags.DateFormat), C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_RCACQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_RCACQ.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_RCACQ.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.EX_RCACQ.Location = New System.Drawing.Point(100, 79)
        Me.EX_RCACQ.Name = "EX_RCACQ"
        Me.EX_RCACQ.Size = New System.Drawing.Size(141, 20)
        Me.EX_RCACQ.TabIndex = 404
        Me.EX_RCACQ.Tag = Nothing
        Me.EX_RCACQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.EX_RCACQ.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        '
        'EX_RCACNO
        '
        Me.EX_RCACNO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_RCACNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_RCACNO.Location = New System.Drawing.Point(100, 27)
        Me.EX_RCACNO.Name = "EX_RCACNO"
        Me.EX_RCACNO.Size = New System.Drawing.Size(202, 20)
        Me.EX_RCACNO.TabIndex = 92
        Me.EX_RCACNO.Tag = Nothing
        Me.EX_RCACNO.TextDetached = True
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(22, 27)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(63, 15)
        Me.Label36.TabIndex = 93
        Me.Label36.Text = "RCAC No."
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(22, 53)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(70, 15)
        Me.Label37.TabIndex = 91
        Me.Label37.Text = "RCAC Date"
        '
        'EX_RCACDT
        '
        Me.EX_RCACDT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_RCACDT.Calendar.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.EX_RCACDT.Calendar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.EX_RCACDT.Calendar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.EX_RCACDT.CustomFormat = "dd/MM/yyyy"
        Me.EX_RCACDT.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_RCACDT.DisplayFormat.Inherit = CType(((((C1.Win.C1Input.FormatInfoInheritFlags.ShowCurrencySymbol Or C1.Win.C1Input.FormatInfoInheritFlags.ShowThousandsSeparator) _
            Or C1.Win.C1Input.FormatInfoInheritFlags.TimeFormat) _
            Or C1.Win.C1Input.FormatInfoInheritFlags.Width) _
            Or C1.Win.C1Input.FormatInfoInheritFlags.DateFormat), C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_RCACDT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_RCACDT.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_RCACDT.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.EX_RCACDT.Location = New System.Drawing.Point(100, 53)
        Me.EX_RCACDT.Name = "EX_RCACDT"
        Me.EX_RCACDT.Size = New System.Drawing.Size(141, 20)
        Me.EX_RCACDT.TabIndex = 90
        Me.EX_RCACDT.Tag = Nothing
        Me.EX_RCACDT.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.DropDown
        Me.EX_RCACDT.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.EX_RCACDT.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(329, 274)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(95, 16)
        Me.Label35.TabIndex = 419
        Me.Label35.Text = "Packing Mode"
        '
        'EX_PKMOD
        '
        Me.EX_PKMOD.Caption = ""
        Me.EX_PKMOD.CaptionHeight = 17
        Me.EX_PKMOD.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EX_PKMOD.ColumnCaptionHeight = 17
        Me.EX_PKMOD.ColumnFooterHeight = 17
        Me.EX_PKMOD.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.EX_PKMOD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_PKMOD.Images.Add(CType(resources.GetObject("EX_PKMOD.Images"), System.Drawing.Image))
        Me.EX_PKMOD.ItemHeight = 15
        Me.EX_PKMOD.Location = New System.Drawing.Point(329, 292)
        Me.EX_PKMOD.MatchEntryTimeout = CType(2000, Long)
        Me.EX_PKMOD.MaxDropDownItems = CType(15, Short)
        Me.EX_PKMOD.MaxLength = 32767
        Me.EX_PKMOD.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.EX_PKMOD.Name = "EX_PKMOD"
        Me.EX_PKMOD.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.EX_PKMOD.Size = New System.Drawing.Size(317, 23)
        Me.EX_PKMOD.TabIndex = 418
        Me.EX_PKMOD.PropBag = resources.GetString("EX_PKMOD.PropBag")
        '
        'EX_SHPV
        '
        Me.EX_SHPV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_SHPV.Calendar.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.EX_SHPV.Calendar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.EX_SHPV.Calendar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.EX_SHPV.CustomFormat = "dd/MM/yyyy"
        Me.EX_SHPV.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_SHPV.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_SHPV.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.EX_SHPV.Location = New System.Drawing.Point(467, 360)
        Me.EX_SHPV.Name = "EX_SHPV"
        Me.EX_SHPV.Size = New System.Drawing.Size(143, 24)
        Me.EX_SHPV.TabIndex = 417
        Me.EX_SHPV.Tag = Nothing
        Me.EX_SHPV.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.DropDown
        Me.EX_SHPV.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.EX_SHPV.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(350, 360)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(111, 16)
        Me.Label34.TabIndex = 416
        Me.Label34.Text = "Shipment Validity"
        '
        'EX_LCVD
        '
        Me.EX_LCVD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_LCVD.Calendar.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.EX_LCVD.Calendar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.EX_LCVD.Calendar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.EX_LCVD.CustomFormat = "dd/MM/yyyy"
        Me.EX_LCVD.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_LCVD.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_LCVD.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.EX_LCVD.Location = New System.Drawing.Point(467, 330)
        Me.EX_LCVD.Name = "EX_LCVD"
        Me.EX_LCVD.Size = New System.Drawing.Size(143, 24)
        Me.EX_LCVD.TabIndex = 415
        Me.EX_LCVD.Tag = Nothing
        Me.EX_LCVD.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.DropDown
        Me.EX_LCVD.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.EX_LCVD.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(350, 330)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(75, 16)
        Me.Label33.TabIndex = 414
        Me.Label33.Text = "L/C Validity"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(329, 224)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(130, 16)
        Me.Label32.TabIndex = 413
        Me.Label32.Text = "Insurance Policy No."
        '
        'EX_POLNO
        '
        Me.EX_POLNO.Caption = ""
        Me.EX_POLNO.CaptionHeight = 17
        Me.EX_POLNO.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EX_POLNO.ColumnCaptionHeight = 17
        Me.EX_POLNO.ColumnFooterHeight = 17
        Me.EX_POLNO.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.EX_POLNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_POLNO.Images.Add(CType(resources.GetObject("EX_POLNO.Images"), System.Drawing.Image))
        Me.EX_POLNO.ItemHeight = 15
        Me.EX_POLNO.Location = New System.Drawing.Point(329, 242)
        Me.EX_POLNO.MatchEntryTimeout = CType(2000, Long)
        Me.EX_POLNO.MaxDropDownItems = CType(15, Short)
        Me.EX_POLNO.MaxLength = 32767
        Me.EX_POLNO.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.EX_POLNO.Name = "EX_POLNO"
        Me.EX_POLNO.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.EX_POLNO.Size = New System.Drawing.Size(317, 23)
        Me.EX_POLNO.TabIndex = 412
        Me.EX_POLNO.PropBag = resources.GetString("EX_POLNO.PropBag")
        '
        'EX_INSADD
        '
        Me.EX_INSADD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_INSADD.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_INSADD.Location = New System.Drawing.Point(329, 142)
        Me.EX_INSADD.Multiline = True
        Me.EX_INSADD.Name = "EX_INSADD"
        Me.EX_INSADD.Size = New System.Drawing.Size(317, 77)
        Me.EX_INSADD.TabIndex = 411
        Me.EX_INSADD.Tag = Nothing
        Me.EX_INSADD.TextDetached = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(329, 99)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(127, 16)
        Me.Label31.TabIndex = 410
        Me.Label31.Text = "Insurance Company"
        '
        'EX_INS
        '
        Me.EX_INS.Caption = ""
        Me.EX_INS.CaptionHeight = 17
        Me.EX_INS.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EX_INS.ColumnCaptionHeight = 17
        Me.EX_INS.ColumnFooterHeight = 17
        Me.EX_INS.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.EX_INS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_INS.Images.Add(CType(resources.GetObject("EX_INS.Images"), System.Drawing.Image))
        Me.EX_INS.ItemHeight = 15
        Me.EX_INS.Location = New System.Drawing.Point(329, 116)
        Me.EX_INS.MatchEntryTimeout = CType(2000, Long)
        Me.EX_INS.MaxDropDownItems = CType(15, Short)
        Me.EX_INS.MaxLength = 32767
        Me.EX_INS.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.EX_INS.Name = "EX_INS"
        Me.EX_INS.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.EX_INS.Size = New System.Drawing.Size(317, 23)
        Me.EX_INS.TabIndex = 409
        Me.EX_INS.PropBag = resources.GetString("EX_INS.PropBag")
        '
        'EX_BLINS
        '
        Me.EX_BLINS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_BLINS.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_BLINS.Location = New System.Drawing.Point(329, 20)
        Me.EX_BLINS.Multiline = True
        Me.EX_BLINS.Name = "EX_BLINS"
        Me.EX_BLINS.Size = New System.Drawing.Size(317, 77)
        Me.EX_BLINS.TabIndex = 408
        Me.EX_BLINS.Tag = Nothing
        Me.EX_BLINS.TextDetached = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub
End Class
