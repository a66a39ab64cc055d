<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDatiPrincipali
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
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
	Public WithEvents lblDescrizione As System.Windows.Forms.Label
	Public WithEvents txtDescrizione As System.Windows.Forms.TextBox
	Public WithEvents lblZonaSismica As System.Windows.Forms.Label
	Public WithEvents txtZonaSismica As System.Windows.Forms.TextBox
	Public WithEvents cmdCercaComune As System.Windows.Forms.Button
	Public WithEvents lblCategoria As System.Windows.Forms.Label
	Public WithEvents cboCategoria As System.Windows.Forms.ComboBox
	Public WithEvents cmdHelpCategoria As System.Windows.Forms.Button
	Public WithEvents lblAg As System.Windows.Forms.Label
	Public WithEvents txtAg As System.Windows.Forms.TextBox
	Public WithEvents lblUnitaAg As System.Windows.Forms.Label
	Public WithEvents cmdHelpAg As System.Windows.Forms.Button
	Public WithEvents lblFo As System.Windows.Forms.Label
	Public WithEvents txtFo As System.Windows.Forms.TextBox
	Public WithEvents cmdHelpFo As System.Windows.Forms.Button
	Public WithEvents lblS As System.Windows.Forms.Label
	Public WithEvents txtS As System.Windows.Forms.TextBox
	Public WithEvents cmdHelpSs As System.Windows.Forms.Button
	Public WithEvents lblSt As System.Windows.Forms.Label
	Public WithEvents txtSt As System.Windows.Forms.TextBox
	Public WithEvents lblCc As System.Windows.Forms.Label
	Public WithEvents txtCc As System.Windows.Forms.TextBox
	Public WithEvents cmdHelpBetas As System.Windows.Forms.Button
	Public WithEvents lblGamm As System.Windows.Forms.Label
	Public WithEvents txtGamm As System.Windows.Forms.TextBox
	Public WithEvents lblGammr As System.Windows.Forms.Label
	Public WithEvents txtGammr As System.Windows.Forms.TextBox
	Public WithEvents lblMetodo As System.Windows.Forms.Label
	Public WithEvents cboMetodo As System.Windows.Forms.ComboBox
	Public WithEvents lblSuperficie As System.Windows.Forms.Label
	Public WithEvents optCircolare As System.Windows.Forms.RadioButton
	Public WithEvents optQualsiasi As System.Windows.Forms.RadioButton
	Public WithEvents cmdChiudi As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.lblDescrizione = New System.Windows.Forms.Label()
		Me.txtDescrizione = New System.Windows.Forms.TextBox()
		Me.lblZonaSismica = New System.Windows.Forms.Label()
		Me.txtZonaSismica = New System.Windows.Forms.TextBox()
		Me.cmdCercaComune = New System.Windows.Forms.Button()
		Me.lblCategoria = New System.Windows.Forms.Label()
		Me.cboCategoria = New System.Windows.Forms.ComboBox()
		Me.cmdHelpCategoria = New System.Windows.Forms.Button()
		Me.lblAg = New System.Windows.Forms.Label()
		Me.txtAg = New System.Windows.Forms.TextBox()
		Me.lblUnitaAg = New System.Windows.Forms.Label()
		Me.cmdHelpAg = New System.Windows.Forms.Button()
		Me.lblFo = New System.Windows.Forms.Label()
		Me.txtFo = New System.Windows.Forms.TextBox()
		Me.cmdHelpFo = New System.Windows.Forms.Button()
		Me.lblS = New System.Windows.Forms.Label()
		Me.txtS = New System.Windows.Forms.TextBox()
		Me.cmdHelpSs = New System.Windows.Forms.Button()
		Me.lblSt = New System.Windows.Forms.Label()
		Me.txtSt = New System.Windows.Forms.TextBox()
		Me.lblCc = New System.Windows.Forms.Label()
		Me.txtCc = New System.Windows.Forms.TextBox()
		Me.cmdHelpBetas = New System.Windows.Forms.Button()
		Me.lblGamm = New System.Windows.Forms.Label()
		Me.txtGamm = New System.Windows.Forms.TextBox()
		Me.lblGammr = New System.Windows.Forms.Label()
		Me.txtGammr = New System.Windows.Forms.TextBox()
		Me.lblMetodo = New System.Windows.Forms.Label()
		Me.cboMetodo = New System.Windows.Forms.ComboBox()
		Me.lblSuperficie = New System.Windows.Forms.Label()
		Me.optCircolare = New System.Windows.Forms.RadioButton()
		Me.optQualsiasi = New System.Windows.Forms.RadioButton()
		Me.cmdChiudi = New System.Windows.Forms.Button()
		Me.cmdOK = New System.Windows.Forms.Button()
		Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
		CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'lblDescrizione
		'
		Me.lblDescrizione.Location = New System.Drawing.Point(12, 15)
		Me.lblDescrizione.Name = "lblDescrizione"
		Me.lblDescrizione.Size = New System.Drawing.Size(250, 20)
		Me.lblDescrizione.Text = "RIFERIMENTI"
		'
		'txtDescrizione
		'
		Me.txtDescrizione.Location = New System.Drawing.Point(270, 12)
		Me.txtDescrizione.Name = "txtDescrizione"
		Me.txtDescrizione.Size = New System.Drawing.Size(330, 20)
		Me.txtDescrizione.TabIndex = 0
		'
		'lblZonaSismica
		'
		Me.lblZonaSismica.Location = New System.Drawing.Point(12, 41)
		Me.lblZonaSismica.Name = "lblZonaSismica"
		Me.lblZonaSismica.Size = New System.Drawing.Size(250, 20)
		Me.lblZonaSismica.Text = "Zona sismica"
		'
		'txtZonaSismica
		'
		Me.txtZonaSismica.Location = New System.Drawing.Point(270, 38)
		Me.txtZonaSismica.Name = "txtZonaSismica"
		Me.txtZonaSismica.Size = New System.Drawing.Size(100, 20)
		Me.txtZonaSismica.TabIndex = 1
		'
		'cmdCercaComune
		'
		Me.cmdCercaComune.Location = New System.Drawing.Point(400, 37)
		Me.cmdCercaComune.Name = "cmdCercaComune"
		Me.cmdCercaComune.Size = New System.Drawing.Size(100, 22)
		Me.cmdCercaComune.TabIndex = 2
		Me.cmdCercaComune.Text = "Cerca comune"
		Me.cmdCercaComune.UseVisualStyleBackColor = True
		'
		'lblCategoria
		'
		Me.lblCategoria.Location = New System.Drawing.Point(12, 67)
		Me.lblCategoria.Name = "lblCategoria"
		Me.lblCategoria.Size = New System.Drawing.Size(250, 20)
		Me.lblCategoria.Text = "Categoria del suolo (A - E)"
		'
		'cboCategoria
		'
		Me.cboCategoria.Location = New System.Drawing.Point(270, 64)
		Me.cboCategoria.Name = "cboCategoria"
		Me.cboCategoria.Size = New System.Drawing.Size(100, 20)
		Me.cboCategoria.TabIndex = 3
		Me.cboCategoria.Items.AddRange(New Object() {"A", "B", "C", "D", "E"})
		'
		'cmdHelpCategoria
		'
		Me.cmdHelpCategoria.Location = New System.Drawing.Point(400, 63)
		Me.cmdHelpCategoria.Name = "cmdHelpCategoria"
		Me.cmdHelpCategoria.Size = New System.Drawing.Size(24, 22)
		Me.cmdHelpCategoria.TabIndex = 4
		Me.cmdHelpCategoria.Text = "?"
		Me.cmdHelpCategoria.UseVisualStyleBackColor = True
		'
		'lblAg
		'
		Me.lblAg.Location = New System.Drawing.Point(12, 93)
		Me.lblAg.Name = "lblAg"
		Me.lblAg.Size = New System.Drawing.Size(250, 20)
		Me.lblAg.Text = "ag, accelerazione orizzontale massima"
		'
		'txtAg
		'
		Me.txtAg.Location = New System.Drawing.Point(270, 90)
		Me.txtAg.Name = "txtAg"
		Me.txtAg.Size = New System.Drawing.Size(100, 20)
		Me.txtAg.TabIndex = 5
		'
		'lblUnitaAg
		'
		Me.lblUnitaAg.Location = New System.Drawing.Point(375, 93)
		Me.lblUnitaAg.Name = "lblUnitaAg"
		Me.lblUnitaAg.Size = New System.Drawing.Size(20, 20)
		Me.lblUnitaAg.Text = "g"
		'
		'cmdHelpAg
		'
		Me.cmdHelpAg.Location = New System.Drawing.Point(400, 89)
		Me.cmdHelpAg.Name = "cmdHelpAg"
		Me.cmdHelpAg.Size = New System.Drawing.Size(24, 22)
		Me.cmdHelpAg.TabIndex = 6
		Me.cmdHelpAg.Text = "?"
		Me.cmdHelpAg.UseVisualStyleBackColor = True
		'
		'lblFo
		'
		Me.lblFo.Location = New System.Drawing.Point(12, 119)
		Me.lblFo.Name = "lblFo"
		Me.lblFo.Size = New System.Drawing.Size(250, 20)
		Me.lblFo.Text = "Fo, fattore di amplificazione massima"
		'
		'txtFo
		'
		Me.txtFo.Location = New System.Drawing.Point(270, 116)
		Me.txtFo.Name = "txtFo"
		Me.txtFo.Size = New System.Drawing.Size(100, 20)
		Me.txtFo.TabIndex = 7
		'
		'cmdHelpFo
		'
		Me.cmdHelpFo.Location = New System.Drawing.Point(400, 115)
		Me.cmdHelpFo.Name = "cmdHelpFo"
		Me.cmdHelpFo.Size = New System.Drawing.Size(24, 22)
		Me.cmdHelpFo.TabIndex = 8
		Me.cmdHelpFo.Text = "?"
		Me.cmdHelpFo.UseVisualStyleBackColor = True
		'
		'lblS
		'
		Me.lblS.Location = New System.Drawing.Point(12, 145)
		Me.lblS.Name = "lblS"
		Me.lblS.Size = New System.Drawing.Size(250, 20)
		Me.lblS.Text = "Ss, fattore di amplificazione stratigrafica"
		'
		'txtS
		'
		Me.txtS.Location = New System.Drawing.Point(270, 142)
		Me.txtS.Name = "txtS"
		Me.txtS.Size = New System.Drawing.Size(100, 20)
		Me.txtS.TabIndex = 9
		'
		'cmdHelpSs
		'
		Me.cmdHelpSs.Location = New System.Drawing.Point(400, 141)
		Me.cmdHelpSs.Name = "cmdHelpSs"
		Me.cmdHelpSs.Size = New System.Drawing.Size(24, 22)
		Me.cmdHelpSs.TabIndex = 10
		Me.cmdHelpSs.Text = "?"
		Me.cmdHelpSs.UseVisualStyleBackColor = True
		'
		'lblSt
		'
		Me.lblSt.Location = New System.Drawing.Point(12, 171)
		Me.lblSt.Name = "lblSt"
		Me.lblSt.Size = New System.Drawing.Size(250, 20)
		Me.lblSt.Text = "St, fattore di amplificazione topografica"
		'
		'txtSt
		'
		Me.txtSt.Location = New System.Drawing.Point(270, 168)
		Me.txtSt.Name = "txtSt"
		Me.txtSt.Size = New System.Drawing.Size(100, 20)
		Me.txtSt.TabIndex = 11
		'
		'lblCc
		'
		Me.lblCc.Location = New System.Drawing.Point(12, 197)
		Me.lblCc.Name = "lblCc"
		Me.lblCc.Size = New System.Drawing.Size(250, 20)
		Me.lblCc.Text = "ßs, coefficiente di riduzione sismica"
		'
		'txtCc
		'
		Me.txtCc.Location = New System.Drawing.Point(270, 194)
		Me.txtCc.Name = "txtCc"
		Me.txtCc.Size = New System.Drawing.Size(100, 20)
		Me.txtCc.TabIndex = 12
		'
		'cmdHelpBetas
		'
		Me.cmdHelpBetas.Location = New System.Drawing.Point(400, 193)
		Me.cmdHelpBetas.Name = "cmdHelpBetas"
		Me.cmdHelpBetas.Size = New System.Drawing.Size(24, 22)
		Me.cmdHelpBetas.TabIndex = 13
		Me.cmdHelpBetas.Text = "?"
		Me.cmdHelpBetas.UseVisualStyleBackColor = True
		'
		'lblGamm
		'
		Me.lblGamm.Location = New System.Drawing.Point(12, 223)
		Me.lblGamm.Name = "lblGamm"
		Me.lblGamm.Size = New System.Drawing.Size(250, 20)
		Me.lblGamm.Text = "YM, coefficiente parziale geotecnico"
		'
		'txtGamm
		'
		Me.txtGamm.Location = New System.Drawing.Point(270, 220)
		Me.txtGamm.Name = "txtGamm"
		Me.txtGamm.Size = New System.Drawing.Size(100, 20)
		Me.txtGamm.TabIndex = 14
		'
		'lblGammr
		'
		Me.lblGammr.Location = New System.Drawing.Point(12, 249)
		Me.lblGammr.Name = "lblGammr"
		Me.lblGammr.Size = New System.Drawing.Size(250, 20)
		Me.lblGammr.Text = "YR, coefficiente parziale di resistenza"
		'
		'txtGammr
		'
		Me.txtGammr.Location = New System.Drawing.Point(270, 246)
		Me.txtGammr.Name = "txtGammr"
		Me.txtGammr.Size = New System.Drawing.Size(100, 20)
		Me.txtGammr.TabIndex = 15
		'
		'lblMetodo
		'
		Me.lblMetodo.Location = New System.Drawing.Point(12, 275)
		Me.lblMetodo.Name = "lblMetodo"
		Me.lblMetodo.Size = New System.Drawing.Size(250, 20)
		Me.lblMetodo.Text = "Metodo di calcolo"
		'
		'cboMetodo
		'
		Me.cboMetodo.Location = New System.Drawing.Point(270, 272)
		Me.cboMetodo.Name = "cboMetodo"
		Me.cboMetodo.Size = New System.Drawing.Size(330, 20)
		Me.cboMetodo.TabIndex = 16
		Me.cboMetodo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboMetodo.Items.AddRange(New Object() {"1 - Fellenius", "2 - Bishop", "3 - Janbu", "4 - Espinoza unificato"})
		'
		'lblSuperficie
		'
		Me.lblSuperficie.Location = New System.Drawing.Point(12, 301)
		Me.lblSuperficie.Name = "lblSuperficie"
		Me.lblSuperficie.Size = New System.Drawing.Size(250, 20)
		Me.lblSuperficie.Text = "Superficie di scorrimento"
		'
		'optCircolare
		'
		Me.optCircolare.Location = New System.Drawing.Point(270, 298)
		Me.optCircolare.Name = "optCircolare"
		Me.optCircolare.Size = New System.Drawing.Size(100, 22)
		Me.optCircolare.TabIndex = 17
		Me.optCircolare.Text = "circolare"
		'
		'optQualsiasi
		'
		Me.optQualsiasi.Location = New System.Drawing.Point(375, 298)
		Me.optQualsiasi.Name = "optQualsiasi"
		Me.optQualsiasi.Size = New System.Drawing.Size(100, 22)
		Me.optQualsiasi.TabIndex = 18
		Me.optQualsiasi.Text = "qualsiasi"
		'
		'cmdChiudi
		'
		Me.cmdChiudi.Location = New System.Drawing.Point(270, 334)
		Me.cmdChiudi.Name = "cmdChiudi"
		Me.cmdChiudi.Size = New System.Drawing.Size(120, 30)
		Me.cmdChiudi.TabIndex = 20
		Me.cmdChiudi.Text = "CHIUDI"
		Me.cmdChiudi.UseVisualStyleBackColor = True
		'
		'cmdOK
		'
		Me.cmdOK.Location = New System.Drawing.Point(400, 334)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.Size = New System.Drawing.Size(120, 30)
		Me.cmdOK.TabIndex = 19
		Me.cmdOK.Text = "OK"
		Me.cmdOK.UseVisualStyleBackColor = True
		'
		'ErrorProvider
		'
		Me.ErrorProvider.ContainerControl = Me
		'
		'frmDatiPrincipali
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(620, 376)
		Me.Controls.Add(Me.lblDescrizione)
		Me.Controls.Add(Me.txtDescrizione)
		Me.Controls.Add(Me.lblZonaSismica)
		Me.Controls.Add(Me.txtZonaSismica)
		Me.Controls.Add(Me.cmdCercaComune)
		Me.Controls.Add(Me.lblCategoria)
		Me.Controls.Add(Me.cboCategoria)
		Me.Controls.Add(Me.cmdHelpCategoria)
		Me.Controls.Add(Me.lblAg)
		Me.Controls.Add(Me.txtAg)
		Me.Controls.Add(Me.lblUnitaAg)
		Me.Controls.Add(Me.cmdHelpAg)
		Me.Controls.Add(Me.lblFo)
		Me.Controls.Add(Me.txtFo)
		Me.Controls.Add(Me.cmdHelpFo)
		Me.Controls.Add(Me.lblS)
		Me.Controls.Add(Me.txtS)
		Me.Controls.Add(Me.cmdHelpSs)
		Me.Controls.Add(Me.lblSt)
		Me.Controls.Add(Me.txtSt)
		Me.Controls.Add(Me.lblCc)
		Me.Controls.Add(Me.txtCc)
		Me.Controls.Add(Me.cmdHelpBetas)
		Me.Controls.Add(Me.lblGamm)
		Me.Controls.Add(Me.txtGamm)
		Me.Controls.Add(Me.lblGammr)
		Me.Controls.Add(Me.txtGammr)
		Me.Controls.Add(Me.lblMetodo)
		Me.Controls.Add(Me.cboMetodo)
		Me.Controls.Add(Me.lblSuperficie)
		Me.Controls.Add(Me.optCircolare)
		Me.Controls.Add(Me.optQualsiasi)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.cmdChiudi)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.MaximizeBox = False
		Me.Name = "frmDatiPrincipali"
		Me.Text = "Dati principali"
		CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region
End Class
