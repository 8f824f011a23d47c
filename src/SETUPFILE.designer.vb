<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SETUPFILE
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
        Me.C1Button2 = New C1.Win.C1Input.C1Button()
        Me.TKN = New C1.Win.C1Input.C1TextBox()
        Me.C1Button3 = New C1.Win.C1Input.C1Button()
        Me.Label19 = New System.Windows.Forms.Label()
        CType(Me.C1Button2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TKN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Button3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'C1Button2
        '
        Me.C1Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Button2.Location = New System.Drawing.Point(27, 39)
        Me.C1Button2.Name = "C1Button2"
        Me.C1Button2.Size = New System.Drawing.Size(320, 101)
        Me.C1Button2.TabIndex = 289
        Me.C1Button2.Text = "RESET DATABASE"
        Me.C1Button2.UseVisualStyleBackColor = True
        '
        'TKN
        '
        Me.TKN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TKN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TKN.Location = New System.Drawing.Point(506, 71)
        Me.TKN.Name = "TKN"
        Me.TKN.Size = New System.Drawing.Size(122, 20)
        Me.TKN.TabIndex = 291
        Me.TKN.Tag = Nothing
        Me.TKN.TextDetached = True
        '
        'C1Button3
        '
        Me.C1Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Button3.Location = New System.Drawing.Point(506, 105)
        Me.C1Button3.Name = "C1Button3"
        Me.C1Button3.Size = New System.Drawing.Size(122, 35)
        Me.C1Button3.TabIndex = 293
        Me.C1Button3.Text = "DORNEVO-FLD"
        Me.C1Button3.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(503, 53)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(56, 15)
        Me.Label19.TabIndex = 294
        Me.Label19.Text = "DORNEVO FLD"
        '
        'SETUPFILE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1362, 742)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.C1Button3)
        Me.Controls.Add(Me.TKN)
        Me.Controls.Add(Me.C1Button2)
        Me.Name = "SETUPFILE"
        Me.Text = "Software Settings"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.C1Button2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TKN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Button3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents C1Button2 As C1.Win.C1Input.C1Button
    Friend WithEvents TKN As C1.Win.C1Input.C1TextBox
    Friend WithEvents C1Button3 As C1.Win.C1Input.C1Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
End Class
