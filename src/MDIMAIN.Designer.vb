<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MDIMAIN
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIMAIN))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.SETUPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SeriesMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.SoftwareSETUPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.USERSETUPToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserRightsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.CompanyModificationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MasterManagementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.PerformaInvoiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExportDocumentationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExportNegociationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.DOCUMENTPRINTVIEWToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportRegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PIRegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.COMPANY1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.msg = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PBBR = New System.Windows.Forms.ToolStripProgressBar()
        Me.usrnm = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.C1CommandHolder1 = New C1.Win.C1Command.C1CommandHolder()
        Me.C1CommandDock1 = New C1.Win.C1Command.C1CommandDock()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.C1PictureBox4 = New C1.Win.C1Input.C1PictureBox()
        Me.C1PictureBox3 = New C1.Win.C1Input.C1PictureBox()
        Me.C1PictureBox2 = New C1.Win.C1Input.C1PictureBox()
        Me.C1PictureBox1 = New C1.Win.C1Input.C1PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.MenuStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        CType(Me.C1CommandHolder1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1CommandDock1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1CommandDock1.SuspendLayout()
        CType(Me.C1PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.AllowDrop = True
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SETUPToolStripMenuItem, Me.ToolStripMenuItem7, Me.ReportingToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.SETUPToolStripMenuItem
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Padding = New System.Windows.Forms.Padding(6, 1, 0, 2)
        Me.MenuStrip.Size = New System.Drawing.Size(1020, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'SETUPToolStripMenuItem
        '
        Me.SETUPToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.SeriesMasterToolStripMenuItem, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.SoftwareSETUPToolStripMenuItem, Me.ToolStripMenuItem4, Me.ToolStripSeparator8, Me.USERSETUPToolStripMenuItem14, Me.UserRightsToolStripMenuItem, Me.ToolStripMenuItem5, Me.CompanyModificationToolStripMenuItem, Me.MasterManagementToolStripMenuItem})
        Me.SETUPToolStripMenuItem.Name = "SETUPToolStripMenuItem"
        Me.SETUPToolStripMenuItem.Size = New System.Drawing.Size(52, 21)
        Me.SETUPToolStripMenuItem.Text = "SETUP"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(194, 6)
        '
        'SeriesMasterToolStripMenuItem
        '
        Me.SeriesMasterToolStripMenuItem.Image = My.Resources.Resources.Road
        Me.SeriesMasterToolStripMenuItem.Name = "SeriesMasterToolStripMenuItem"
        Me.SeriesMasterToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.SeriesMasterToolStripMenuItem.Text = "Series Master"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(197, 22)
        Me.ToolStripMenuItem2.Text = "Document Master"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(194, 6)
        '
        'SoftwareSETUPToolStripMenuItem
        '
        Me.SoftwareSETUPToolStripMenuItem.Image = My.Resources.Resources.MENU
        Me.SoftwareSETUPToolStripMenuItem.Name = "SoftwareSETUPToolStripMenuItem"
        Me.SoftwareSETUPToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.SoftwareSETUPToolStripMenuItem.Text = "Software SETUP"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(197, 22)
        Me.ToolStripMenuItem4.Text = "OLD TO NEW"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(194, 6)
        '
        'USERSETUPToolStripMenuItem14
        '
        Me.USERSETUPToolStripMenuItem14.Image = My.Resources.Resources.User
        Me.USERSETUPToolStripMenuItem14.Name = "USERSETUPToolStripMenuItem14"
        Me.USERSETUPToolStripMenuItem14.Size = New System.Drawing.Size(197, 22)
        Me.USERSETUPToolStripMenuItem14.Text = "User Setup"
        '
        'UserRightsToolStripMenuItem
        '
        Me.UserRightsToolStripMenuItem.Image = My.Resources.Resources.Tutor
        Me.UserRightsToolStripMenuItem.Name = "UserRightsToolStripMenuItem"
        Me.UserRightsToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.UserRightsToolStripMenuItem.Text = "User Rights"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(194, 6)
        '
        'CompanyModificationToolStripMenuItem
        '
        Me.CompanyModificationToolStripMenuItem.Name = "CompanyModificationToolStripMenuItem"
        Me.CompanyModificationToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.CompanyModificationToolStripMenuItem.Text = "Company Modification"
        '
        'MasterManagementToolStripMenuItem
        '
        Me.MasterManagementToolStripMenuItem.Name = "MasterManagementToolStripMenuItem"
        Me.MasterManagementToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.MasterManagementToolStripMenuItem.Text = "Master Management"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator9, Me.PerformaInvoiceToolStripMenuItem, Me.ToolStripSeparator1, Me.ExportDocumentationToolStripMenuItem, Me.ToolStripSeparator2, Me.ExportNegociationToolStripMenuItem, Me.ToolStripSeparator3, Me.DOCUMENTPRINTVIEWToolStripMenuItem})
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(84, 21)
        Me.ToolStripMenuItem7.Text = "Transactions"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(203, 6)
        '
        'PerformaInvoiceToolStripMenuItem
        '
        Me.PerformaInvoiceToolStripMenuItem.Image = My.Resources.Resources.Properties
        Me.PerformaInvoiceToolStripMenuItem.Name = "PerformaInvoiceToolStripMenuItem"
        Me.PerformaInvoiceToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.PerformaInvoiceToolStripMenuItem.Text = "Performa Invoice"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(203, 6)
        '
        'ExportDocumentationToolStripMenuItem
        '
        Me.ExportDocumentationToolStripMenuItem.Image = My.Resources.Resources.Report
        Me.ExportDocumentationToolStripMenuItem.Name = "ExportDocumentationToolStripMenuItem"
        Me.ExportDocumentationToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.ExportDocumentationToolStripMenuItem.Text = "Export Input"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(203, 6)
        '
        'ExportNegociationToolStripMenuItem
        '
        Me.ExportNegociationToolStripMenuItem.Image = My.Resources.Resources.Teacher
        Me.ExportNegociationToolStripMenuItem.Name = "ExportNegociationToolStripMenuItem"
        Me.ExportNegociationToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.ExportNegociationToolStripMenuItem.Text = "Export &Negociation"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(203, 6)
        '
        'DOCUMENTPRINTVIEWToolStripMenuItem
        '
        Me.DOCUMENTPRINTVIEWToolStripMenuItem.Image = My.Resources.Resources.Print
        Me.DOCUMENTPRINTVIEWToolStripMenuItem.Name = "DOCUMENTPRINTVIEWToolStripMenuItem"
        Me.DOCUMENTPRINTVIEWToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.DOCUMENTPRINTVIEWToolStripMenuItem.Text = "DOCUMENT PRINT/VIEW"
        '
        'ReportingToolStripMenuItem
        '
        Me.ReportingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportRegisterToolStripMenuItem, Me.PIRegisterToolStripMenuItem})
        Me.ReportingToolStripMenuItem.Name = "ReportingToolStripMenuItem"
        Me.ReportingToolStripMenuItem.Size = New System.Drawing.Size(71, 21)
        Me.ReportingToolStripMenuItem.Text = "Reporting"
        '
        'ExportRegisterToolStripMenuItem
        '
        Me.ExportRegisterToolStripMenuItem.Name = "ExportRegisterToolStripMenuItem"
        Me.ExportRegisterToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.ExportRegisterToolStripMenuItem.Text = "Export Register"
        '
        'PIRegisterToolStripMenuItem
        '
        Me.PIRegisterToolStripMenuItem.Name = "PIRegisterToolStripMenuItem"
        Me.PIRegisterToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.PIRegisterToolStripMenuItem.Text = "PI Register"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel, Me.COMPANY1, Me.msg, Me.ToolStripStatusLabel1, Me.PBBR, Me.usrnm})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 710)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(1020, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(63, 17)
        Me.ToolStripStatusLabel.Text = "Company"
        '
        'COMPANY1
        '
        Me.COMPANY1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMPANY1.Name = "COMPANY1"
        Me.COMPANY1.Padding = New System.Windows.Forms.Padding(200, 0, 0, 0)
        Me.COMPANY1.Size = New System.Drawing.Size(200, 17)
        '
        'msg
        '
        Me.msg.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.msg.Name = "msg"
        Me.msg.Size = New System.Drawing.Size(488, 17)
        Me.msg.Spring = True
        Me.msg.Text = "MESSAGE"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(22, 17)
        Me.ToolStripStatusLabel1.Text = "     "
        '
        'PBBR
        '
        Me.PBBR.Name = "PBBR"
        Me.PBBR.Size = New System.Drawing.Size(200, 16)
        '
        'usrnm
        '
        Me.usrnm.Name = "usrnm"
        Me.usrnm.Size = New System.Drawing.Size(30, 17)
        Me.usrnm.Text = "User"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 2000
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.BackgroundImage = CType(resources.GetObject("StatusStrip1.BackgroundImage"), System.Drawing.Image)
        Me.StatusStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StatusStrip1.GripMargin = New System.Windows.Forms.Padding(3)
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 610)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1020, 100)
        Me.StatusStrip1.TabIndex = 14
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'C1CommandHolder1
        '
        Me.C1CommandHolder1.Owner = Me
        '
        'C1CommandDock1
        '
        Me.C1CommandDock1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.C1CommandDock1.Controls.Add(Me.Label4)
        Me.C1CommandDock1.Controls.Add(Me.Label3)
        Me.C1CommandDock1.Controls.Add(Me.Label2)
        Me.C1CommandDock1.Controls.Add(Me.Label1)
        Me.C1CommandDock1.Controls.Add(Me.C1PictureBox4)
        Me.C1CommandDock1.Controls.Add(Me.C1PictureBox3)
        Me.C1CommandDock1.Controls.Add(Me.C1PictureBox2)
        Me.C1CommandDock1.Controls.Add(Me.C1PictureBox1)
        Me.C1CommandDock1.Dock = System.Windows.Forms.DockStyle.Left
        Me.C1CommandDock1.Id = 1
        Me.C1CommandDock1.Location = New System.Drawing.Point(0, 24)
        Me.C1CommandDock1.Name = "C1CommandDock1"
        Me.C1CommandDock1.Size = New System.Drawing.Size(128, 586)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(0, 381)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(113, 13)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "PERFORMA INVOICE"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(0, 246)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(99, 13)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "EXPORT INPUT"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 107)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Negociation"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 503)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(119, 13)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "DOCUMENT PRINT"
        '
        'C1PictureBox4
        '
        Me.C1PictureBox4.Image = CType(resources.GetObject("C1PictureBox4.Image"), System.Drawing.Image)
        Me.C1PictureBox4.Location = New System.Drawing.Point(0, 291)
        Me.C1PictureBox4.Name = "C1PictureBox4"
        Me.C1PictureBox4.Size = New System.Drawing.Size(89, 87)
        Me.C1PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.C1PictureBox4.TabIndex = 22
        Me.C1PictureBox4.TabStop = False
        '
        'C1PictureBox3
        '
        Me.C1PictureBox3.Image = CType(resources.GetObject("C1PictureBox3.Image"), System.Drawing.Image)
        Me.C1PictureBox3.Location = New System.Drawing.Point(0, 423)
        Me.C1PictureBox3.Name = "C1PictureBox3"
        Me.C1PictureBox3.Size = New System.Drawing.Size(89, 77)
        Me.C1PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.C1PictureBox3.TabIndex = 19
        Me.C1PictureBox3.TabStop = False
        '
        'C1PictureBox2
        '
        Me.C1PictureBox2.Image = CType(resources.GetObject("C1PictureBox2.Image"), System.Drawing.Image)
        Me.C1PictureBox2.Location = New System.Drawing.Point(0, 156)
        Me.C1PictureBox2.Name = "C1PictureBox2"
        Me.C1PictureBox2.Size = New System.Drawing.Size(89, 87)
        Me.C1PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.C1PictureBox2.TabIndex = 18
        Me.C1PictureBox2.TabStop = False
        '
        'C1PictureBox1
        '
        Me.C1PictureBox1.Image = CType(resources.GetObject("C1PictureBox1.Image"), System.Drawing.Image)
        Me.C1PictureBox1.Location = New System.Drawing.Point(0, 20)
        Me.C1PictureBox1.Name = "C1PictureBox1"
        Me.C1PictureBox1.Size = New System.Drawing.Size(89, 84)
        Me.C1PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.C1PictureBox1.TabIndex = 16
        Me.C1PictureBox1.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Window
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(132, 478)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(183, 16)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "BLUEPINE CODE LABS*"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Window
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(132, 494)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(453, 75)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "12, Sample Street, Old Town, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SAMPLETOWN-000000, State (Country)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cell: 0000000000, 0000000000, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "email: i" & _
            "nfo@bluepine.example" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "www.bluepine.example"
        '
        'MDIMAIN
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = False
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1020, 742)
        Me.Controls.Add(Me.C1CommandDock1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.DoubleBuffered = True
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "MDIMAIN"
        Me.Padding = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.Text = "EXPORT MANAGEMENT SYSTEM"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        CType(Me.C1CommandHolder1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1CommandDock1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1CommandDock1.ResumeLayout(False)
        Me.C1CommandDock1.PerformLayout()
        CType(Me.C1PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents SETUPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SeriesMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents COMPANY1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents msg As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SoftwareSETUPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PBBR As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UserRightsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents USERSETUPToolStripMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents usrnm As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PerformaInvoiceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportDocumentationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExportNegociationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DOCUMENTPRINTVIEWToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents C1CommandHolder1 As C1.Win.C1Command.C1CommandHolder
    Friend WithEvents C1CommandDock1 As C1.Win.C1Command.C1CommandDock
    Friend WithEvents C1PictureBox3 As C1.Win.C1Input.C1PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents C1PictureBox2 As C1.Win.C1Input.C1PictureBox
    Friend WithEvents C1PictureBox1 As C1.Win.C1Input.C1PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents C1PictureBox4 As C1.Win.C1Input.C1PictureBox
    Private WithEvents ToolTip As System.Windows.Forms.ToolTip
    Private WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportRegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PIRegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CompanyModificationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MasterManagementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
