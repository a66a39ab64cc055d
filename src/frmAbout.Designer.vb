<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents lblNome As System.Windows.Forms.Label
	Public WithEvents lblVersione As System.Windows.Forms.Label
	Public WithEvents cmdOK As System.Windows.Forms.Button
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.lblNome = New System.Windows.Forms.Label()
		Me.lblVersione = New System.Windows.Forms.Label()
		Me.cmdOK = New System.Windows.Forms.Button()
		Me.SuspendLayout()
		'
		'lblNome
		'
		Me.lblNome.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
		Me.lblNome.Location = New System.Drawing.Point(12, 12)
		Me.lblNome.Name = "lblNome"
		Me.lblNome.Size = New System.Drawing.Size(296, 24)
		Me.lblNome.Text = "PEFS2018"
		'
		'lblVersione
		'
		Me.lblVersione.Location = New System.Drawing.Point(12, 42)
		Me.lblVersione.Name = "lblVersione"
		Me.lblVersione.Size = New System.Drawing.Size(296, 20)
		'
		'cmdOK
		'
		Me.cmdOK.Location = New System.Drawing.Point(216, 72)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.Size = New System.Drawing.Size(92, 26)
		Me.cmdOK.Text = "OK"
		'
		'frmAbout
		'
		Me.AcceptButton = Me.cmdOK
		Me.ClientSize = New System.Drawing.Size(320, 110)
		Me.Controls.Add(Me.lblNome)
		Me.Controls.Add(Me.lblVersione)
		Me.Controls.Add(Me.cmdOK)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmAbout"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Informazioni su PEFS2018"
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
