<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmStratigrafia
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		Me.MdiParent = My.Forms.frmMDI
		My.Forms.frmMDI.Show()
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
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents avanti As System.Windows.Forms.Button
	Public WithEvents indietro As System.Windows.Forms.Button
	Public WithEvents cmdChiudi As System.Windows.Forms.Button
	Public WithEvents cmdHelpCoesione As System.Windows.Forms.Button
	Public WithEvents txtAngoloCar As System.Windows.Forms.TextBox
	Public WithEvents txtCoesione As System.Windows.Forms.TextBox
	Public WithEvents txtPesoSp As System.Windows.Forms.TextBox
	Public WithEvents cmdHelpAngolo As System.Windows.Forms.Button
	Public WithEvents cmdHelpPesoSpecifico As System.Windows.Forms.Button
	Public WithEvents _Label_4 As System.Windows.Forms.Label
	Public WithEvents _Label_3 As System.Windows.Forms.Label
	Public WithEvents _Label_2 As System.Windows.Forms.Label
	Public WithEvents _Label_0 As System.Windows.Forms.Label
	Public WithEvents lblStrato As System.Windows.Forms.Label
	Public WithEvents _Label_9 As System.Windows.Forms.Label
	Public WithEvents _Label_8 As System.Windows.Forms.Label
	Public WithEvents _Label_6 As System.Windows.Forms.Label
	Public WithEvents _Label_10 As System.Windows.Forms.Label
	Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStratigrafia))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._Label_6 = New System.Windows.Forms.Label
        Me.cmdOK = New System.Windows.Forms.Button
        Me.avanti = New System.Windows.Forms.Button
        Me.indietro = New System.Windows.Forms.Button
        Me.cmdChiudi = New System.Windows.Forms.Button
        Me.cmdHelpCoesione = New System.Windows.Forms.Button
        Me.txtAngoloCar = New System.Windows.Forms.TextBox
        Me.txtCoesione = New System.Windows.Forms.TextBox
        Me.txtPesoSp = New System.Windows.Forms.TextBox
        Me.cmdHelpAngolo = New System.Windows.Forms.Button
        Me.cmdHelpPesoSpecifico = New System.Windows.Forms.Button
        Me._Label_4 = New System.Windows.Forms.Label
        Me._Label_3 = New System.Windows.Forms.Label
        Me._Label_2 = New System.Windows.Forms.Label
        Me._Label_0 = New System.Windows.Forms.Label
        Me.lblStrato = New System.Windows.Forms.Label
        Me._Label_9 = New System.Windows.Forms.Label
        Me._Label_8 = New System.Windows.Forms.Label
        Me._Label_10 = New System.Windows.Forms.Label
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_Label_6
        '
        Me._Label_6.BackColor = System.Drawing.SystemColors.Control
        Me._Label_6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_6.Location = New System.Drawing.Point(248, 7)
        Me._Label_6.Name = "_Label_6"
        Me._Label_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_6.Size = New System.Drawing.Size(30, 25)
        Me._Label_6.TabIndex = 11
        Me._Label_6.Text = " N "
        Me._Label_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me._Label_6, "sono previste al massimo n.40 sezioni tipo (NSmax=40)")
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(248, 116)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(173, 33)
        Me.cmdOK.TabIndex = 8
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'avanti
        '
        Me.avanti.BackColor = System.Drawing.SystemColors.Control
        Me.avanti.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.avanti.ForeColor = System.Drawing.SystemColors.ControlText
        Me.avanti.Location = New System.Drawing.Point(386, 7)
        Me.avanti.Name = "avanti"
        Me.avanti.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.avanti.Size = New System.Drawing.Size(35, 25)
        Me.avanti.TabIndex = 4
        Me.avanti.Text = ">"
        Me.avanti.UseVisualStyleBackColor = False
        '
        'indietro
        '
        Me.indietro.BackColor = System.Drawing.SystemColors.Control
        Me.indietro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.indietro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.indietro.Location = New System.Drawing.Point(350, 7)
        Me.indietro.Name = "indietro"
        Me.indietro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.indietro.Size = New System.Drawing.Size(35, 25)
        Me.indietro.TabIndex = 3
        Me.indietro.Text = "<"
        Me.indietro.UseVisualStyleBackColor = False
        '
        'cmdChiudi
        '
        Me.cmdChiudi.BackColor = System.Drawing.SystemColors.Control
        Me.cmdChiudi.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdChiudi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdChiudi.Location = New System.Drawing.Point(4, 116)
        Me.cmdChiudi.Name = "cmdChiudi"
        Me.cmdChiudi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdChiudi.Size = New System.Drawing.Size(65, 33)
        Me.cmdChiudi.TabIndex = 9
        Me.cmdChiudi.Text = "CHIUDI"
        Me.cmdChiudi.UseVisualStyleBackColor = False
        '
        'cmdHelpCoesione
        '
        Me.cmdHelpCoesione.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHelpCoesione.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHelpCoesione.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHelpCoesione.Location = New System.Drawing.Point(365, 83)
        Me.cmdHelpCoesione.Name = "cmdHelpCoesione"
        Me.cmdHelpCoesione.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHelpCoesione.Size = New System.Drawing.Size(20, 20)
        Me.cmdHelpCoesione.TabIndex = 7
        Me.cmdHelpCoesione.Text = "?"
        Me.cmdHelpCoesione.UseVisualStyleBackColor = False
        '
        'txtAngoloCar
        '
        Me.txtAngoloCar.AcceptsReturn = True
        Me.txtAngoloCar.BackColor = System.Drawing.SystemColors.Window
        Me.txtAngoloCar.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAngoloCar.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAngoloCar.Location = New System.Drawing.Point(284, 63)
        Me.txtAngoloCar.MaxLength = 0
        Me.txtAngoloCar.Name = "txtAngoloCar"
        Me.txtAngoloCar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAngoloCar.Size = New System.Drawing.Size(65, 20)
        Me.txtAngoloCar.TabIndex = 1
        Me.txtAngoloCar.Text = " "
        Me.txtAngoloCar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCoesione
        '
        Me.txtCoesione.AcceptsReturn = True
        Me.txtCoesione.BackColor = System.Drawing.SystemColors.Window
        Me.txtCoesione.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCoesione.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCoesione.Location = New System.Drawing.Point(284, 83)
        Me.txtCoesione.MaxLength = 0
        Me.txtCoesione.Name = "txtCoesione"
        Me.txtCoesione.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCoesione.Size = New System.Drawing.Size(65, 20)
        Me.txtCoesione.TabIndex = 2
        Me.txtCoesione.Text = " "
        Me.txtCoesione.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPesoSp
        '
        Me.txtPesoSp.AcceptsReturn = True
        Me.txtPesoSp.BackColor = System.Drawing.SystemColors.Window
        Me.txtPesoSp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPesoSp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPesoSp.Location = New System.Drawing.Point(284, 43)
        Me.txtPesoSp.MaxLength = 0
        Me.txtPesoSp.Name = "txtPesoSp"
        Me.txtPesoSp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPesoSp.Size = New System.Drawing.Size(65, 20)
        Me.txtPesoSp.TabIndex = 0
        Me.txtPesoSp.Text = " "
        Me.txtPesoSp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdHelpAngolo
        '
        Me.cmdHelpAngolo.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHelpAngolo.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHelpAngolo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHelpAngolo.Location = New System.Drawing.Point(365, 63)
        Me.cmdHelpAngolo.Name = "cmdHelpAngolo"
        Me.cmdHelpAngolo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHelpAngolo.Size = New System.Drawing.Size(20, 20)
        Me.cmdHelpAngolo.TabIndex = 6
        Me.cmdHelpAngolo.Text = "?"
        Me.cmdHelpAngolo.UseVisualStyleBackColor = False
        '
        'cmdHelpPesoSpecifico
        '
        Me.cmdHelpPesoSpecifico.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHelpPesoSpecifico.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHelpPesoSpecifico.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHelpPesoSpecifico.Location = New System.Drawing.Point(365, 43)
        Me.cmdHelpPesoSpecifico.Name = "cmdHelpPesoSpecifico"
        Me.cmdHelpPesoSpecifico.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHelpPesoSpecifico.Size = New System.Drawing.Size(20, 20)
        Me.cmdHelpPesoSpecifico.TabIndex = 5
        Me.cmdHelpPesoSpecifico.Text = "?"
        Me.cmdHelpPesoSpecifico.UseVisualStyleBackColor = False
        '
        '_Label_4
        '
        Me._Label_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_4.Location = New System.Drawing.Point(4, 83)
        Me._Label_4.Name = "_Label_4"
        Me._Label_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_4.Size = New System.Drawing.Size(240, 20)
        Me._Label_4.TabIndex = 17
        Me._Label_4.Text = " Coesione caratteristica, (daN/cm^2)"
        Me._Label_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Label_3
        '
        Me._Label_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_3.Location = New System.Drawing.Point(4, 63)
        Me._Label_3.Name = "_Label_3"
        Me._Label_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_3.Size = New System.Drawing.Size(240, 20)
        Me._Label_3.TabIndex = 15
        Me._Label_3.Text = " Angolo di attrito caratteristico efficace, (gradi)"
        Me._Label_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Label_2
        '
        Me._Label_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_2.Location = New System.Drawing.Point(4, 43)
        Me._Label_2.Name = "_Label_2"
        Me._Label_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_2.Size = New System.Drawing.Size(240, 20)
        Me._Label_2.TabIndex = 13
        Me._Label_2.Text = " Peso specifico dello strato, (daN/cm^3)"
        Me._Label_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Label_0
        '
        Me._Label_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_0.Location = New System.Drawing.Point(4, 7)
        Me._Label_0.Name = "_Label_0"
        Me._Label_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_0.Size = New System.Drawing.Size(240, 25)
        Me._Label_0.TabIndex = 10
        Me._Label_0.Text = " N. identificativo dello strato (dall'alto in basso)"
        Me._Label_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStrato
        '
        Me.lblStrato.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.lblStrato.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStrato.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStrato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStrato.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStrato.Location = New System.Drawing.Point(284, 7)
        Me.lblStrato.Name = "lblStrato"
        Me.lblStrato.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStrato.Size = New System.Drawing.Size(65, 25)
        Me.lblStrato.TabIndex = 12
        Me.lblStrato.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label_9
        '
        Me._Label_9.BackColor = System.Drawing.SystemColors.Control
        Me._Label_9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_9.Location = New System.Drawing.Point(248, 63)
        Me._Label_9.Name = "_Label_9"
        Me._Label_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_9.Size = New System.Drawing.Size(30, 20)
        Me._Label_9.TabIndex = 16
        Me._Label_9.Text = "ø'k"
        Me._Label_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_Label_8
        '
        Me._Label_8.BackColor = System.Drawing.SystemColors.Control
        Me._Label_8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_8.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me._Label_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_8.Location = New System.Drawing.Point(248, 43)
        Me._Label_8.Name = "_Label_8"
        Me._Label_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_8.Size = New System.Drawing.Size(30, 20)
        Me._Label_8.TabIndex = 14
        Me._Label_8.Text = "g"
        Me._Label_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_Label_10
        '
        Me._Label_10.BackColor = System.Drawing.SystemColors.Control
        Me._Label_10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_10.Location = New System.Drawing.Point(248, 83)
        Me._Label_10.Name = "_Label_10"
        Me._Label_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_10.Size = New System.Drawing.Size(30, 20)
        Me._Label_10.TabIndex = 18
        Me._Label_10.Text = "c'k"
        Me._Label_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'frmStratigrafia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(424, 153)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.avanti)
        Me.Controls.Add(Me.indietro)
        Me.Controls.Add(Me.cmdChiudi)
        Me.Controls.Add(Me.cmdHelpCoesione)
        Me.Controls.Add(Me.txtAngoloCar)
        Me.Controls.Add(Me.txtCoesione)
        Me.Controls.Add(Me.txtPesoSp)
        Me.Controls.Add(Me.cmdHelpAngolo)
        Me.Controls.Add(Me.cmdHelpPesoSpecifico)
        Me.Controls.Add(Me._Label_4)
        Me.Controls.Add(Me._Label_3)
        Me.Controls.Add(Me._Label_2)
        Me.Controls.Add(Me._Label_0)
        Me.Controls.Add(Me.lblStrato)
        Me.Controls.Add(Me._Label_9)
        Me.Controls.Add(Me._Label_8)
        Me.Controls.Add(Me._Label_6)
        Me.Controls.Add(Me._Label_10)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(430, 185)
        Me.MinimizeBox = False
        Me.Name = "frmStratigrafia"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Dati Stratigrafici"
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
