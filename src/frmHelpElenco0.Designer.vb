<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelpElenco0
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
    Public WithEvents cmdChiudi As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.cmdChiudi = New System.Windows.Forms.Button
    Me.Label1 = New System.Windows.Forms.Label
    Me.Label2 = New System.Windows.Forms.Label
    Me.Label3 = New System.Windows.Forms.Label
    Me.Label6 = New System.Windows.Forms.Label
    Me.SuspendLayout()
    '
    'cmdChiudi
    '
    Me.cmdChiudi.BackColor = System.Drawing.SystemColors.Control
    Me.cmdChiudi.Cursor = System.Windows.Forms.Cursors.Default
    Me.cmdChiudi.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdChiudi.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdChiudi.Location = New System.Drawing.Point(224, 101)
    Me.cmdChiudi.Name = "cmdChiudi"
    Me.cmdChiudi.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.cmdChiudi.Size = New System.Drawing.Size(97, 25)
    Me.cmdChiudi.TabIndex = 0
    Me.cmdChiudi.Text = "Continua"
    Me.cmdChiudi.UseVisualStyleBackColor = False
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Location = New System.Drawing.Point(21, 22)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(491, 13)
    Me.Label1.TabIndex = 1
    Me.Label1.Text = "Il programma sta per aprire il foglio elettronico Excel ""Spettri-NTC"", Vers.1.0.3" & _
        "  per la ricerca automatica"
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Location = New System.Drawing.Point(82, 35)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(360, 13)
    Me.Label2.TabIndex = 2
    Me.Label2.Text = "dei parametri sismici ag, Fo in funzione delle coordinate geografiche del sito"
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Location = New System.Drawing.Point(11, 48)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(525, 13)
    Me.Label3.TabIndex = 3
    Me.Label3.Text = "Tale foglio è anche scaricabile ed aggiornabile gratuitamente dal sito www.cslp.it" & _
        " del Consiglio Sup. dei LL.PP."
    '
    'Label6
    '
    Me.Label6.AutoSize = True
    Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label6.Location = New System.Drawing.Point(59, 73)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(392, 13)
    Me.Label6.TabIndex = 6
    Me.Label6.Text = "N.B. PER VERIFICARE IN COMB. NON SISMICA SI PONE :  ß s = 0"
    '
    'frmHelpElenco0
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.Yellow
    Me.ClientSize = New System.Drawing.Size(543, 134)
    Me.Controls.Add(Me.Label6)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.cmdChiudi)
    Me.Cursor = System.Windows.Forms.Cursors.Default
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
    Me.Location = New System.Drawing.Point(3, 21)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmHelpElenco0"
    Me.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "  Parametri sismici di calcolo"
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents Label6 As System.Windows.Forms.Label
#End Region 
End Class
