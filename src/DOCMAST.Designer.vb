<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DOCMAST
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DOCMAST))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DNM = New C1.Win.C1List.C1Combo()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.C1Button1 = New C1.Win.C1Input.C1Button()
        Me.C1Button2 = New C1.Win.C1Input.C1Button()
        Me.DFLNM = New C1.Win.C1List.C1Combo()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DPNM = New C1.Win.C1List.C1Combo()
        CType(Me.DNM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Button1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Button2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DFLNM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DPNM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(138, 16)
        Me.Label2.TabIndex = 44
        Me.Label2.Text = "Document Print Name"
        '
        'DNM
        '
        Me.DNM.Caption = ""
        Me.DNM.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.DNM.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.DNM.Images.Add(CType(resources.GetObject("DNM.Images"), System.Drawing.Image))
        Me.DNM.Location = New System.Drawing.Point(156, 29)
        Me.DNM.MatchEntryTimeout = CType(2000, Long)
        Me.DNM.MaxDropDownItems = CType(5, Short)
        Me.DNM.MaxLength = 32767
        Me.DNM.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.DNM.Name = "DNM"
        Me.DNM.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.DNM.Size = New System.Drawing.Size(521, 21)
        Me.DNM.TabIndex = 41
        Me.DNM.PropBag = resources.GetString("DNM.PropBag")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 16)
        Me.Label1.TabIndex = 42
        Me.Label1.Text = "Document Name"
        '
        'C1Button1
        '
        Me.C1Button1.Location = New System.Drawing.Point(567, 146)
        Me.C1Button1.Name = "C1Button1"
        Me.C1Button1.Size = New System.Drawing.Size(110, 52)
        Me.C1Button1.TabIndex = 374
        Me.C1Button1.Text = "UPDATE"
        Me.C1Button1.UseVisualStyleBackColor = True
        '
        'C1Button2
        '
        Me.C1Button2.Location = New System.Drawing.Point(451, 172)
        Me.C1Button2.Name = "C1Button2"
        Me.C1Button2.Size = New System.Drawing.Size(110, 26)
        Me.C1Button2.TabIndex = 375
        Me.C1Button2.Text = "Delete"
        Me.C1Button2.UseVisualStyleBackColor = True
        '
        'DFLNM
        '
        Me.DFLNM.Caption = ""
        Me.DFLNM.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.DFLNM.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.DFLNM.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DFLNM.Images.Add(CType(resources.GetObject("DFLNM.Images"), System.Drawing.Image))
        Me.DFLNM.Location = New System.Drawing.Point(156, 88)
        Me.DFLNM.MatchEntryTimeout = CType(2000, Long)
        Me.DFLNM.MaxDropDownItems = CType(15, Short)
        Me.DFLNM.MaxLength = 32767
        Me.DFLNM.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.DFLNM.Name = "DFLNM"
        Me.DFLNM.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.DFLNM.Size = New System.Drawing.Size(294, 27)
        Me.DFLNM.TabIndex = 378
        Me.DFLNM.PropBag = resources.GetString("DFLNM.PropBag")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 16)
        Me.Label5.TabIndex = 377
        Me.Label5.Text = "Print Style"
        '
        'DPNM
        '
        Me.DPNM.Caption = ""
        Me.DPNM.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.DPNM.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.DPNM.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DPNM.Images.Add(CType(resources.GetObject("DPNM.Images"), System.Drawing.Image))
        Me.DPNM.Location = New System.Drawing.Point(156, 56)
        Me.DPNM.MatchEntryTimeout = CType(2000, Long)
        Me.DPNM.MaxDropDownItems = CType(15, Short)
        Me.DPNM.MaxLength = 32767
        Me.DPNM.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.DPNM.Name = "DPNM"
        Me.DPNM.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.DPNM.Size = New System.Drawing.Size(294, 27)
        Me.DPNM.TabIndex = 379
        Me.DPNM.PropBag = resources.GetString("DPNM.PropBag")
        '
        'DOCMAST
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(689, 221)
        Me.Controls.Add(Me.DPNM)
        Me.Controls.Add(Me.DFLNM)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.C1Button2)
        Me.Controls.Add(Me.C1Button1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DNM)
        Me.Controls.Add(Me.Label1)
        Me.Name = "DOCMAST"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Document Master Setup"
        CType(Me.DNM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Button1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Button2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DFLNM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DPNM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DNM As C1.Win.C1List.C1Combo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents C1Button1 As C1.Win.C1Input.C1Button
    Friend WithEvents C1Button2 As C1.Win.C1Input.C1Button
    Friend WithEvents DFLNM As C1.Win.C1List.C1Combo
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DPNM As C1.Win.C1List.C1Combo
End Class
