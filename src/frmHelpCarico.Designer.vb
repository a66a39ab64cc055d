<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelpCarico
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents cmdChiudi As System.Windows.Forms.Button
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents Line6 As System.Windows.Forms.Label
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.cmdChiudi = New System.Windows.Forms.Button()
		Me.Label12 = New System.Windows.Forms.Label()
		Me.Line6 = New System.Windows.Forms.Label()
		Me.SuspendLayout()
		'
		'cmdChiudi
		'
		Me.cmdChiudi.BackColor = System.Drawing.SystemColors.Control
		Me.cmdChiudi.Location = New System.Drawing.Point(155, 87)
		Me.cmdChiudi.Name = "cmdChiudi"
		Me.cmdChiudi.Size = New System.Drawing.Size(92, 26)
		Me.cmdChiudi.TabIndex = 0
		Me.cmdChiudi.Text = "Chiudi"
		Me.cmdChiudi.UseVisualStyleBackColor = False
		'
		'Label12
		'
		Me.Label12.BackColor = System.Drawing.Color.Yellow
		Me.Label12.Location = New System.Drawing.Point(13, 23)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(368, 44)
		Me.Label12.TabIndex = 1
		Me.Label12.Text = "Il carico esterno q è il carico verticale distribuito che agisce sul concio selezionato, espresso in daN/cm^2."
		'
		'Line6
		'
		Me.Line6.BackColor = System.Drawing.SystemColors.WindowText
		Me.Line6.Location = New System.Drawing.Point(13, 74)
		Me.Line6.Name = "Line6"
		Me.Line6.Size = New System.Drawing.Size(368, 1)
		Me.Line6.TabIndex = 2
		'
		'frmHelpCarico
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.Yellow
		Me.ClientSize = New System.Drawing.Size(401, 126)
		Me.Controls.Add(Me.cmdChiudi)
		Me.Controls.Add(Me.Label12)
		Me.Controls.Add(Me.Line6)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmHelpCarico"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = " Help carico esterno q"
		Me.ResumeLayout(False)

	End Sub
#End Region
End Class
