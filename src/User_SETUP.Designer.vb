<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class USER_SETUP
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(USER_SETUP))
        Me.UNM = New C1.Win.C1List.C1Combo()
        Me.C1Button2 = New C1.Win.C1Input.C1Button()
        Me.C1Button1 = New C1.Win.C1Input.C1Button()
        Me.C1PictureBox1 = New C1.Win.C1Input.C1PictureBox()
        Me.u_cpass = New C1.Win.C1Input.C1TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.U_PASS = New C1.Win.C1Input.C1TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.urol = New C1.Win.C1List.C1Combo()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        CType(Me.UNM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Button2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Button1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.u_cpass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.U_PASS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.urol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UNM
        '
        Me.UNM.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.UNM.Caption = ""
        Me.UNM.CaptionHeight = 17
        Me.UNM.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UNM.ColumnCaptionHeight = 17
        Me.UNM.ColumnFooterHeight = 17
        Me.UNM.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.UNM.DropdownPosition = C1.Win.C1List.DropdownPositionEnum.LeftDown
        Me.UNM.EditorBackColor = System.Drawing.SystemColors.Window
        Me.UNM.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UNM.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.UNM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UNM.Images.Add(CType(resources.GetObject("UNM.Images"), System.Drawing.Image))
        Me.UNM.ItemHeight = 15
        Me.UNM.Location = New System.Drawing.Point(298, 88)
        Me.UNM.MatchEntryTimeout = CType(2000, Long)
        Me.UNM.MaxDropDownItems = CType(15, Short)
        Me.UNM.MaxLength = 32767
        Me.UNM.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.UNM.Name = "UNM"
        Me.UNM.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.UNM.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.UNM.Size = New System.Drawing.Size(284, 23)
        Me.UNM.SuperBack = True
        Me.UNM.TabIndex = 98
        Me.UNM.PropBag = resources.GetString("UNM.PropBag")
        '
        'C1Button2
        '
        Me.C1Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Button2.Location = New System.Drawing.Point(329, 296)
        Me.C1Button2.Name = "C1Button2"
        Me.C1Button2.Size = New System.Drawing.Size(101, 24)
        Me.C1Button2.TabIndex = 108
        Me.C1Button2.Text = "&Delete"
        Me.C1Button2.UseVisualStyleBackColor = True
        '
        'C1Button1
        '
        Me.C1Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Button1.Location = New System.Drawing.Point(436, 253)
        Me.C1Button1.Name = "C1Button1"
        Me.C1Button1.Size = New System.Drawing.Size(146, 67)
        Me.C1Button1.TabIndex = 107
        Me.C1Button1.Text = "&Update"
        Me.C1Button1.UseVisualStyleBackColor = True
        '
        'C1PictureBox1
        '
        Me.C1PictureBox1.Location = New System.Drawing.Point(33, 109)
        Me.C1PictureBox1.Name = "C1PictureBox1"
        Me.C1PictureBox1.Size = New System.Drawing.Size(116, 91)
        Me.C1PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.C1PictureBox1.TabIndex = 106
        Me.C1PictureBox1.TabStop = False
        '
        'u_cpass
        '
        Me.u_cpass.AutoSize = False
        Me.u_cpass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.u_cpass.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.u_cpass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.u_cpass.Location = New System.Drawing.Point(298, 202)
        Me.u_cpass.Name = "u_cpass"
        Me.u_cpass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.u_cpass.ShowFocusRectangle = True
        Me.u_cpass.Size = New System.Drawing.Size(184, 29)
        Me.u_cpass.TabIndex = 104
        Me.u_cpass.Tag = Nothing
        Me.u_cpass.TextDetached = True
        Me.u_cpass.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.u_cpass.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(175, 202)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(117, 18)
        Me.Label2.TabIndex = 105
        Me.Label2.Text = "Confirm Password"
        '
        'U_PASS
        '
        Me.U_PASS.AutoSize = False
        Me.U_PASS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.U_PASS.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.U_PASS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.U_PASS.Location = New System.Drawing.Point(298, 167)
        Me.U_PASS.Name = "U_PASS"
        Me.U_PASS.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.U_PASS.ShowFocusRectangle = True
        Me.U_PASS.Size = New System.Drawing.Size(184, 29)
        Me.U_PASS.TabIndex = 102
        Me.U_PASS.Tag = Nothing
        Me.U_PASS.TextDetached = True
        Me.U_PASS.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.U_PASS.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(175, 167)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(98, 18)
        Me.Label5.TabIndex = 103
        Me.Label5.Text = "User Password"
        '
        'urol
        '
        Me.urol.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.urol.AutoCompletion = True
        Me.urol.AutoDropDown = True
        Me.urol.Caption = ""
        Me.urol.CaptionHeight = 17
        Me.urol.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.urol.ColumnCaptionHeight = 17
        Me.urol.ColumnFooterHeight = 17
        Me.urol.ColumnHeaders = False
        Me.urol.ComboStyle = C1.Win.C1List.ComboStyleEnum.DropdownList
        Me.urol.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        Me.urol.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.urol.EditorBackColor = System.Drawing.SystemColors.Window
        Me.urol.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.urol.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.urol.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.urol.Images.Add(CType(resources.GetObject("urol.Images"), System.Drawing.Image))
        Me.urol.ItemHeight = 20
        Me.urol.Location = New System.Drawing.Point(298, 126)
        Me.urol.MatchEntryTimeout = CType(2000, Long)
        Me.urol.MaxDropDownItems = CType(5, Short)
        Me.urol.MaxLength = 32767
        Me.urol.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.urol.Name = "urol"
        Me.urol.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.urol.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.urol.Size = New System.Drawing.Size(284, 23)
        Me.urol.TabIndex = 101
        Me.urol.PropBag = resources.GetString("urol.PropBag")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(176, 126)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 18)
        Me.Label1.TabIndex = 100
        Me.Label1.Text = "User Role"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(176, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 18)
        Me.Label4.TabIndex = 99
        Me.Label4.Text = "User Name"
        '
        'USER_SETUP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(698, 392)
        Me.Controls.Add(Me.UNM)
        Me.Controls.Add(Me.C1Button2)
        Me.Controls.Add(Me.C1Button1)
        Me.Controls.Add(Me.C1PictureBox1)
        Me.Controls.Add(Me.u_cpass)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.U_PASS)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.urol)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label4)
        Me.Name = "USER_SETUP"
        Me.Text = "USER SETUP"
        CType(Me.UNM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Button2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Button1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.u_cpass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.U_PASS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.urol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UNM As C1.Win.C1List.C1Combo
    Friend WithEvents C1Button2 As C1.Win.C1Input.C1Button
    Friend WithEvents C1Button1 As C1.Win.C1Input.C1Button
    Friend WithEvents C1PictureBox1 As C1.Win.C1Input.C1PictureBox
    Friend WithEvents u_cpass As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents U_PASS As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents urol As C1.Win.C1List.C1Combo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
