Partial Class frmRisultatiQualsiasi
    Inherits System.Windows.Forms.Form
#Region "Codice generato da progettazione Windows Form "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRisultatiQualsiasi))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdHelpCarico = New System.Windows.Forms.Button()
        Me.cmdHelpPonderali = New System.Windows.Forms.Button()
        Me.cmdVisualizzaRisultati = New System.Windows.Forms.Button()
        Me.cmdSalva = New System.Windows.Forms.Button()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.cmdCalcola = New System.Windows.Forms.Button()
        Me.optFalda = New System.Windows.Forms.RadioButton()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me._optStrato_6 = New System.Windows.Forms.RadioButton()
        Me._optStrato_5 = New System.Windows.Forms.RadioButton()
        Me._optStrato_4 = New System.Windows.Forms.RadioButton()
        Me._optStrato_3 = New System.Windows.Forms.RadioButton()
        Me._optStrato_2 = New System.Windows.Forms.RadioButton()
        Me._optStrato_1 = New System.Windows.Forms.RadioButton()
        Me.optSuperficie = New System.Windows.Forms.RadioButton()
        Me.optPendio = New System.Windows.Forms.RadioButton()
        Me.txtX = New System.Windows.Forms.TextBox()
        Me.txtZb = New System.Windows.Forms.TextBox()
        Me.txtCarico = New System.Windows.Forms.TextBox()
        Me.txtCoesione = New System.Windows.Forms.TextBox()
        Me.txtAngolo = New System.Windows.Forms.TextBox()
        Me.txtZu = New System.Windows.Forms.TextBox()
        Me.txtZa = New System.Windows.Forms.TextBox()
        Me.avanti = New System.Windows.Forms.Button()
        Me.indietro = New System.Windows.Forms.Button()
        Me.cmdChiudi = New System.Windows.Forms.Button()
        Me.Grafico = New System.Windows.Forms.PictureBox()
        Me._lblLegenda_1 = New System.Windows.Forms.Label()
        Me._lblLegenda_2 = New System.Windows.Forms.Label()
        Me._lblLegenda_3 = New System.Windows.Forms.Label()
        Me._lblLegenda_4 = New System.Windows.Forms.Label()
        Me.lblAvviso2 = New System.Windows.Forms.Label()
        Me.lbl14 = New System.Windows.Forms.Label()
        Me.lbl12 = New System.Windows.Forms.Label()
        Me.lbl13 = New System.Windows.Forms.Label()
        Me.lbl5 = New System.Windows.Forms.Label()
        Me.lbl7 = New System.Windows.Forms.Label()
        Me.lbl6 = New System.Windows.Forms.Label()
        Me.lblHw = New System.Windows.Forms.Label()
        Me.lbl10 = New System.Windows.Forms.Label()
        Me.lblU = New System.Windows.Forms.Label()
        Me.lbl9 = New System.Windows.Forms.Label()
        Me.lblH = New System.Windows.Forms.Label()
        Me.lbl8 = New System.Windows.Forms.Label()
        Me.lbl4 = New System.Windows.Forms.Label()
        Me.lbl15 = New System.Windows.Forms.Label()
        Me.lblDx = New System.Windows.Forms.Label()
        Me.lblConcio2 = New System.Windows.Forms.Label()
        Me.lblConcio1 = New System.Windows.Forms.Label()
        Me.lbl3 = New System.Windows.Forms.Label()
        Me.lblSezione = New System.Windows.Forms.Label()
        Me.lbl2 = New System.Windows.Forms.Label()
        Me.lblCoefficienteStabilità = New System.Windows.Forms.Label()
        Me.optStrato = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.Frame1.SuspendLayout()
        CType(Me.Grafico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStrato, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdHelpCarico
        '
        Me.cmdHelpCarico.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHelpCarico.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHelpCarico.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHelpCarico.Location = New System.Drawing.Point(252, 319)
        Me.cmdHelpCarico.Name = "cmdHelpCarico"
        Me.cmdHelpCarico.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHelpCarico.Size = New System.Drawing.Size(22, 22)
        Me.cmdHelpCarico.TabIndex = 13
        Me.cmdHelpCarico.Text = "?"
        Me.ToolTip1.SetToolTip(Me.cmdHelpCarico, "Informazioni sui sovraccarichi")
        Me.cmdHelpCarico.UseVisualStyleBackColor = False
        '
        'cmdHelpPonderali
        '
        Me.cmdHelpPonderali.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHelpPonderali.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHelpPonderali.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHelpPonderali.Location = New System.Drawing.Point(229, 264)
        Me.cmdHelpPonderali.Name = "cmdHelpPonderali"
        Me.cmdHelpPonderali.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHelpPonderali.Size = New System.Drawing.Size(45, 39)
        Me.cmdHelpPonderali.TabIndex = 12
        Me.cmdHelpPonderali.Text = "?"
        Me.ToolTip1.SetToolTip(Me.cmdHelpPonderali, "Dati indicativi sul peso specifico")
        Me.cmdHelpPonderali.UseVisualStyleBackColor = False
        '
        'cmdVisualizzaRisultati
        '
        Me.cmdVisualizzaRisultati.BackColor = System.Drawing.SystemColors.Control
        Me.cmdVisualizzaRisultati.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdVisualizzaRisultati.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdVisualizzaRisultati.Location = New System.Drawing.Point(146, 50)
        Me.cmdVisualizzaRisultati.Name = "cmdVisualizzaRisultati"
        Me.cmdVisualizzaRisultati.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdVisualizzaRisultati.Size = New System.Drawing.Size(130, 25)
        Me.cmdVisualizzaRisultati.TabIndex = 1
        Me.cmdVisualizzaRisultati.Text = "Visualizza risultati"
        Me.ToolTip1.SetToolTip(Me.cmdVisualizzaRisultati, "Visualizza i risultati di calcolo")
        Me.cmdVisualizzaRisultati.UseVisualStyleBackColor = False
        '
        'cmdSalva
        '
        Me.cmdSalva.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSalva.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSalva.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSalva.Location = New System.Drawing.Point(146, 81)
        Me.cmdSalva.Name = "cmdSalva"
        Me.cmdSalva.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSalva.Size = New System.Drawing.Size(130, 25)
        Me.cmdSalva.TabIndex = 2
        Me.cmdSalva.Text = "Salva risultati.*rtf"
        Me.ToolTip1.SetToolTip(Me.cmdSalva, "Salva i risultati di calcolo su disco")
        Me.cmdSalva.UseVisualStyleBackColor = False
        '
        'lbl1
        '
        Me.lbl1.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.lbl1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl1.Location = New System.Drawing.Point(6, 162)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl1.Size = New System.Drawing.Size(220, 32)
        Me.lbl1.TabIndex = 30
        Me.lbl1.Text = "COEFF. PARZ. SICUREZZA ALLA RESISTENZA (Stabilità): YR = Rd/Ed"
        Me.lbl1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdCalcola
        '
        Me.cmdCalcola.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCalcola.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCalcola.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCalcola.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCalcola.Location = New System.Drawing.Point(147, 113)
        Me.cmdCalcola.Name = "cmdCalcola"
        Me.cmdCalcola.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCalcola.Size = New System.Drawing.Size(130, 25)
        Me.cmdCalcola.TabIndex = 3
        Me.cmdCalcola.Text = "CALCOLA"
        Me.cmdCalcola.UseVisualStyleBackColor = False
        '
        'optFalda
        '
        Me.optFalda.BackColor = System.Drawing.SystemColors.Control
        Me.optFalda.Cursor = System.Windows.Forms.Cursors.Default
        Me.optFalda.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFalda.ForeColor = System.Drawing.Color.Blue
        Me.optFalda.Location = New System.Drawing.Point(12, 62)
        Me.optFalda.Name = "optFalda"
        Me.optFalda.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optFalda.Size = New System.Drawing.Size(133, 19)
        Me.optFalda.TabIndex = 16
        Me.optFalda.TabStop = True
        Me.optFalda.Text = "Falda d'acqua"
        Me.optFalda.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me._optStrato_6)
        Me.Frame1.Controls.Add(Me._optStrato_5)
        Me.Frame1.Controls.Add(Me._optStrato_4)
        Me.Frame1.Controls.Add(Me._optStrato_3)
        Me.Frame1.Controls.Add(Me._optStrato_2)
        Me.Frame1.Controls.Add(Me._optStrato_1)
        Me.Frame1.Controls.Add(Me.optFalda)
        Me.Frame1.Controls.Add(Me.optSuperficie)
        Me.Frame1.Controls.Add(Me.optPendio)
        Me.Frame1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(120, 354)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(154, 154)
        Me.Frame1.TabIndex = 54
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Disegna"
        '
        '_optStrato_6
        '
        Me._optStrato_6.BackColor = System.Drawing.SystemColors.Control
        Me._optStrato_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._optStrato_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optStrato_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optStrato.SetIndex(Me._optStrato_6, CType(6, Short))
        Me._optStrato_6.Location = New System.Drawing.Point(80, 128)
        Me._optStrato_6.Name = "_optStrato_6"
        Me._optStrato_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optStrato_6.Size = New System.Drawing.Size(65, 19)
        Me._optStrato_6.TabIndex = 22
        Me._optStrato_6.TabStop = True
        Me._optStrato_6.Text = "Strato 6"
        Me._optStrato_6.UseVisualStyleBackColor = False
        '
        '_optStrato_5
        '
        Me._optStrato_5.BackColor = System.Drawing.SystemColors.Control
        Me._optStrato_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._optStrato_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optStrato_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optStrato.SetIndex(Me._optStrato_5, CType(5, Short))
        Me._optStrato_5.Location = New System.Drawing.Point(80, 108)
        Me._optStrato_5.Name = "_optStrato_5"
        Me._optStrato_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optStrato_5.Size = New System.Drawing.Size(65, 19)
        Me._optStrato_5.TabIndex = 21
        Me._optStrato_5.TabStop = True
        Me._optStrato_5.Text = "Strato 5"
        Me._optStrato_5.UseVisualStyleBackColor = False
        '
        '_optStrato_4
        '
        Me._optStrato_4.BackColor = System.Drawing.SystemColors.Control
        Me._optStrato_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._optStrato_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optStrato_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optStrato.SetIndex(Me._optStrato_4, CType(4, Short))
        Me._optStrato_4.Location = New System.Drawing.Point(80, 88)
        Me._optStrato_4.Name = "_optStrato_4"
        Me._optStrato_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optStrato_4.Size = New System.Drawing.Size(65, 19)
        Me._optStrato_4.TabIndex = 20
        Me._optStrato_4.TabStop = True
        Me._optStrato_4.Text = "Strato 4"
        Me._optStrato_4.UseVisualStyleBackColor = False
        '
        '_optStrato_3
        '
        Me._optStrato_3.BackColor = System.Drawing.SystemColors.Control
        Me._optStrato_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._optStrato_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optStrato_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optStrato.SetIndex(Me._optStrato_3, CType(3, Short))
        Me._optStrato_3.Location = New System.Drawing.Point(12, 128)
        Me._optStrato_3.Name = "_optStrato_3"
        Me._optStrato_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optStrato_3.Size = New System.Drawing.Size(65, 19)
        Me._optStrato_3.TabIndex = 19
        Me._optStrato_3.TabStop = True
        Me._optStrato_3.Text = "Strato 3"
        Me._optStrato_3.UseVisualStyleBackColor = False
        '
        '_optStrato_2
        '
        Me._optStrato_2.BackColor = System.Drawing.SystemColors.Control
        Me._optStrato_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optStrato_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optStrato_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optStrato.SetIndex(Me._optStrato_2, CType(2, Short))
        Me._optStrato_2.Location = New System.Drawing.Point(12, 108)
        Me._optStrato_2.Name = "_optStrato_2"
        Me._optStrato_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optStrato_2.Size = New System.Drawing.Size(65, 19)
        Me._optStrato_2.TabIndex = 18
        Me._optStrato_2.TabStop = True
        Me._optStrato_2.Text = "Strato 2"
        Me._optStrato_2.UseVisualStyleBackColor = False
        '
        '_optStrato_1
        '
        Me._optStrato_1.BackColor = System.Drawing.SystemColors.Control
        Me._optStrato_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optStrato_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optStrato_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optStrato.SetIndex(Me._optStrato_1, CType(1, Short))
        Me._optStrato_1.Location = New System.Drawing.Point(12, 88)
        Me._optStrato_1.Name = "_optStrato_1"
        Me._optStrato_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optStrato_1.Size = New System.Drawing.Size(65, 19)
        Me._optStrato_1.TabIndex = 17
        Me._optStrato_1.TabStop = True
        Me._optStrato_1.Text = "Strato 1"
        Me._optStrato_1.UseVisualStyleBackColor = False
        '
        'optSuperficie
        '
        Me.optSuperficie.BackColor = System.Drawing.SystemColors.Control
        Me.optSuperficie.Cursor = System.Windows.Forms.Cursors.Default
        Me.optSuperficie.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSuperficie.ForeColor = System.Drawing.Color.Red
        Me.optSuperficie.Location = New System.Drawing.Point(12, 39)
        Me.optSuperficie.Name = "optSuperficie"
        Me.optSuperficie.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optSuperficie.Size = New System.Drawing.Size(139, 19)
        Me.optSuperficie.TabIndex = 15
        Me.optSuperficie.TabStop = True
        Me.optSuperficie.Text = "Sup. di scorrimento"
        Me.optSuperficie.UseVisualStyleBackColor = False
        '
        'optPendio
        '
        Me.optPendio.BackColor = System.Drawing.SystemColors.Control
        Me.optPendio.Cursor = System.Windows.Forms.Cursors.Default
        Me.optPendio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPendio.ForeColor = System.Drawing.Color.Green
        Me.optPendio.Location = New System.Drawing.Point(12, 18)
        Me.optPendio.Name = "optPendio"
        Me.optPendio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optPendio.Size = New System.Drawing.Size(136, 19)
        Me.optPendio.TabIndex = 14
        Me.optPendio.TabStop = True
        Me.optPendio.Text = "Profilo del pendio"
        Me.optPendio.UseVisualStyleBackColor = False
        '
        'txtX
        '
        Me.txtX.AcceptsReturn = True
        Me.txtX.BackColor = System.Drawing.SystemColors.Window
        Me.txtX.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtX.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtX.Location = New System.Drawing.Point(64, 234)
        Me.txtX.MaxLength = 0
        Me.txtX.Name = "txtX"
        Me.txtX.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtX.Size = New System.Drawing.Size(50, 20)
        Me.txtX.TabIndex = 4
        Me.txtX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZb
        '
        Me.txtZb.AcceptsReturn = True
        Me.txtZb.BackColor = System.Drawing.SystemColors.Window
        Me.txtZb.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtZb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtZb.Location = New System.Drawing.Point(64, 282)
        Me.txtZb.MaxLength = 0
        Me.txtZb.Name = "txtZb"
        Me.txtZb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtZb.Size = New System.Drawing.Size(50, 20)
        Me.txtZb.TabIndex = 6
        Me.txtZb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCarico
        '
        Me.txtCarico.AcceptsReturn = True
        Me.txtCarico.BackColor = System.Drawing.SystemColors.Window
        Me.txtCarico.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCarico.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCarico.Location = New System.Drawing.Point(196, 320)
        Me.txtCarico.MaxLength = 0
        Me.txtCarico.Name = "txtCarico"
        Me.txtCarico.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCarico.Size = New System.Drawing.Size(50, 20)
        Me.txtCarico.TabIndex = 11
        Me.txtCarico.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCoesione
        '
        Me.txtCoesione.AcceptsReturn = True
        Me.txtCoesione.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.txtCoesione.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCoesione.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCoesione.Location = New System.Drawing.Point(177, 283)
        Me.txtCoesione.MaxLength = 0
        Me.txtCoesione.Name = "txtCoesione"
        Me.txtCoesione.ReadOnly = True
        Me.txtCoesione.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCoesione.Size = New System.Drawing.Size(49, 20)
        Me.txtCoesione.TabIndex = 10
        Me.txtCoesione.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAngolo
        '
        Me.txtAngolo.AcceptsReturn = True
        Me.txtAngolo.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.txtAngolo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAngolo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAngolo.Location = New System.Drawing.Point(177, 265)
        Me.txtAngolo.MaxLength = 0
        Me.txtAngolo.Name = "txtAngolo"
        Me.txtAngolo.ReadOnly = True
        Me.txtAngolo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAngolo.Size = New System.Drawing.Size(49, 20)
        Me.txtAngolo.TabIndex = 9
        Me.txtAngolo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZu
        '
        Me.txtZu.AcceptsReturn = True
        Me.txtZu.BackColor = System.Drawing.SystemColors.Window
        Me.txtZu.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtZu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtZu.Location = New System.Drawing.Point(64, 300)
        Me.txtZu.MaxLength = 0
        Me.txtZu.Name = "txtZu"
        Me.txtZu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtZu.Size = New System.Drawing.Size(50, 20)
        Me.txtZu.TabIndex = 7
        Me.txtZu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZa
        '
        Me.txtZa.AcceptsReturn = True
        Me.txtZa.BackColor = System.Drawing.SystemColors.Window
        Me.txtZa.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtZa.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtZa.Location = New System.Drawing.Point(64, 264)
        Me.txtZa.MaxLength = 0
        Me.txtZa.Name = "txtZa"
        Me.txtZa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtZa.Size = New System.Drawing.Size(50, 20)
        Me.txtZa.TabIndex = 5
        Me.txtZa.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'avanti
        '
        Me.avanti.BackColor = System.Drawing.SystemColors.Control
        Me.avanti.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.avanti.ForeColor = System.Drawing.SystemColors.ControlText
        Me.avanti.Location = New System.Drawing.Point(62, 410)
        Me.avanti.Name = "avanti"
        Me.avanti.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.avanti.Size = New System.Drawing.Size(50, 26)
        Me.avanti.TabIndex = 24
        Me.avanti.Text = ">"
        Me.avanti.UseVisualStyleBackColor = False
        '
        'indietro
        '
        Me.indietro.BackColor = System.Drawing.SystemColors.Control
        Me.indietro.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.indietro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.indietro.Location = New System.Drawing.Point(6, 410)
        Me.indietro.Name = "indietro"
        Me.indietro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.indietro.Size = New System.Drawing.Size(50, 26)
        Me.indietro.TabIndex = 23
        Me.indietro.Text = "<"
        Me.indietro.UseVisualStyleBackColor = False
        '
        'cmdChiudi
        '
        Me.cmdChiudi.BackColor = System.Drawing.SystemColors.Control
        Me.cmdChiudi.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdChiudi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChiudi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdChiudi.Location = New System.Drawing.Point(6, 447)
        Me.cmdChiudi.Name = "cmdChiudi"
        Me.cmdChiudi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdChiudi.Size = New System.Drawing.Size(106, 25)
        Me.cmdChiudi.TabIndex = 0
        Me.cmdChiudi.Text = "ESCI"
        Me.cmdChiudi.UseVisualStyleBackColor = False
        '
        'Grafico
        '
        Me.Grafico.BackColor = System.Drawing.Color.White
        Me.Grafico.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Grafico.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grafico.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grafico.Location = New System.Drawing.Point(280, 8)
        Me.Grafico.Name = "Grafico"
        Me.Grafico.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Grafico.Size = New System.Drawing.Size(510, 510)
        Me.Grafico.TabIndex = 23
        Me.Grafico.TabStop = False
        '
        '_lblLegenda_1
        '
        Me._lblLegenda_1.BackColor = System.Drawing.Color.Brown
        Me._lblLegenda_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._lblLegenda_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblLegenda_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblLegenda_1.ForeColor = System.Drawing.Color.White
        Me._lblLegenda_1.Location = New System.Drawing.Point(6, 50)
        Me._lblLegenda_1.Name = "_lblLegenda_1"
        Me._lblLegenda_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblLegenda_1.Size = New System.Drawing.Size(129, 22)
        Me._lblLegenda_1.TabIndex = 26
        Me._lblLegenda_1.Text = "Carico sul pendio  ( q )"
        Me._lblLegenda_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblLegenda_2
        '
        Me._lblLegenda_2.BackColor = System.Drawing.Color.Red
        Me._lblLegenda_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._lblLegenda_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblLegenda_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblLegenda_2.ForeColor = System.Drawing.Color.White
        Me._lblLegenda_2.Location = New System.Drawing.Point(6, 94)
        Me._lblLegenda_2.Name = "_lblLegenda_2"
        Me._lblLegenda_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblLegenda_2.Size = New System.Drawing.Size(129, 22)
        Me._lblLegenda_2.TabIndex = 28
        Me._lblLegenda_2.Text = "Superficie scorrimento"
        Me._lblLegenda_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblLegenda_3
        '
        Me._lblLegenda_3.BackColor = System.Drawing.Color.MediumSeaGreen
        Me._lblLegenda_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._lblLegenda_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblLegenda_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblLegenda_3.ForeColor = System.Drawing.Color.White
        Me._lblLegenda_3.Location = New System.Drawing.Point(6, 72)
        Me._lblLegenda_3.Name = "_lblLegenda_3"
        Me._lblLegenda_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblLegenda_3.Size = New System.Drawing.Size(129, 22)
        Me._lblLegenda_3.TabIndex = 27
        Me._lblLegenda_3.Text = "Profilo del pendio"
        Me._lblLegenda_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblLegenda_4
        '
        Me._lblLegenda_4.BackColor = System.Drawing.Color.RoyalBlue
        Me._lblLegenda_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._lblLegenda_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblLegenda_4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblLegenda_4.ForeColor = System.Drawing.Color.White
        Me._lblLegenda_4.Location = New System.Drawing.Point(6, 116)
        Me._lblLegenda_4.Name = "_lblLegenda_4"
        Me._lblLegenda_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblLegenda_4.Size = New System.Drawing.Size(129, 22)
        Me._lblLegenda_4.TabIndex = 29
        Me._lblLegenda_4.Text = "Falda d'acqua"
        Me._lblLegenda_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAvviso2
        '
        Me.lblAvviso2.BackColor = System.Drawing.SystemColors.Control
        Me.lblAvviso2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAvviso2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvviso2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAvviso2.Location = New System.Drawing.Point(5, 140)
        Me.lblAvviso2.Name = "lblAvviso2"
        Me.lblAvviso2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAvviso2.Size = New System.Drawing.Size(128, 22)
        Me.lblAvviso2.TabIndex = 60
        '
        'lbl14
        '
        Me.lbl14.BackColor = System.Drawing.Color.Brown
        Me.lbl14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl14.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl14.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lbl14.Location = New System.Drawing.Point(120, 319)
        Me.lbl14.Name = "lbl14"
        Me.lbl14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl14.Size = New System.Drawing.Size(70, 21)
        Me.lbl14.TabIndex = 49
        Me.lbl14.Text = "q daN/cm^2"
        Me.lbl14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl12
        '
        Me.lbl12.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.lbl12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl12.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl12.Location = New System.Drawing.Point(121, 265)
        Me.lbl12.Name = "lbl12"
        Me.lbl12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl12.Size = New System.Drawing.Size(55, 20)
        Me.lbl12.TabIndex = 44
        Me.lbl12.Text = "ø' k"
        Me.lbl12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl13
        '
        Me.lbl13.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.lbl13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl13.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl13.Location = New System.Drawing.Point(121, 283)
        Me.lbl13.Name = "lbl13"
        Me.lbl13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl13.Size = New System.Drawing.Size(55, 20)
        Me.lbl13.TabIndex = 46
        Me.lbl13.Text = "c' k"
        Me.lbl13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl5
        '
        Me.lbl5.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.lbl5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl5.ForeColor = System.Drawing.Color.White
        Me.lbl5.Location = New System.Drawing.Point(8, 264)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl5.Size = New System.Drawing.Size(55, 20)
        Me.lbl5.TabIndex = 40
        Me.lbl5.Text = "za (cm)"
        Me.lbl5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl7
        '
        Me.lbl7.BackColor = System.Drawing.Color.RoyalBlue
        Me.lbl7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl7.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lbl7.Location = New System.Drawing.Point(8, 300)
        Me.lbl7.Name = "lbl7"
        Me.lbl7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl7.Size = New System.Drawing.Size(55, 20)
        Me.lbl7.TabIndex = 45
        Me.lbl7.Text = "zu (cm)"
        Me.lbl7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl6
        '
        Me.lbl6.BackColor = System.Drawing.Color.Red
        Me.lbl6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lbl6.Location = New System.Drawing.Point(8, 282)
        Me.lbl6.Name = "lbl6"
        Me.lbl6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl6.Size = New System.Drawing.Size(55, 20)
        Me.lbl6.TabIndex = 43
        Me.lbl6.Text = "zb (cm)"
        Me.lbl6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHw
        '
        Me.lblHw.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.lblHw.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHw.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHw.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHw.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHw.Location = New System.Drawing.Point(64, 381)
        Me.lblHw.Name = "lblHw"
        Me.lblHw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHw.Size = New System.Drawing.Size(50, 20)
        Me.lblHw.TabIndex = 53
        Me.lblHw.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl10
        '
        Me.lbl10.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.lbl10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl10.Location = New System.Drawing.Point(8, 381)
        Me.lbl10.Name = "lbl10"
        Me.lbl10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl10.Size = New System.Drawing.Size(55, 20)
        Me.lbl10.TabIndex = 52
        Me.lbl10.Text = "hw=za-zu"
        Me.lbl10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblU
        '
        Me.lblU.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.lblU.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblU.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblU.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblU.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblU.Location = New System.Drawing.Point(64, 357)
        Me.lblU.Name = "lblU"
        Me.lblU.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblU.Size = New System.Drawing.Size(50, 20)
        Me.lblU.TabIndex = 51
        Me.lblU.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl9
        '
        Me.lbl9.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.lbl9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl9.Location = New System.Drawing.Point(8, 357)
        Me.lbl9.Name = "lbl9"
        Me.lbl9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl9.Size = New System.Drawing.Size(55, 20)
        Me.lbl9.TabIndex = 50
        Me.lbl9.Text = "u= zb-zu"
        Me.lbl9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblH
        '
        Me.lblH.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.lblH.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblH.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblH.Location = New System.Drawing.Point(64, 333)
        Me.lblH.Name = "lblH"
        Me.lblH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblH.Size = New System.Drawing.Size(50, 20)
        Me.lblH.TabIndex = 48
        Me.lblH.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl8
        '
        Me.lbl8.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.lbl8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl8.Location = New System.Drawing.Point(8, 333)
        Me.lbl8.Name = "lbl8"
        Me.lbl8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl8.Size = New System.Drawing.Size(55, 20)
        Me.lbl8.TabIndex = 47
        Me.lbl8.Text = "h= zb-za"
        Me.lbl8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl4
        '
        Me.lbl4.BackColor = System.Drawing.SystemColors.Window
        Me.lbl4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl4.Location = New System.Drawing.Point(8, 234)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl4.Size = New System.Drawing.Size(55, 20)
        Me.lbl4.TabIndex = 37
        Me.lbl4.Text = "x (cm)"
        Me.lbl4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl15
        '
        Me.lbl15.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.lbl15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl15.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl15.Location = New System.Drawing.Point(120, 234)
        Me.lbl15.Name = "lbl15"
        Me.lbl15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl15.Size = New System.Drawing.Size(55, 20)
        Me.lbl15.TabIndex = 38
        Me.lbl15.Text = "dx (cm)"
        Me.lbl15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDx
        '
        Me.lblDx.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.lblDx.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDx.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDx.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDx.Location = New System.Drawing.Point(176, 234)
        Me.lblDx.Name = "lblDx"
        Me.lblDx.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDx.Size = New System.Drawing.Size(100, 20)
        Me.lblDx.TabIndex = 39
        Me.lblDx.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblConcio2
        '
        Me.lblConcio2.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.lblConcio2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblConcio2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblConcio2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConcio2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblConcio2.Location = New System.Drawing.Point(226, 214)
        Me.lblConcio2.Name = "lblConcio2"
        Me.lblConcio2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblConcio2.Size = New System.Drawing.Size(50, 20)
        Me.lblConcio2.TabIndex = 36
        Me.lblConcio2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblConcio1
        '
        Me.lblConcio1.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.lblConcio1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblConcio1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblConcio1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConcio1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblConcio1.Location = New System.Drawing.Point(176, 214)
        Me.lblConcio1.Name = "lblConcio1"
        Me.lblConcio1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblConcio1.Size = New System.Drawing.Size(50, 20)
        Me.lblConcio1.TabIndex = 35
        Me.lblConcio1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl3
        '
        Me.lbl3.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.lbl3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl3.Location = New System.Drawing.Point(120, 214)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl3.Size = New System.Drawing.Size(55, 20)
        Me.lbl3.TabIndex = 34
        Me.lbl3.Text = "Concio"
        Me.lbl3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSezione
        '
        Me.lblSezione.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.lblSezione.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSezione.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSezione.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSezione.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSezione.Location = New System.Drawing.Point(64, 214)
        Me.lblSezione.Name = "lblSezione"
        Me.lblSezione.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSezione.Size = New System.Drawing.Size(50, 20)
        Me.lblSezione.TabIndex = 33
        Me.lblSezione.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl2
        '
        Me.lbl2.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.lbl2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl2.Location = New System.Drawing.Point(8, 214)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl2.Size = New System.Drawing.Size(55, 20)
        Me.lbl2.TabIndex = 32
        Me.lbl2.Text = "Sezione"
        Me.lbl2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCoefficienteStabilità
        '
        Me.lblCoefficienteStabilità.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.lblCoefficienteStabilità.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCoefficienteStabilità.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCoefficienteStabilità.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoefficienteStabilità.ForeColor = System.Drawing.Color.Black
        Me.lblCoefficienteStabilità.Location = New System.Drawing.Point(226, 162)
        Me.lblCoefficienteStabilità.Name = "lblCoefficienteStabilità"
        Me.lblCoefficienteStabilità.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCoefficienteStabilità.Size = New System.Drawing.Size(51, 32)
        Me.lblCoefficienteStabilità.TabIndex = 31
        Me.lblCoefficienteStabilità.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SaveFileDialog
        '
        Me.SaveFileDialog.DefaultExt = "rtf"
        Me.SaveFileDialog.Filter = "Documento di progetto: *.rtf|*.rtf"
        Me.SaveFileDialog.Title = "Salva il documento di progetto"
        '
        'frmRisultatiQualsiasi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(797, 525)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.cmdHelpCarico)
        Me.Controls.Add(Me.cmdHelpPonderali)
        Me.Controls.Add(Me.txtX)
        Me.Controls.Add(Me.txtZb)
        Me.Controls.Add(Me.txtCarico)
        Me.Controls.Add(Me.txtCoesione)
        Me.Controls.Add(Me.txtAngolo)
        Me.Controls.Add(Me.txtZu)
        Me.Controls.Add(Me.txtZa)
        Me.Controls.Add(Me.cmdCalcola)
        Me.Controls.Add(Me.cmdVisualizzaRisultati)
        Me.Controls.Add(Me.avanti)
        Me.Controls.Add(Me.indietro)
        Me.Controls.Add(Me.cmdChiudi)
        Me.Controls.Add(Me.cmdSalva)
        Me.Controls.Add(Me.Grafico)
        Me.Controls.Add(Me._lblLegenda_1)
        Me.Controls.Add(Me._lblLegenda_2)
        Me.Controls.Add(Me._lblLegenda_3)
        Me.Controls.Add(Me._lblLegenda_4)
        Me.Controls.Add(Me.lblAvviso2)
        Me.Controls.Add(Me.lbl14)
        Me.Controls.Add(Me.lbl12)
        Me.Controls.Add(Me.lbl13)
        Me.Controls.Add(Me.lbl5)
        Me.Controls.Add(Me.lbl7)
        Me.Controls.Add(Me.lbl6)
        Me.Controls.Add(Me.lblHw)
        Me.Controls.Add(Me.lbl10)
        Me.Controls.Add(Me.lblU)
        Me.Controls.Add(Me.lbl9)
        Me.Controls.Add(Me.lblH)
        Me.Controls.Add(Me.lbl8)
        Me.Controls.Add(Me.lbl4)
        Me.Controls.Add(Me.lbl15)
        Me.Controls.Add(Me.lblDx)
        Me.Controls.Add(Me.lblConcio2)
        Me.Controls.Add(Me.lblConcio1)
        Me.Controls.Add(Me.lbl3)
        Me.Controls.Add(Me.lblSezione)
        Me.Controls.Add(Me.lbl2)
        Me.Controls.Add(Me.lbl1)
        Me.Controls.Add(Me.lblCoefficienteStabilità)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 38)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(800, 560)
        Me.Name = "frmRisultatiQualsiasi"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "PEFS VERS. 3.0/2019 Beta - RISULTATI DI CALCOLO"
        Me.Frame1.ResumeLayout(False)
        CType(Me.Grafico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStrato, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents lbl6 As System.Windows.Forms.Label
    Public WithEvents lblHw As System.Windows.Forms.Label
    Public WithEvents lbl10 As System.Windows.Forms.Label
    Public WithEvents lblU As System.Windows.Forms.Label
    Public WithEvents lbl9 As System.Windows.Forms.Label
    Public WithEvents lblH As System.Windows.Forms.Label
    Public WithEvents lbl8 As System.Windows.Forms.Label
    Public WithEvents lbl4 As System.Windows.Forms.Label
    Public WithEvents lbl15 As System.Windows.Forms.Label
    Public WithEvents lblDx As System.Windows.Forms.Label
    Public WithEvents lblConcio2 As System.Windows.Forms.Label
    Public WithEvents lblConcio1 As System.Windows.Forms.Label
    Public WithEvents lbl3 As System.Windows.Forms.Label
    Public WithEvents lblSezione As System.Windows.Forms.Label
    Public WithEvents lbl2 As System.Windows.Forms.Label
    Public WithEvents lbl1 As System.Windows.Forms.Label
    Public WithEvents lblCoefficienteStabilità As System.Windows.Forms.Label
    Public WithEvents optStrato As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
#End Region
End Class
