<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSymbolen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSymbolen))
        Me.cmdà = New System.Windows.Forms.Button
        Me.cmdè = New System.Windows.Forms.Button
        Me.cmdì = New System.Windows.Forms.Button
        Me.cmdò = New System.Windows.Forms.Button
        Me.cmdù = New System.Windows.Forms.Button
        Me.cmdá = New System.Windows.Forms.Button
        Me.cmdé = New System.Windows.Forms.Button
        Me.cmdí = New System.Windows.Forms.Button
        Me.cmdó = New System.Windows.Forms.Button
        Me.cmdú = New System.Windows.Forms.Button
        Me.cmdâ = New System.Windows.Forms.Button
        Me.cmdê = New System.Windows.Forms.Button
        Me.cmdî = New System.Windows.Forms.Button
        Me.cmdô = New System.Windows.Forms.Button
        Me.cmdû = New System.Windows.Forms.Button
        Me.cmdï = New System.Windows.Forms.Button
        Me.cmdö = New System.Windows.Forms.Button
        Me.cmdü = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'cmdà
        '
        Me.cmdà.Location = New System.Drawing.Point(15, 16)
        Me.cmdà.Name = "cmdà"
        Me.cmdà.Size = New System.Drawing.Size(29, 25)
        Me.cmdà.TabIndex = 0
        Me.cmdà.Text = "à"
        Me.cmdà.UseVisualStyleBackColor = True
        '
        'cmdè
        '
        Me.cmdè.Location = New System.Drawing.Point(50, 16)
        Me.cmdè.Name = "cmdè"
        Me.cmdè.Size = New System.Drawing.Size(29, 25)
        Me.cmdè.TabIndex = 1
        Me.cmdè.Text = "è"
        Me.cmdè.UseVisualStyleBackColor = True
        '
        'cmdì
        '
        Me.cmdì.Location = New System.Drawing.Point(85, 16)
        Me.cmdì.Name = "cmdì"
        Me.cmdì.Size = New System.Drawing.Size(29, 25)
        Me.cmdì.TabIndex = 2
        Me.cmdì.Text = "ì"
        Me.cmdì.UseVisualStyleBackColor = True
        '
        'cmdò
        '
        Me.cmdò.Location = New System.Drawing.Point(120, 16)
        Me.cmdò.Name = "cmdò"
        Me.cmdò.Size = New System.Drawing.Size(29, 25)
        Me.cmdò.TabIndex = 3
        Me.cmdò.Text = "ò"
        Me.cmdò.UseVisualStyleBackColor = True
        '
        'cmdù
        '
        Me.cmdù.Location = New System.Drawing.Point(155, 16)
        Me.cmdù.Name = "cmdù"
        Me.cmdù.Size = New System.Drawing.Size(29, 25)
        Me.cmdù.TabIndex = 4
        Me.cmdù.Text = "ù"
        Me.cmdù.UseVisualStyleBackColor = True
        '
        'cmdá
        '
        Me.cmdá.Location = New System.Drawing.Point(190, 16)
        Me.cmdá.Name = "cmdá"
        Me.cmdá.Size = New System.Drawing.Size(29, 25)
        Me.cmdá.TabIndex = 5
        Me.cmdá.Text = "á"
        Me.cmdá.UseVisualStyleBackColor = True
        '
        'cmdé
        '
        Me.cmdé.Location = New System.Drawing.Point(225, 16)
        Me.cmdé.Name = "cmdé"
        Me.cmdé.Size = New System.Drawing.Size(29, 25)
        Me.cmdé.TabIndex = 6
        Me.cmdé.Text = "é"
        Me.cmdé.UseVisualStyleBackColor = True
        '
        'cmdí
        '
        Me.cmdí.Location = New System.Drawing.Point(260, 16)
        Me.cmdí.Name = "cmdí"
        Me.cmdí.Size = New System.Drawing.Size(29, 25)
        Me.cmdí.TabIndex = 7
        Me.cmdí.Text = "í"
        Me.cmdí.UseVisualStyleBackColor = True
        '
        'cmdó
        '
        Me.cmdó.Location = New System.Drawing.Point(295, 16)
        Me.cmdó.Name = "cmdó"
        Me.cmdó.Size = New System.Drawing.Size(29, 25)
        Me.cmdó.TabIndex = 8
        Me.cmdó.Text = "ó"
        Me.cmdó.UseVisualStyleBackColor = True
        '
        'cmdú
        '
        Me.cmdú.Location = New System.Drawing.Point(15, 47)
        Me.cmdú.Name = "cmdú"
        Me.cmdú.Size = New System.Drawing.Size(29, 25)
        Me.cmdú.TabIndex = 9
        Me.cmdú.Text = "ú"
        Me.cmdú.UseVisualStyleBackColor = True
        '
        'cmdâ
        '
        Me.cmdâ.Location = New System.Drawing.Point(50, 47)
        Me.cmdâ.Name = "cmdâ"
        Me.cmdâ.Size = New System.Drawing.Size(29, 25)
        Me.cmdâ.TabIndex = 10
        Me.cmdâ.Text = "â"
        Me.cmdâ.UseVisualStyleBackColor = True
        '
        'cmdê
        '
        Me.cmdê.Location = New System.Drawing.Point(85, 47)
        Me.cmdê.Name = "cmdê"
        Me.cmdê.Size = New System.Drawing.Size(29, 25)
        Me.cmdê.TabIndex = 11
        Me.cmdê.Text = "ê"
        Me.cmdê.UseVisualStyleBackColor = True
        '
        'cmdî
        '
        Me.cmdî.Location = New System.Drawing.Point(120, 47)
        Me.cmdî.Name = "cmdî"
        Me.cmdî.Size = New System.Drawing.Size(29, 25)
        Me.cmdî.TabIndex = 12
        Me.cmdî.Text = "î"
        Me.cmdî.UseVisualStyleBackColor = True
        '
        'cmdô
        '
        Me.cmdô.Location = New System.Drawing.Point(155, 47)
        Me.cmdô.Name = "cmdô"
        Me.cmdô.Size = New System.Drawing.Size(29, 25)
        Me.cmdô.TabIndex = 13
        Me.cmdô.Text = "ô"
        Me.cmdô.UseVisualStyleBackColor = True
        '
        'cmdû
        '
        Me.cmdû.Location = New System.Drawing.Point(190, 47)
        Me.cmdû.Name = "cmdû"
        Me.cmdû.Size = New System.Drawing.Size(29, 25)
        Me.cmdû.TabIndex = 14
        Me.cmdû.Text = "û"
        Me.cmdû.UseVisualStyleBackColor = True
        '
        'cmdï
        '
        Me.cmdï.Location = New System.Drawing.Point(225, 47)
        Me.cmdï.Name = "cmdï"
        Me.cmdï.Size = New System.Drawing.Size(29, 25)
        Me.cmdï.TabIndex = 15
        Me.cmdï.Text = "ï"
        Me.cmdï.UseVisualStyleBackColor = True
        '
        'cmdö
        '
        Me.cmdö.Location = New System.Drawing.Point(260, 47)
        Me.cmdö.Name = "cmdö"
        Me.cmdö.Size = New System.Drawing.Size(29, 25)
        Me.cmdö.TabIndex = 16
        Me.cmdö.Text = "ö"
        Me.cmdö.UseVisualStyleBackColor = True
        '
        'cmdü
        '
        Me.cmdü.Location = New System.Drawing.Point(295, 47)
        Me.cmdü.Name = "cmdü"
        Me.cmdü.Size = New System.Drawing.Size(29, 25)
        Me.cmdü.TabIndex = 17
        Me.cmdü.Text = "ü"
        Me.cmdü.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(118, 90)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(136, 37)
        Me.cmdCancel.TabIndex = 18
        Me.cmdCancel.Text = "cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'frmSymbolen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(342, 139)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdü)
        Me.Controls.Add(Me.cmdö)
        Me.Controls.Add(Me.cmdï)
        Me.Controls.Add(Me.cmdû)
        Me.Controls.Add(Me.cmdô)
        Me.Controls.Add(Me.cmdî)
        Me.Controls.Add(Me.cmdê)
        Me.Controls.Add(Me.cmdâ)
        Me.Controls.Add(Me.cmdú)
        Me.Controls.Add(Me.cmdó)
        Me.Controls.Add(Me.cmdí)
        Me.Controls.Add(Me.cmdé)
        Me.Controls.Add(Me.cmdá)
        Me.Controls.Add(Me.cmdù)
        Me.Controls.Add(Me.cmdò)
        Me.Controls.Add(Me.cmdì)
        Me.Controls.Add(Me.cmdè)
        Me.Controls.Add(Me.cmdà)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSymbolen"
        Me.Text = "symbolen"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdà As System.Windows.Forms.Button
    Friend WithEvents cmdè As System.Windows.Forms.Button
    Friend WithEvents cmdì As System.Windows.Forms.Button
    Friend WithEvents cmdò As System.Windows.Forms.Button
    Friend WithEvents cmdù As System.Windows.Forms.Button
    Friend WithEvents cmdá As System.Windows.Forms.Button
    Friend WithEvents cmdé As System.Windows.Forms.Button
    Friend WithEvents cmdí As System.Windows.Forms.Button
    Friend WithEvents cmdó As System.Windows.Forms.Button
    Friend WithEvents cmdú As System.Windows.Forms.Button
    Friend WithEvents cmdâ As System.Windows.Forms.Button
    Friend WithEvents cmdê As System.Windows.Forms.Button
    Friend WithEvents cmdî As System.Windows.Forms.Button
    Friend WithEvents cmdô As System.Windows.Forms.Button
    Friend WithEvents cmdû As System.Windows.Forms.Button
    Friend WithEvents cmdï As System.Windows.Forms.Button
    Friend WithEvents cmdö As System.Windows.Forms.Button
    Friend WithEvents cmdü As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
