<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOverhoren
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOverhoren))
        Me.txtVertalingUserInput = New System.Windows.Forms.TextBox()
        Me.lblgevraagdeWoord = New System.Windows.Forms.Label()
        Me.cmdVolgendeWoord = New System.Windows.Forms.Button()
        Me.lblUserInput = New System.Windows.Forms.Label()
        Me.cmdNakijken = New System.Windows.Forms.Button()
        Me.lblAantalGoed = New System.Windows.Forms.Label()
        Me.lblAantalFout = New System.Windows.Forms.Label()
        Me.lblGoedofFout = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.lblMogelijkeVertalingen = New System.Windows.Forms.Label()
        Me.cmdStoppen = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtTevertalenWoord = New System.Windows.Forms.TextBox()
        Me.lblTotaal = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtVertalingUserInput
        '
        Me.txtVertalingUserInput.Location = New System.Drawing.Point(53, 278)
        Me.txtVertalingUserInput.Name = "txtVertalingUserInput"
        Me.txtVertalingUserInput.Size = New System.Drawing.Size(666, 20)
        Me.txtVertalingUserInput.TabIndex = 1
        '
        'lblgevraagdeWoord
        '
        Me.lblgevraagdeWoord.AutoSize = True
        Me.lblgevraagdeWoord.Location = New System.Drawing.Point(51, 86)
        Me.lblgevraagdeWoord.Name = "lblgevraagdeWoord"
        Me.lblgevraagdeWoord.Size = New System.Drawing.Size(55, 13)
        Me.lblgevraagdeWoord.TabIndex = 2
        Me.lblgevraagdeWoord.Text = "gevraagd:"
        '
        'cmdVolgendeWoord
        '
        Me.cmdVolgendeWoord.Location = New System.Drawing.Point(51, 367)
        Me.cmdVolgendeWoord.Name = "cmdVolgendeWoord"
        Me.cmdVolgendeWoord.Size = New System.Drawing.Size(133, 45)
        Me.cmdVolgendeWoord.TabIndex = 3
        Me.cmdVolgendeWoord.Text = "volgende woord"
        Me.cmdVolgendeWoord.UseVisualStyleBackColor = True
        '
        'lblUserInput
        '
        Me.lblUserInput.AutoSize = True
        Me.lblUserInput.Location = New System.Drawing.Point(51, 242)
        Me.lblUserInput.Name = "lblUserInput"
        Me.lblUserInput.Size = New System.Drawing.Size(67, 13)
        Me.lblUserInput.TabIndex = 4
        Me.lblUserInput.Text = "uw vertaling:"
        '
        'cmdNakijken
        '
        Me.cmdNakijken.Location = New System.Drawing.Point(51, 367)
        Me.cmdNakijken.Name = "cmdNakijken"
        Me.cmdNakijken.Size = New System.Drawing.Size(133, 45)
        Me.cmdNakijken.TabIndex = 5
        Me.cmdNakijken.Text = "nakijken"
        Me.cmdNakijken.UseVisualStyleBackColor = True
        '
        'lblAantalGoed
        '
        Me.lblAantalGoed.AutoSize = True
        Me.lblAantalGoed.Location = New System.Drawing.Point(629, 41)
        Me.lblAantalGoed.Name = "lblAantalGoed"
        Me.lblAantalGoed.Size = New System.Drawing.Size(0, 13)
        Me.lblAantalGoed.TabIndex = 6
        '
        'lblAantalFout
        '
        Me.lblAantalFout.AutoSize = True
        Me.lblAantalFout.Location = New System.Drawing.Point(629, 66)
        Me.lblAantalFout.Name = "lblAantalFout"
        Me.lblAantalFout.Size = New System.Drawing.Size(0, 13)
        Me.lblAantalFout.TabIndex = 7
        '
        'lblGoedofFout
        '
        Me.lblGoedofFout.AutoSize = True
        Me.lblGoedofFout.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGoedofFout.Location = New System.Drawing.Point(50, 443)
        Me.lblGoedofFout.Name = "lblGoedofFout"
        Me.lblGoedofFout.Size = New System.Drawing.Size(0, 29)
        Me.lblGoedofFout.TabIndex = 8
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.Color.AliceBlue
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.HorizontalScrollbar = True
        Me.ListBox1.Location = New System.Drawing.Point(266, 367)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(453, 82)
        Me.ListBox1.TabIndex = 9
        '
        'lblMogelijkeVertalingen
        '
        Me.lblMogelijkeVertalingen.AutoSize = True
        Me.lblMogelijkeVertalingen.Location = New System.Drawing.Point(263, 316)
        Me.lblMogelijkeVertalingen.Name = "lblMogelijkeVertalingen"
        Me.lblMogelijkeVertalingen.Size = New System.Drawing.Size(109, 13)
        Me.lblMogelijkeVertalingen.TabIndex = 10
        Me.lblMogelijkeVertalingen.Text = "mogelijke vertalingen:"
        '
        'cmdStoppen
        '
        Me.cmdStoppen.Location = New System.Drawing.Point(632, 475)
        Me.cmdStoppen.Name = "cmdStoppen"
        Me.cmdStoppen.Size = New System.Drawing.Size(87, 32)
        Me.cmdStoppen.TabIndex = 12
        Me.cmdStoppen.Text = "stoppen"
        Me.cmdStoppen.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(51, 475)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(44, 51)
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(53, 316)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(59, 25)
        Me.Button1.TabIndex = 17
        Me.Button1.Text = "symbolen"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txtTevertalenWoord
        '
        Me.txtTevertalenWoord.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTevertalenWoord.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTevertalenWoord.ForeColor = System.Drawing.Color.Blue
        Me.txtTevertalenWoord.Location = New System.Drawing.Point(53, 136)
        Me.txtTevertalenWoord.Multiline = True
        Me.txtTevertalenWoord.Name = "txtTevertalenWoord"
        Me.txtTevertalenWoord.ReadOnly = True
        Me.txtTevertalenWoord.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtTevertalenWoord.Size = New System.Drawing.Size(666, 87)
        Me.txtTevertalenWoord.TabIndex = 18
        '
        'lblTotaal
        '
        Me.lblTotaal.AutoSize = True
        Me.lblTotaal.Location = New System.Drawing.Point(629, 90)
        Me.lblTotaal.Name = "lblTotaal"
        Me.lblTotaal.Size = New System.Drawing.Size(0, 13)
        Me.lblTotaal.TabIndex = 19
        '
        'frmOverhoren
        '
        Me.AcceptButton = Me.cmdNakijken
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(754, 538)
        Me.Controls.Add(Me.lblTotaal)
        Me.Controls.Add(Me.txtTevertalenWoord)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cmdStoppen)
        Me.Controls.Add(Me.lblMogelijkeVertalingen)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.lblGoedofFout)
        Me.Controls.Add(Me.lblAantalFout)
        Me.Controls.Add(Me.lblAantalGoed)
        Me.Controls.Add(Me.cmdNakijken)
        Me.Controls.Add(Me.lblUserInput)
        Me.Controls.Add(Me.cmdVolgendeWoord)
        Me.Controls.Add(Me.lblgevraagdeWoord)
        Me.Controls.Add(Me.txtVertalingUserInput)
        Me.Name = "frmOverhoren"
        Me.Text = "overhoren"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtVertalingUserInput As System.Windows.Forms.TextBox
    Friend WithEvents lblgevraagdeWoord As System.Windows.Forms.Label
    Friend WithEvents cmdVolgendeWoord As System.Windows.Forms.Button
    Friend WithEvents lblUserInput As System.Windows.Forms.Label
    Friend WithEvents cmdNakijken As System.Windows.Forms.Button
    Friend WithEvents lblAantalGoed As System.Windows.Forms.Label
    Friend WithEvents lblAantalFout As System.Windows.Forms.Label
    Friend WithEvents lblGoedofFout As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents lblMogelijkeVertalingen As System.Windows.Forms.Label
    Friend WithEvents cmdStoppen As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents txtTevertalenWoord As System.Windows.Forms.TextBox
    Friend WithEvents lblTotaal As System.Windows.Forms.Label

End Class
