<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class conclusieDialog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblAantalGoed = New System.Windows.Forms.Label()
        Me.lblAantalFout = New System.Windows.Forms.Label()
        Me.lblFouten = New System.Windows.Forms.Label()
        Me.lbxFouten = New System.Windows.Forms.ListBox()
        Me.cmdOpnieuw = New System.Windows.Forms.Button()
        Me.cmdFoutenOpnieuw = New System.Windows.Forms.Button()
        Me.cmdStoppen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblAantalGoed
        '
        Me.lblAantalGoed.AutoSize = True
        Me.lblAantalGoed.Location = New System.Drawing.Point(12, 12)
        Me.lblAantalGoed.Name = "lblAantalGoed"
        Me.lblAantalGoed.Size = New System.Drawing.Size(67, 13)
        Me.lblAantalGoed.TabIndex = 0
        Me.lblAantalGoed.Text = "aantal goed: "
        '
        'lblAantalFout
        '
        Me.lblAantalFout.AutoSize = True
        Me.lblAantalFout.Location = New System.Drawing.Point(12, 35)
        Me.lblAantalFout.Name = "lblAantalFout"
        Me.lblAantalFout.Size = New System.Drawing.Size(62, 13)
        Me.lblAantalFout.TabIndex = 1
        Me.lblAantalFout.Text = "aantal fout: "
        '
        'lblFouten
        '
        Me.lblFouten.AutoSize = True
        Me.lblFouten.Location = New System.Drawing.Point(12, 62)
        Me.lblFouten.Name = "lblFouten"
        Me.lblFouten.Size = New System.Drawing.Size(85, 13)
        Me.lblFouten.TabIndex = 2
        Me.lblFouten.Text = "fout beantwoord:"
        '
        'lbxFouten
        '
        Me.lbxFouten.FormattingEnabled = True
        Me.lbxFouten.HorizontalScrollbar = True
        Me.lbxFouten.Location = New System.Drawing.Point(12, 80)
        Me.lbxFouten.Name = "lbxFouten"
        Me.lbxFouten.Size = New System.Drawing.Size(268, 134)
        Me.lbxFouten.TabIndex = 3
        '
        'cmdOpnieuw
        '
        Me.cmdOpnieuw.Location = New System.Drawing.Point(12, 226)
        Me.cmdOpnieuw.Name = "cmdOpnieuw"
        Me.cmdOpnieuw.Size = New System.Drawing.Size(84, 37)
        Me.cmdOpnieuw.TabIndex = 4
        Me.cmdOpnieuw.Text = "opnieuw overhoren"
        Me.cmdOpnieuw.UseVisualStyleBackColor = True
        '
        'cmdFoutenOpnieuw
        '
        Me.cmdFoutenOpnieuw.Location = New System.Drawing.Point(104, 226)
        Me.cmdFoutenOpnieuw.Name = "cmdFoutenOpnieuw"
        Me.cmdFoutenOpnieuw.Size = New System.Drawing.Size(84, 37)
        Me.cmdFoutenOpnieuw.TabIndex = 5
        Me.cmdFoutenOpnieuw.Text = "alleen fouten opnieuw"
        Me.cmdFoutenOpnieuw.UseVisualStyleBackColor = True
        '
        'cmdStoppen
        '
        Me.cmdStoppen.Location = New System.Drawing.Point(196, 226)
        Me.cmdStoppen.Name = "cmdStoppen"
        Me.cmdStoppen.Size = New System.Drawing.Size(84, 37)
        Me.cmdStoppen.TabIndex = 6
        Me.cmdStoppen.Text = "stoppen"
        Me.cmdStoppen.UseVisualStyleBackColor = True
        '
        'conclusieDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 275)
        Me.Controls.Add(Me.cmdStoppen)
        Me.Controls.Add(Me.cmdFoutenOpnieuw)
        Me.Controls.Add(Me.cmdOpnieuw)
        Me.Controls.Add(Me.lbxFouten)
        Me.Controls.Add(Me.lblFouten)
        Me.Controls.Add(Me.lblAantalFout)
        Me.Controls.Add(Me.lblAantalGoed)
        Me.Name = "conclusieDialog"
        Me.Text = "conclusie"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblAantalGoed As System.Windows.Forms.Label
    Friend WithEvents lblAantalFout As System.Windows.Forms.Label
    Friend WithEvents lblFouten As System.Windows.Forms.Label
    Friend WithEvents lbxFouten As System.Windows.Forms.ListBox
    Friend WithEvents cmdOpnieuw As System.Windows.Forms.Button
    Friend WithEvents cmdFoutenOpnieuw As System.Windows.Forms.Button
    Friend WithEvents cmdStoppen As System.Windows.Forms.Button
End Class
