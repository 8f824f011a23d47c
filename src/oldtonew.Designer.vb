<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class oldtonew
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(oldtonew))
        Me.C1Button1 = New C1.Win.C1Input.C1Button()
        Me.LOG_BUTON = New C1.Win.C1Input.C1Button()
        Me.cnm = New C1.Win.C1List.C1Combo()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.INVD = New C1.Win.C1Input.C1DateEdit()
        Me.BLLD = New C1.Win.C1Input.C1DateEdit()
        CType(Me.C1Button1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LOG_BUTON, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cnm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.INVD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLLD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'C1Button1
        '
        Me.C1Button1.Location = New System.Drawing.Point(32, 22)
        Me.C1Button1.Name = "C1Button1"
        Me.C1Button1.Size = New System.Drawing.Size(225, 40)
        Me.C1Button1.TabIndex = 0
        Me.C1Button1.Text = "Select Old File"
        Me.C1Button1.UseVisualStyleBackColor = True
        '
        'LOG_BUTON
        '
        Me.LOG_BUTON.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOG_BUTON.Location = New System.Drawing.Point(327, 133)
        Me.LOG_BUTON.Name = "LOG_BUTON"
        Me.LOG_BUTON.Size = New System.Drawing.Size(176, 34)
        Me.LOG_BUTON.TabIndex = 41
        Me.LOG_BUTON.Text = "PICK DATA"
        Me.LOG_BUTON.UseVisualStyleBackColor = True
        '
        'cnm
        '
        Me.cnm.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cnm.Caption = ""
        Me.cnm.CaptionHeight = 17
        Me.cnm.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cnm.ColumnCaptionHeight = 17
        Me.cnm.ColumnFooterHeight = 17
        Me.cnm.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cnm.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cnm.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cnm.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cnm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cnm.Images.Add(CType(resources.GetObject("cnm.Images"), System.Drawing.Image))
        Me.cnm.ItemHeight = 15
        Me.cnm.Location = New System.Drawing.Point(32, 100)
        Me.cnm.MatchEntryTimeout = CType(2000, Long)
        Me.cnm.MaxDropDownItems = CType(5, Short)
        Me.cnm.MaxLength = 32767
        Me.cnm.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cnm.Name = "cnm"
        Me.cnm.PropBag = resources.GetString("cnm.PropBag")
        Me.cnm.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cnm.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cnm.Size = New System.Drawing.Size(471, 27)
        Me.cnm.TabIndex = 40
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(29, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 23)
        Me.Label1.TabIndex = 42
        Me.Label1.Text = "Company"
        '
        'INVD
        '
        Me.INVD.AllowSpinLoop = False
        Me.INVD.Calendar.CurrentCulture = New System.Globalization.CultureInfo("en-US")
        Me.INVD.Calendar.DayNameLength = 1
        Me.INVD.ImagePadding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.INVD.Location = New System.Drawing.Point(663, 262)
        Me.INVD.Name = "INVD"
        Me.INVD.Size = New System.Drawing.Size(200, 18)
        Me.INVD.TabIndex = 43
        Me.INVD.Tag = Nothing
        Me.INVD.Visible = False
        '
        'BLLD
        '
        Me.BLLD.AllowSpinLoop = False
        Me.BLLD.Calendar.CurrentCulture = New System.Globalization.CultureInfo("en-US")
        Me.BLLD.Calendar.DayNameLength = 1
        Me.BLLD.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.BLLD.Location = New System.Drawing.Point(663, 304)
        Me.BLLD.Name = "BLLD"
        Me.BLLD.Size = New System.Drawing.Size(200, 18)
        Me.BLLD.TabIndex = 44
        Me.BLLD.Tag = Nothing
        Me.BLLD.Visible = False
        '
        'oldtonew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 482)
        Me.Controls.Add(Me.BLLD)
        Me.Controls.Add(Me.INVD)
        Me.Controls.Add(Me.LOG_BUTON)
        Me.Controls.Add(Me.cnm)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.C1Button1)
        Me.Name = "oldtonew"
        Me.Text = "Form1"
        CType(Me.C1Button1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LOG_BUTON, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cnm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.INVD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLLD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents C1Button1 As C1.Win.C1Input.C1Button
    Friend WithEvents LOG_BUTON As C1.Win.C1Input.C1Button
    Friend WithEvents cnm As C1.Win.C1List.C1Combo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents INVD As C1.Win.C1Input.C1DateEdit
    Friend WithEvents BLLD As C1.Win.C1Input.C1DateEdit
End Class
