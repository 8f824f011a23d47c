<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NEWLoginForm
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
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents UsernameLabel As System.Windows.Forms.Label
    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents UNM As System.Windows.Forms.TextBox
    Friend WithEvents UPSW As System.Windows.Forms.TextBox
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NEWLoginForm))
        UsernameLabel = New System.Windows.Forms.Label
        PasswordLabel = New System.Windows.Forms.Label
        UNM = New System.Windows.Forms.TextBox
        UPSW = New System.Windows.Forms.TextBox
        OK = New System.Windows.Forms.Button
        Cancel = New System.Windows.Forms.Button
        LogoPictureBox = New System.Windows.Forms.PictureBox
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UsernameLabel
        '
        UsernameLabel.Location = New System.Drawing.Point(140, 9)
        UsernameLabel.Name = "UsernameLabel"
        UsernameLabel.Size = New System.Drawing.Size(220, 23)
        UsernameLabel.TabIndex = 0
        UsernameLabel.Text = "&User name"
        UsernameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PasswordLabel
        '
        PasswordLabel.Location = New System.Drawing.Point(140, 52)
        PasswordLabel.Name = "PasswordLabel"
        PasswordLabel.Size = New System.Drawing.Size(220, 23)
        PasswordLabel.TabIndex = 2
        PasswordLabel.Text = "&Password"
        PasswordLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UNM
        '
        UNM.Location = New System.Drawing.Point(142, 29)
        UNM.Name = "UNM"
        UNM.Size = New System.Drawing.Size(220, 20)
        UNM.TabIndex = 1
        '
        'UPSW
        '
        UPSW.Location = New System.Drawing.Point(142, 72)
        UPSW.Name = "UPSW"
        UPSW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        UPSW.Size = New System.Drawing.Size(220, 20)
        UPSW.TabIndex = 3
        '
        'OK
        '
        OK.Location = New System.Drawing.Point(268, 98)
        OK.Name = "OK"
        OK.Size = New System.Drawing.Size(94, 23)
        OK.TabIndex = 4
        OK.Text = "&OK"
        '
        'Cancel
        '
        Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Cancel.Location = New System.Drawing.Point(143, 98)
        Cancel.Name = "Cancel"
        Cancel.Size = New System.Drawing.Size(94, 23)
        Cancel.TabIndex = 5
        Cancel.Text = "&Cancel"
        '
        'LogoPictureBox
        '
        LogoPictureBox.Image = CType(resources.GetObject("LogoPictureBox.Image"), System.Drawing.Image)
        LogoPictureBox.Location = New System.Drawing.Point(0, 0)
        LogoPictureBox.Name = "LogoPictureBox"
        LogoPictureBox.Size = New System.Drawing.Size(134, 121)
        LogoPictureBox.TabIndex = 0
        LogoPictureBox.TabStop = False
        '
        'NEWLoginForm
        '
        Me.AcceptButton = OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Cancel
        Me.ClientSize = New System.Drawing.Size(367, 129)
        Me.Controls.Add(Cancel)
        Me.Controls.Add(OK)
        Me.Controls.Add(UPSW)
        Me.Controls.Add(UNM)
        Me.Controls.Add(PasswordLabel)
        Me.Controls.Add(UsernameLabel)
        Me.Controls.Add(LogoPictureBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NEWLoginForm"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LoginForm"
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
