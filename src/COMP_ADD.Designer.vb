<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class COMP_ADD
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(COMP_ADD))
        Me.CONM = New C1.Win.C1List.C1Combo()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CADD = New C1.Win.C1Input.C1TextBox()
        Me.CADD2 = New C1.Win.C1Input.C1TextBox()
        Me.CSHNM = New C1.Win.C1Input.C1TextBox()
        Me.HEDR = New C1.Win.C1Input.C1TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.FOTR = New C1.Win.C1Input.C1TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CPAS = New C1.Win.C1Input.C1TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.C1Button1 = New C1.Win.C1Input.C1Button()
        Me.C1SizerLight1 = New C1.Win.C1Sizer.C1SizerLight(Me.components)
        Me.LFLNM = New C1.Win.C1Input.C1TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.C1Button2 = New C1.Win.C1Input.C1Button()
        Me.C1Button3 = New C1.Win.C1Input.C1Button()
        CType(Me.CONM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CADD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CADD2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CSHNM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HEDR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FOTR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CPAS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Button1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1SizerLight1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LFLNM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Button2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Button3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CONM
        '
        Me.CONM.Caption = ""
        Me.CONM.CaptionHeight = 17
        Me.CONM.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.CONM.ColumnCaptionHeight = 17
        Me.CONM.ColumnFooterHeight = 17
        Me.CONM.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.CONM.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CONM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CONM.Images.Add(CType(resources.GetObject("CONM.Images"), System.Drawing.Image))
        Me.CONM.ItemHeight = 15
        Me.CONM.Location = New System.Drawing.Point(12, 37)
        Me.CONM.MatchEntryTimeout = CType(2000, Long)
        Me.CONM.MaxDropDownItems = CType(5, Short)
        Me.CONM.MaxLength = 32767
        Me.CONM.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.CONM.Name = "CONM"
        Me.CONM.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.CONM.Size = New System.Drawing.Size(609, 27)
        Me.CONM.TabIndex = 0
        Me.CONM.PropBag = resources.GetString("CONM.PropBag")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 23)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "**Company"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(9, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 15)
        Me.Label3.TabIndex = 69
        Me.Label3.Text = "Address"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(9, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 15)
        Me.Label4.TabIndex = 71
        Me.Label4.Text = "Place"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(432, 162)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(115, 23)
        Me.Label5.TabIndex = 73
        Me.Label5.Text = "**Short Name"
        '
        'CADD
        '
        Me.CADD.AutoSize = False
        Me.CADD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CADD.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CADD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CADD.Location = New System.Drawing.Point(62, 68)
        Me.CADD.Multiline = True
        Me.CADD.Name = "CADD"
        Me.CADD.ShowFocusRectangle = True
        Me.CADD.Size = New System.Drawing.Size(558, 54)
        Me.CADD.TabIndex = 1
        Me.CADD.Tag = Nothing
        Me.CADD.TextDetached = True
        Me.CADD.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.CADD.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'CADD2
        '
        Me.CADD2.AutoSize = False
        Me.CADD2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CADD2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CADD2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CADD2.Location = New System.Drawing.Point(62, 128)
        Me.CADD2.Name = "CADD2"
        Me.CADD2.ShowFocusRectangle = True
        Me.CADD2.Size = New System.Drawing.Size(558, 29)
        Me.CADD2.TabIndex = 3
        Me.CADD2.Tag = Nothing
        Me.CADD2.TextDetached = True
        Me.CADD2.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.CADD2.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'CSHNM
        '
        Me.CSHNM.AutoSize = False
        Me.CSHNM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CSHNM.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CSHNM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CSHNM.Location = New System.Drawing.Point(436, 186)
        Me.CSHNM.Name = "CSHNM"
        Me.CSHNM.ShowFocusRectangle = True
        Me.CSHNM.Size = New System.Drawing.Size(184, 29)
        Me.CSHNM.TabIndex = 6
        Me.CSHNM.Tag = Nothing
        Me.CSHNM.TextDetached = True
        Me.CSHNM.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.CSHNM.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'HEDR
        '
        Me.HEDR.AutoSize = False
        Me.HEDR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HEDR.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.HEDR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HEDR.Location = New System.Drawing.Point(63, 232)
        Me.HEDR.Multiline = True
        Me.HEDR.Name = "HEDR"
        Me.HEDR.ShowFocusRectangle = True
        Me.HEDR.Size = New System.Drawing.Size(558, 62)
        Me.HEDR.TabIndex = 13
        Me.HEDR.Tag = Nothing
        Me.HEDR.TextDetached = True
        Me.HEDR.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.HEDR.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(10, 232)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(44, 15)
        Me.Label12.TabIndex = 108
        Me.Label12.Text = "Header"
        '
        'FOTR
        '
        Me.FOTR.AutoSize = False
        Me.FOTR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FOTR.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.FOTR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FOTR.Location = New System.Drawing.Point(63, 300)
        Me.FOTR.Multiline = True
        Me.FOTR.Name = "FOTR"
        Me.FOTR.ShowFocusRectangle = True
        Me.FOTR.Size = New System.Drawing.Size(558, 82)
        Me.FOTR.TabIndex = 14
        Me.FOTR.Tag = Nothing
        Me.FOTR.TextDetached = True
        Me.FOTR.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.FOTR.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(10, 300)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 15)
        Me.Label13.TabIndex = 110
        Me.Label13.Text = "Footer"
        '
        'CPAS
        '
        Me.CPAS.AutoSize = False
        Me.CPAS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CPAS.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CPAS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CPAS.Location = New System.Drawing.Point(242, 186)
        Me.CPAS.Name = "CPAS"
        Me.CPAS.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.CPAS.ShowFocusRectangle = True
        Me.CPAS.Size = New System.Drawing.Size(184, 29)
        Me.CPAS.TabIndex = 5
        Me.CPAS.Tag = Nothing
        Me.CPAS.TextDetached = True
        Me.CPAS.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.CPAS.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(238, 162)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(94, 23)
        Me.Label14.TabIndex = 112
        Me.Label14.Text = "**Password"
        '
        'C1Button1
        '
        Me.C1Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Button1.Location = New System.Drawing.Point(475, 467)
        Me.C1Button1.Name = "C1Button1"
        Me.C1Button1.Size = New System.Drawing.Size(146, 67)
        Me.C1Button1.TabIndex = 15
        Me.C1Button1.Text = "Update"
        Me.C1Button1.UseVisualStyleBackColor = True
        '
        'LFLNM
        '
        Me.LFLNM.AutoSize = False
        Me.LFLNM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LFLNM.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.LFLNM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LFLNM.Location = New System.Drawing.Point(63, 406)
        Me.LFLNM.Name = "LFLNM"
        Me.LFLNM.ShowFocusRectangle = True
        Me.LFLNM.Size = New System.Drawing.Size(557, 29)
        Me.LFLNM.TabIndex = 113
        Me.LFLNM.Tag = Nothing
        Me.LFLNM.TextDetached = True
        Me.LFLNM.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.LFLNM.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(59, 382)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(121, 23)
        Me.Label2.TabIndex = 114
        Me.Label2.Text = "Logo File Name"
        '
        'C1Button2
        '
        Me.C1Button2.BackColor = System.Drawing.Color.SkyBlue
        Me.C1Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Button2.Location = New System.Drawing.Point(506, 4)
        Me.C1Button2.Name = "C1Button2"
        Me.C1Button2.Size = New System.Drawing.Size(115, 27)
        Me.C1Button2.TabIndex = 115
        Me.C1Button2.Text = "EDIT MODE"
        Me.C1Button2.UseVisualStyleBackColor = False
        '
        'C1Button3
        '
        Me.C1Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Button3.Location = New System.Drawing.Point(354, 507)
        Me.C1Button3.Name = "C1Button3"
        Me.C1Button3.Size = New System.Drawing.Size(115, 27)
        Me.C1Button3.TabIndex = 116
        Me.C1Button3.Text = "Delete"
        Me.C1Button3.UseVisualStyleBackColor = True
        '
        'C1SizerLight1
        '
        Me.C1SizerLight1.SetAutoResize(Me, True)
        '
        'COMP_ADD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(654, 576)
        Me.Controls.Add(Me.C1Button3)
        Me.Controls.Add(Me.C1Button2)
        Me.Controls.Add(Me.LFLNM)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.C1Button1)
        Me.Controls.Add(Me.CPAS)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.FOTR)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.HEDR)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.CSHNM)
        Me.Controls.Add(Me.CADD2)
        Me.Controls.Add(Me.CADD)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CONM)
        Me.Controls.Add(Me.Label1)
        Me.Name = "COMP_ADD"
        Me.Text = "Company Addition"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.CONM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CADD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CADD2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CSHNM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HEDR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FOTR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CPAS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Button1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1SizerLight1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LFLNM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Button2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Button3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CONM As C1.Win.C1List.C1Combo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CADD As C1.Win.C1Input.C1TextBox
    Friend WithEvents CADD2 As C1.Win.C1Input.C1TextBox
    Friend WithEvents CSHNM As C1.Win.C1Input.C1TextBox
    Friend WithEvents HEDR As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents FOTR As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CPAS As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents C1Button1 As C1.Win.C1Input.C1Button
    Friend WithEvents C1SizerLight1 As C1.Win.C1Sizer.C1SizerLight
    Friend WithEvents LFLNM As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents C1Button2 As C1.Win.C1Input.C1Button
    Friend WithEvents C1Button3 As C1.Win.C1Input.C1Button
End Class
