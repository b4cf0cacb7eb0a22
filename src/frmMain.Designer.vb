<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.mnuBestand = New System.Windows.Forms.MenuStrip()
        Me.NieuwToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NieuwToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpslaanAlsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpslaanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OverhorenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AfdrukkenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExtra = New System.Windows.Forms.ToolStripMenuItem()
        Me.InstellingenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.toolStripNieuw = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripoverhoren = New System.Windows.Forms.ToolStripButton()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.mnuBestand.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuBestand
        '
        Me.mnuBestand.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NieuwToolStripMenuItem, Me.mnuExtra, Me.HelpToolStripMenuItem})
        Me.mnuBestand.Location = New System.Drawing.Point(0, 0)
        Me.mnuBestand.Name = "mnuBestand"
        Me.mnuBestand.Size = New System.Drawing.Size(777, 24)
        Me.mnuBestand.TabIndex = 1
        Me.mnuBestand.Text = "bestand"
        '
        'NieuwToolStripMenuItem
        '
        Me.NieuwToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NieuwToolStripMenuItem1, Me.OpenenToolStripMenuItem, Me.OpslaanAlsToolStripMenuItem, Me.OpslaanToolStripMenuItem, Me.OverhorenToolStripMenuItem, Me.AfdrukkenToolStripMenuItem})
        Me.NieuwToolStripMenuItem.Name = "NieuwToolStripMenuItem"
        Me.NieuwToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.NieuwToolStripMenuItem.Text = "bestand"
        '
        'NieuwToolStripMenuItem1
        '
        Me.NieuwToolStripMenuItem1.Name = "NieuwToolStripMenuItem1"
        Me.NieuwToolStripMenuItem1.Size = New System.Drawing.Size(138, 22)
        Me.NieuwToolStripMenuItem1.Text = "nieuw"
        '
        'OpenenToolStripMenuItem
        '
        Me.OpenenToolStripMenuItem.Name = "OpenenToolStripMenuItem"
        Me.OpenenToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.OpenenToolStripMenuItem.Text = "openen"
        '
        'OpslaanAlsToolStripMenuItem
        '
        Me.OpslaanAlsToolStripMenuItem.Name = "OpslaanAlsToolStripMenuItem"
        Me.OpslaanAlsToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.OpslaanAlsToolStripMenuItem.Text = "opslaan als"
        '
        'OpslaanToolStripMenuItem
        '
        Me.OpslaanToolStripMenuItem.Name = "OpslaanToolStripMenuItem"
        Me.OpslaanToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.OpslaanToolStripMenuItem.Text = "opslaan"
        '
        'OverhorenToolStripMenuItem
        '
        Me.OverhorenToolStripMenuItem.Name = "OverhorenToolStripMenuItem"
        Me.OverhorenToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.OverhorenToolStripMenuItem.Text = "overhoren"
        '
        'AfdrukkenToolStripMenuItem
        '
        Me.AfdrukkenToolStripMenuItem.Name = "AfdrukkenToolStripMenuItem"
        Me.AfdrukkenToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.AfdrukkenToolStripMenuItem.Text = "afdrukken"
        '
        'mnuExtra
        '
        Me.mnuExtra.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InstellingenToolStripMenuItem})
        Me.mnuExtra.Name = "mnuExtra"
        Me.mnuExtra.Size = New System.Drawing.Size(45, 20)
        Me.mnuExtra.Text = "Extra"
        '
        'InstellingenToolStripMenuItem
        '
        Me.InstellingenToolStripMenuItem.Name = "InstellingenToolStripMenuItem"
        Me.InstellingenToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.InstellingenToolStripMenuItem.Text = "Instellingen"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.HelpToolStripMenuItem.Text = "help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.AboutToolStripMenuItem.Text = "about"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(25, 25)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolStripNieuw, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripButton4, Me.ToolStripoverhoren})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(777, 32)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'toolStripNieuw
        '
        Me.toolStripNieuw.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolStripNieuw.Image = CType(resources.GetObject("toolStripNieuw.Image"), System.Drawing.Image)
        Me.toolStripNieuw.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolStripNieuw.Name = "toolStripNieuw"
        Me.toolStripNieuw.Size = New System.Drawing.Size(29, 29)
        Me.toolStripNieuw.Text = "nieuw"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(29, 29)
        Me.ToolStripButton2.Text = "openen"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(29, 29)
        Me.ToolStripButton3.Text = "opslaan"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(29, 29)
        Me.ToolStripButton4.Text = "afdrukken"
        '
        'ToolStripoverhoren
        '
        Me.ToolStripoverhoren.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripoverhoren.Image = CType(resources.GetObject("ToolStripoverhoren.Image"), System.Drawing.Image)
        Me.ToolStripoverhoren.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripoverhoren.Name = "ToolStripoverhoren"
        Me.ToolStripoverhoren.Size = New System.Drawing.Size(29, 29)
        Me.ToolStripoverhoren.Text = "overhoren"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(135, 543)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(516, 55)
        Me.LinkLabel1.TabIndex = 3
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "www.calrenex.com"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(777, 607)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.mnuBestand)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.mnuBestand
        Me.Name = "frmMain"
        Me.Text = "woordjes leren 3.0"
        Me.mnuBestand.ResumeLayout(False)
        Me.mnuBestand.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuBestand As System.Windows.Forms.MenuStrip
    Friend WithEvents NieuwToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NieuwToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpslaanAlsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpslaanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OverhorenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExtra As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InstellingenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AfdrukkenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents toolStripNieuw As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripoverhoren As System.Windows.Forms.ToolStripButton
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel

End Class
