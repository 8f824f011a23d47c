<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class COMP_SELECT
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(COMP_SELECT))
        Me.cnm = New C1.Win.C1List.C1Combo()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LOG_BUTON = New C1.Win.C1Input.C1Button()
        Me.C_PASS = New C1.Win.C1Input.C1TextBox()
        Me.U_NAME = New C1.Win.C1Input.C1TextBox()
        Me.U_PASS = New C1.Win.C1Input.C1TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.OK_BUTTON = New C1.Win.C1Input.C1Button()
        Me.CANCEL_BUTTON = New C1.Win.C1Input.C1Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.C1PictureBox1 = New C1.Win.C1Input.C1PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.C1SuperTooltip1 = New C1.Win.C1SuperTooltip.C1SuperTooltip(Me.components)
        Me.C1Button1 = New C1.Win.C1Input.C1Button()
        Me.C1SizerLight1 = New C1.Win.C1Sizer.C1SizerLight(Me.components)
        CType(Me.cnm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LOG_BUTON, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C_PASS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.U_NAME, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.U_PASS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OK_BUTTON, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CANCEL_BUTTON, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.C1Button1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1SizerLight1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cnm
        '
        Me.cnm.Caption = ""
        Me.cnm.CaptionHeight = 17
        Me.cnm.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cnm.ColumnCaptionHeight = 17
        Me.cnm.ColumnFooterHeight = 17
        Me.cnm.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cnm.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cnm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cnm.Images.Add(CType(resources.GetObject("cnm.Images"), System.Drawing.Image))
        Me.cnm.ItemHeight = 15
        Me.cnm.Location = New System.Drawing.Point(459, 110)
        Me.cnm.MatchEntryTimeout = CType(2000, Long)
        Me.cnm.MaxDropDownItems = CType(5, Short)
        Me.cnm.MaxLength = 32767
        Me.cnm.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cnm.Name = "cnm"
        Me.cnm.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cnm.Size = New System.Drawing.Size(471, 27)
        Me.cnm.TabIndex = 0
        Me.C1SuperTooltip1.SetToolTip(Me.cnm, resources.GetString("cnm.ToolTip"))
        Me.cnm.PropBag = resources.GetString("cnm.PropBag")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(456, 84)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 23)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "Company"
        '
        'LOG_BUTON
        '
        Me.LOG_BUTON.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOG_BUTON.Location = New System.Drawing.Point(823, 143)
        Me.LOG_BUTON.Name = "LOG_BUTON"
        Me.LOG_BUTON.Size = New System.Drawing.Size(107, 53)
        Me.LOG_BUTON.TabIndex = 2
        Me.LOG_BUTON.Text = "&Login"
        Me.C1SuperTooltip1.SetToolTip(Me.LOG_BUTON, "Login to Next Step")
        Me.LOG_BUTON.UseVisualStyleBackColor = True
        '
        'C_PASS
        '
        Me.C_PASS.AutoSize = False
        Me.C_PASS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C_PASS.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.C_PASS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_PASS.Location = New System.Drawing.Point(141, 13)
        Me.C_PASS.Name = "C_PASS"
        Me.C_PASS.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.C_PASS.ShowFocusRectangle = True
        Me.C_PASS.Size = New System.Drawing.Size(184, 28)
        Me.C_PASS.TabIndex = 3
        Me.C_PASS.Tag = Nothing
        Me.C_PASS.TextDetached = True
        Me.C1SuperTooltip1.SetToolTip(Me.C_PASS, resources.GetString("C_PASS.ToolTip"))
        Me.C_PASS.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.C_PASS.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'U_NAME
        '
        Me.U_NAME.AutoSize = False
        Me.U_NAME.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.U_NAME.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.U_NAME.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.U_NAME.Location = New System.Drawing.Point(141, 47)
        Me.U_NAME.Name = "U_NAME"
        Me.U_NAME.ShowFocusRectangle = True
        Me.U_NAME.Size = New System.Drawing.Size(184, 26)
        Me.U_NAME.TabIndex = 4
        Me.U_NAME.Tag = Nothing
        Me.U_NAME.TextDetached = True
        Me.C1SuperTooltip1.SetToolTip(Me.U_NAME, resources.GetString("U_NAME.ToolTip"))
        Me.U_NAME.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.U_NAME.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'U_PASS
        '
        Me.U_PASS.AutoSize = False
        Me.U_PASS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.U_PASS.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.U_PASS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.U_PASS.Location = New System.Drawing.Point(141, 79)
        Me.U_PASS.Name = "U_PASS"
        Me.U_PASS.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.U_PASS.ShowFocusRectangle = True
        Me.U_PASS.Size = New System.Drawing.Size(184, 29)
        Me.U_PASS.TabIndex = 5
        Me.U_PASS.Tag = Nothing
        Me.U_PASS.TextDetached = True
        Me.C1SuperTooltip1.SetToolTip(Me.U_PASS, resources.GetString("U_PASS.ToolTip"))
        Me.U_PASS.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.U_PASS.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(121, 18)
        Me.Label3.TabIndex = 51
        Me.Label3.Text = "Company Password"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 18)
        Me.Label4.TabIndex = 52
        Me.Label4.Text = "User Name"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(2, 79)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(98, 18)
        Me.Label5.TabIndex = 53
        Me.Label5.Text = "User Password"
        '
        'OK_BUTTON
        '
        Me.OK_BUTTON.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OK_BUTTON.Location = New System.Drawing.Point(358, 47)
        Me.OK_BUTTON.Name = "OK_BUTTON"
        Me.OK_BUTTON.Size = New System.Drawing.Size(107, 61)
        Me.OK_BUTTON.TabIndex = 6
        Me.OK_BUTTON.Text = "OK"
        Me.C1SuperTooltip1.SetToolTip(Me.OK_BUTTON, "Press me to Move Next")
        Me.OK_BUTTON.UseVisualStyleBackColor = True
        '
        'CANCEL_BUTTON
        '
        Me.CANCEL_BUTTON.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CANCEL_BUTTON.Location = New System.Drawing.Point(358, 13)
        Me.CANCEL_BUTTON.Name = "CANCEL_BUTTON"
        Me.CANCEL_BUTTON.Size = New System.Drawing.Size(107, 28)
        Me.CANCEL_BUTTON.TabIndex = 7
        Me.CANCEL_BUTTON.Text = "Cancel"
        Me.C1SuperTooltip1.SetToolTip(Me.CANCEL_BUTTON, "Cancel to Return to Company")
        Me.CANCEL_BUTTON.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(11, 607)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(175, 23)
        Me.Label6.TabIndex = 56
        Me.Label6.Text = "DorneVo Software Media*"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 628)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(197, 42)
        Me.Label7.TabIndex = 57
        Me.Label7.Text = "1, Sample Street, Sample Square" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sample Road, SAMPLETOWN-000000" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cell 0-0000000000, 0000000000"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 672)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(175, 28)
        Me.Label8.TabIndex = 58
        Me.Label8.Text = "email : support@vendor.example" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "web  : vendor.example"
        '
        'C1PictureBox1
        '
        Me.C1PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.C1PictureBox1.Image = CType(resources.GetObject("C1PictureBox1.Image"), System.Drawing.Image)
        Me.C1PictureBox1.Location = New System.Drawing.Point(211, 570)
        Me.C1PictureBox1.Name = "C1PictureBox1"
        Me.C1PictureBox1.Size = New System.Drawing.Size(120, 130)
        Me.C1PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.C1PictureBox1.TabIndex = 59
        Me.C1PictureBox1.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.C_PASS)
        Me.GroupBox1.Controls.Add(Me.U_NAME)
        Me.GroupBox1.Controls.Add(Me.U_PASS)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.CANCEL_BUTTON)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.OK_BUTTON)
        Me.GroupBox1.Location = New System.Drawing.Point(409, 416)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(471, 115)
        Me.GroupBox1.TabIndex = 60
        Me.GroupBox1.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Green
        Me.Label9.Location = New System.Drawing.Point(12, 584)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(42, 23)
        Me.Label9.TabIndex = 61
        Me.Label9.Text = "DorneVo"
        '
        'C1SuperTooltip1
        '
        Me.C1SuperTooltip1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.C1SuperTooltip1.Images.Add(New C1.Win.C1SuperTooltip.ImageEntry("secured message.ico", CType(resources.GetObject("C1SuperTooltip1.Images"), System.Drawing.Image)))
        Me.C1SuperTooltip1.Images.Add(New C1.Win.C1SuperTooltip.ImageEntry("search message.ico", CType(resources.GetObject("C1SuperTooltip1.Images1"), System.Drawing.Image)))
        Me.C1SuperTooltip1.Images.Add(New C1.Win.C1SuperTooltip.ImageEntry("Lock.png", CType(resources.GetObject("C1SuperTooltip1.Images2"), System.Drawing.Image)))
        Me.C1SuperTooltip1.Images.Add(New C1.Win.C1SuperTooltip.ImageEntry("Add users.png", CType(resources.GetObject("C1SuperTooltip1.Images3"), System.Drawing.Image)))
        Me.C1SuperTooltip1.Images.Add(New C1.Win.C1SuperTooltip.ImageEntry("User login.png", CType(resources.GetObject("C1SuperTooltip1.Images4"), System.Drawing.Image)))
        Me.C1SuperTooltip1.IsBalloon = True
        Me.C1SuperTooltip1.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
        Me.C1SuperTooltip1.ShowAlways = True
        '
        'C1Button1
        '
        Me.C1Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Button1.Location = New System.Drawing.Point(409, 654)
        Me.C1Button1.Name = "C1Button1"
        Me.C1Button1.Size = New System.Drawing.Size(465, 27)
        Me.C1Button1.TabIndex = 62
        Me.C1Button1.Text = "Add New Company"
        Me.C1Button1.UseVisualStyleBackColor = True
        '
        'C1SizerLight1
        '
        Me.C1SizerLight1.SetAutoResize(Me, True)
        '
        'COMP_SELECT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(953, 742)
        Me.Controls.Add(Me.C1Button1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.C1PictureBox1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.LOG_BUTON)
        Me.Controls.Add(Me.cnm)
        Me.Controls.Add(Me.Label1)
        Me.KeyPreview = True
        Me.Name = "COMP_SELECT"
        Me.Text = "Company Selection"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.cnm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LOG_BUTON, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C_PASS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.U_NAME, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.U_PASS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OK_BUTTON, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CANCEL_BUTTON, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.C1Button1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1SizerLight1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cnm As C1.Win.C1List.C1Combo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LOG_BUTON As C1.Win.C1Input.C1Button
    Friend WithEvents C_PASS As C1.Win.C1Input.C1TextBox
    Friend WithEvents U_NAME As C1.Win.C1Input.C1TextBox
    Friend WithEvents U_PASS As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents OK_BUTTON As C1.Win.C1Input.C1Button
    Friend WithEvents CANCEL_BUTTON As C1.Win.C1Input.C1Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents C1PictureBox1 As C1.Win.C1Input.C1PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents C1SuperTooltip1 As C1.Win.C1SuperTooltip.C1SuperTooltip
    Friend WithEvents C1Button1 As C1.Win.C1Input.C1Button
    Friend WithEvents C1SizerLight1 As C1.Win.C1Sizer.C1SizerLight
End Class
