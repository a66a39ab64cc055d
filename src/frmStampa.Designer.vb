<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmStampa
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
	Public WithEvents cmdStampa As System.Windows.Forms.Button
	Public WithEvents primapagina As System.Windows.Forms.CheckBox
	Public WithEvents cmdChiudi As System.Windows.Forms.Button
	Public WithEvents _Check_4 As System.Windows.Forms.CheckBox
	Public WithEvents _Check_3 As System.Windows.Forms.CheckBox
	Public WithEvents _Check_2 As System.Windows.Forms.CheckBox
	Public WithEvents _Check_1 As System.Windows.Forms.CheckBox
	Public WithEvents _Check_0 As System.Windows.Forms.CheckBox
	Public WithEvents Check As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStampa))
		Me.cmdStampa = New System.Windows.Forms.Button()
		Me.primapagina = New System.Windows.Forms.CheckBox()
		Me.cmdChiudi = New System.Windows.Forms.Button()
		Me._Check_4 = New System.Windows.Forms.CheckBox()
		Me._Check_3 = New System.Windows.Forms.CheckBox()
		Me._Check_2 = New System.Windows.Forms.CheckBox()
		Me._Check_1 = New System.Windows.Forms.CheckBox()
		Me._Check_0 = New System.Windows.Forms.CheckBox()
		Me.Check = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
		Me.cmdImpostaStampante = New System.Windows.Forms.Button()
		Me.PageSetupDialog = New System.Windows.Forms.PageSetupDialog()
		Me.PrintDialog = New System.Windows.Forms.PrintDialog()
		Me.cmdStampaPendio = New System.Windows.Forms.Button()
		Me.PrintDocument = New System.Drawing.Printing.PrintDocument()
		Me.PrintPreviewDialog = New System.Windows.Forms.PrintPreviewDialog()
		CType(Me.Check,System.ComponentModel.ISupportInitialize).BeginInit
		Me.SuspendLayout
		'
		'cmdStampa
		'
		Me.cmdStampa.BackColor = System.Drawing.SystemColors.Control
		Me.cmdStampa.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdStampa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.cmdStampa.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdStampa.Location = New System.Drawing.Point(288, 73)
		Me.cmdStampa.Name = "cmdStampa"
		Me.cmdStampa.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdStampa.Size = New System.Drawing.Size(125, 50)
		Me.cmdStampa.TabIndex = 7
		Me.cmdStampa.Text = "Stampa documenti selezionati"
		Me.cmdStampa.UseVisualStyleBackColor = false
		'
		'primapagina
		'
		Me.primapagina.BackColor = System.Drawing.SystemColors.Control
		Me.primapagina.Cursor = System.Windows.Forms.Cursors.Default
		Me.primapagina.ForeColor = System.Drawing.SystemColors.ControlText
		Me.primapagina.Location = New System.Drawing.Point(12, 12)
		Me.primapagina.Name = "primapagina"
		Me.primapagina.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.primapagina.Size = New System.Drawing.Size(272, 25)
		Me.primapagina.TabIndex = 0
		Me.primapagina.Text = "Testata e dati generali "
		Me.primapagina.UseVisualStyleBackColor = false
		'
		'cmdChiudi
		'
		Me.cmdChiudi.BackColor = System.Drawing.SystemColors.Control
		Me.cmdChiudi.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdChiudi.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdChiudi.Location = New System.Drawing.Point(288, 170)
		Me.cmdChiudi.Name = "cmdChiudi"
		Me.cmdChiudi.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdChiudi.Size = New System.Drawing.Size(125, 25)
		Me.cmdChiudi.TabIndex = 9
		Me.cmdChiudi.Text = "CHIUDI"
		Me.cmdChiudi.UseVisualStyleBackColor = false
		'
		'_Check_4
		'
		Me._Check_4.BackColor = System.Drawing.SystemColors.Control
		Me._Check_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check.SetIndex(Me._Check_4, CType(4,Short))
		Me._Check_4.Location = New System.Drawing.Point(12, 172)
		Me._Check_4.Name = "_Check_4"
		Me._Check_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check_4.Size = New System.Drawing.Size(272, 25)
		Me._Check_4.TabIndex = 5
		Me._Check_4.Text = "Risultati dell'analisi "
		Me._Check_4.UseVisualStyleBackColor = false
		'
		'_Check_3
		'
		Me._Check_3.BackColor = System.Drawing.SystemColors.Control
		Me._Check_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check.SetIndex(Me._Check_3, CType(3,Short))
		Me._Check_3.Location = New System.Drawing.Point(12, 140)
		Me._Check_3.Name = "_Check_3"
		Me._Check_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check_3.Size = New System.Drawing.Size(272, 25)
		Me._Check_3.TabIndex = 4
		Me._Check_3.Text = "Superficie di scorrimento, Sez.5.2"
		Me._Check_3.UseVisualStyleBackColor = false
		'
		'_Check_2
		'
		Me._Check_2.BackColor = System.Drawing.SystemColors.Control
		Me._Check_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check.SetIndex(Me._Check_2, CType(2,Short))
		Me._Check_2.Location = New System.Drawing.Point(12, 108)
		Me._Check_2.Name = "_Check_2"
		Me._Check_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check_2.Size = New System.Drawing.Size(272, 25)
		Me._Check_2.TabIndex = 3
		Me._Check_2.Text = "Superficie di scorrimento, Sez.5.1"
		Me._Check_2.UseVisualStyleBackColor = false
		'
		'_Check_1
		'
		Me._Check_1.BackColor = System.Drawing.SystemColors.Control
		Me._Check_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check.SetIndex(Me._Check_1, CType(1,Short))
		Me._Check_1.Location = New System.Drawing.Point(12, 76)
		Me._Check_1.Name = "_Check_1"
		Me._Check_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check_1.Size = New System.Drawing.Size(272, 25)
		Me._Check_1.TabIndex = 2
		Me._Check_1.Text = "Ipotesi e Codici di calcolo"
		Me._Check_1.UseVisualStyleBackColor = false
		'
		'_Check_0
		'
		Me._Check_0.BackColor = System.Drawing.SystemColors.Control
		Me._Check_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check.SetIndex(Me._Check_0, CType(0,Short))
		Me._Check_0.Location = New System.Drawing.Point(12, 44)
		Me._Check_0.Name = "_Check_0"
		Me._Check_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check_0.Size = New System.Drawing.Size(272, 25)
		Me._Check_0.TabIndex = 1
		Me._Check_0.Text = "Norme di calcolo, Dati sismici , Dati stratigrafici"
		Me._Check_0.UseVisualStyleBackColor = false
		'
		'cmdImpostaStampante
		'
		Me.cmdImpostaStampante.BackColor = System.Drawing.SystemColors.Control
		Me.cmdImpostaStampante.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdImpostaStampante.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdImpostaStampante.Location = New System.Drawing.Point(288, 134)
		Me.cmdImpostaStampante.Name = "cmdImpostaStampante"
		Me.cmdImpostaStampante.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdImpostaStampante.Size = New System.Drawing.Size(125, 25)
		Me.cmdImpostaStampante.TabIndex = 8
		Me.cmdImpostaStampante.Text = "Imposta stampante"
		Me.cmdImpostaStampante.UseVisualStyleBackColor = false
		'
		'PrintDialog
		'
		Me.PrintDialog.UseEXDialog = true
		'
		'cmdStampaPendio
		'
		Me.cmdStampaPendio.BackColor = System.Drawing.SystemColors.Control
		Me.cmdStampaPendio.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdStampaPendio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.cmdStampaPendio.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdStampaPendio.Location = New System.Drawing.Point(288, 12)
		Me.cmdStampaPendio.Name = "cmdStampaPendio"
		Me.cmdStampaPendio.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdStampaPendio.Size = New System.Drawing.Size(125, 50)
		Me.cmdStampaPendio.TabIndex = 6
		Me.cmdStampaPendio.Text = "Stampa del pendio"
		Me.cmdStampaPendio.UseVisualStyleBackColor = false
		'
		'PrintPreviewDialog
		'
		Me.PrintPreviewDialog.AutoScrollMargin = New System.Drawing.Size(0, 0)
		Me.PrintPreviewDialog.AutoScrollMinSize = New System.Drawing.Size(0, 0)
		Me.PrintPreviewDialog.ClientSize = New System.Drawing.Size(400, 300)
		Me.PrintPreviewDialog.Enabled = true
		Me.PrintPreviewDialog.Icon = CType(resources.GetObject("PrintPreviewDialog.Icon"),System.Drawing.Icon)
		Me.PrintPreviewDialog.Name = "PrintPreviewDialog"
		Me.PrintPreviewDialog.Visible = false
		'
		'frmStampa
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(424, 206)
		Me.Controls.Add(Me.cmdStampaPendio)
		Me.Controls.Add(Me.cmdImpostaStampante)
		Me.Controls.Add(Me.cmdStampa)
		Me.Controls.Add(Me.primapagina)
		Me.Controls.Add(Me.cmdChiudi)
		Me.Controls.Add(Me._Check_4)
		Me.Controls.Add(Me._Check_3)
		Me.Controls.Add(Me._Check_2)
		Me.Controls.Add(Me._Check_1)
		Me.Controls.Add(Me._Check_0)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Location = New System.Drawing.Point(3, 21)
		Me.MaximizeBox = false
		Me.MinimizeBox = false
		Me.Name = "frmStampa"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = false
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "   Stampa dell'analisi"
		CType(Me.Check,System.ComponentModel.ISupportInitialize).EndInit
		Me.ResumeLayout(false)
		
	End Sub
	Public WithEvents cmdImpostaStampante As System.Windows.Forms.Button
	Friend WithEvents PageSetupDialog As System.Windows.Forms.PageSetupDialog
	Friend WithEvents PrintDialog As System.Windows.Forms.PrintDialog
	Public WithEvents cmdStampaPendio As System.Windows.Forms.Button
	Friend WithEvents PrintDocument As System.Drawing.Printing.PrintDocument
	Friend WithEvents PrintPreviewDialog As System.Windows.Forms.PrintPreviewDialog
#End Region 
End Class
