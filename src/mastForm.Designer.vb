<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mastForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mastForm))
        Me.PNADD = New C1.Win.C1Input.C1TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PNM = New C1.Win.C1List.C1Combo()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.C1Button3 = New C1.Win.C1Input.C1Button()
        Me.C1Button1 = New C1.Win.C1Input.C1Button()
        Me.C1SizerLight1 = New C1.Win.C1Sizer.C1SizerLight(Me.components)
        Me.DPNM = New C1.Win.C1List.C1Combo()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.PNADD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PNM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Button3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Button1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1SizerLight1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DPNM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PNADD
        '
        Me.PNADD.AutoSize = False
        Me.PNADD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PNADD.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.PNADD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PNADD.Location = New System.Drawing.Point(67, 153)
        Me.PNADD.Multiline = True
        Me.PNADD.Name = "PNADD"
        Me.PNADD.ShowFocusRectangle = True
        Me.PNADD.Size = New System.Drawing.Size(558, 106)
        Me.PNADD.TabIndex = 117
        Me.PNADD.Tag = Nothing
        Me.PNADD.TextDetached = True
        Me.PNADD.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.PNADD.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(14, 153)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 15)
        Me.Label3.TabIndex = 119
        Me.Label3.Text = "Address"
        '
        'PNM
        '
        Me.PNM.Caption = ""
        Me.PNM.CaptionHeight = 17
        Me.PNM.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.PNM.ColumnCaptionHeight = 17
        Me.PNM.ColumnFooterHeight = 17
        Me.PNM.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.PNM.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PNM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PNM.Images.Add(CType(resources.GetObject("PNM.Images"), System.Drawing.Image))
        Me.PNM.ItemHeight = 15
        Me.PNM.Location = New System.Drawing.Point(17, 122)
        Me.PNM.MatchEntryTimeout = CType(2000, Long)
        Me.PNM.MaxDropDownItems = CType(5, Short)
        Me.PNM.MaxLength = 32767
        Me.PNM.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.PNM.Name = "PNM"
        Me.PNM.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.PNM.Size = New System.Drawing.Size(609, 27)
        Me.PNM.TabIndex = 116
        Me.PNM.PropBag = resources.GetString("PNM.PropBag")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 20)
        Me.Label1.TabIndex = 118
        Me.Label1.Text = "PARTY NAME"
        '
        'C1Button3
        '
        Me.C1Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Button3.Location = New System.Drawing.Point(358, 326)
        Me.C1Button3.Name = "C1Button3"
        Me.C1Button3.Size = New System.Drawing.Size(115, 27)
        Me.C1Button3.TabIndex = 122
        Me.C1Button3.Text = "Delete"
        Me.C1Button3.UseVisualStyleBackColor = True
        '
        'C1Button1
        '
        Me.C1Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Button1.Location = New System.Drawing.Point(479, 286)
        Me.C1Button1.Name = "C1Button1"
        Me.C1Button1.Size = New System.Drawing.Size(146, 67)
        Me.C1Button1.TabIndex = 121
        Me.C1Button1.Text = "Update"
        Me.C1Button1.UseVisualStyleBackColor = True
        '
        'DPNM
        '
        Me.DPNM.Caption = ""
        Me.DPNM.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.DPNM.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.DPNM.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DPNM.Images.Add(CType(resources.GetObject("DPNM.Images"), System.Drawing.Image))
        Me.DPNM.Location = New System.Drawing.Point(121, 60)
        Me.DPNM.MatchEntryTimeout = CType(2000, Long)
        Me.DPNM.MaxDropDownItems = CType(15, Short)
        Me.DPNM.MaxLength = 32767
        Me.DPNM.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.DPNM.Name = "DPNM"
        Me.DPNM.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.DPNM.Size = New System.Drawing.Size(335, 27)
        Me.DPNM.TabIndex = 381
        Me.DPNM.PropBag = resources.GetString("DPNM.PropBag")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 16)
        Me.Label2.TabIndex = 380
        Me.Label2.Text = "Master Type"
        '
        'mastForm
        '
        Me.C1SizerLight1.SetAutoResize(Me, True)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.DPNM)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.C1Button3)
        Me.Controls.Add(Me.C1Button1)
        Me.Controls.Add(Me.PNADD)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PNM)
        Me.Controls.Add(Me.Label1)
        Me.Name = "mastForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Master Management"
        CType(Me.PNADD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PNM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Button3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Button1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1SizerLight1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DPNM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PNADD As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PNM As C1.Win.C1List.C1Combo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents C1Button3 As C1.Win.C1Input.C1Button
    Friend WithEvents C1Button1 As C1.Win.C1Input.C1Button
    Friend WithEvents C1SizerLight1 As C1.Win.C1Sizer.C1SizerLight
    Friend WithEvents DPNM As C1.Win.C1List.C1Combo
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
