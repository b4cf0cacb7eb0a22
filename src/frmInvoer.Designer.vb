<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInvoer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInvoer))
        Me.lbxTeOverhorenWoord = New System.Windows.Forms.ListBox()
        Me.lbxVertaling = New System.Windows.Forms.ListBox()
        Me.cmdTeOverhorenWoordInvoer = New System.Windows.Forms.Button()
        Me.cmdTeOverhorenWoordBewerken = New System.Windows.Forms.Button()
        Me.cmdTeOverhorenWoordVerwijderen = New System.Windows.Forms.Button()
        Me.cmdVertalingInvoer = New System.Windows.Forms.Button()
        Me.cmdVertalingBewerken = New System.Windows.Forms.Button()
        Me.cmdVertalingVerwijderen = New System.Windows.Forms.Button()
        Me.txtTeOverhorenWoordInvoer = New System.Windows.Forms.TextBox()
        Me.txtVertalingInvoer = New System.Windows.Forms.TextBox()
        Me.lblTeOverhorenWoord = New System.Windows.Forms.Label()
        Me.lblVertaling = New System.Windows.Forms.Label()
        Me.cmdSymbolen = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbxTeOverhorenWoord
        '
        Me.lbxTeOverhorenWoord.FormattingEnabled = True
        Me.lbxTeOverhorenWoord.HorizontalScrollbar = True
        Me.lbxTeOverhorenWoord.Location = New System.Drawing.Point(34, 114)
        Me.lbxTeOverhorenWoord.Name = "lbxTeOverhorenWoord"
        Me.lbxTeOverhorenWoord.Size = New System.Drawing.Size(335, 199)
        Me.lbxTeOverhorenWoord.TabIndex = 0
        '
        'lbxVertaling
        '
        Me.lbxVertaling.FormattingEnabled = True
        Me.lbxVertaling.HorizontalScrollbar = True
        Me.lbxVertaling.Location = New System.Drawing.Point(394, 114)
        Me.lbxVertaling.Name = "lbxVertaling"
        Me.lbxVertaling.Size = New System.Drawing.Size(335, 199)
        Me.lbxVertaling.TabIndex = 1
        '
        'cmdTeOverhorenWoordInvoer
        '
        Me.cmdTeOverhorenWoordInvoer.Location = New System.Drawing.Point(176, 417)
        Me.cmdTeOverhorenWoordInvoer.Name = "cmdTeOverhorenWoordInvoer"
        Me.cmdTeOverhorenWoordInvoer.Size = New System.Drawing.Size(124, 44)
        Me.cmdTeOverhorenWoordInvoer.TabIndex = 2
        Me.cmdTeOverhorenWoordInvoer.Text = "voer in"
        Me.cmdTeOverhorenWoordInvoer.UseVisualStyleBackColor = True
        '
        'cmdTeOverhorenWoordBewerken
        '
        Me.cmdTeOverhorenWoordBewerken.Location = New System.Drawing.Point(176, 482)
        Me.cmdTeOverhorenWoordBewerken.Name = "cmdTeOverhorenWoordBewerken"
        Me.cmdTeOverhorenWoordBewerken.Size = New System.Drawing.Size(124, 44)
        Me.cmdTeOverhorenWoordBewerken.TabIndex = 3
        Me.cmdTeOverhorenWoordBewerken.Text = "bewerken"
        Me.cmdTeOverhorenWoordBewerken.UseVisualStyleBackColor = True
        '
        'cmdTeOverhorenWoordVerwijderen
        '
        Me.cmdTeOverhorenWoordVerwijderen.Location = New System.Drawing.Point(34, 417)
        Me.cmdTeOverhorenWoordVerwijderen.Name = "cmdTeOverhorenWoordVerwijderen"
        Me.cmdTeOverhorenWoordVerwijderen.Size = New System.Drawing.Size(122, 44)
        Me.cmdTeOverhorenWoordVerwijderen.TabIndex = 4
        Me.cmdTeOverhorenWoordVerwijderen.Text = "verwijderen"
        Me.cmdTeOverhorenWoordVerwijderen.UseVisualStyleBackColor = True
        '
        'cmdVertalingInvoer
        '
        Me.cmdVertalingInvoer.Location = New System.Drawing.Point(448, 417)
        Me.cmdVertalingInvoer.Name = "cmdVertalingInvoer"
        Me.cmdVertalingInvoer.Size = New System.Drawing.Size(124, 44)
        Me.cmdVertalingInvoer.TabIndex = 5
        Me.cmdVertalingInvoer.Text = "voer in"
        Me.cmdVertalingInvoer.UseVisualStyleBackColor = True
        '
        'cmdVertalingBewerken
        '
        Me.cmdVertalingBewerken.Location = New System.Drawing.Point(448, 482)
        Me.cmdVertalingBewerken.Name = "cmdVertalingBewerken"
        Me.cmdVertalingBewerken.Size = New System.Drawing.Size(124, 44)
        Me.cmdVertalingBewerken.TabIndex = 6
        Me.cmdVertalingBewerken.Text = "bewerken"
        Me.cmdVertalingBewerken.UseVisualStyleBackColor = True
        '
        'cmdVertalingVerwijderen
        '
        Me.cmdVertalingVerwijderen.Location = New System.Drawing.Point(605, 417)
        Me.cmdVertalingVerwijderen.Name = "cmdVertalingVerwijderen"
        Me.cmdVertalingVerwijderen.Size = New System.Drawing.Size(124, 44)
        Me.cmdVertalingVerwijderen.TabIndex = 7
        Me.cmdVertalingVerwijderen.Text = "verwijderen"
        Me.cmdVertalingVerwijderen.UseVisualStyleBackColor = True
        '
        'txtTeOverhorenWoordInvoer
        '
        Me.txtTeOverhorenWoordInvoer.Location = New System.Drawing.Point(34, 334)
        Me.txtTeOverhorenWoordInvoer.Name = "txtTeOverhorenWoordInvoer"
        Me.txtTeOverhorenWoordInvoer.Size = New System.Drawing.Size(335, 20)
        Me.txtTeOverhorenWoordInvoer.TabIndex = 8
        '
        'txtVertalingInvoer
        '
        Me.txtVertalingInvoer.Location = New System.Drawing.Point(394, 334)
        Me.txtVertalingInvoer.Name = "txtVertalingInvoer"
        Me.txtVertalingInvoer.Size = New System.Drawing.Size(335, 20)
        Me.txtVertalingInvoer.TabIndex = 9
        '
        'lblTeOverhorenWoord
        '
        Me.lblTeOverhorenWoord.AutoSize = True
        Me.lblTeOverhorenWoord.Location = New System.Drawing.Point(31, 84)
        Me.lblTeOverhorenWoord.Name = "lblTeOverhorenWoord"
        Me.lblTeOverhorenWoord.Size = New System.Drawing.Size(55, 13)
        Me.lblTeOverhorenWoord.TabIndex = 10
        Me.lblTeOverhorenWoord.Text = "gevraagd:"
        '
        'lblVertaling
        '
        Me.lblVertaling.AutoSize = True
        Me.lblVertaling.Location = New System.Drawing.Point(391, 84)
        Me.lblVertaling.Name = "lblVertaling"
        Me.lblVertaling.Size = New System.Drawing.Size(50, 13)
        Me.lblVertaling.TabIndex = 11
        Me.lblVertaling.Text = "vertaling:"
        '
        'cmdSymbolen
        '
        Me.cmdSymbolen.Location = New System.Drawing.Point(241, 375)
        Me.cmdSymbolen.Name = "cmdSymbolen"
        Me.cmdSymbolen.Size = New System.Drawing.Size(59, 25)
        Me.cmdSymbolen.TabIndex = 12
        Me.cmdSymbolen.Text = "symbolen"
        Me.cmdSymbolen.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(448, 375)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(59, 25)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "symbolen"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'frmInvoer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(754, 538)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.cmdSymbolen)
        Me.Controls.Add(Me.lblVertaling)
        Me.Controls.Add(Me.lblTeOverhorenWoord)
        Me.Controls.Add(Me.txtVertalingInvoer)
        Me.Controls.Add(Me.txtTeOverhorenWoordInvoer)
        Me.Controls.Add(Me.cmdVertalingVerwijderen)
        Me.Controls.Add(Me.cmdVertalingBewerken)
        Me.Controls.Add(Me.cmdVertalingInvoer)
        Me.Controls.Add(Me.cmdTeOverhorenWoordVerwijderen)
        Me.Controls.Add(Me.cmdTeOverhorenWoordBewerken)
        Me.Controls.Add(Me.cmdTeOverhorenWoordInvoer)
        Me.Controls.Add(Me.lbxVertaling)
        Me.Controls.Add(Me.lbxTeOverhorenWoord)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmInvoer"
        Me.Text = "woorden invoeren"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbxTeOverhorenWoord As System.Windows.Forms.ListBox
    Friend WithEvents lbxVertaling As System.Windows.Forms.ListBox
    Friend WithEvents cmdTeOverhorenWoordInvoer As System.Windows.Forms.Button
    Friend WithEvents cmdTeOverhorenWoordBewerken As System.Windows.Forms.Button
    Friend WithEvents cmdTeOverhorenWoordVerwijderen As System.Windows.Forms.Button
    Friend WithEvents cmdVertalingInvoer As System.Windows.Forms.Button
    Friend WithEvents cmdVertalingBewerken As System.Windows.Forms.Button
    Friend WithEvents cmdVertalingVerwijderen As System.Windows.Forms.Button
    Friend WithEvents txtTeOverhorenWoordInvoer As System.Windows.Forms.TextBox
    Friend WithEvents txtVertalingInvoer As System.Windows.Forms.TextBox
    Friend WithEvents lblTeOverhorenWoord As System.Windows.Forms.Label
    Friend WithEvents lblVertaling As System.Windows.Forms.Label
    Friend WithEvents cmdSymbolen As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
