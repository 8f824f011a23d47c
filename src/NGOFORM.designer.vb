Partial Class NGOFORM
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TRT = New System.Windows.Forms.ComboBox()
        Me.C1Label42 = New C1.Win.C1Input.C1Label()
        Me.S_TOT = New C1.Win.C1Input.C1NumericEdit()
        Me.C1Label41 = New C1.Win.C1Input.C1Label()
        Me.S_INS = New C1.Win.C1Input.C1NumericEdit()
        Me.C1DockingTabPage6 = New C1.Win.C1Command.C1DockingTabPage()
        Me.C1Label40 = New C1.Win.C1Input.C1Label()
        Me.S_FRT = New C1.Win.C1Input.C1NumericEdit()
        Me.C1Label39 = New C1.Win.C1Input.C1Label()
        Me.s_fobv = New C1.Win.C1Input.C1NumericEdit()
        Me.C1Label38 = New C1.Win.C1Input.C1Label()
        Me.S_COM = New C1.Win.C1Input.C1NumericEdit()
        Me.C1Label34 = New C1.Win.C1Input.C1Label()
        Me.LED = New C1.Win.C1Input.C1DateEdit()
        Me.C1Label35 = New C1.Win.C1Input.C1Label()
        Me.EXR = New C1.Win.C1Input.C1NumericEdit()
        Me.C1Label36 = New C1.Win.C1Input.C1Label()
        Me.SBD = New C1.Win.C1Input.C1DateEdit()
        Me.C1Label37 = New C1.Win.C1Input.C1Label()
        Me.SBN = New C1.Win.C1Input.C1TextBox()
        Me.C1DockingTab6 = New C1.Win.C1Command.C1DockingTab()
        Me.C1Label33 = New C1.Win.C1Input.C1Label()
        Me.IRATE = New C1.Win.C1Input.C1NumericEdit()
        Me.CSTY = New System.Windows.Forms.ComboBox()
        Me.C1Label32 = New C1.Win.C1Input.C1Label()
        Me.C1Label27 = New C1.Win.C1Input.C1Label()
        Me.cinsp = New C1.Win.C1Input.C1NumericEdit()
        Me.C1Label25 = New C1.Win.C1Input.C1Label()
        Me.C1Label24 = New C1.Win.C1Input.C1Label()
        Me.C1Label17 = New C1.Win.C1Input.C1Label()
        Me.C1Label28 = New C1.Win.C1Input.C1Label()
        Me.IAMT = New C1.Win.C1Input.C1NumericEdit()
        Me.C1Label29 = New C1.Win.C1Input.C1Label()
        Me.IAIV = New C1.Win.C1Input.C1NumericEdit()
        Me.C1Label30 = New C1.Win.C1Input.C1Label()
        Me.CSD = New C1.Win.C1Input.C1DateEdit()
        Me.NOD = New C1.Win.C1Input.C1NumericEdit()
        Me.C1Label15 = New C1.Win.C1Input.C1Label()
        Me.ROI = New C1.Win.C1Input.C1NumericEdit()
        Me.C1Label31 = New C1.Win.C1Input.C1Label()
        Me.ICN = New C1.Win.C1Input.C1TextBox()
        Me.C1DockingTabPage5 = New C1.Win.C1Command.C1DockingTabPage()
        Me.C1Label20 = New C1.Win.C1Input.C1Label()
        Me.DUD = New C1.Win.C1Input.C1DateEdit()
        Me.C1Label11 = New C1.Win.C1Input.C1Label()
        Me.C1DockingTab5 = New C1.Win.C1Command.C1DockingTab()
        Me.C1Button1 = New C1.Win.C1Input.C1Button()
        Me.CCT = New C1.Win.C1List.C1Combo()
        Me.STT = New C1.Win.C1List.C1Combo()
        Me.C1Label50 = New C1.Win.C1Input.C1Label()
        Me.C1Label51 = New C1.Win.C1Input.C1Label()
        Me.C1Label43 = New C1.Win.C1Input.C1Label()
        Me.rlrr = New C1.Win.C1Input.C1NumericEdit()
        Me.RET = New System.Windows.Forms.ComboBox()
        Me.C1DockingTabPage7 = New C1.Win.C1Command.C1DockingTabPage()
        Me.C1Label44 = New C1.Win.C1Input.C1Label()
        Me.C1Label45 = New C1.Win.C1Input.C1Label()
        Me.rlrd = New C1.Win.C1Input.C1NumericEdit()
        Me.C1Label46 = New C1.Win.C1Input.C1Label()
        Me.RAMTR = New C1.Win.C1Input.C1NumericEdit()
        Me.C1Label47 = New C1.Win.C1Input.C1Label()
        Me.RAMTD = New C1.Win.C1Input.C1NumericEdit()
        Me.C1Label48 = New C1.Win.C1Input.C1Label()
        Me.RDT = New C1.Win.C1Input.C1DateEdit()
        Me.C1Label49 = New C1.Win.C1Input.C1Label()
        Me.RRMK = New C1.Win.C1Input.C1TextBox()
        Me.C1DockingTab7 = New C1.Win.C1Command.C1DockingTab()
        Me.EFD = New C1.Win.C1Input.C1DateEdit()
        Me.FBA = New System.Windows.Forms.ComboBox()
        Me.C1Label26 = New C1.Win.C1Input.C1Label()
        Me.ngobankadd = New C1.Win.C1Input.C1TextBox()
        Me.ngobank = New C1.Win.C1List.C1Combo()
        Me.C1Label9 = New C1.Win.C1Input.C1Label()
        Me.NAMT = New C1.Win.C1Input.C1NumericEdit()
        Me.C1Label8 = New C1.Win.C1Input.C1Label()
        Me.BC = New C1.Win.C1Input.C1NumericEdit()
        Me.C1Label7 = New C1.Win.C1Input.C1Label()
        Me.PTE = New C1.Win.C1Input.C1NumericEdit()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.C1DockingTabPage1 = New C1.Win.C1Command.C1DockingTabPage()
        Me.C1Label6 = New C1.Win.C1Input.C1Label()
        Me.BI = New C1.Win.C1Input.C1NumericEdit()
        Me.C1Label5 = New C1.Win.C1Input.C1Label()
        Me.TAMTR = New C1.Win.C1Input.C1NumericEdit()
        Me.C1Label4 = New C1.Win.C1Input.C1Label()
        Me.IPR = New C1.Win.C1Input.C1NumericEdit()
        Me.C1Label3 = New C1.Win.C1Input.C1Label()
        Me.frtamtrs = New C1.Win.C1Input.C1NumericEdit()
        Me.C1Label2 = New C1.Win.C1Input.C1Label()
        Me.fobvr = New C1.Win.C1Input.C1NumericEdit()
        Me.C1Label63 = New C1.Win.C1Input.C1Label()
        Me.ERB = New C1.Win.C1Input.C1NumericEdit()
        Me.BNKTT = New System.Windows.Forms.ComboBox()
        Me.C1Label1 = New C1.Win.C1Input.C1Label()
        Me.C1Label59 = New C1.Win.C1Input.C1Label()
        Me.FBND = New C1.Win.C1Input.C1DateEdit()
        Me.C1Label56 = New C1.Win.C1Input.C1Label()
        Me.FBN = New C1.Win.C1Input.C1TextBox()
        Me.C1Label61 = New C1.Win.C1Input.C1Label()
        Me.INVAMT = New C1.Win.C1Input.C1NumericEdit()
        Me.INVNO = New C1.Win.C1List.C1Combo()
        Me.C1DockingTab1 = New C1.Win.C1Command.C1DockingTab()
        Me.C1DockingTabPage8 = New C1.Win.C1Command.C1DockingTabPage()
        Me.C1Label60 = New C1.Win.C1Input.C1Label()
        Me.fax = New C1.Win.C1Input.C1TextBox()
        Me.C1Label58 = New C1.Win.C1Input.C1Label()
        Me.phn = New C1.Win.C1Input.C1TextBox()
        Me.C1Label57 = New C1.Win.C1Input.C1Label()
        Me.ads = New C1.Win.C1Input.C1TextBox()
        Me.C1Label55 = New C1.Win.C1Input.C1Label()
        Me.dsg = New C1.Win.C1Input.C1TextBox()
        Me.C1Label54 = New C1.Win.C1Input.C1Label()
        Me.nam = New C1.Win.C1Input.C1TextBox()
        Me.C1Label52 = New C1.Win.C1Input.C1Label()
        Me.brcd = New C1.Win.C1Input.C1DateEdit()
        Me.C1Label53 = New C1.Win.C1Input.C1Label()
        Me.plc = New C1.Win.C1Input.C1TextBox()
        Me.C1Button2 = New C1.Win.C1Input.C1Button()
        Me.ecgd = New System.Windows.Forms.ComboBox()
        Me.C1Label23 = New C1.Win.C1Input.C1Label()
        Me.C1DockingTabPage4 = New C1.Win.C1Command.C1DockingTabPage()
        Me.C1DockingTab4 = New C1.Win.C1Command.C1DockingTab()
        Me.depbclm = New System.Windows.Forms.ComboBox()
        Me.C1Label10 = New C1.Win.C1Input.C1Label()
        Me.C1Label12 = New C1.Win.C1Input.C1Label()
        Me.depba = New C1.Win.C1Input.C1NumericEdit()
        Me.C1Label13 = New C1.Win.C1Input.C1Label()
        Me.depbd = New C1.Win.C1Input.C1DateEdit()
        Me.C1Label14 = New C1.Win.C1Input.C1Label()
        Me.depbln = New C1.Win.C1Input.C1TextBox()
        Me.C1DockingTabPage3 = New C1.Win.C1Command.C1DockingTabPage()
        Me.C1DockingTab3 = New C1.Win.C1Command.C1DockingTab()
        Me.C1Label16 = New C1.Win.C1Input.C1Label()
        Me.CAIR = New C1.Win.C1Input.C1NumericEdit()
        Me.C1Label18 = New C1.Win.C1Input.C1Label()
        Me.caid = New C1.Win.C1Input.C1NumericEdit()
        Me.C1Label19 = New C1.Win.C1Input.C1Label()
        Me.CER = New C1.Win.C1Input.C1NumericEdit()
        Me.C1Label21 = New C1.Win.C1Input.C1Label()
        Me.CDT = New C1.Win.C1Input.C1DateEdit()
        Me.C1Label22 = New C1.Win.C1Input.C1Label()
        Me.cbtd = New C1.Win.C1Input.C1TextBox()
        Me.C1DockingTabPage2 = New C1.Win.C1Command.C1DockingTabPage()
        Me.C1DockingTab2 = New C1.Win.C1Command.C1DockingTab()
        Me.C1SizerLight1 = New C1.Win.C1Sizer.C1SizerLight(Me.components)
        CType(Me.C1Label42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.S_TOT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.S_INS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTabPage6.SuspendLayout()
        CType(Me.C1Label40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.S_FRT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.s_fobv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.S_COM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LED, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EXR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SBD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SBN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1DockingTab6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTab6.SuspendLayout()
        CType(Me.C1Label33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IRATE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cinsp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IAMT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IAIV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CSD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NOD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ROI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ICN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTabPage5.SuspendLayout()
        CType(Me.C1Label20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DUD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1DockingTab5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTab5.SuspendLayout()
        CType(Me.C1Button1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CCT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.STT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rlrr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTabPage7.SuspendLayout()
        CType(Me.C1Label44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rlrd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RAMTR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RAMTD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RDT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RRMK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1DockingTab7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTab7.SuspendLayout()
        CType(Me.EFD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ngobankadd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ngobank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NAMT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PTE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTabPage1.SuspendLayout()
        CType(Me.C1Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TAMTR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IPR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.frtamtrs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fobvr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ERB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FBND, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FBN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.INVAMT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.INVNO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1DockingTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTab1.SuspendLayout()
        Me.C1DockingTabPage8.SuspendLayout()
        CType(Me.C1Label60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.phn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ads, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.brcd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.plc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Button2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTabPage4.SuspendLayout()
        CType(Me.C1DockingTab4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTab4.SuspendLayout()
        CType(Me.C1Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.depba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.depbd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.depbln, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTabPage3.SuspendLayout()
        CType(Me.C1DockingTab3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTab3.SuspendLayout()
        CType(Me.C1Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CAIR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.caid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CER, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CDT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbtd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTabPage2.SuspendLayout()
        CType(Me.C1DockingTab2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTab2.SuspendLayout()
        CType(Me.C1SizerLight1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TRT
        '
        Me.TRT.FormattingEnabled = True
        Me.TRT.Items.AddRange(New Object() {"L/C", "Non-L/C"})
        Me.TRT.Location = New System.Drawing.Point(508, 336)
        Me.TRT.Name = "TRT"
        Me.TRT.Size = New System.Drawing.Size(120, 21)
        Me.TRT.Sorted = True
        Me.TRT.TabIndex = 135
        '
        'C1Label42
        '
        Me.C1Label42.AutoSize = True
        Me.C1Label42.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label42.Location = New System.Drawing.Point(9, 215)
        Me.C1Label42.Name = "C1Label42"
        Me.C1Label42.Size = New System.Drawing.Size(122, 13)
        Me.C1Label42.TabIndex = 111
        Me.C1Label42.Tag = Nothing
        Me.C1Label42.Text = "TOTAL AMOUNT in Rs."
        Me.C1Label42.TextDetached = True
        Me.C1Label42.VisualStyle = C1.Win.C1Input.VisualStyle.System
        '
        'S_TOT
        '
        Me.S_TOT.AcceptsTab = True
        Me.S_TOT.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.S_TOT.BorderColor = System.Drawing.SystemColors.WindowFrame
        Me.S_TOT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.S_TOT.CustomFormat = "#######0.00"
        Me.S_TOT.DataType = GetType(Double)
        Me.S_TOT.DisplayFormat.CustomFormat = "#######0.00"
        Me.S_TOT.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.S_TOT.DisplayFormat.Inherit = CType(208, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.S_TOT.DisplayFormat.NullText = "0.00"
        Me.S_TOT.EditFormat.CustomFormat = "#######0.00"
        Me.S_TOT.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.S_TOT.EditFormat.Inherit = CType(80, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.S_TOT.EditFormat.NullText = "0.00"
        Me.S_TOT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S_TOT.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.S_TOT.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.S_TOT.Location = New System.Drawing.Point(134, 213)
        Me.S_TOT.Name = "S_TOT"
        Me.S_TOT.ReadOnly = True
        Me.S_TOT.ShowFocusRectangle = True
        Me.S_TOT.Size = New System.Drawing.Size(120, 20)
        Me.S_TOT.TabIndex = 110
        Me.S_TOT.Tag = Nothing
        Me.S_TOT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.S_TOT.Value = 0.0R
        Me.S_TOT.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        Me.S_TOT.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'C1Label41
        '
        Me.C1Label41.AutoSize = True
        Me.C1Label41.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label41.Location = New System.Drawing.Point(9, 189)
        Me.C1Label41.Name = "C1Label41"
        Me.C1Label41.Size = New System.Drawing.Size(86, 13)
        Me.C1Label41.TabIndex = 109
        Me.C1Label41.Tag = Nothing
        Me.C1Label41.Text = "Ins. Premium Rs."
        Me.C1Label41.TextDetached = True
        Me.C1Label41.VisualStyle = C1.Win.C1Input.VisualStyle.System
        '
        'S_INS
        '
        Me.S_INS.AcceptsTab = True
        Me.S_INS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.S_INS.Calculator.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.S_INS.Calculator.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.S_INS.Calculator.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.S_INS.CustomFormat = "#######0.00"
        Me.S_INS.DataType = GetType(Double)
        Me.S_INS.DisplayFormat.CustomFormat = "#######0.00"
        Me.S_INS.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.S_INS.DisplayFormat.Inherit = CType(208, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.S_INS.DisplayFormat.NullText = "0.00"
        Me.S_INS.EditFormat.CustomFormat = "#######0.00"
        Me.S_INS.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.S_INS.EditFormat.Inherit = CType(80, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.S_INS.EditFormat.NullText = "0.00"
        Me.S_INS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S_INS.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.S_INS.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.S_INS.Location = New System.Drawing.Point(134, 187)
        Me.S_INS.Name = "S_INS"
        Me.S_INS.ShowFocusRectangle = True
        Me.S_INS.Size = New System.Drawing.Size(120, 20)
        Me.S_INS.TabIndex = 108
        Me.S_INS.Tag = Nothing
        Me.S_INS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.S_INS.Value = 0.0R
        Me.S_INS.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        Me.S_INS.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.S_INS.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'C1DockingTabPage6
        '
        Me.C1DockingTabPage6.Controls.Add(Me.C1Label42)
        Me.C1DockingTabPage6.Controls.Add(Me.S_TOT)
        Me.C1DockingTabPage6.Controls.Add(Me.C1Label41)
        Me.C1DockingTabPage6.Controls.Add(Me.S_INS)
        Me.C1DockingTabPage6.Controls.Add(Me.C1Label40)
        Me.C1DockingTabPage6.Controls.Add(Me.S_FRT)
        Me.C1DockingTabPage6.Controls.Add(Me.C1Label39)
        Me.C1DockingTabPage6.Controls.Add(Me.s_fobv)
        Me.C1DockingTabPage6.Controls.Add(Me.C1Label38)
        Me.C1DockingTabPage6.Controls.Add(Me.S_COM)
        Me.C1DockingTabPage6.Controls.Add(Me.C1Label34)
        Me.C1DockingTabPage6.Controls.Add(Me.LED)
        Me.C1DockingTabPage6.Controls.Add(Me.C1Label35)
        Me.C1DockingTabPage6.Controls.Add(Me.EXR)
        Me.C1DockingTabPage6.Controls.Add(Me.C1Label36)
        Me.C1DockingTabPage6.Controls.Add(Me.SBD)
        Me.C1DockingTabPage6.Controls.Add(Me.C1Label37)
        Me.C1DockingTabPage6.Controls.Add(Me.SBN)
        Me.C1DockingTabPage6.Location = New System.Drawing.Point(2, 25)
        Me.C1DockingTabPage6.Name = "C1DockingTabPage6"
        Me.C1DockingTabPage6.Size = New System.Drawing.Size(310, 233)
        Me.C1DockingTabPage6.TabIndex = 0
        Me.C1DockingTabPage6.Text = "Shiping Detail"
        '
        'C1Label40
        '
        Me.C1Label40.AutoSize = True
        Me.C1Label40.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label40.Location = New System.Drawing.Point(9, 164)
        Me.C1Label40.Name = "C1Label40"
        Me.C1Label40.Size = New System.Drawing.Size(69, 13)
        Me.C1Label40.TabIndex = 107
        Me.C1Label40.Tag = Nothing
        Me.C1Label40.Text = "Freight in Rs."
        Me.C1Label40.TextDetached = True
        Me.C1Label40.VisualStyle = C1.Win.C1Input.VisualStyle.System
        '
        'S_FRT
        '
        Me.S_FRT.AcceptsTab = True
        Me.S_FRT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.S_FRT.Calculator.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.S_FRT.Calculator.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.S_FRT.Calculator.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.S_FRT.CustomFormat = "#######0.00"
        Me.S_FRT.DataType = GetType(Double)
        Me.S_FRT.DisplayFormat.CustomFormat = "#######0.00"
        Me.S_FRT.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.S_FRT.DisplayFormat.Inherit = CType(208, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.S_FRT.DisplayFormat.NullText = "0.00"
        Me.S_FRT.EditFormat.CustomFormat = "#######0.00"
        Me.S_FRT.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.S_FRT.EditFormat.Inherit = CType(80, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.S_FRT.EditFormat.NullText = "0.00"
        Me.S_FRT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S_FRT.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.S_FRT.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.S_FRT.Location = New System.Drawing.Point(134, 162)
        Me.S_FRT.Name = "S_FRT"
        Me.S_FRT.ShowFocusRectangle = True
        Me.S_FRT.Size = New System.Drawing.Size(120, 20)
        Me.S_FRT.TabIndex = 106
        Me.S_FRT.Tag = Nothing
        Me.S_FRT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.S_FRT.Value = 0.0R
        Me.S_FRT.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        Me.S_FRT.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.S_FRT.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'C1Label39
        '
        Me.C1Label39.AutoSize = True
        Me.C1Label39.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label39.Location = New System.Drawing.Point(9, 140)
        Me.C1Label39.Name = "C1Label39"
        Me.C1Label39.Size = New System.Drawing.Size(77, 13)
        Me.C1Label39.TabIndex = 105
        Me.C1Label39.Tag = Nothing
        Me.C1Label39.Text = "FOB Value Rs."
        Me.C1Label39.TextDetached = True
        Me.C1Label39.VisualStyle = C1.Win.C1Input.VisualStyle.System
        '
        's_fobv
        '
        Me.s_fobv.AcceptsTab = True
        Me.s_fobv.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.s_fobv.BorderColor = System.Drawing.SystemColors.WindowFrame
        Me.s_fobv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.s_fobv.CustomFormat = "#######0.00"
        Me.s_fobv.DataType = GetType(Double)
        Me.s_fobv.DisplayFormat.CustomFormat = "#######0.00"
        Me.s_fobv.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.s_fobv.DisplayFormat.Inherit = CType(208, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.s_fobv.DisplayFormat.NullText = "0.00"
        Me.s_fobv.EditFormat.CustomFormat = "#######0.00"
        Me.s_fobv.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.s_fobv.EditFormat.Inherit = CType(80, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.s_fobv.EditFormat.NullText = "0.00"
        Me.s_fobv.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.s_fobv.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.s_fobv.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.s_fobv.Location = New System.Drawing.Point(134, 138)
        Me.s_fobv.Name = "s_fobv"
        Me.s_fobv.ReadOnly = True
        Me.s_fobv.ShowFocusRectangle = True
        Me.s_fobv.Size = New System.Drawing.Size(120, 20)
        Me.s_fobv.TabIndex = 104
        Me.s_fobv.Tag = Nothing
        Me.s_fobv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.s_fobv.Value = 0.0R
        Me.s_fobv.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        Me.s_fobv.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'C1Label38
        '
        Me.C1Label38.AutoSize = True
        Me.C1Label38.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label38.Location = New System.Drawing.Point(9, 116)
        Me.C1Label38.Name = "C1Label38"
        Me.C1Label38.Size = New System.Drawing.Size(82, 13)
        Me.C1Label38.TabIndex = 103
        Me.C1Label38.Tag = Nothing
        Me.C1Label38.Text = "Commission in $"
        Me.C1Label38.TextDetached = True
        Me.C1Label38.VisualStyle = C1.Win.C1Input.VisualStyle.System
        '
        'S_COM
        '
        Me.S_COM.AcceptsTab = True
        Me.S_COM.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.S_COM.BorderColor = System.Drawing.SystemColors.WindowFrame
        Me.S_COM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.S_COM.CustomFormat = "#######0.00"
        Me.S_COM.DataType = GetType(Double)
        Me.S_COM.DisplayFormat.CustomFormat = "#######0.00"
        Me.S_COM.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.S_COM.DisplayFormat.Inherit = CType(208, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.S_COM.DisplayFormat.NullText = "0.00"
        Me.S_COM.EditFormat.CustomFormat = "#######0.00"
        Me.S_COM.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.S_COM.EditFormat.Inherit = CType(80, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.S_COM.EditFormat.NullText = "0.00"
        Me.S_COM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S_COM.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.S_COM.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.S_COM.Location = New System.Drawing.Point(134, 114)
        Me.S_COM.Name = "S_COM"
        Me.S_COM.ReadOnly = True
        Me.S_COM.ShowFocusRectangle = True
        Me.S_COM.Size = New System.Drawing.Size(120, 20)
        Me.S_COM.TabIndex = 102
        Me.S_COM.Tag = Nothing
        Me.S_COM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.S_COM.Value = 0.0R
        Me.S_COM.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        Me.S_COM.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'C1Label34
        '
        Me.C1Label34.AutoSize = True
        Me.C1Label34.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label34.Location = New System.Drawing.Point(9, 66)
        Me.C1Label34.Name = "C1Label34"
        Me.C1Label34.Size = New System.Drawing.Size(81, 13)
        Me.C1Label34.TabIndex = 98
        Me.C1Label34.Tag = Nothing
        Me.C1Label34.Text = "Let Export Date"
        Me.C1Label34.TextDetached = True
        Me.C1Label34.VisualStyle = C1.Win.C1Input.VisualStyle.System
        '
        'LED
        '
        Me.LED.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LED.Calendar.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.LED.Calendar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.LED.Calendar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.LED.CustomFormat = "dd/MM/yyyy"
        Me.LED.DisplayFormat.EmptyAsNull = True
        Me.LED.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.LED.DisplayFormat.Inherit = CType(204, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.LED.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.LED.EditFormat.Inherit = CType(220, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.LED.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LED.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.LED.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.LED.Location = New System.Drawing.Point(134, 64)
        Me.LED.Name = "LED"
        Me.LED.Size = New System.Drawing.Size(120, 20)
        Me.LED.TabIndex = 97
        Me.LED.Tag = Nothing
        Me.LED.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        Me.LED.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.LED.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'C1Label35
        '
        Me.C1Label35.AutoSize = True
        Me.C1Label35.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label35.Location = New System.Drawing.Point(9, 91)
        Me.C1Label35.Name = "C1Label35"
        Me.C1Label35.Size = New System.Drawing.Size(81, 13)
        Me.C1Label35.TabIndex = 96
        Me.C1Label35.Tag = Nothing
        Me.C1Label35.Text = "Exchange Rate"
        Me.C1Label35.TextDetached = True
        Me.C1Label35.VisualStyle = C1.Win.C1Input.VisualStyle.System
        '
        'EXR
        '
        Me.EXR.AcceptsTab = True
        Me.EXR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EXR.Calculator.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EXR.Calculator.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.EXR.Calculator.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.EXR.CustomFormat = "#######0.00"
        Me.EXR.DataType = GetType(Double)
        Me.EXR.DisplayFormat.CustomFormat = "#######0.00"
        Me.EXR.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EXR.DisplayFormat.Inherit = CType(208, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EXR.DisplayFormat.NullText = "0.00"
        Me.EXR.EditFormat.CustomFormat = "#######0.00"
        Me.EXR.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EXR.EditFormat.Inherit = CType(80, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.EXR.EditFormat.NullText = "0.00"
        Me.EXR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EXR.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.EXR.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.EXR.Location = New System.Drawing.Point(134, 89)
        Me.EXR.Name = "EXR"
        Me.EXR.ShowFocusRectangle = True
        Me.EXR.Size = New System.Drawing.Size(120, 20)
        Me.EXR.TabIndex = 95
        Me.EXR.Tag = Nothing
        Me.EXR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.EXR.Value = 0.0R
        Me.EXR.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        Me.EXR.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.EXR.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'C1Label36
        '
        Me.C1Label36.AutoSize = True
        Me.C1Label36.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label36.Location = New System.Drawing.Point(9, 42)
        Me.C1Label36.Name = "C1Label36"
        Me.C1Label36.Size = New System.Drawing.Size(30, 13)
        Me.C1Label36.TabIndex = 91
        Me.C1Label36.Tag = Nothing
        Me.C1Label36.Text = "Date"
        Me.C1Label36.TextDetached = True
        Me.C1Label36.VisualStyle = C1.Win.C1Input.VisualStyle.System
        '
        'SBD
        '
        Me.SBD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SBD.Calendar.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.SBD.Calendar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.SBD.Calendar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.SBD.CustomFormat = "dd/MM/yyyy"
        Me.SBD.DisplayFormat.EmptyAsNull = True
        Me.SBD.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.SBD.DisplayFormat.Inherit = CType(204, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.SBD.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.SBD.EditFormat.Inherit = CType(220, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.SBD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SBD.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.SBD.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.SBD.Location = New System.Drawing.Point(134, 40)
        Me.SBD.Name = "SBD"
        Me.SBD.Size = New System.Drawing.Size(120, 20)
        Me.SBD.TabIndex = 90
        Me.SBD.Tag = Nothing
        Me.SBD.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        Me.SBD.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.SBD.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'C1Label37
        '
        Me.C1Label37.AutoSize = True
        Me.C1Label37.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label37.Location = New System.Drawing.Point(9, 12)
        Me.C1Label37.Name = "C1Label37"
        Me.C1Label37.Size = New System.Drawing.Size(78, 13)
        Me.C1Label37.TabIndex = 75
        Me.C1Label37.Tag = Nothing
        Me.C1Label37.Text = "Shiping Bill No."
        Me.C1Label37.TextDetached = True
        Me.C1Label37.VisualStyle = C1.Win.C1Input.VisualStyle.System
        '
        'SBN
        '
        Me.SBN.BackColor = System.Drawing.Color.Lime
        Me.SBN.BorderColor = System.Drawing.SystemColors.WindowFrame
        Me.SBN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SBN.Location = New System.Drawing.Point(134, 10)
        Me.SBN.Multiline = True
        Me.SBN.Name = "SBN"
        Me.SBN.Size = New System.Drawing.Size(168, 26)
        Me.SBN.TabIndex = 74
        Me.SBN.Tag = Nothing
        Me.SBN.TextDetached = True
        Me.SBN.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'C1DockingTab6
        '
        Me.C1DockingTab6.Controls.Add(Me.C1DockingTabPage6)
        Me.C1DockingTab6.Location = New System.Drawing.Point(669, 12)
        Me.C1DockingTab6.Name = "C1DockingTab6"
        Me.C1DockingTab6.Size = New System.Drawing.Size(316, 262)
        Me.C1DockingTab6.TabIndex = 137
        Me.C1DockingTab6.TabsSpacing = 0
        Me.C1DockingTab6.TabStyle = CType(1, C1.Win.C1Command.TabStyleEnum)
        Me.C1DockingTab6.VisualStyle = CType(13, C1.Win.C1Command.VisualStyle)
        Me.C1DockingTab6.VisualStyleBase = CType(13, C1.Win.C1Command.VisualStyle)
        '
        'C1Label33
        '
        Me.C1Label33.AutoSize = True
        Me.C1Label33.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label33.Location = New System.Drawing.Point(8, 153)
        Me.C1Label33.Name = "C1Label33"
        Me.C1Label33.Size = New System.Drawing.Size(50, 13)
        Me.C1Label33.TabIndex = 113
        Me.C1Label33.Tag = Nothing
        Me.C1Label33.Text = "Ins. Rate"
        Me.C1Label33.TextDetached = True
        Me.C1Label33.VisualStyle = C1.Win.C1Input.VisualStyle.System
        '
        'IRATE
        '
        Me.IRATE.AcceptsTab = True
        Me.IRATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IRATE.Calculator.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.IRATE.Calculator.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.IRATE.Calculator.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.IRATE.CustomFormat = "#######0.00"
        Me.IRATE.DataType = GetType(Double)
        Me.IRATE.DisplayFormat.CustomFormat = "#######0.00"
        Me.IRATE.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.IRATE.DisplayFormat.Inherit = CType(208, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.IRATE.DisplayFormat.NullText = "0.00"
        Me.IRATE.EditFormat.CustomFormat = "#######0.00"
        Me.IRATE.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.IRATE.EditFormat.Inherit = CType(80, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.IRATE.EditFormat.NullText = "0.00"
        Me.IRATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IRATE.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.IRATE.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.IRATE.Location = New System.Drawing.Point(113, 154)
        Me.IRATE.Name = "IRATE"
        Me.IRATE.ShowFocusRectangle = True
        Me.IRATE.Size = New System.Drawing.Size(120, 20)
        Me.IRATE.TabIndex = 112
        Me.IRATE.Tag = Nothing
        Me.IRATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.IRATE.Value = 0.0R
        Me.IRATE.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        Me.IRATE.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.IRATE.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'CSTY
        '
        Me.CSTY.FormattingEnabled = True
        Me.CSTY.Items.AddRange(New Object() {"C&F", "CIF"})
        Me.CSTY.Location = New System.Drawing.Point(113, 20)
        Me.CSTY.Name = "CSTY"
        Me.CSTY.Size = New System.Drawing.Size(120, 21)
        Me.CSTY.Sorted = True
        Me.CSTY.TabIndex = 111
        '
        'C1Label32
        '
        Me.C1Label32.AutoSize = True
        Me.C1Label32.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label32.Location = New System.Drawing.Point(8, 19)
        Me.C1Label32.Name = "C1Label32"
        Me.C1Label32.Size = New System.Drawing.Size(31, 13)
        Me.C1Label32.TabIndex = 110
        Me.C1Label32.Tag = Nothing
        Me.C1Label32.Text = "Type"
        Me.C1Label32.TextDetached = True
        Me.C1Label32.VisualStyle = C1.Win.C1Input.VisualStyle.System
        '
        'C1Label27
        '
        Me.C1Label27.AutoSize = True
        Me.C1Label27.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label27.Location = New System.Drawing.Point(8, 178)
        Me.C1Label27.Name = "C1Label27"
        Me.C1Label27.Size = New System.Drawing.Size(86, 13)
        Me.C1Label27.TabIndex = 105
        Me.C1Label27.Tag = Nothing
        Me.C1Label27.Text = "Ins. Premium Rs."
        Me.C1Label27.TextDetached = True
        Me.C1Label27.VisualStyle = C1.Win.C1Input.VisualStyle.System
        '
        'cinsp
        '
        Me.cinsp.AcceptsTab = True
        Me.cinsp.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cinsp.BorderColor = System.Drawing.SystemColors.WindowFrame
        Me.cinsp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cinsp.CustomFormat = "#######0.00"
        Me.cinsp.DataType = GetType(Double)
        Me.cinsp.DisplayFormat.CustomFormat = "#######0.00"
        Me.cinsp.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.cinsp.DisplayFormat.Inherit = CType(208, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.cinsp.DisplayFormat.NullText = "0.00"
        Me.cinsp.EditFormat.CustomFormat = "#######0.00"
        Me.cinsp.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.cinsp.EditFormat.Inherit = CType(80, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.cinsp.EditFormat.NullText = "0.00"
        Me.cinsp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cinsp.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.cinsp.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.cinsp.Location = New System.Drawing.Point(113, 179)
        Me.cinsp.Name = "cinsp"
        Me.cinsp.ReadOnly = True
        Me.cinsp.ShowFocusRectangle = True
        Me.cinsp.Size = New System.Drawing.Size(120, 20)
        Me.cinsp.TabIndex = 104
        Me.cinsp.Tag = Nothing
        Me.cinsp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cinsp.Value = 0.0R
        Me.cinsp.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None
        Me.cinsp.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'C1Label25
        '
        Me.C1Label25.AutoSize = True
        Me.C1Label25.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label25.Location = New System.Drawing.Point(365, 336)
        Me.C1Label25.Name = "C1Label25"
        Me.C1Label25.Size = New System.Drawing.Size(90, 13)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
