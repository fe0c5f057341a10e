<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class loader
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(loader))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AziendaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfigurazioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfigurazioniGeneraliToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.UtilityToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MagazzinoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VenditaAlBancoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UtilityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AGENTE = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Gold
        Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AziendaToolStripMenuItem, Me.MagazzinoToolStripMenuItem, Me.UtilityToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(908, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AziendaToolStripMenuItem
        '
        Me.AziendaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConfigurazioniToolStripMenuItem, Me.ToolStripMenuItem1, Me.UtilityToolStripMenuItem1})
        Me.AziendaToolStripMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.AziendaToolStripMenuItem.ForeColor = System.Drawing.Color.SteelBlue
        Me.AziendaToolStripMenuItem.Name = "AziendaToolStripMenuItem"
        Me.AziendaToolStripMenuItem.Size = New System.Drawing.Size(76, 20)
        Me.AziendaToolStripMenuItem.Text = "Azienda"
        Me.AziendaToolStripMenuItem.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'ConfigurazioniToolStripMenuItem
        '
        Me.ConfigurazioniToolStripMenuItem.BackColor = System.Drawing.Color.Gold
        Me.ConfigurazioniToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConfigurazioniGeneraliToolStripMenuItem})
        Me.ConfigurazioniToolStripMenuItem.ForeColor = System.Drawing.Color.SteelBlue
        Me.ConfigurazioniToolStripMenuItem.Name = "ConfigurazioniToolStripMenuItem"
        Me.ConfigurazioniToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.ConfigurazioniToolStripMenuItem.Text = "Configurazioni"
        '
        'ConfigurazioniGeneraliToolStripMenuItem
        '
        Me.ConfigurazioniGeneraliToolStripMenuItem.BackColor = System.Drawing.Color.Gold
        Me.ConfigurazioniGeneraliToolStripMenuItem.ForeColor = System.Drawing.Color.SteelBlue
        Me.ConfigurazioniGeneraliToolStripMenuItem.Name = "ConfigurazioniGeneraliToolStripMenuItem"
        Me.ConfigurazioniGeneraliToolStripMenuItem.Size = New System.Drawing.Size(237, 22)
        Me.ConfigurazioniGeneraliToolStripMenuItem.Text = "Configurazioni Generali"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.BackColor = System.Drawing.Color.Gold
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem3})
        Me.ToolStripMenuItem1.ForeColor = System.Drawing.Color.SteelBlue
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(192, 22)
        Me.ToolStripMenuItem1.Text = "Sincronizzazione"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.BackColor = System.Drawing.Color.Gold
        Me.ToolStripMenuItem2.ForeColor = System.Drawing.Color.SteelBlue
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(229, 22)
        Me.ToolStripMenuItem2.Text = "Ricevi Aggiornamento"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.BackColor = System.Drawing.Color.Gold
        Me.ToolStripMenuItem3.ForeColor = System.Drawing.Color.SteelBlue
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(229, 22)
        Me.ToolStripMenuItem3.Text = "Invia Ordini"
        '
        'UtilityToolStripMenuItem1
        '
        Me.UtilityToolStripMenuItem1.BackColor = System.Drawing.Color.Gold
        Me.UtilityToolStripMenuItem1.ForeColor = System.Drawing.Color.SteelBlue
        Me.UtilityToolStripMenuItem1.Name = "UtilityToolStripMenuItem1"
        Me.UtilityToolStripMenuItem1.Size = New System.Drawing.Size(192, 22)
        Me.UtilityToolStripMenuItem1.Text = "Fine Lavoro"
        '
        'MagazzinoToolStripMenuItem
        '
        Me.MagazzinoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VenditaAlBancoToolStripMenuItem})
        Me.MagazzinoToolStripMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.MagazzinoToolStripMenuItem.ForeColor = System.Drawing.Color.SteelBlue
        Me.MagazzinoToolStripMenuItem.Name = "MagazzinoToolStripMenuItem"
        Me.MagazzinoToolStripMenuItem.Size = New System.Drawing.Size(73, 20)
        Me.MagazzinoToolStripMenuItem.Text = "Vendita"
        '
        'VenditaAlBancoToolStripMenuItem
        '
        Me.VenditaAlBancoToolStripMenuItem.BackColor = System.Drawing.Color.Gold
        Me.VenditaAlBancoToolStripMenuItem.ForeColor = System.Drawing.Color.SteelBlue
        Me.VenditaAlBancoToolStripMenuItem.Name = "VenditaAlBancoToolStripMenuItem"
        Me.VenditaAlBancoToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.VenditaAlBancoToolStripMenuItem.Text = "Raccolta Ordini"
        '
        'UtilityToolStripMenuItem
        '
        Me.UtilityToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem, Me.AGENTE})
        Me.UtilityToolStripMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.UtilityToolStripMenuItem.ForeColor = System.Drawing.Color.SteelBlue
        Me.UtilityToolStripMenuItem.Name = "UtilityToolStripMenuItem"
        Me.UtilityToolStripMenuItem.Size = New System.Drawing.Size(45, 20)
        Me.UtilityToolStripMenuItem.Text = "Info"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.BackColor = System.Drawing.Color.Gold
        Me.HelpToolStripMenuItem.ForeColor = System.Drawing.Color.SteelBlue
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AGENTE
        '
        Me.AGENTE.BackColor = System.Drawing.Color.Gold
        Me.AGENTE.Name = "AGENTE"
        Me.AGENTE.Size = New System.Drawing.Size(138, 22)
        Me.AGENTE.Text = "AGENTE"
        '
        'loader
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(908, 482)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.SteelBlue
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "loader"
        Me.Text = "Sell"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AziendaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfigurazioniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UtilityToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MagazzinoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VenditaAlBancoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UtilityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfigurazioniGeneraliToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AGENTE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
End Class
