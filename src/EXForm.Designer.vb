Partial Class EXForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EXForm))
        Me.Label2 = New System.Windows.Forms.Label
        Me.EXSCN = New C1.Win.C1Input.C1NumericEdit
        Me.EXSC = New C1.Win.C1List.C1Combo
        Me.Label1 = New System.Windows.Forms.Label
        Me.RCVD = New C1.Win.C1Input.C1DateEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.EX_BON = New C1.Win.C1List.C1Combo
        Me.Label4 = New System.Windows.Forms.Label
        Me.EX_INVNO = New C1.Win.C1List.C1Combo
        Me.Label5 = New System.Windows.Forms.Label
        Me.EX_REFNO = New C1.Win.C1List.C1Combo
        Me.C1DockingTab1 = New C1.Win.C1Command.C1DockingTab
        Me.C1DockingTabPage1 = New C1.Win.C1Command.C1DockingTabPage
        Me.Label24 = New System.Windows.Forms.Label
        Me.EX_AGNTCOM = New C1.Win.C1Input.C1NumericEdit
        Me.Label23 = New System.Windows.Forms.Label
        Me.EX_LCAMT = New C1.Win.C1Input.C1NumericEdit
        Me.Label22 = New System.Windows.Forms.Label
        Me.EX_LCW = New C1.Win.C1List.C1Combo
        Me.Label21 = New System.Windows.Forms.Label
        Me.EX_SHIPM = New C1.Win.C1List.C1Combo
        Me.Label20 = New System.Windows.Forms.Label
        Me.EX_CUR = New C1.Win.C1List.C1Combo
        Me.EX_DOCOO = New C1.Win.C1Input.C1TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.EX_DOINV = New C1.Win.C1Input.C1TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.EX_DRAFT2 = New C1.Win.C1Input.C1TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.EX_DRAFT1 = New C1.Win.C1Input.C1TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.EX_PTERM = New C1.Win.C1Input.C1TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.EX_AGNTADD = New C1.Win.C1Input.C1TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.EX_AGNT = New C1.Win.C1List.C1Combo
        Me.EX_LCABADD = New C1.Win.C1Input.C1TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.EX_LCAB = New C1.Win.C1List.C1Combo
        Me.EX_LCOBADD = New C1.Win.C1Input.C1TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.EX_LCOB = New C1.Win.C1List.C1Combo
        Me.EX_NOT2ADD = New C1.Win.C1Input.C1TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.EX_NOT2 = New C1.Win.C1List.C1Combo
        Me.EX_NOT1ADD = New C1.Win.C1Input.C1TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.EX_NOT1 = New C1.Win.C1List.C1Combo
        Me.EX_CONSIADD = New C1.Win.C1Input.C1TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.EX_CONSI = New C1.Win.C1List.C1Combo
        Me.EX_BUYADD = New C1.Win.C1Input.C1TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.EX_BUY = New C1.Win.C1List.C1Combo
        Me.EXADD = New C1.Win.C1Input.C1TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.EXNAM = New C1.Win.C1List.C1Combo
        Me.C1DockingTabPage2 = New C1.Win.C1Command.C1DockingTabPage
        Me.SRCVD = New C1.Win.C1Input.C1DateEdit
        Me.LRCVD = New C1.Win.C1Input.C1DateEdit
        Me.Label44 = New System.Windows.Forms.Label
        Me.EX_LB = New C1.Win.C1Input.C1NumericEdit
        Me.Label43 = New System.Windows.Forms.Label
        Me.EX_LG = New C1.Win.C1Input.C1NumericEdit
        Me.Label42 = New System.Windows.Forms.Label
        Me.EX_OG = New C1.Win.C1Input.C1NumericEdit
        Me.Label41 = New System.Windows.Forms.Label
        Me.EX_DD = New C1.Win.C1Input.C1NumericEdit
        Me.Label40 = New System.Windows.Forms.Label
        Me.EX_BR = New C1.Win.C1Input.C1NumericEdit
        Me.Label39 = New System.Windows.Forms.Label
        Me.EX_MO = New C1.Win.C1Input.C1NumericEdit
        Me.C1DockingTab2 = New C1.Win.C1Command.C1DockingTab
        Me.C1DockingTabPage3 = New C1.Win.C1Command.C1DockingTabPage
        Me.Label38 = New System.Windows.Forms.Label
        Me.EX_RCACQ = New C1.Win.C1Input.C1NumericEdit
        Me.EX_RCACNO = New C1.Win.C1Input.C1TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.EX_RCACDT = New C1.Win.C1Input.C1DateEdit
        Me.Label35 = New System.Windows.Forms.Label
        Me.EX_PKMOD = New C1.Win.C1List.C1Combo
        Me.EX_SHPV = New C1.Win.C1Input.C1DateEdit
        Me.Label34 = New System.Windows.Forms.Label
        Me.EX_LCVD = New C1.Win.C1Input.C1DateEdit
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.EX_POLNO = New C1.Win.C1List.C1Combo
        Me.EX_INSADD = New C1.Win.C1Input.C1TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.EX_INS = New C1.Win.C1List.C1Combo
        Me.EX_BLINS = New C1.Win.C1Input.C1TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.EX_DOPL = New C1.Win.C1Input.C1TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.EX_BC4 = New C1.Win.C1Input.C1TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.EX_BC3 = New C1.Win.C1Input.C1TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.EX_BC2 = New C1.Win.C1Input.C1TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.EX_BC1 = New C1.Win.C1Input.C1TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.C1DockingTabPage4 = New C1.Win.C1Command.C1DockingTabPage
        Me.CIGRID = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.EX_NOCAADD = New C1.Win.C1Input.C1TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.EX_NOCA = New C1.Win.C1List.C1Combo
        Me.EX_NOAPODADD = New C1.Win.C1Input.C1TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.EX_NOAPOD = New C1.Win.C1List.C1Combo
        Me.EX_SHIPLADD = New C1.Win.C1Input.C1TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.EX_SHIPL = New C1.Win.C1List.C1Combo
        Me.IGRID = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.C1DockingTabPage5 = New C1.Win.C1Command.C1DockingTabPage
        Me.C1Button2 = New C1.Win.C1Input.C1Button
        Me.C1Button1 = New C1.Win.C1Input.C1Button
        Me.Label73 = New System.Windows.Forms.Label
        Me.EX_TINVAMT = New C1.Win.C1Input.C1NumericEdit
        Me.EX_LOTH = New C1.Win.C1Input.C1TextBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.EX_LOTHAMT = New C1.Win.C1Input.C1NumericEdit
        Me.Label71 = New System.Windows.Forms.Label
        Me.EX_LADV = New C1.Win.C1Input.C1NumericEdit
        Me.Label70 = New System.Windows.Forms.Label
        Me.EX_TOTAMT = New C1.Win.C1Input.C1NumericEdit
        Me.Label69 = New System.Windows.Forms.Label
        Me.EX_INSAMT = New C1.Win.C1Input.C1NumericEdit
        Me.Label68 = New System.Windows.Forms.Label
        Me.EX_INSR = New C1.Win.C1Input.C1NumericEdit
        Me.Label67 = New System.Windows.Forms.Label
        Me.EX_THC = New C1.Win.C1Input.C1NumericEdit
        Me.Label66 = New System.Windows.Forms.Label
        Me.EX_FARS = New C1.Win.C1Input.C1NumericEdit
        Me.Label65 = New System.Windows.Forms.Label
        Me.EX_FCR = New C1.Win.C1Input.C1NumericEdit
        Me.Label64 = New System.Windows.Forms.Label
        Me.EX_FAD = New C1.Win.C1Input.C1NumericEdit
        Me.Label63 = New System.Windows.Forms.Label
        Me.EX_FR = New C1.Win.C1Input.C1NumericEdit
        Me.Label62 = New System.Windows.Forms.Label
        Me.EX_NOCT = New C1.Win.C1Input.C1NumericEdit
        Me.Label61 = New System.Windows.Forms.Label
        Me.EX_COTYPE = New C1.Win.C1List.C1Combo
        Me.EX_CSNO = New C1.Win.C1Input.C1TextBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.EX_SBNO = New C1.Win.C1Input.C1TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.EX_GRFN = New C1.Win.C1Input.C1TextBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.EX_BLNO = New C1.Win.C1Input.C1TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.EX_BLDT = New C1.Win.C1Input.C1DateEdit
        Me.Label52 = New System.Windows.Forms.Label
        Me.EX_COFD = New C1.Win.C1List.C1Combo
        Me.Label53 = New System.Windows.Forms.Label
        Me.EX_FDEST = New C1.Win.C1List.C1Combo
        Me.Label54 = New System.Windows.Forms.Label
        Me.EX_POLD = New C1.Win.C1List.C1Combo
        Me.Label55 = New System.Windows.Forms.Label
        Me.EX_PORBP = New C1.Win.C1List.C1Combo
        Me.Label51 = New System.Windows.Forms.Label
        Me.EX_COOG = New C1.Win.C1List.C1Combo
        Me.Label50 = New System.Windows.Forms.Label
        Me.EX_POD = New C1.Win.C1List.C1Combo
        Me.Label49 = New System.Windows.Forms.Label
        Me.EX_VLNO = New C1.Win.C1List.C1Combo
        Me.Label48 = New System.Windows.Forms.Label
        Me.EX_PCBY = New C1.Win.C1List.C1Combo
        Me.C1DockingTabPage6 = New C1.Win.C1Command.C1DockingTabPage
        Me.ifr = New C1.Win.C1Input.C1TextBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.BTDG = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.Label74 = New System.Windows.Forms.Label
        Me.EX_PINO = New C1.Win.C1List.C1Combo
        Me.XRCVD = New C1.Win.C1Input.C1DateEdit
        Me.BRCVD = New C1.Win.C1Input.C1DateEdit
        Me.C1SizerLight1 = New C1.Win.C1Sizer.C1SizerLight(Me.components)
        CType(Me.EXSCN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EXSC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RCVD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_BON, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_INVNO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_REFNO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1DockingTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTab1.SuspendLayout()
        Me.C1DockingTabPage1.SuspendLayout()
        CType(Me.EX_AGNTCOM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_LCAMT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_LCW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_SHIPM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_CUR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_DOCOO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_DOINV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_DRAFT2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_DRAFT1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_PTERM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_AGNTADD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_AGNT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_LCABADD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_LCAB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_LCOBADD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_LCOB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_NOT2ADD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_NOT2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_NOT1ADD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_NOT1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_CONSIADD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_CONSI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_BUYADD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_BUY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EXADD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EXNAM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTabPage2.SuspendLayout()
        CType(Me.SRCVD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LRCVD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_LB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_LG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_OG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_DD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_BR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_MO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1DockingTab2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTab2.SuspendLayout()
        Me.C1DockingTabPage3.SuspendLayout()
        CType(Me.EX_RCACQ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_RCACNO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_RCACDT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_PKMOD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_SHPV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_LCVD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_POLNO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_INSADD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_INS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_BLINS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_DOPL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_BC4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_BC3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_BC2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_BC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTabPage4.SuspendLayout()
        CType(Me.CIGRID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_NOCAADD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_NOCA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_NOAPODADD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_NOAPOD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_SHIPLADD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_SHIPL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IGRID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTabPage5.SuspendLayout()
        CType(Me.C1Button2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Button1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_TINVAMT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_LOTH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_LOTHAMT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_LADV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_TOTAMT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_INSAMT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_INSR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_THC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_FARS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_FCR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_FAD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_FR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_NOCT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_COTYPE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_CSNO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_SBNO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_GRFN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_BLNO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_BLDT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_COFD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_FDEST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_POLD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_PORBP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_COOG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_POD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_VLNO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_PCBY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTabPage6.SuspendLayout()
        CType(Me.ifr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTDG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EX_PINO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XRCVD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRCVD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1SizerLight1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(360, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 16)
        Me.Label2.TabIndex = 44
        Me.Label2.Text = "Series No."
        '
        'EXSCN
        '
        Me.EXSCN.AutoSize = False
        Me.EXSCN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EXSCN.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.EXSCN.Location = New System.Drawing.Point(362, 17)
        Me.EXSCN.Name = "EXSCN"
        Me.EXSCN.Size = New System.Drawing.Size(102, 28)
        Me.EXSCN.TabIndex = 43
        Me.EXSCN.Tag = Nothing
        Me.EXSCN.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.EXSCN.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        '
        'EXSC
        '
        Me.EXSC.Caption = ""
        Me.EXSC.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.EXSC.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.EXSC.Images.Add(CType(resources.GetObject("EXSC.Images"), System.Drawing.Image))
        Me.EXSC.Location = New System.Drawing.Point(12, 24)
        Me.EXSC.MatchEntryTimeout = CType(2000, Long)
        Me.EXSC.MaxDropDownItems = CType(5, Short)
        Me.EXSC.MaxLength = 32767
        Me.EXSC.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.EXSC.Name = "EXSC"
        Me.EXSC.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.EXSC.Size = New System.Drawing.Size(344, 21)
        Me.EXSC.TabIndex = 41
        Me.EXSC.PropBag = resources.GetString("EXSC.PropBag")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 16)
        Me.Label1.TabIndex = 42
        Me.Label1.Text = "Series"
        '
        'RCVD
        '
        Me.RCVD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RCVD.Calendar.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.RCVD.Calendar.VisualStyle = CType(5, C1.Win.C1Input.VisualStyle)
        Me.RCVD.Calendar.VisualStyleBaseStyle = CType(5, C1.Win.C1Input.VisualStyle)
        Me.RCVD.CustomFormat = "dd/MM/yyyy"
        Me.RCVD.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RCVD.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.RCVD.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.RCVD.Location = New System.Drawing.Point(472, 24)
        Me.RCVD.Name = "RCVD"
        Me.RCVD.Size = New System.Drawing.Size(143, 24)
        Me.RCVD.TabIndex = 348
        Me.RCVD.Tag = Nothing
        Me.RCVD.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.DropDown
        Me.RCVD.VisualStyle = CType(5, C1.Win.C1Input.VisualStyle)
        Me.RCVD.VisualStyleBaseStyle = CType(5, C1.Win.C1Input.VisualStyle)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(469, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 16)
        Me.Label3.TabIndex = 347
        Me.Label3.Text = "Invoice Date"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(627, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(185, 16)
        Me.Label7.TabIndex = 367
        Me.Label7.Text = "L/C Buyer Order No. and Date"
        '
        'EX_BON
        '
        Me.EX_BON.Caption = ""
        Me.EX_BON.CaptionHeight = 17
        Me.EX_BON.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EX_BON.ColumnCaptionHeight = 17
        Me.EX_BON.ColumnFooterHeight = 17
        Me.EX_BON.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.EX_BON.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_BON.Images.Add(CType(resources.GetObject("EX_BON.Images"), System.Drawing.Image))
        Me.EX_BON.ItemHeight = 15
        Me.EX_BON.Location = New System.Drawing.Point(625, 22)
        Me.EX_BON.MatchEntryTimeout = CType(2000, Long)
        Me.EX_BON.MaxDropDownItems = CType(15, Short)
        Me.EX_BON.MaxLength = 32767
        Me.EX_BON.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.EX_BON.Name = "EX_BON"
        Me.EX_BON.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.EX_BON.Size = New System.Drawing.Size(383, 23)
        Me.EX_BON.TabIndex = 366
        Me.EX_BON.PropBag = resources.GetString("EX_BON.PropBag")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(9, 46)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 16)
        Me.Label4.TabIndex = 369
        Me.Label4.Text = "Invoice No."
        '
        'EX_INVNO
        '
        Me.EX_INVNO.Caption = ""
        Me.EX_INVNO.CaptionHeight = 17
        Me.EX_INVNO.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EX_INVNO.ColumnCaptionHeight = 17
        Me.EX_INVNO.ColumnFooterHeight = 17
        Me.EX_INVNO.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.EX_INVNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_INVNO.Images.Add(CType(resources.GetObject("EX_INVNO.Images"), System.Drawing.Image))
        Me.EX_INVNO.ItemHeight = 15
        Me.EX_INVNO.Location = New System.Drawing.Point(12, 65)
        Me.EX_INVNO.MatchEntryTimeout = CType(2000, Long)
        Me.EX_INVNO.MaxDropDownItems = CType(15, Short)
        Me.EX_INVNO.MaxLength = 32767
        Me.EX_INVNO.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.EX_INVNO.Name = "EX_INVNO"
        Me.EX_INVNO.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.EX_INVNO.Size = New System.Drawing.Size(344, 23)
        Me.EX_INVNO.TabIndex = 368
        Me.EX_INVNO.PropBag = resources.GetString("EX_INVNO.PropBag")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(358, 46)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(106, 16)
        Me.Label5.TabIndex = 371
        Me.Label5.Text = "Exporter Ref.No."
        '
        'EX_REFNO
        '
        Me.EX_REFNO.Caption = ""
        Me.EX_REFNO.CaptionHeight = 17
        Me.EX_REFNO.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EX_REFNO.ColumnCaptionHeight = 17
        Me.EX_REFNO.ColumnFooterHeight = 17
        Me.EX_REFNO.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.EX_REFNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_REFNO.Images.Add(CType(resources.GetObject("EX_REFNO.Images"), System.Drawing.Image))
        Me.EX_REFNO.ItemHeight = 15
        Me.EX_REFNO.Location = New System.Drawing.Point(362, 65)
        Me.EX_REFNO.MatchEntryTimeout = CType(2000, Long)
        Me.EX_REFNO.MaxDropDownItems = CType(15, Short)
        Me.EX_REFNO.MaxLength = 32767
        Me.EX_REFNO.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.EX_REFNO.Name = "EX_REFNO"
        Me.EX_REFNO.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.EX_REFNO.Size = New System.Drawing.Size(253, 23)
        Me.EX_REFNO.TabIndex = 370
        Me.EX_REFNO.PropBag = resources.GetString("EX_REFNO.PropBag")
        '
        'C1DockingTab1
        '
        Me.C1DockingTab1.CanAutoHide = True
        Me.C1DockingTab1.Controls.Add(Me.C1DockingTabPage1)
        Me.C1DockingTab1.Controls.Add(Me.C1DockingTabPage2)
        Me.C1DockingTab1.Controls.Add(Me.C1DockingTabPage4)
        Me.C1DockingTab1.Controls.Add(Me.C1DockingTabPage5)
        Me.C1DockingTab1.Controls.Add(Me.C1DockingTabPage6)
        Me.C1DockingTab1.Location = New System.Drawing.Point(4, 91)
        Me.C1DockingTab1.Name = "C1DockingTab1"
        Me.C1DockingTab1.SelectedTabBold = True
        Me.C1DockingTab1.Size = New System.Drawing.Size(1009, 589)
        Me.C1DockingTab1.TabIndex = 372
        Me.C1DockingTab1.TabsSpacing = -10
        Me.C1DockingTab1.TabStyle = CType(3, C1.Win.C1Command.TabStyleEnum)
        Me.C1DockingTab1.VisualStyle = CType(12, C1.Win.C1Command.VisualStyle)
        Me.C1DockingTab1.VisualStyleBase = CType(12, C1.Win.C1Command.VisualStyle)
        '
        'C1DockingTabPage1
        '
        Me.C1DockingTabPage1.Controls.Add(Me.Label24)
        Me.C1DockingTabPage1.Controls.Add(Me.EX_AGNTCOM)
        Me.C1DockingTabPage1.Controls.Add(Me.Label23)
        Me.C1DockingTabPage1.Controls.Add(Me.EX_LCAMT)
        Me.C1DockingTabPage1.Controls.Add(Me.Label22)
        Me.C1DockingTabPage1.Controls.Add(Me.EX_LCW)
        Me.C1DockingTabPage1.Controls.Add(Me.Label21)
        Me.C1DockingTabPage1.Controls.Add(Me.EX_SHIPM)
        Me.C1DockingTabPage1.Controls.Add(Me.Label20)
        Me.C1DockingTabPage1.Controls.Add(Me.EX_CUR)
        Me.C1DockingTabPage1.Controls.Add(Me.EX_DOCOO)
        Me.C1DockingTabPage1.Controls.Add(Me.Label19)
        Me.C1DockingTabPage1.Controls.Add(Me.EX_DOINV)
        Me.C1DockingTabPage1.Controls.Add(Me.Label18)
        Me.C1DockingTabPage1.Controls.Add(Me.EX_DRAFT2)
        Me.C1DockingTabPage1.Controls.Add(Me.Label17)
        Me.C1DockingTabPage1.Controls.Add(Me.EX_DRAFT1)
        Me.C1DockingTabPage1.Controls.Add(Me.Label16)
        Me.C1DockingTabPage1.Controls.Add(Me.EX_PTERM)
        Me.C1DockingTabPage1.Controls.Add(Me.Label15)
        Me.C1DockingTabPage1.Controls.Add(Me.EX_AGNTADD)
        Me.C1DockingTabPage1.Controls.Add(Me.Label14)
        Me.C1DockingTabPage1.Controls.Add(Me.EX_AGNT)
        Me.C1DockingTabPage1.Controls.Add(Me.EX_LCABADD)
        Me.C1DockingTabPage1.Controls.Add(Me.Label13)
        Me.C1DockingTabPage1.Controls.Add(Me.EX_LCAB)
        Me.C1DockingTabPage1.Controls.Add(Me.EX_LCOBADD)
        Me.C1DockingTabPage1.Controls.Add(Me.Label12)
        Me.C1DockingTabPage1.Controls.Add(Me.EX_LCOB)
        Me.C1DockingTabPage1.Controls.Add(Me.EX_NOT2ADD)
        Me.C1DockingTabPage1.Controls.Add(Me.Label11)
        Me.C1DockingTabPage1.Controls.Add(Me.EX_NOT2)
        Me.C1DockingTabPage1.Controls.Add(Me.EX_NOT1ADD)
        Me.C1DockingTabPage1.Controls.Add(Me.Label10)
        Me.C1DockingTabPage1.Controls.Add(Me.EX_NOT1)
        Me.C1DockingTabPage1.Controls.Add(Me.EX_CONSIADD)
        Me.C1DockingTabPage1.Controls.Add(Me.Label9)
        Me.C1DockingTabPage1.Controls.Add(Me.EX_CONSI)
        Me.C1DockingTabPage1.Controls.Add(Me.EX_BUYADD)
        Me.C1DockingTabPage1.Controls.Add(Me.Label6)
        Me.C1DockingTabPage1.Controls.Add(Me.EX_BUY)
        Me.C1DockingTabPage1.Controls.Add(Me.EXADD)
        Me.C1DockingTabPage1.Controls.Add(Me.Label8)
        Me.C1DockingTabPage1.Controls.Add(Me.EXNAM)
        Me.C1DockingTabPage1.Location = New System.Drawing.Point(1, 24)
        Me.C1DockingTabPage1.Name = "C1DockingTabPage1"
        Me.C1DockingTabPage1.Size = New System.Drawing.Size(1007, 564)
        Me.C1DockingTabPage1.TabIndex = 0
        Me.C1DockingTabPage1.Text = "Pre-Shipment Information-1"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(652, 502)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(109, 16)
        Me.Label24.TabIndex = 406
        Me.Label24.Text = "Agent Com. Rate"
        '
        'EX_AGNTCOM
        '
        Me.EX_AGNTCOM.BorderColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.EX_AGNTCOM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_AGNTCOM.Calculator.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.EX_AGNTCOM.Calculator.VisualStyle = CType(3, C1.Win.C1Input.VisualStyle)
        Me.EX_AGNTCOM.Calculator.VisualStyleBaseStyle = CType(3, C1.Win.C1Input.VisualStyle)
        Me.EX_AGNTCOM.CustomFormat = "###########0.00"
        Me.EX_AGNTCOM.DisplayFormat.CustomFormat = "######0.00"
        Me.EX_AGNTCOM.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_AGNTCOM.DisplayFormat.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_AGNTCOM.EditFormat.CustomFormat = "######0.00"
        Me.EX_AGNTCOM.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_AGNTCOM.EditFormat.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_AGNTCOM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_AGNTCOM.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_AGNTCOM.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.EX_AGNTCOM.Location = New System.Drawing.Point(655, 520)
        Me.EX_AGNTCOM.Name = "EX_AGNTCOM"
        Me.EX_AGNTCOM.Size = New System.Drawing.Size(123, 20)
        Me.EX_AGNTCOM.TabIndex = 405
        Me.EX_AGNTCOM.Tag = Nothing
        Me.EX_AGNTCOM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.EX_AGNTCOM.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(523, 502)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(76, 16)
        Me.Label23.TabIndex = 404
        Me.Label23.Text = "L/C Amount"
        '
        'EX_LCAMT
        '
        Me.EX_LCAMT.BorderColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.EX_LCAMT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_LCAMT.Calculator.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.EX_LCAMT.Calculator.VisualStyle = CType(3, C1.Win.C1Input.VisualStyle)
        Me.EX_LCAMT.Calculator.VisualStyleBaseStyle = CType(3, C1.Win.C1Input.VisualStyle)
        Me.EX_LCAMT.CustomFormat = "###########0.00"
        Me.EX_LCAMT.DisplayFormat.CustomFormat = "######0.00"
        Me.EX_LCAMT.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_LCAMT.DisplayFormat.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_LCAMT.EditFormat.CustomFormat = "######0.00"
        Me.EX_LCAMT.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_LCAMT.EditFormat.Inherit = CType(216, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EX_LCAMT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_LCAMT.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EX_LCAMT.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.EX_LCAMT.Location = New System.Drawing.Point(526, 520)
        Me.EX_LCAMT.Name = "EX_LCAMT"
        Me.EX_LCAMT.Size = New System.Drawing.Size(123, 20)
        Me.EX_LCAMT.TabIndex = 403
        Me.EX_LCAMT.Tag = Nothing
        Me.EX_LCAMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.EX_LCAMT.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(346, 502)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(73, 16)
        Me.Label22.TabIndex = 402
        Me.Label22.Text = "L/C Weight"
        '
        'EX_LCW
        '
        Me.EX_LCW.Caption = ""
        Me.EX_LCW.CaptionHeight = 17
        Me.EX_LCW.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EX_LCW.ColumnCaptionHeight = 17
        Me.EX_LCW.ColumnFooterHeight = 17
        Me.EX_LCW.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.EX_LCW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_LCW.Images.Add(CType(resources.GetObject("EX_LCW.Images"), System.Drawing.Image))
        Me.EX_LCW.ItemHeight = 15
        Me.EX_LCW.Location = New System.Drawing.Point(346, 520)
        Me.EX_LCW.MatchEntryTimeout = CType(2000, Long)
        Me.EX_LCW.MaxDropDownItems = CType(15, Short)
        Me.EX_LCW.MaxLength = 32767
        Me.EX_LCW.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.EX_LCW.Name = "EX_LCW"
        Me.EX_LCW.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.EX_LCW.Size = New System.Drawing.Size(163, 23)
        Me.EX_LCW.TabIndex = 401
        Me.EX_LCW.PropBag = resources.GetString("EX_LCW.PropBag")
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(171, 502)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(86, 16)
        Me.Label21.TabIndex = 400
        Me.Label21.Text = "Shiping Mark"
        '
        'EX_SHIPM
        '
        Me.EX_SHIPM.Caption = ""
        Me.EX_SHIPM.CaptionHeight = 17
        Me.EX_SHIPM.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EX_SHIPM.ColumnCaptionHeight = 17
        Me.EX_SHIPM.ColumnFooterHeight = 17
        Me.EX_SHIPM.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.EX_SHIPM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_SHIPM.Images.Add(CType(resources.GetObject("EX_SHIPM.Images"), System.Drawing.Image))
        Me.EX_SHIPM.ItemHeight = 15
        Me.EX_SHIPM.Location = New System.Drawing.Point(171, 520)
        Me.EX_SHIPM.MatchEntryTimeout = CType(2000, Long)
        Me.EX_SHIPM.MaxDropDownItems = CType(15, Short)
        Me.EX_SHIPM.MaxLength = 32767
        Me.EX_SHIPM.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.EX_SHIPM.Name = "EX_SHIPM"
        Me.EX_SHIPM.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.EX_SHIPM.Size = New System.Drawing.Size(163, 23)
        Me.EX_SHIPM.TabIndex = 399
        Me.EX_SHIPM.PropBag = resources.GetString("EX_SHIPM.PropBag")
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(2, 502)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(61, 16)
        Me.Label20.TabIndex = 398
        Me.Label20.Text = "Currency"
        '
        'EX_CUR
        '
        Me.EX_CUR.Caption = ""
        Me.EX_CUR.CaptionHeight = 17
        Me.EX_CUR.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EX_CUR.ColumnCaptionHeight = 17
        Me.EX_CUR.ColumnFooterHeight = 17
        Me.EX_CUR.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.EX_CUR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_CUR.Images.Add(CType(resources.GetObject("EX_CUR.Images"), System.Drawing.Image))
        Me.EX_CUR.ItemHeight = 15
        Me.EX_CUR.Location = New System.Drawing.Point(2, 520)
        Me.EX_CUR.MatchEntryTimeout = CType(2000, Long)
        Me.EX_CUR.MaxDropDownItems = CType(15, Short)
        Me.EX_CUR.MaxLength = 32767
        Me.EX_CUR.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.EX_CUR.Name = "EX_CUR"
        Me.EX_CUR.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.EX_CUR.Size = New System.Drawing.Size(163, 23)
        Me.EX_CUR.TabIndex = 397
        Me.EX_CUR.PropBag = resources.GetString("EX_CUR.PropBag")
        '
        'EX_DOCOO
        '
        Me.EX_DOCOO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_DOCOO.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_DOCOO.Location = New System.Drawing.Point(685, 411)
        Me.EX_DOCOO.Multiline = True
        Me.EX_DOCOO.Name = "EX_DOCOO"
        Me.EX_DOCOO.Size = New System.Drawing.Size(317, 77)
        Me.EX_DOCOO.TabIndex = 396
        Me.EX_DOCOO.Tag = Nothing
        Me.EX_DOCOO.Text = "EX_DOCOO"
        Me.EX_DOCOO.TextDetached = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(685, 394)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(211, 16)
        Me.Label19.TabIndex = 395
        Me.Label19.Text = "Declaration On Certificate of Origin"
        '
        'EX_DOINV
        '
        Me.EX_DOINV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_DOINV.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_DOINV.Location = New System.Drawing.Point(685, 314)
        Me.EX_DOINV.Multiline = True
        Me.EX_DOINV.Name = "EX_DOINV"
        Me.EX_DOINV.Size = New System.Drawing.Size(317, 77)
        Me.EX_DOINV.TabIndex = 394
        Me.EX_DOINV.Tag = Nothing
        Me.EX_DOINV.Text = "EX_DOINV"
        Me.EX_DOINV.TextDetached = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(685, 297)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(143, 16)
        Me.Label18.TabIndex = 393
        Me.Label18.Text = "Declaration On Invoice"
        '
        'EX_DRAFT2
        '
        Me.EX_DRAFT2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_DRAFT2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_DRAFT2.Location = New System.Drawing.Point(685, 218)
        Me.EX_DRAFT2.Multiline = True
        Me.EX_DRAFT2.Name = "EX_DRAFT2"
        Me.EX_DRAFT2.Size = New System.Drawing.Size(317, 77)
        Me.EX_DRAFT2.TabIndex = 392
        Me.EX_DRAFT2.Tag = Nothing
        Me.EX_DRAFT2.Text = "EX_DRAFT2"
        Me.EX_DRAFT2.TextDetached = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(685, 201)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(128, 16)
        Me.Label17.TabIndex = 391
        Me.Label17.Text = "Draft Drawn On No.2"
        '
        'EX_DRAFT1
        '
        Me.EX_DRAFT1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_DRAFT1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_DRAFT1.Location = New System.Drawing.Point(685, 121)
        Me.EX_DRAFT1.Multiline = True
        Me.EX_DRAFT1.Name = "EX_DRAFT1"
        Me.EX_DRAFT1.Size = New System.Drawing.Size(317, 77)
        Me.EX_DRAFT1.TabIndex = 390
        Me.EX_DRAFT1.Tag = Nothing
        Me.EX_DRAFT1.Text = "EX_DRAFT1"
        Me.EX_DRAFT1.TextDetached = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(685, 104)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(128, 16)
        Me.Label16.TabIndex = 389
        Me.Label16.Text = "Draft Drawn On No.1"
        '
        'EX_PTERM
        '
        Me.EX_PTERM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_PTERM.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_PTERM.Location = New System.Drawing.Point(685, 25)
        Me.EX_PTERM.Multiline = True
        Me.EX_PTERM.Name = "EX_PTERM"
        Me.EX_PTERM.Size = New System.Drawing.Size(317, 77)
        Me.EX_PTERM.TabIndex = 388
        Me.EX_PTERM.Tag = Nothing
        Me.EX_PTERM.Text = "EX_PTERM"
        Me.EX_PTERM.TextDetached = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(685, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(103, 16)
        Me.Label15.TabIndex = 387
        Me.Label15.Text = "Payment Terms"
        '
        'EX_AGNTADD
        '
        Me.EX_AGNTADD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_AGNTADD.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_AGNTADD.Location = New System.Drawing.Point(346, 420)
        Me.EX_AGNTADD.Multiline = True
        Me.EX_AGNTADD.Name = "EX_AGNTADD"
        Me.EX_AGNTADD.Size = New System.Drawing.Size(334, 77)
        Me.EX_AGNTADD.TabIndex = 385
        Me.EX_AGNTADD.Tag = Nothing
        Me.EX_AGNTADD.Text = "EX_AGNTADD"
        Me.EX_AGNTADD.TextDetached = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(346, 377)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(43, 16)
        Me.Label14.TabIndex = 384
        Me.Label14.Text = "Agent"
        '
        'EX_AGNT
        '
        Me.EX_AGNT.Caption = ""
        Me.EX_AGNT.CaptionHeight = 17
        Me.EX_AGNT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EX_AGNT.ColumnCaptionHeight = 17
        Me.EX_AGNT.ColumnFooterHeight = 17
        Me.EX_AGNT.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.EX_AGNT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_AGNT.Images.Add(CType(resources.GetObject("EX_AGNT.Images"), System.Drawing.Image))
        Me.EX_AGNT.ItemHeight = 15
        Me.EX_AGNT.Location = New System.Drawing.Point(346, 394)
        Me.EX_AGNT.MatchEntryTimeout = CType(2000, Long)
        Me.EX_AGNT.MaxDropDownItems = CType(15, Short)
        Me.EX_AGNT.MaxLength = 32767
        Me.EX_AGNT.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.EX_AGNT.Name = "EX_AGNT"
        Me.EX_AGNT.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.EX_AGNT.Size = New System.Drawing.Size(333, 23)
        Me.EX_AGNT.TabIndex = 383
        Me.EX_AGNT.PropBag = resources.GetString("EX_AGNT.PropBag")
        '
        'EX_LCABADD
        '
        Me.EX_LCABADD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EX_LCABADD.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EX_LCABADD.Location = New System.Drawing.Point(346, 298)
        Me.EX_LCABADD.Multiline = True
        Me.EX_LCABADD.Name = "EX_LCABADD"
        Me.EX_LCABADD.Size = New System.Drawing.Size(334, 77)
        Me.EX_LCABADD.TabIndex = 382
        Me.EX_LCABADD.Tag = Nothing
        Me.EX_LCABADD.Text = "EX_LCABADD"
        Me.EX_LCABADD.TextDetached = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(346, 255)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(117, 16)
        Me.Label13.TabIndex = 381
        Me.Label13.Text = "L/C Advising Bank"
        '
        'EX_LCAB
        '
        Me.EX_LCAB.Caption = ""
        Me.EX_LCAB.CaptionHeight = 17
        Me.EX_LCAB.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EX_LCAB.ColumnCaptionHeight = 17
        Me.EX_LCAB.ColumnFooterHeight = 17
        Me.EX_LCAB.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.EX_LCAB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
