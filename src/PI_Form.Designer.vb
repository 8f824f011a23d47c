<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PI_Form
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PI_Form))
        Me.PI_CODE = New C1.Win.C1List.C1Combo()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PISNO = New C1.Win.C1Input.C1NumericEdit()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RCVD = New C1.Win.C1Input.C1DateEdit()
        Me.amsg = New C1.Win.C1Input.C1TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.pod = New C1.Win.C1List.C1Combo()
        Me.PMTT = New C1.Win.C1Input.C1TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CONSIADD = New C1.Win.C1Input.C1TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CONSINAM = New C1.Win.C1List.C1Combo()
        Me.EXADD = New C1.Win.C1Input.C1TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.EXNAM = New C1.Win.C1List.C1Combo()
        Me.PIGRID = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.QIN = New C1.Win.C1List.C1Combo()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.RIN = New C1.Win.C1List.C1Combo()
        Me.C1Button1 = New C1.Win.C1Input.C1Button()
        Me.C1Button2 = New C1.Win.C1Input.C1Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.HNM = New C1.Win.C1List.C1Combo()
        Me.XRCVD = New C1.Win.C1Input.C1DateEdit()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.C1Button3 = New C1.Win.C1Input.C1Button()
        Me.C1SizerLight1 = New C1.Win.C1Sizer.C1SizerLight(Me.components)
        CType(Me.PI_CODE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PISNO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RCVD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.amsg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PMTT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CONSIADD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CONSINAM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EXADD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EXNAM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIGRID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QIN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RIN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Button1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Button2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HNM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XRCVD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Button3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1SizerLight1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PI_CODE
        '
        Me.PI_CODE.Caption = ""
        Me.PI_CODE.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.PI_CODE.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.PI_CODE.Images.Add(CType(resources.GetObject("PI_CODE.Images"), System.Drawing.Image))
        Me.PI_CODE.Location = New System.Drawing.Point(12, 24)
        Me.PI_CODE.MatchEntryTimeout = CType(2000, Long)
        Me.PI_CODE.MaxDropDownItems = CType(5, Short)
        Me.PI_CODE.MaxLength = 32767
        Me.PI_CODE.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.PI_CODE.Name = "PI_CODE"
        Me.PI_CODE.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.PI_CODE.Size = New System.Drawing.Size(382, 21)
        Me.PI_CODE.TabIndex = 37
        Me.PI_CODE.PropBag = resources.GetString("PI_CODE.PropBag")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 16)
        Me.Label1.TabIndex = 38
        Me.Label1.Text = "Series"
        '
        'PISNO
        '
        Me.PISNO.AutoSize = False
        Me.PISNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PISNO.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.PISNO.Location = New System.Drawing.Point(444, 24)
        Me.PISNO.Name = "PISNO"
        Me.PISNO.Size = New System.Drawing.Size(139, 28)
        Me.PISNO.TabIndex = 39
        Me.PISNO.Tag = Nothing
        Me.PISNO.VisibleButtons = CType(0, C1.Win.C1Input.DropDownControlButtonFlags)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(441, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 16)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "Order No."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(681, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 16)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "Order Date"
        '
        'RCVD
        '
        Me.RCVD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RCVD.Calendar.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.RCVD.Calendar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.RCVD.Calendar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.RCVD.CustomFormat = "dd/MM/yyyy"
        Me.RCVD.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RCVD.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.RCVD.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.RCVD.Location = New System.Drawing.Point(684, 28)
        Me.RCVD.Name = "RCVD"
        Me.RCVD.Size = New System.Drawing.Size(143, 24)
        Me.RCVD.TabIndex = 346
        Me.RCVD.Tag = Nothing
        Me.RCVD.VisibleButtons = CType(2, C1.Win.C1Input.DropDownControlButtonFlags)
        Me.RCVD.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.RCVD.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'amsg
        '
        Me.amsg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.amsg.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.amsg.Location = New System.Drawing.Point(444, 265)
        Me.amsg.Multiline = True
        Me.amsg.Name = "amsg"
        Me.amsg.Size = New System.Drawing.Size(383, 77)
        Me.amsg.TabIndex = 367
        Me.amsg.Tag = Nothing
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(441, 248)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(212, 16)
        Me.Label8.TabIndex = 366
        Me.Label8.Text = "Any Remarks or Term of Condition"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(444, 202)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(111, 16)
        Me.Label7.TabIndex = 365
        Me.Label7.Text = "Port of Discharge"
        '
        'pod
        '
        Me.pod.Caption = ""
        Me.pod.CaptionHeight = 17
        Me.pod.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.pod.ColumnCaptionHeight = 17
        Me.pod.ColumnFooterHeight = 17
        Me.pod.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.pod.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pod.Images.Add(CType(resources.GetObject("pod.Images"), System.Drawing.Image))
        Me.pod.ItemHeight = 15
        Me.pod.Location = New System.Drawing.Point(444, 220)
        Me.pod.MatchEntryTimeout = CType(2000, Long)
        Me.pod.MaxDropDownItems = CType(15, Short)
        Me.pod.MaxLength = 32767
        Me.pod.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.pod.Name = "pod"
        Me.pod.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.pod.Size = New System.Drawing.Size(383, 23)
        Me.pod.TabIndex = 364
        Me.pod.PropBag = resources.GetString("pod.PropBag")
        '
        'PMTT
        '
        Me.PMTT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PMTT.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PMTT.Location = New System.Drawing.Point(444, 120)
        Me.PMTT.Multiline = True
        Me.PMTT.Name = "PMTT"
        Me.PMTT.Size = New System.Drawing.Size(383, 77)
        Me.PMTT.TabIndex = 363
        Me.PMTT.Tag = Nothing
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(441, 102)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(103, 16)
        Me.Label6.TabIndex = 362
        Me.Label6.Text = "Payment Terms"
        '
        'CONSIADD
        '
        Me.CONSIADD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CONSIADD.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CONSIADD.Location = New System.Drawing.Point(12, 264)
        Me.CONSIADD.Multiline = True
        Me.CONSIADD.Name = "CONSIADD"
        Me.CONSIADD.Size = New System.Drawing.Size(386, 77)
        Me.CONSIADD.TabIndex = 361
        Me.CONSIADD.Tag = Nothing
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 221)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 16)
        Me.Label5.TabIndex = 360
        Me.Label5.Text = "Consignee"
        '
        'CONSINAM
        '
        Me.CONSINAM.Caption = ""
        Me.CONSINAM.CaptionHeight = 17
        Me.CONSINAM.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CONSINAM.ColumnCaptionHeight = 17
        Me.CONSINAM.ColumnFooterHeight = 17
        Me.CONSINAM.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.CONSINAM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CONSINAM.Images.Add(CType(resources.GetObject("CONSINAM.Images"), System.Drawing.Image))
        Me.CONSINAM.ItemHeight = 15
        Me.CONSINAM.Location = New System.Drawing.Point(12, 238)
        Me.CONSINAM.MatchEntryTimeout = CType(2000, Long)
        Me.CONSINAM.MaxDropDownItems = CType(15, Short)
        Me.CONSINAM.MaxLength = 32767
        Me.CONSINAM.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.CONSINAM.Name = "CONSINAM"
        Me.CONSINAM.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.CONSINAM.Size = New System.Drawing.Size(385, 23)
        Me.CONSINAM.TabIndex = 359
        Me.CONSINAM.PropBag = resources.GetString("CONSINAM.PropBag")
        '
        'EXADD
        '
        Me.EXADD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EXADD.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EXADD.Location = New System.Drawing.Point(12, 141)
        Me.EXADD.Multiline = True
        Me.EXADD.Name = "EXADD"
        Me.EXADD.Size = New System.Drawing.Size(386, 77)
        Me.EXADD.TabIndex = 358
        Me.EXADD.Tag = Nothing
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 97)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 16)
        Me.Label4.TabIndex = 357
        Me.Label4.Text = "Exporter"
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
        Me.EXNAM.Location = New System.Drawing.Point(12, 114)
        Me.EXNAM.MatchEntryTimeout = CType(2000, Long)
        Me.EXNAM.MaxDropDownItems = CType(15, Short)
        Me.EXNAM.MaxLength = 32767
        Me.EXNAM.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.EXNAM.Name = "EXNAM"
        Me.EXNAM.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.EXNAM.Size = New System.Drawing.Size(385, 23)
        Me.EXNAM.TabIndex = 356
        Me.EXNAM.PropBag = resources.GetString("EXNAM.PropBag")
        '
        'PIGRID
        '
        Me.PIGRID.GroupByCaption = "Drag a column header here to group by that column"
        Me.PIGRID.Images.Add(CType(resources.GetObject("PIGRID.Images"), System.Drawing.Image))
        Me.PIGRID.Location = New System.Drawing.Point(12, 348)
        Me.PIGRID.Name = "PIGRID"
        Me.PIGRID.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.PIGRID.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.PIGRID.PreviewInfo.ZoomFactor = 75.0R
        Me.PIGRID.PrintInfo.MeasurementDevice = C1.Win.C1TrueDBGrid.PrintInfo.MeasurementDeviceEnum.Printer
        Me.PIGRID.PrintInfo.MeasurementPrinterName = Nothing
        Me.PIGRID.Size = New System.Drawing.Size(815, 222)
        Me.PIGRID.TabIndex = 368
        Me.PIGRID.UseCompatibleTextRendering = False
        Me.PIGRID.VisualStyle = C1.Win.C1TrueDBGrid.VisualStyle.Office2010Blue
        Me.PIGRID.PropBag = resources.GetString("PIGRID.PropBag")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(441, 57)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(43, 13)
        Me.Label13.TabIndex = 370
        Me.Label13.Text = "QTY IN"
        '
        'QIN
        '
        Me.QIN.Caption = ""
        Me.QIN.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.QIN.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.QIN.Images.Add(CType(resources.GetObject("QIN.Images"), System.Drawing.Image))
        Me.QIN.Location = New System.Drawing.Point(444, 71)
        Me.QIN.MatchEntryTimeout = CType(2000, Long)
        Me.QIN.MaxDropDownItems = CType(5, Short)
        Me.QIN.MaxLength = 32767
        Me.QIN.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.QIN.Name = "QIN"
        Me.QIN.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.QIN.Size = New System.Drawing.Size(109, 21)
        Me.QIN.TabIndex = 369
        Me.QIN.PropBag = resources.GetString("QIN.PropBag")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(715, 57)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 13)
        Me.Label9.TabIndex = 372
        Me.Label9.Text = "RATE IN"
        '
        'RIN
        '
        Me.RIN.Caption = ""
        Me.RIN.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.RIN.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.RIN.Images.Add(CType(resources.GetObject("RIN.Images"), System.Drawing.Image))
        Me.RIN.Location = New System.Drawing.Point(718, 71)
        Me.RIN.MatchEntryTimeout = CType(2000, Long)
        Me.RIN.MaxDropDownItems = CType(5, Short)
        Me.RIN.MaxLength = 32767
        Me.RIN.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.RIN.Name = "RIN"
        Me.RIN.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.RIN.Size = New System.Drawing.Size(109, 21)
        Me.RIN.TabIndex = 371
        Me.RIN.PropBag = resources.GetString("RIN.PropBag")
        '
        'C1Button1
        '
        Me.C1Button1.Location = New System.Drawing.Point(836, 469)
        Me.C1Button1.Name = "C1Button1"
        Me.C1Button1.Size = New System.Drawing.Size(110, 93)
        Me.C1Button1.TabIndex = 373
        Me.C1Button1.Text = "UPDATE"
        Me.C1Button1.UseVisualStyleBackColor = True
        '
        'C1Button2
        '
        Me.C1Button2.Location = New System.Drawing.Point(836, 370)
        Me.C1Button2.Name = "C1Button2"
        Me.C1Button2.Size = New System.Drawing.Size(110, 26)
        Me.C1Button2.TabIndex = 374
        Me.C1Button2.Text = "Delete"
        Me.C1Button2.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(12, 54)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(82, 16)
        Me.Label10.TabIndex = 376
        Me.Label10.Text = "Head Name"
        '
        'HNM
        '
        Me.HNM.Caption = ""
        Me.HNM.CaptionHeight = 17
        Me.HNM.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.HNM.ColumnCaptionHeight = 17
        Me.HNM.ColumnFooterHeight = 17
        Me.HNM.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.HNM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HNM.Images.Add(CType(resources.GetObject("HNM.Images"), System.Drawing.Image))
        Me.HNM.ItemHeight = 15
        Me.HNM.Location = New System.Drawing.Point(12, 71)
        Me.HNM.MatchEntryTimeout = CType(2000, Long)
        Me.HNM.MaxDropDownItems = CType(15, Short)
        Me.HNM.MaxLength = 32767
        Me.HNM.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.HNM.Name = "HNM"
        Me.HNM.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.HNM.Size = New System.Drawing.Size(383, 23)
        Me.HNM.TabIndex = 375
        Me.HNM.PropBag = resources.GetString("HNM.PropBag")
        '
        'XRCVD
        '
        Me.XRCVD.Calendar.DayNameLength = 1
        Me.XRCVD.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.XRCVD.Location = New System.Drawing.Point(567, 566)
        Me.XRCVD.Name = "XRCVD"
        Me.XRCVD.Size = New System.Drawing.Size(141, 18)
        Me.XRCVD.TabIndex = 377
        Me.XRCVD.Tag = Nothing
        Me.XRCVD.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(593, 27)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 378
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'C1Button3
        '
        Me.C1Button3.Location = New System.Drawing.Point(836, 402)
        Me.C1Button3.Name = "C1Button3"
        Me.C1Button3.Size = New System.Drawing.Size(110, 61)
        Me.C1Button3.TabIndex = 379
        Me.C1Button3.Text = "PRINT/VIEW"
        Me.C1Button3.UseVisualStyleBackColor = True
        '
        'PI_Form
        '
        Me.C1SizerLight1.SetAutoResize(Me, True)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(955, 580)
        Me.Controls.Add(Me.C1Button3)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.XRCVD)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.HNM)
        Me.Controls.Add(Me.C1Button2)
        Me.Controls.Add(Me.C1Button1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.RIN)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.QIN)
        Me.Controls.Add(Me.PIGRID)
        Me.Controls.Add(Me.amsg)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.pod)
        Me.Controls.Add(Me.PMTT)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CONSIADD)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CONSINAM)
        Me.Controls.Add(Me.EXADD)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.EXNAM)
        Me.Controls.Add(Me.RCVD)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PISNO)
        Me.Controls.Add(Me.PI_CODE)
        Me.Controls.Add(Me.Label1)
        Me.Name = "PI_Form"
        Me.Text = "Performa Invoice"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PI_CODE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PISNO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RCVD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.amsg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PMTT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CONSIADD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CONSINAM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EXADD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EXNAM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIGRID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QIN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RIN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Button1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Button2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HNM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XRCVD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Button3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1SizerLight1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PI_CODE As C1.Win.C1List.C1Combo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PISNO As C1.Win.C1Input.C1NumericEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RCVD As C1.Win.C1Input.C1DateEdit
    Friend WithEvents amsg As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents pod As C1.Win.C1List.C1Combo
    Friend WithEvents PMTT As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CONSIADD As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CONSINAM As C1.Win.C1List.C1Combo
    Friend WithEvents EXADD As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents EXNAM As C1.Win.C1List.C1Combo
    Friend WithEvents PIGRID As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents QIN As C1.Win.C1List.C1Combo
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents RIN As C1.Win.C1List.C1Combo
    Friend WithEvents C1Button1 As C1.Win.C1Input.C1Button
    Friend WithEvents C1Button2 As C1.Win.C1Input.C1Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents HNM As C1.Win.C1List.C1Combo
    Friend WithEvents XRCVD As C1.Win.C1Input.C1DateEdit
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents C1Button3 As C1.Win.C1Input.C1Button
    Friend WithEvents C1SizerLight1 As C1.Win.C1Sizer.C1SizerLight
End Class
