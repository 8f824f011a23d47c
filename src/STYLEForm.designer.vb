<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class STYLEForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(STYLEForm))
        Me.STL_NAME = New C1.Win.C1List.C1Combo()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.C1Button4 = New C1.Win.C1Input.C1Button()
        Me.C1Button1 = New C1.Win.C1Input.C1Button()
        CType(Me.STL_NAME, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'STL_NAME
        '
        Me.STL_NAME.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.STL_NAME.Caption = ""
        Me.STL_NAME.CaptionHeight = 17
        Me.STL_NAME.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.STL_NAME.ColumnCaptionHeight = 17
        Me.STL_NAME.ColumnFooterHeight = 17
        Me.STL_NAME.ContentHeight = 17
        Me.STL_NAME.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.STL_NAME.EditorBackColor = System.Drawing.SystemColors.Window
        Me.STL_NAME.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STL_NAME.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.STL_NAME.EditorHeight = 17
        Me.STL_NAME.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STL_NAME.Images.Add(CType(resources.GetObject("STL_NAME.Images"), System.Drawing.Image))
        Me.STL_NAME.ItemHeight = 15
        Me.STL_NAME.Location = New System.Drawing.Point(12, 36)
        Me.STL_NAME.MatchEntryTimeout = CType(2000, Long)
        Me.STL_NAME.MaxDropDownItems = CType(15, Short)
        Me.STL_NAME.MaxLength = 32767
        Me.STL_NAME.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.STL_NAME.Name = "STL_NAME"
        Me.STL_NAME.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.STL_NAME.Size = New System.Drawing.Size(598, 23)
        Me.STL_NAME.TabIndex = 23
        Me.STL_NAME.PropBag = resources.GetString("STL_NAME.PropBag")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 16)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "STYLE NAME"
        '
        'C1Button4
        '
        Me.C1Button4.Location = New System.Drawing.Point(524, 65)
        Me.C1Button4.Name = "C1Button4"
        Me.C1Button4.Size = New System.Drawing.Size(86, 25)
        Me.C1Button4.TabIndex = 273
        Me.C1Button4.Text = "SAVE Setting"
        Me.C1Button4.UseVisualStyleBackColor = True
        '
        'C1Button1
        '
        Me.C1Button1.Location = New System.Drawing.Point(12, 65)
        Me.C1Button1.Name = "C1Button1"
        Me.C1Button1.Size = New System.Drawing.Size(88, 25)
        Me.C1Button1.TabIndex = 274
        Me.C1Button1.Text = "Delete Setting"
        Me.C1Button1.UseVisualStyleBackColor = True
        '
        'STYLEForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(622, 112)
        Me.Controls.Add(Me.C1Button1)
        Me.Controls.Add(Me.C1Button4)
        Me.Controls.Add(Me.STL_NAME)
        Me.Controls.Add(Me.Label1)
        Me.Name = "STYLEForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "STYLEForm"
        CType(Me.STL_NAME, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents STL_NAME As C1.Win.C1List.C1Combo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents C1Button4 As C1.Win.C1Input.C1Button
    Friend WithEvents C1Button1 As C1.Win.C1Input.C1Button
End Class
