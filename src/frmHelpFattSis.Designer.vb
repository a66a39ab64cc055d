<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelpFattSis
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form esegue l'override del metodo Dispose per pulire la lista dei componenti.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Richiesto da Progettazione Windows Form
	Private components As System.ComponentModel.IContainer
	Public WithEvents cmdChiudi As System.Windows.Forms.Button
	Public WithEvents Label5 As System.Windows.Forms.Label
	'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
	'Può essere modificata in Progettazione Windows Form.
	'Non modificarla nell'editor del codice.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHelpFattSis))
		Me.cmdChiudi = New System.Windows.Forms.Button
		Me.Label5 = New System.Windows.Forms.Label
		Me.PictureBox1 = New System.Windows.Forms.PictureBox
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'cmdChiudi
		'
		Me.cmdChiudi.BackColor = System.Drawing.SystemColors.Control
		Me.cmdChiudi.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdChiudi.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdChiudi.Location = New System.Drawing.Point(450, 512)
		Me.cmdChiudi.Name = "cmdChiudi"
		Me.cmdChiudi.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdChiudi.Size = New System.Drawing.Size(86, 26)
		Me.cmdChiudi.TabIndex = 0
		Me.cmdChiudi.Text = "Chiudi"
		Me.cmdChiudi.UseVisualStyleBackColor = False
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(54, 108)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(4, 1)
		Me.Label5.TabIndex = 8
		Me.Label5.Text = "Label5"
		'
		'PictureBox1
		'
		Me.PictureBox1.BackColor = System.Drawing.Color.White
		Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
		Me.PictureBox1.Location = New System.Drawing.Point(-1, 1)
		Me.PictureBox1.Name = "PictureBox1"
		Me.PictureBox1.Size = New System.Drawing.Size(542, 509)
		Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me.PictureBox1.TabIndex = 16
		Me.PictureBox1.TabStop = False
		'
		'frmHelpFattSis
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.White
		Me.ClientSize = New System.Drawing.Size(548, 541)
		Me.Controls.Add(Me.PictureBox1)
		Me.Controls.Add(Me.cmdChiudi)
		Me.Controls.Add(Me.Label5)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Location = New System.Drawing.Point(119, 225)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmHelpFattSis"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = " PEFS 3.0/2019"
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
#End Region 
End Class
