Partial Class EXForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EXForm))
        Me.Label30.Location = New System.Drawing.Point(329, 3)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(97, 16)
        Me.Label30.TabIndex = 407
        Me.Label30.Text = "B/L Instructions"
        Me.EX_DOPL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_DOPL.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_DOPL.Location = New System.Drawing.Point(6, 406)
        Me.EX_DOPL.Multiline = True
        Me.EX_DOPL.Name = "EX_DOPL"
        Me.EX_DOPL.Size = New System.Drawing.Size(317, 77)
        Me.EX_DOPL.TabIndex = 406
        Me.EX_DOPL.Tag = Nothing
        Me.EX_DOPL.TextDetached = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(6, 389)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(172, 16)
        Me.Label25.TabIndex = 405
        Me.Label25.Text = "Declaration On Packing List"
        '
        'EX_BC4
        '
        Me.EX_BC4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_BC4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_BC4.Location = New System.Drawing.Point(6, 309)
        Me.EX_BC4.Multiline = True
        Me.EX_BC4.Name = "EX_BC4"
        Me.EX_BC4.Size = New System.Drawing.Size(317, 77)
        Me.EX_BC4.TabIndex = 404
        Me.EX_BC4.Tag = Nothing
        Me.EX_BC4.TextDetached = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(6, 292)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(154, 16)
        Me.Label26.TabIndex = 403
        Me.Label26.Text = "Benificieries Certificate-4"
        '
        'EX_BC3
        '
        Me.EX_BC3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_BC3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_BC3.Location = New System.Drawing.Point(6, 213)
        Me.EX_BC3.Multiline = True
        Me.EX_BC3.Name = "EX_BC3"
        Me.EX_BC3.Size = New System.Drawing.Size(317, 77)
        Me.EX_BC3.TabIndex = 402
        Me.EX_BC3.Tag = Nothing
        Me.EX_BC3.TextDetached = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(6, 196)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(154, 16)
        Me.Label27.TabIndex = 401
        Me.Label27.Text = "Benificieries Certificate-3"
        '
        'EX_BC2
        '
        Me.EX_BC2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_BC2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_BC2.Location = New System.Drawing.Point(6, 116)
        Me.EX_BC2.Multiline = True
        Me.EX_BC2.Name = "EX_BC2"
        Me.EX_BC2.Size = New System.Drawing.Size(317, 77)
        Me.EX_BC2.TabIndex = 400
        Me.EX_BC2.Tag = Nothing
        Me.EX_BC2.TextDetached = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(6, 99)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(154, 16)
        Me.Label28.TabIndex = 399
        Me.Label28.Text = "Benificieries Certificate-2"
        '
        'EX_BC1
        '
        Me.EX_BC1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_BC1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_BC1.Location = New System.Drawing.Point(6, 20)
        Me.EX_BC1.Multiline = True
        Me.EX_BC1.Name = "EX_BC1"
        Me.EX_BC1.Size = New System.Drawing.Size(317, 77)
        Me.EX_BC1.TabIndex = 398
        Me.EX_BC1.Tag = Nothing
        Me.EX_BC1.TextDetached = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(6, 3)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(154, 16)
        Me.Label29.TabIndex = 397
        Me.Label29.Text = "Benificieries Certificate-1"
        '
        'C1DockingTabPage4
        '
        Me.C1DockingTabPage4.Controls.Add(Me.CIGRID)
        Me.C1DockingTabPage4.Controls.Add(Me.EX_NOCAADD)
        Me.C1DockingTabPage4.Controls.Add(Me.Label47)
        Me.C1DockingTabPage4.Controls.Add(Me.EX_NOCA)
        Me.C1DockingTabPage4.Controls.Add(Me.EX_NOAPODADD)
        Me.C1DockingTabPage4.Controls.Add(Me.Label46)
        Me.C1DockingTabPage4.Controls.Add(Me.EX_NOAPOD)
        Me.C1DockingTabPage4.Controls.Add(Me.EX_SHIPLADD)
        Me.C1DockingTabPage4.Controls.Add(Me.Label45)
        Me.C1DockingTabPage4.Controls.Add(Me.EX_SHIPL)
        Me.C1DockingTabPage4.Controls.Add(Me.IGRID)
        Me.C1DockingTabPage4.Location = New System.Drawing.Point(1, 24)
        Me.C1DockingTabPage4.Name = "C1DockingTabPage4"
        Me.C1DockingTabPage4.Size = New System.Drawing.Size(1007, 564)
        Me.C1DockingTabPage4.TabIndex = 2
        Me.C1DockingTabPage4.Text = "Shipment Information-1"
        '
        'CIGRID
        '
        Me.CIGRID.Caption = "Container Detail"
        Me.CIGRID.CaptionHeight = 17
        Me.CIGRID.GroupByCaption = "Drag a column header here to group by that column"
        Me.CIGRID.Images.Add(CType(resources.GetObject("CIGRID.Images"), System.Drawing.Image))
        Me.CIGRID.Location = New System.Drawing.Point(358, 200)
        Me.CIGRID.Name = "CIGRID"
        Me.CIGRID.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.CIGRID.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.CIGRID.PreviewInfo.ZoomFactor = 75.0R
        Me.CIGRID.PrintInfo.MeasurementDevice = C1.Win.C1TrueDBGrid.PrintInfo.MeasurementDeviceEnum.Printer
        Me.CIGRID.PrintInfo.MeasurementPrinterName = Nothing
        Me.CIGRID.Size = New System.Drawing.Size(459, 350)
        Me.CIGRID.TabIndex = 389
        Me.CIGRID.UseCompatibleTextRendering = False
        Me.CIGRID.VisualStyle = C1.Win.C1TrueDBGrid.VisualStyle.Office2010Blue
        Me.CIGRID.PropBag = resources.GetString("CIGRID.PropBag")
        '
        'EX_NOCAADD
        '
        Me.EX_NOCAADD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_NOCAADD.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_NOCAADD.Location = New System.Drawing.Point(6, 473)
        Me.EX_NOCAADD.Multiline = True
        Me.EX_NOCAADD.Name = "EX_NOCAADD"
        Me.EX_NOCAADD.Size = New System.Drawing.Size(334, 77)
        Me.EX_NOCAADD.TabIndex = 388
        Me.EX_NOCAADD.Tag = Nothing
        Me.EX_NOCAADD.TextDetached = True
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(6, 430)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(150, 16)
        Me.Label47.TabIndex = 387
        Me.Label47.Text = "Name of Clearing Agent"
        '
        'EX_NOCA
        '
        Me.EX_NOCA.Caption = ""
        Me.EX_NOCA.CaptionHeight = 17
        Me.EX_NOCA.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EX_NOCA.ColumnCaptionHeight = 17
        Me.EX_NOCA.ColumnFooterHeight = 17
        Me.EX_NOCA.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.EX_NOCA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_NOCA.Images.Add(CType(resources.GetObject("EX_NOCA.Images"), System.Drawing.Image))
        Me.EX_NOCA.ItemHeight = 15
        Me.EX_NOCA.Location = New System.Drawing.Point(6, 447)
        Me.EX_NOCA.MatchEntryTimeout = CType(2000, Long)
        Me.EX_NOCA.MaxDropDownItems = CType(15, Short)
        Me.EX_NOCA.MaxLength = 32767
        Me.EX_NOCA.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.EX_NOCA.Name = "EX_NOCA"
        Me.EX_NOCA.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.EX_NOCA.Size = New System.Drawing.Size(333, 23)
        Me.EX_NOCA.TabIndex = 386
        Me.EX_NOCA.PropBag = resources.GetString("EX_NOCA.PropBag")
        '
        'EX_NOAPODADD
        '
        Me.EX_NOAPODADD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_NOAPODADD.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_NOAPODADD.Location = New System.Drawing.Point(7, 349)
        Me.EX_NOAPODADD.Multiline = True
        Me.EX_NOAPODADD.Name = "EX_NOAPODADD"
        Me.EX_NOAPODADD.Size = New System.Drawing.Size(334, 77)
        Me.EX_NOAPODADD.TabIndex = 385
        Me.EX_NOAPODADD.Tag = Nothing
        Me.EX_NOAPODADD.TextDetached = True
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(7, 306)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(217, 16)
        Me.Label46.TabIndex = 384
        Me.Label46.Text = "Name of Agent at Port of Discharge"
        '
        'EX_NOAPOD
        '
        Me.EX_NOAPOD.Caption = ""
        Me.EX_NOAPOD.CaptionHeight = 17
        Me.EX_NOAPOD.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EX_NOAPOD.ColumnCaptionHeight = 17
        Me.EX_NOAPOD.ColumnFooterHeight = 17
        Me.EX_NOAPOD.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.EX_NOAPOD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_NOAPOD.Images.Add(CType(resources.GetObject("EX_NOAPOD.Images"), System.Drawing.Image))
        Me.EX_NOAPOD.ItemHeight = 15
        Me.EX_NOAPOD.Location = New System.Drawing.Point(7, 323)
        Me.EX_NOAPOD.MatchEntryTimeout = CType(2000, Long)
        Me.EX_NOAPOD.MaxDropDownItems = CType(15, Short)
        Me.EX_NOAPOD.MaxLength = 32767
        Me.EX_NOAPOD.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.EX_NOAPOD.Name = "EX_NOAPOD"
        Me.EX_NOAPOD.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.EX_NOAPOD.Size = New System.Drawing.Size(333, 23)
        Me.EX_NOAPOD.TabIndex = 383
        Me.EX_NOAPOD.PropBag = resources.GetString("EX_NOAPOD.PropBag")
        '
        'EX_SHIPLADD
        '
        Me.EX_SHIPLADD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_SHIPLADD.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_SHIPLADD.Location = New System.Drawing.Point(7, 226)
        Me.EX_SHIPLADD.Multiline = True
        Me.EX_SHIPLADD.Name = "EX_SHIPLADD"
        Me.EX_SHIPLADD.Size = New System.Drawing.Size(334, 77)
        Me.EX_SHIPLADD.TabIndex = 382
        Me.EX_SHIPLADD.Tag = Nothing
        Me.EX_SHIPLADD.TextDetached = True
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(7, 183)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(89, 16)
        Me.Label45.TabIndex = 381
        Me.Label45.Text = "Shipping Line"
        '
        'EX_SHIPL
        '
        Me.EX_SHIPL.Caption = ""
        Me.EX_SHIPL.CaptionHeight = 17
        Me.EX_SHIPL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EX_SHIPL.ColumnCaptionHeight = 17
        Me.EX_SHIPL.ColumnFooterHeight = 17
        Me.EX_SHIPL.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.EX_SHIPL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_SHIPL.Images.Add(CType(resources.GetObject("EX_SHIPL.Images"), System.Drawing.Image))
        Me.EX_SHIPL.ItemHeight = 15
        Me.EX_SHIPL.Location = New System.Drawing.Point(7, 200)
        Me.EX_SHIPL.MatchEntryTimeout = CType(2000, Long)
        Me.EX_SHIPL.MaxDropDownItems = CType(15, Short)
        Me.EX_SHIPL.MaxLength = 32767
        Me.EX_SHIPL.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.EX_SHIPL.Name = "EX_SHIPL"
        Me.EX_SHIPL.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.EX_SHIPL.Size = New System.Drawing.Size(333, 23)
        Me.EX_SHIPL.TabIndex = 380
        Me.EX_SHIPL.PropBag = resources.GetString("EX_SHIPL.PropBag")
        '
        'IGRID
        '
        Me.IGRID.Caption = "DESCRIPTION AND PACKING DETAIL"
        Me.IGRID.CaptionHeight = 17
        Me.IGRID.GroupByCaption = "Drag a column header here to group by that column"
        Me.IGRID.Images.Add(CType(resources.GetObject("IGRID.Images"), System.Drawing.Image))
        Me.IGRID.Location = New System.Drawing.Point(7, 3)
        Me.IGRID.Name = "IGRID"
        Me.IGRID.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.IGRID.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.IGRID.PreviewInfo.ZoomFactor = 75.0R
        Me.IGRID.PrintInfo.MeasurementDevice = C1.Win.C1TrueDBGrid.PrintInfo.MeasurementDeviceEnum.Printer
        Me.IGRID.PrintInfo.MeasurementPrinterName = Nothing
        Me.IGRID.Size = New System.Drawing.Size(996, 174)
        Me.IGRID.TabIndex = 369
        Me.IGRID.UseCompatibleTextRendering = False
        Me.IGRID.VisualStyle = C1.Win.C1TrueDBGrid.VisualStyle.Office2010Blue
        Me.IGRID.PropBag = resources.GetString("IGRID.PropBag")
        '
        'C1DockingTabPage5
        '
        Me.C1DockingTabPage5.Controls.Add(Me.C1Button2)
        Me.C1DockingTabPage5.Controls.Add(Me.C1Button1)
        Me.C1DockingTabPage5.Controls.Add(Me.Label73)
        Me.C1DockingTabPage5.Controls.Add(Me.EX_TINVAMT)
        Me.C1DockingTabPage5.Controls.Add(Me.EX_LOTH)
        Me.C1DockingTabPage5.Controls.Add(Me.Label72)
        Me.C1DockingTabPage5.Controls.Add(Me.EX_LOTHAMT)
        Me.C1DockingTabPage5.Controls.Add(Me.Label71)
        Me.C1DockingTabPage5.Controls.Add(Me.EX_LADV)
        Me.C1DockingTabPage5.Controls.Add(Me.Label70)
        Me.C1DockingTabPage5.Controls.Add(Me.EX_TOTAMT)
        Me.C1DockingTabPage5.Controls.Add(Me.Label69)
        Me.C1DockingTabPage5.Controls.Add(Me.EX_INSAMT)
        Me.C1DockingTabPage5.Controls.Add(Me.Label68)
        Me.C1DockingTabPage5.Controls.Add(Me.EX_INSR)
        Me.C1DockingTabPage5.Controls.Add(Me.Label67)
        Me.C1DockingTabPage5.Controls.Add(Me.EX_THC)
        Me.C1DockingTabPage5.Controls.Add(Me.Label66)
        Me.C1DockingTabPage5.Controls.Add(Me.EX_FARS)
        Me.C1DockingTabPage5.Controls.Add(Me.Label65)
        Me.C1DockingTabPage5.Controls.Add(Me.EX_FCR)
        Me.C1DockingTabPage5.Controls.Add(Me.Label64)
        Me.C1DockingTabPage5.Controls.Add(Me.EX_FAD)
        Me.C1DockingTabPage5.Controls.Add(Me.Label63)
        Me.C1DockingTabPage5.Controls.Add(Me.EX_FR)
        Me.C1DockingTabPage5.Controls.Add(Me.Label62)
        Me.C1DockingTabPage5.Controls.Add(Me.EX_NOCT)
        Me.C1DockingTabPage5.Controls.Add(Me.Label61)
        Me.C1DockingTabPage5.Controls.Add(Me.EX_COTYPE)
        Me.C1DockingTabPage5.Controls.Add(Me.EX_CSNO)
        Me.C1DockingTabPage5.Controls.Add(Me.Label60)
        Me.C1DockingTabPage5.Controls.Add(Me.EX_SBNO)
        Me.C1DockingTabPage5.Controls.Add(Me.Label59)
        Me.C1DockingTabPage5.Controls.Add(Me.EX_GRFN)
        Me.C1DockingTabPage5.Controls.Add(Me.Label58)
        Me.C1DockingTabPage5.Controls.Add(Me.EX_BLNO)
        Me.C1DockingTabPage5.Controls.Add(Me.Label56)
        Me.C1DockingTabPage5.Controls.Add(Me.Label57)
        Me.C1DockingTabPage5.Controls.Add(Me.EX_BLDT)
        Me.C1DockingTabPage5.Controls.Add(Me.Label52)
        Me.C1DockingTabPage5.Controls.Add(Me.EX_COFD)
        Me.C1DockingTabPage5.Controls.Add(Me.Label53)
        Me.C1DockingTabPage5.Controls.Add(Me.EX_FDEST)
        Me.C1DockingTabPage5.Controls.Add(Me.Label54)
        Me.C1DockingTabPage5.Controls.Add(Me.EX_POLD)
        Me.C1DockingTabPage5.Controls.Add(Me.Label55)
        Me.C1DockingTabPage5.Controls.Add(Me.EX_PORBP)
        Me.C1DockingTabPage5.Controls.Add(Me.Label51)
        Me.C1DockingTabPage5.Controls.Add(Me.EX_COOG)
        Me.C1DockingTabPage5.Controls.Add(Me.Label50)
        Me.C1DockingTabPage5.Controls.Add(Me.EX_POD)
        Me.C1DockingTabPage5.Controls.Add(Me.Label49)
        Me.C1DockingTabPage5.Controls.Add(Me.EX_VLNO)
        Me.C1DockingTabPage5.Controls.Add(Me.Label48)
        Me.C1DockingTabPage5.Controls.Add(Me.EX_PCBY)
        Me.C1DockingTabPage5.Location = New System.Drawing.Point(1, 24)
        Me.C1DockingTabPage5.Name = "C1DockingTabPage5"
        Me.C1DockingTabPage5.Size = New System.Drawing.Size(1007, 564)
        Me.C1DockingTabPage5.TabIndex = 3
        Me.C1DockingTabPage5.Text = "Shipment information-2"
        '
        'C1Button2
        '
        Me.C1Button2.Location = New System.Drawing.Point(762, 482)
        Me.C1Button2.Name = "C1Button2"
        Me.C1Button2.Size = New System.Drawing.Size(110, 26)
        Me.C1Button2.TabIndex = 432
        Me.C1Button2.Text = "Delete"
        Me.C1Button2.UseVisualStyleBackColor = True
        '
        'C1Button1
        '
        Me.C1Button1.Location = New System.Drawing.Point(891, 415)
        Me.C1Button1.Name = "C1Button1"
        Me.C1Button1.Size = New System.Drawing.Size(110, 93)
        Me.C1Button1.TabIndex = 431
        Me.C1Button1.Text = "UPDATE"
        Me.C1Button1.UseVisualStyleBackColor = True
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(293, 485)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(142, 16)
        Me.Label73.TabIndex = 430
        Me.Label73.Text = "Total Invoice Amount"
        '
        'EX_TINVAMT
        '
        Me.EX_TINVAMT.AutoSize = False
        Me.EX_TINVAMT.BackColor = System.Drawing.Color.Lime
        Me.EX_TINVAMT.BorderColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.EX_TINVAMT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_TINVAMT.Calculator.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.EX_TINVAMT.Calculator.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_TINVAMT.Calculator.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_TINVAMT.CustomFormat = "###########0.00"
        Me.EX_TINVAMT.DisplayFormat.CustomFormat = "######0.00"
        Me.EX_TINVAMT.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_TINVAMT.DisplayFormat.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_TINVAMT.EditFormat.CustomFormat = "######0.00"
        Me.EX_TINVAMT.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_TINVAMT.EditFormat.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_TINVAMT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_TINVAMT.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_TINVAMT.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.EX_TINVAMT.Location = New System.Drawing.Point(441, 479)
        Me.EX_TINVAMT.Name = "EX_TINVAMT"
        Me.EX_TINVAMT.ReadOnly = True
        Me.EX_TINVAMT.Size = New System.Drawing.Size(268, 29)
        Me.EX_TINVAMT.TabIndex = 429
        Me.EX_TINVAMT.Tag = Nothing
        Me.EX_TINVAMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.EX_TINVAMT.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        '
        'EX_LOTH
        '
        Me.EX_LOTH.AutoSize = False
        Me.EX_LOTH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_LOTH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_LOTH.Location = New System.Drawing.Point(365, 444)
        Me.EX_LOTH.Name = "EX_LOTH"
        Me.EX_LOTH.Size = New System.Drawing.Size(202, 29)
        Me.EX_LOTH.TabIndex = 428
        Me.EX_LOTH.Tag = Nothing
        Me.EX_LOTH.TextDetached = True
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(293, 444)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(68, 15)
        Me.Label72.TabIndex = 427
        Me.Label72.Text = "Less Other"
        '
        'EX_LOTHAMT
        '
        Me.EX_LOTHAMT.AutoSize = False
        Me.EX_LOTHAMT.BorderColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.EX_LOTHAMT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_LOTHAMT.Calculator.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.EX_LOTHAMT.Calculator.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_LOTHAMT.Calculator.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_LOTHAMT.CustomFormat = "###########0.00"
        Me.EX_LOTHAMT.DisplayFormat.CustomFormat = "######0.00"
        Me.EX_LOTHAMT.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_LOTHAMT.DisplayFormat.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_LOTHAMT.EditFormat.CustomFormat = "######0.00"
        Me.EX_LOTHAMT.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_LOTHAMT.EditFormat.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_LOTHAMT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_LOTHAMT.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_LOTHAMT.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.EX_LOTHAMT.Location = New System.Drawing.Point(568, 444)
        Me.EX_LOTHAMT.Name = "EX_LOTHAMT"
        Me.EX_LOTHAMT.Size = New System.Drawing.Size(141, 29)
        Me.EX_LOTHAMT.TabIndex = 426
        Me.EX_LOTHAMT.Tag = Nothing
        Me.EX_LOTHAMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.EX_LOTHAMT.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(446, 412)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(83, 15)
        Me.Label71.TabIndex = 425
        Me.Label71.Text = "Less Advance"
        '
        'EX_LADV
        '
        Me.EX_LADV.AutoSize = False
        Me.EX_LADV.BorderColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.EX_LADV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_LADV.Calculator.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.EX_LADV.Calculator.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_LADV.Calculator.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_LADV.CustomFormat = "###########0.00"
        Me.EX_LADV.DisplayFormat.CustomFormat = "######0.00"
        Me.EX_LADV.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_LADV.DisplayFormat.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_LADV.EditFormat.CustomFormat = "######0.00"
        Me.EX_LADV.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_LADV.EditFormat.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_LADV.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_LADV.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_LADV.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.EX_LADV.Location = New System.Drawing.Point(568, 409)
        Me.EX_LADV.Name = "EX_LADV"
        Me.EX_LADV.Size = New System.Drawing.Size(141, 29)
        Me.EX_LADV.TabIndex = 424
        Me.EX_LADV.Tag = Nothing
        Me.EX_LADV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.EX_LADV.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(446, 368)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(77, 15)
        Me.Label70.TabIndex = 423
        Me.Label70.Text = "Total Amount"
        '
        'EX_TOTAMT
        '
        Me.EX_TOTAMT.AutoSize = False
        Me.EX_TOTAMT.BackColor = System.Drawing.Color.Orange
        Me.EX_TOTAMT.BorderColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.EX_TOTAMT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_TOTAMT.Calculator.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.EX_TOTAMT.Calculator.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_TOTAMT.Calculator.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_TOTAMT.CustomFormat = "###########0.00"
        Me.EX_TOTAMT.DisplayFormat.CustomFormat = "######0.00"
        Me.EX_TOTAMT.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_TOTAMT.DisplayFormat.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_TOTAMT.EditFormat.CustomFormat = "######0.00"
        Me.EX_TOTAMT.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_TOTAMT.EditFormat.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_TOTAMT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_TOTAMT.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_TOTAMT.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.EX_TOTAMT.Location = New System.Drawing.Point(529, 365)
        Me.EX_TOTAMT.Name = "EX_TOTAMT"
        Me.EX_TOTAMT.ReadOnly = True
        Me.EX_TOTAMT.Size = New System.Drawing.Size(180, 29)
        Me.EX_TOTAMT.TabIndex = 422
        Me.EX_TOTAMT.Tag = Nothing
        Me.EX_TOTAMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.EX_TOTAMT.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(759, 264)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(98, 15)
        Me.Label69.TabIndex = 421
        Me.Label69.Text = "Insurance Amt. $"
        '
        'EX_INSAMT
        '
        Me.EX_INSAMT.AutoSize = False
        Me.EX_INSAMT.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EX_INSAMT.BorderColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.EX_INSAMT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_INSAMT.Calculator.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.EX_INSAMT.Calculator.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_INSAMT.Calculator.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_INSAMT.CustomFormat = "###########0.00"
        Me.EX_INSAMT.DisplayFormat.CustomFormat = "######0.00"
        Me.EX_INSAMT.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_INSAMT.DisplayFormat.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_INSAMT.EditFormat.CustomFormat = "######0.00"
        Me.EX_INSAMT.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_INSAMT.EditFormat.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_INSAMT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_INSAMT.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_INSAMT.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.EX_INSAMT.Location = New System.Drawing.Point(860, 261)
        Me.EX_INSAMT.Name = "EX_INSAMT"
        Me.EX_INSAMT.ReadOnly = True
        Me.EX_INSAMT.Size = New System.Drawing.Size(141, 29)
        Me.EX_INSAMT.TabIndex = 420
        Me.EX_INSAMT.Tag = Nothing
        Me.EX_INSAMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.EX_INSAMT.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(759, 234)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(91, 15)
        Me.Label68.TabIndex = 419
        Me.Label68.Text = "Insurance Rate"
        '
        'EX_INSR
        '
        Me.EX_INSR.AutoSize = False
        Me.EX_INSR.BorderColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.EX_INSR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_INSR.Calculator.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.EX_INSR.Calculator.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_INSR.Calculator.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_INSR.CustomFormat = "###########0.0000"
        Me.EX_INSR.DisplayFormat.CustomFormat = "######0.0000"
        Me.EX_INSR.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_INSR.DisplayFormat.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_INSR.EditFormat.CustomFormat = "######0.0000"
        Me.EX_INSR.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_INSR.EditFormat.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_INSR.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_INSR.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_INSR.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.EX_INSR.Location = New System.Drawing.Point(860, 231)
        Me.EX_INSR.Name = "EX_INSR"
        Me.EX_INSR.Size = New System.Drawing.Size(141, 29)
        Me.EX_INSR.TabIndex = 418
        Me.EX_INSR.Tag = Nothing
        Me.EX_INSR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.EX_INSR.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(759, 204)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(32, 15)
        Me.Label67.TabIndex = 417
        Me.Label67.Text = "THC"
        '
        'EX_THC
        '
        Me.EX_THC.AutoSize = False
        Me.EX_THC.BorderColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.EX_THC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_THC.Calculator.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.EX_THC.Calculator.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_THC.Calculator.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_THC.CustomFormat = "###########0.00"
        Me.EX_THC.DisplayFormat.CustomFormat = "######0.00"
        Me.EX_THC.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_THC.DisplayFormat.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_THC.EditFormat.CustomFormat = "######0.00"
        Me.EX_THC.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_THC.EditFormat.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_THC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_THC.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_THC.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.EX_THC.Location = New System.Drawing.Point(860, 201)
        Me.EX_THC.Name = "EX_THC"
        Me.EX_THC.Size = New System.Drawing.Size(141, 29)
        Me.EX_THC.TabIndex = 416
        Me.EX_THC.Tag = Nothing
        Me.EX_THC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.EX_THC.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(446, 311)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(90, 15)
        Me.Label66.TabIndex = 415
        Me.Label66.Text = "Freight Amt Rs."
        '
        'EX_FARS
        '
        Me.EX_FARS.AutoSize = False
        Me.EX_FARS.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EX_FARS.BorderColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.EX_FARS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_FARS.Calculator.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.EX_FARS.Calculator.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_FARS.Calculator.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_FARS.CustomFormat = "###########0.00"
        Me.EX_FARS.DisplayFormat.CustomFormat = "######0.00"
        Me.EX_FARS.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_FARS.DisplayFormat.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_FARS.EditFormat.CustomFormat = "######0.00"
        Me.EX_FARS.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_FARS.EditFormat.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_FARS.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_FARS.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_FARS.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.EX_FARS.Location = New System.Drawing.Point(568, 308)
        Me.EX_FARS.Name = "EX_FARS"
        Me.EX_FARS.ReadOnly = True
        Me.EX_FARS.Size = New System.Drawing.Size(141, 29)
        Me.EX_FARS.TabIndex = 414
        Me.EX_FARS.Tag = Nothing
        Me.EX_FARS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.EX_FARS.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(446, 285)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(104, 15)
        Me.Label65.TabIndex = 413
        Me.Label65.Text = "Freight Conv.Rate"
        '
        'EX_FCR
        '
        Me.EX_FCR.AutoSize = False
        Me.EX_FCR.BorderColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.EX_FCR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_FCR.Calculator.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.EX_FCR.Calculator.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_FCR.Calculator.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_FCR.CustomFormat = "###########0.00"
        Me.EX_FCR.DisplayFormat.CustomFormat = "######0.00"
        Me.EX_FCR.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_FCR.DisplayFormat.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_FCR.EditFormat.CustomFormat = "######0.00"
        Me.EX_FCR.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_FCR.EditFormat.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_FCR.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_FCR.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_FCR.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.EX_FCR.Location = New System.Drawing.Point(568, 282)
        Me.EX_FCR.Name = "EX_FCR"
        Me.EX_FCR.Size = New System.Drawing.Size(141, 29)
        Me.EX_FCR.TabIndex = 412
        Me.EX_FCR.Tag = Nothing
        Me.EX_FCR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.EX_FCR.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(446, 259)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(81, 15)
        Me.Label64.TabIndex = 411
        Me.Label64.Text = "Freight Amt  $"
        '
        'EX_FAD
        '
        Me.EX_FAD.AutoSize = False
        Me.EX_FAD.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EX_FAD.BorderColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.EX_FAD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_FAD.Calculator.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.EX_FAD.Calculator.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_FAD.Calculator.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_FAD.CustomFormat = "###########0.00"
        Me.EX_FAD.DisplayFormat.CustomFormat = "######0.00"
        Me.EX_FAD.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_FAD.DisplayFormat.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_FAD.EditFormat.CustomFormat = "######0.00"
        Me.EX_FAD.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_FAD.EditFormat.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_FAD.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_FAD.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_FAD.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.EX_FAD.Location = New System.Drawing.Point(568, 256)
        Me.EX_FAD.Name = "EX_FAD"
        Me.EX_FAD.ReadOnly = True
        Me.EX_FAD.Size = New System.Drawing.Size(141, 29)
        Me.EX_FAD.TabIndex = 410
        Me.EX_FAD.Tag = Nothing
        Me.EX_FAD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.EX_FAD.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(446, 233)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(74, 15)
        Me.Label63.TabIndex = 409
        Me.Label63.Text = "Freight Rate"
        '
        'EX_FR
        '
        Me.EX_FR.AutoSize = False
        Me.EX_FR.BorderColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.EX_FR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_FR.Calculator.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.EX_FR.Calculator.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_FR.Calculator.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        Me.EX_FR.CustomFormat = "###########0.00"
        Me.EX_FR.DisplayFormat.CustomFormat = "######0.00"
        Me.EX_FR.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_FR.DisplayFormat.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_FR.EditFormat.CustomFormat = "######0.00"
        Me.EX_FR.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_FR.EditFormat.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
    End Sub

End Class
