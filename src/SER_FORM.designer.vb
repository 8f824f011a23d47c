<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SER_FORM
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SER_FORM))
        Me.S_CODE = New C1.Win.C1List.C1Combo()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.S_NAME = New C1.Win.C1Input.C1TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.S_POST = New C1.Win.C1List.C1Combo()
        Me.C1DockingTab3 = New C1.Win.C1Command.C1DockingTab()
        Me.C1DockingTabPage3 = New C1.Win.C1Command.C1DockingTabPage()
        Me.C1Button16 = New C1.Win.C1Input.C1Button()
        Me.C1Button17 = New C1.Win.C1Input.C1Button()
        CType(Me.S_CODE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.S_NAME, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.S_POST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1DockingTab3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTab3.SuspendLayout()
        Me.C1DockingTabPage3.SuspendLayout()
        CType(Me.C1Button16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Button17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'S_CODE
        '
        Me.S_CODE.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.S_CODE.Caption = ""
        Me.S_CODE.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.S_CODE.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.S_CODE.EditorBackColor = System.Drawing.SystemColors.Window
        Me.S_CODE.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S_CODE.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.S_CODE.Images.Add(CType(resources.GetObject("S_CODE.Images"), System.Drawing.Image))
        Me.S_CODE.Location = New System.Drawing.Point(80, 8)
        Me.S_CODE.MatchEntryTimeout = CType(2000, Long)
        Me.S_CODE.MaxDropDownItems = CType(5, Short)
        Me.S_CODE.MaxLength = 32767
        Me.S_CODE.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.S_CODE.Name = "S_CODE"
        Me.S_CODE.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.S_CODE.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.S_CODE.Size = New System.Drawing.Size(382, 21)
        Me.S_CODE.TabIndex = 0
        Me.S_CODE.PropBag = resources.GetString("S_CODE.PropBag")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Code"
        '
        'S_NAME
        '
        Me.S_NAME.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.S_NAME.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S_NAME.Location = New System.Drawing.Point(80, 37)
        Me.S_NAME.Name = "S_NAME"
        Me.S_NAME.Size = New System.Drawing.Size(385, 20)
        Me.S_NAME.TabIndex = 1
        Me.S_NAME.Tag = Nothing
        Me.S_NAME.TextDetached = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Name"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Series Type"
        '
        'S_POST
        '
        Me.S_POST.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.S_POST.Caption = ""
        Me.S_POST.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.S_POST.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.S_POST.EditorBackColor = System.Drawing.SystemColors.Window
        Me.S_POST.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S_POST.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.S_POST.Images.Add(CType(resources.GetObject("S_POST.Images"), System.Drawing.Image))
        Me.S_POST.Location = New System.Drawing.Point(80, 63)
        Me.S_POST.MatchEntryTimeout = CType(2000, Long)
        Me.S_POST.MaxDropDownItems = CType(5, Short)
        Me.S_POST.MaxLength = 32767
        Me.S_POST.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.S_POST.Name = "S_POST"
        Me.S_POST.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.S_POST.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.S_POST.Size = New System.Drawing.Size(201, 21)
        Me.S_POST.TabIndex = 3
        Me.S_POST.PropBag = resources.GetString("S_POST.PropBag")
        '
        'C1DockingTab3
        '
        Me.C1DockingTab3.Controls.Add(Me.C1DockingTabPage3)
        Me.C1DockingTab3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1DockingTab3.Location = New System.Drawing.Point(4, 4)
        Me.C1DockingTab3.Name = "C1DockingTab3"
        Me.C1DockingTab3.Size = New System.Drawing.Size(467, 216)
        Me.C1DockingTab3.TabIndex = 35
        Me.C1DockingTab3.TabsSpacing = 5
        Me.C1DockingTab3.TabStyle = C1.Win.C1Command.TabStyleEnum.Office2007
        Me.C1DockingTab3.VisualStyle = C1.Win.C1Command.VisualStyle.Office2010Blue
        Me.C1DockingTab3.VisualStyleBase = C1.Win.C1Command.VisualStyle.Office2010Blue
        '
        'C1DockingTabPage3
        '
        Me.C1DockingTabPage3.Controls.Add(Me.C1Button16)
        Me.C1DockingTabPage3.Controls.Add(Me.S_CODE)
        Me.C1DockingTabPage3.Controls.Add(Me.C1Button17)
        Me.C1DockingTabPage3.Controls.Add(Me.Label1)
        Me.C1DockingTabPage3.Controls.Add(Me.S_NAME)
        Me.C1DockingTabPage3.Controls.Add(Me.Label2)
        Me.C1DockingTabPage3.Controls.Add(Me.S_POST)
        Me.C1DockingTabPage3.Controls.Add(Me.Label3)
        Me.C1DockingTabPage3.Location = New System.Drawing.Point(1, 34)
        Me.C1DockingTabPage3.Name = "C1DockingTabPage3"
        Me.C1DockingTabPage3.Size = New System.Drawing.Size(465, 181)
        Me.C1DockingTabPage3.TabIndex = 0
        Me.C1DockingTabPage3.Text = "SERIES"
        '
        'C1Button16
        '
        Me.C1Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Button16.Location = New System.Drawing.Point(209, 154)
        Me.C1Button16.Name = "C1Button16"
        Me.C1Button16.Size = New System.Drawing.Size(101, 24)
        Me.C1Button16.TabIndex = 112
        Me.C1Button16.Text = "&Delete"
        Me.C1Button16.UseVisualStyleBackColor = True
        '
        'C1Button17
        '
        Me.C1Button17.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Button17.Location = New System.Drawing.Point(316, 133)
        Me.C1Button17.Name = "C1Button17"
        Me.C1Button17.Size = New System.Drawing.Size(146, 45)
        Me.C1Button17.TabIndex = 34
        Me.C1Button17.Text = "&Update"
        Me.C1Button17.UseVisualStyleBackColor = True
        '
        'SER_FORM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(478, 226)
        Me.Controls.Add(Me.C1DockingTab3)
        Me.KeyPreview = True
        Me.Name = "SER_FORM"
        Me.Text = "Series Assistant"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.S_CODE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.S_NAME, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.S_POST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1DockingTab3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTab3.ResumeLayout(False)
        Me.C1DockingTabPage3.ResumeLayout(False)
        Me.C1DockingTabPage3.PerformLayout()
        CType(Me.C1Button16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Button17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents S_CODE As C1.Win.C1List.C1Combo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents S_NAME As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents S_POST As C1.Win.C1List.C1Combo
    Friend WithEvents C1DockingTab3 As C1.Win.C1Command.C1DockingTab
    Friend WithEvents C1DockingTabPage3 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents C1Button16 As C1.Win.C1Input.C1Button
    Friend WithEvents C1Button17 As C1.Win.C1Input.C1Button
End Class
