<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplash
	Inherits System.Windows.Forms.Form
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
	Public WithEvents lblNome As System.Windows.Forms.Label
	Public WithEvents lblVersione As System.Windows.Forms.Label
	Friend WithEvents tmrPrimoPiano As System.Windows.Forms.Timer
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.lblNome = New System.Windows.Forms.Label()
		Me.lblVersione = New System.Windows.Forms.Label()
		Me.tmrPrimoPiano = New System.Windows.Forms.Timer(Me.components)
		Me.SuspendLayout()
		'
		'lblNome
		'
		Me.lblNome.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold)
		Me.lblNome.Location = New System.Drawing.Point(12, 30)
		Me.lblNome.Name = "lblNome"
		Me.lblNome.Size = New System.Drawing.Size(376, 40)
		Me.lblNome.Text = "PEFS2018"
		Me.lblNome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblVersione
		'
		Me.lblVersione.Location = New System.Drawing.Point(12, 80)
		Me.lblVersione.Name = "lblVersione"
		Me.lblVersione.Size = New System.Drawing.Size(376, 20)
		Me.lblVersione.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'tmrPrimoPiano
		'
		Me.tmrPrimoPiano.Enabled = True
		Me.tmrPrimoPiano.Interval = 200
		'
		'frmSplash
		'
		Me.ClientSize = New System.Drawing.Size(400, 130)
		Me.Controls.Add(Me.lblNome)
		Me.Controls.Add(Me.lblVersione)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Name = "frmSplash"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.TopMost = True
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
