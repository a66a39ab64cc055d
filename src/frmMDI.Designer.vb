<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMDI
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMDI))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.NuovoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ApriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ChiudiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.StampaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.SalvaConNomeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SalvaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.EsciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProgettoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DatiProgettoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DatiPrincipaliToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.SommarioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IndiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TrovaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator
        Me.DiagrammaDiFlussoDellaProceduToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.NuovoToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ApriToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.SalvaToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.StampaToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.DatiProgetto = New System.Windows.Forms.ToolStripButton
        Me.DatiPrincipali = New System.Windows.Forms.ToolStripButton
        Me.ChiudiFinestre = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ProgettoToolStripMenuItem, Me.ToolStripMenuItem5})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(757, 24)
        Me.MenuStrip1.TabIndex = 4
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NuovoToolStripMenuItem, Me.ApriToolStripMenuItem, Me.ChiudiToolStripMenuItem, Me.ToolStripMenuItem2, Me.StampaToolStripMenuItem, Me.ToolStripMenuItem3, Me.SalvaConNomeToolStripMenuItem, Me.SalvaToolStripMenuItem, Me.ToolStripMenuItem4, Me.EsciToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(37, 20)
        Me.ToolStripMenuItem1.Text = "&File"
        '
        'NuovoToolStripMenuItem
        '
        Me.NuovoToolStripMenuItem.Name = "NuovoToolStripMenuItem"
        Me.NuovoToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.NuovoToolStripMenuItem.Text = "&Nuovo"
        '
        'ApriToolStripMenuItem
        '
        Me.ApriToolStripMenuItem.Name = "ApriToolStripMenuItem"
        Me.ApriToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.ApriToolStripMenuItem.Text = "&Apri"
        '
        'ChiudiToolStripMenuItem
        '
        Me.ChiudiToolStripMenuItem.Name = "ChiudiToolStripMenuItem"
        Me.ChiudiToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.ChiudiToolStripMenuItem.Text = "&Chiudi"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(155, 6)
        '
        'StampaToolStripMenuItem
        '
        Me.StampaToolStripMenuItem.Name = "StampaToolStripMenuItem"
        Me.StampaToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.StampaToolStripMenuItem.Text = "S&tampa"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(155, 6)
        '
        'SalvaConNomeToolStripMenuItem
        '
        Me.SalvaConNomeToolStripMenuItem.Name = "SalvaConNomeToolStripMenuItem"
        Me.SalvaConNomeToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.SalvaConNomeToolStripMenuItem.Text = "Sal&va con nome"
        '
        'SalvaToolStripMenuItem
        '
        Me.SalvaToolStripMenuItem.Name = "SalvaToolStripMenuItem"
        Me.SalvaToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.SalvaToolStripMenuItem.Text = "&Salva"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(155, 6)
        '
        'EsciToolStripMenuItem
        '
        Me.EsciToolStripMenuItem.Name = "EsciToolStripMenuItem"
        Me.EsciToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.EsciToolStripMenuItem.Text = "&Esci"
        '
        'ProgettoToolStripMenuItem
        '
        Me.ProgettoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DatiProgettoToolStripMenuItem, Me.DatiPrincipaliToolStripMenuItem})
        Me.ProgettoToolStripMenuItem.Name = "ProgettoToolStripMenuItem"
        Me.ProgettoToolStripMenuItem.Size = New System.Drawing.Size(65, 20)
        Me.ProgettoToolStripMenuItem.Text = "&Progetto"
        '
        'DatiProgettoToolStripMenuItem
        '
        Me.DatiProgettoToolStripMenuItem.Name = "DatiProgettoToolStripMenuItem"
        Me.DatiProgettoToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.DatiProgettoToolStripMenuItem.Text = "Dati progetto"
        '
        'DatiPrincipaliToolStripMenuItem
        '
        Me.DatiPrincipaliToolStripMenuItem.Name = "DatiPrincipaliToolStripMenuItem"
        Me.DatiPrincipaliToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.DatiPrincipaliToolStripMenuItem.Text = "Dati principali"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SommarioToolStripMenuItem, Me.IndiceToolStripMenuItem, Me.TrovaToolStripMenuItem, Me.ToolStripMenuItem6, Me.DiagrammaDiFlussoDellaProceduToolStripMenuItem, Me.ToolStripMenuItem7})
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(230, 20)
        Me.ToolStripMenuItem5.Text = "&? Procedure, Manuale, Validazione e test"
        '
        'SommarioToolStripMenuItem
        '
        Me.SommarioToolStripMenuItem.Name = "SommarioToolStripMenuItem"
        Me.SommarioToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.SommarioToolStripMenuItem.Text = "&1. Ipotesi e procedure di calcolo"
        '
        'IndiceToolStripMenuItem
        '
        Me.IndiceToolStripMenuItem.Name = "IndiceToolStripMenuItem"
        Me.IndiceToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.IndiceToolStripMenuItem.Text = "&2. Manuale operativo"
        '
        'TrovaToolStripMenuItem
        '
        Me.TrovaToolStripMenuItem.Name = "TrovaToolStripMenuItem"
        Me.TrovaToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.TrovaToolStripMenuItem.Text = "&3. Validazione e test di esempio"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(265, 6)
        '
        'DiagrammaDiFlussoDellaProceduToolStripMenuItem
        '
        Me.DiagrammaDiFlussoDellaProceduToolStripMenuItem.Name = "DiagrammaDiFlussoDellaProceduToolStripMenuItem"
        Me.DiagrammaDiFlussoDellaProceduToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.DiagrammaDiFlussoDellaProceduToolStripMenuItem.Text = "&Diagramma di flusso della procedura"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(265, 6)
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.DefaultExt = "pef"
        Me.OpenFileDialog.Filter = "File di progetto: *.pef|*.pef"
        Me.OpenFileDialog.Title = "Apri un file di progetto"
        '
        'SaveFileDialog
        '
        Me.SaveFileDialog.DefaultExt = "pef"
        Me.SaveFileDialog.Filter = "File di progetto: *.pef|*.pef"
        Me.SaveFileDialog.Title = "Salva il file di progetto"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NuovoToolStripButton, Me.ApriToolStripButton, Me.SalvaToolStripButton, Me.StampaToolStripButton, Me.toolStripSeparator, Me.DatiProgetto, Me.DatiPrincipali, Me.ChiudiFinestre, Me.ToolStripSeparator5})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(757, 25)
        Me.ToolStrip1.TabIndex = 6
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'NuovoToolStripButton
        '
        Me.NuovoToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NuovoToolStripButton.Image = CType(resources.GetObject("NuovoToolStripButton.Image"), System.Drawing.Image)
        Me.NuovoToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NuovoToolStripButton.Name = "NuovoToolStripButton"
        Me.NuovoToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.NuovoToolStripButton.Text = "&Nuovo"
        '
        'ApriToolStripButton
        '
        Me.ApriToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ApriToolStripButton.Image = CType(resources.GetObject("ApriToolStripButton.Image"), System.Drawing.Image)
        Me.ApriToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ApriToolStripButton.Name = "ApriToolStripButton"
        Me.ApriToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ApriToolStripButton.Text = "&Apri"
        '
        'SalvaToolStripButton
        '
        Me.SalvaToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SalvaToolStripButton.Image = CType(resources.GetObject("SalvaToolStripButton.Image"), System.Drawing.Image)
        Me.SalvaToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SalvaToolStripButton.Name = "SalvaToolStripButton"
        Me.SalvaToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.SalvaToolStripButton.Text = "&Salva"
        '
        'StampaToolStripButton
        '
        Me.StampaToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.StampaToolStripButton.Image = CType(resources.GetObject("StampaToolStripButton.Image"), System.Drawing.Image)
        Me.StampaToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.StampaToolStripButton.Name = "StampaToolStripButton"
        Me.StampaToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.StampaToolStripButton.Text = "&Stampa"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'DatiProgetto
        '
        Me.DatiProgetto.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DatiProgetto.Image = My.Resources.Resources.NOTE14
        Me.DatiProgetto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DatiProgetto.Name = "DatiProgetto"
        Me.DatiProgetto.Size = New System.Drawing.Size(23, 22)
        Me.DatiProgetto.Text = "datiProgetto"
        Me.DatiProgetto.ToolTipText = "Dati  generali di progetto"
        '
        'DatiPrincipali
        '
        Me.DatiPrincipali.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DatiPrincipali.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DatiPrincipali.Image = My.Resources.Resources.VAIVERDE
        Me.DatiPrincipali.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DatiPrincipali.Name = "DatiPrincipali"
        Me.DatiPrincipali.Size = New System.Drawing.Size(23, 22)
        Me.DatiPrincipali.Text = "DatiPrincipali"
        Me.DatiPrincipali.ToolTipText = "Input Dati e Calcolo Resistenza e Stabilità"
        '
        'ChiudiFinestre
        '
        Me.ChiudiFinestre.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ChiudiFinestre.Image = My.Resources.Resources.chiudi
        Me.ChiudiFinestre.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ChiudiFinestre.Name = "ChiudiFinestre"
        Me.ChiudiFinestre.Size = New System.Drawing.Size(23, 22)
        Me.ChiudiFinestre.Text = "ChiudiFinestre"
        Me.ChiudiFinestre.ToolTipText = "Chiudi Finestre"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'frmMDI
        '
        Me.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(757, 490)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Location = New System.Drawing.Point(27, 97)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMDI"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = " PEFS VERS. 3.0/2019 Beta PENDII E FRONTI DI SCAVO IN ZONA SISMICA"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NuovoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ApriToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChiudiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StampaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SalvaConNomeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalvaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EsciToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgettoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DatiProgettoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DatiPrincipaliToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SommarioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndiceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrovaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DiagrammaDiFlussoDellaProceduToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DatiProgetto As System.Windows.Forms.ToolStripButton
    Friend WithEvents DatiPrincipali As System.Windows.Forms.ToolStripButton
    Friend WithEvents ChiudiFinestre As System.Windows.Forms.ToolStripButton
    Friend WithEvents NuovoToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ApriToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SalvaToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents StampaToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
#End Region
End Class
