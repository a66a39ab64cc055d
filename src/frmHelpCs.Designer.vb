<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelpCs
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
    Me._lblCategoria_6 = New System.Windows.Forms.Label
    Me._lblCategoria_11 = New System.Windows.Forms.Label
    Me._lblCategoria_12 = New System.Windows.Forms.Label
    Me._lblCategoria_14 = New System.Windows.Forms.Label
    Me._lblCategoria_13 = New System.Windows.Forms.Label
    Me._lblCategoria_15 = New System.Windows.Forms.Label
    Me.PictureBox1 = New System.Windows.Forms.PictureBox
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'cmdChiudi
    '
    Me.cmdChiudi.BackColor = System.Drawing.SystemColors.Control
    Me.cmdChiudi.Cursor = System.Windows.Forms.Cursors.Default
    Me.cmdChiudi.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdChiudi.Location = New System.Drawing.Point(409, 322)
    Me.cmdChiudi.Name = "cmdChiudi"
    Me.cmdChiudi.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.cmdChiudi.Size = New System.Drawing.Size(197, 32)
    Me.cmdChiudi.TabIndex = 0
    Me.cmdChiudi.Text = "Chiudi"
    Me.cmdChiudi.UseVisualStyleBackColor = False
    '
    '_lblCategoria_6
    '
    Me._lblCategoria_6.BackColor = System.Drawing.SystemColors.Window
    Me._lblCategoria_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me._lblCategoria_6.ForeColor = System.Drawing.SystemColors.WindowText
    Me._lblCategoria_6.Location = New System.Drawing.Point(409, 119)
    Me._lblCategoria_6.Name = "_lblCategoria_6"
    Me._lblCategoria_6.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._lblCategoria_6.Size = New System.Drawing.Size(197, 23)
    Me._lblCategoria_6.TabIndex = 9
    Me._lblCategoria_6.Text = "1,00< Ss=1,40 - 0,40*Fo*ag/g <1,20"
    Me._lblCategoria_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    '_lblCategoria_11
    '
    Me._lblCategoria_11.BackColor = System.Drawing.SystemColors.Window
    Me._lblCategoria_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me._lblCategoria_11.ForeColor = System.Drawing.SystemColors.WindowText
    Me._lblCategoria_11.Location = New System.Drawing.Point(409, 181)
    Me._lblCategoria_11.Name = "_lblCategoria_11"
    Me._lblCategoria_11.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._lblCategoria_11.Size = New System.Drawing.Size(197, 20)
    Me._lblCategoria_11.TabIndex = 12
    Me._lblCategoria_11.Text = "1,00< Ss=1,70 - 0,60*Fo*ag/g <1,50"
    Me._lblCategoria_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    '_lblCategoria_12
    '
    Me._lblCategoria_12.BackColor = System.Drawing.SystemColors.Window
    Me._lblCategoria_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me._lblCategoria_12.ForeColor = System.Drawing.SystemColors.WindowText
    Me._lblCategoria_12.Location = New System.Drawing.Point(409, 241)
    Me._lblCategoria_12.Name = "_lblCategoria_12"
    Me._lblCategoria_12.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._lblCategoria_12.Size = New System.Drawing.Size(197, 20)
    Me._lblCategoria_12.TabIndex = 15
    Me._lblCategoria_12.Text = "0,90< Ss=2,40 - 1,50*Fo*ag/g <1,80"
    Me._lblCategoria_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    '_lblCategoria_14
    '
    Me._lblCategoria_14.BackColor = System.Drawing.SystemColors.Window
    Me._lblCategoria_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me._lblCategoria_14.ForeColor = System.Drawing.SystemColors.WindowText
    Me._lblCategoria_14.Location = New System.Drawing.Point(409, 288)
    Me._lblCategoria_14.Name = "_lblCategoria_14"
    Me._lblCategoria_14.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._lblCategoria_14.Size = New System.Drawing.Size(197, 19)
    Me._lblCategoria_14.TabIndex = 18
    Me._lblCategoria_14.Text = "1,00< Ss=2,00 - 1,10*Fo*ag/g <1,60"
    Me._lblCategoria_14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    '_lblCategoria_13
    '
    Me._lblCategoria_13.BackColor = System.Drawing.SystemColors.Window
    Me._lblCategoria_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me._lblCategoria_13.ForeColor = System.Drawing.SystemColors.WindowText
    Me._lblCategoria_13.Location = New System.Drawing.Point(409, 63)
    Me._lblCategoria_13.Name = "_lblCategoria_13"
    Me._lblCategoria_13.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._lblCategoria_13.Size = New System.Drawing.Size(197, 19)
    Me._lblCategoria_13.TabIndex = 12
    Me._lblCategoria_13.Text = "Ss = 1,00"
    Me._lblCategoria_13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    '_lblCategoria_15
    '
    Me._lblCategoria_15.BackColor = System.Drawing.SystemColors.Window
    Me._lblCategoria_15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me._lblCategoria_15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me._lblCategoria_15.ForeColor = System.Drawing.SystemColors.WindowText
    Me._lblCategoria_15.Location = New System.Drawing.Point(409, 20)
    Me._lblCategoria_15.Name = "_lblCategoria_15"
    Me._lblCategoria_15.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._lblCategoria_15.Size = New System.Drawing.Size(197, 25)
    Me._lblCategoria_15.TabIndex = 3
    Me._lblCategoria_15.Text = "FATTORE STRAT. Ss"
    Me._lblCategoria_15.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'PictureBox1
    '
    Me.PictureBox1.Image = My.Resources.Resources.Screen_745
    Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
    Me.PictureBox1.Name = "PictureBox1"
    Me.PictureBox1.Size = New System.Drawing.Size(395, 310)
    Me.PictureBox1.TabIndex = 19
    Me.PictureBox1.TabStop = False
    '
    'frmHelpCs
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.SystemColors.Window
    Me.ClientSize = New System.Drawing.Size(614, 359)
    Me.Controls.Add(Me.PictureBox1)
    Me.Controls.Add(Me.cmdChiudi)
    Me.Controls.Add(Me._lblCategoria_15)
    Me.Controls.Add(Me._lblCategoria_13)
    Me.Controls.Add(Me._lblCategoria_14)
    Me.Controls.Add(Me._lblCategoria_12)
    Me.Controls.Add(Me._lblCategoria_11)
    Me.Controls.Add(Me._lblCategoria_6)
    Me.Cursor = System.Windows.Forms.Cursors.Default
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
    Me.Location = New System.Drawing.Point(3, 21)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmHelpCs"
    Me.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "   D.M.17.01.2018/Categoria del suolo e Fattore di Amplificazione Stratigrafica (" & _
        "Ss)"
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Public WithEvents _lblCategoria_6 As System.Windows.Forms.Label
  Public WithEvents _lblCategoria_11 As System.Windows.Forms.Label
  Public WithEvents _lblCategoria_12 As System.Windows.Forms.Label
  Public WithEvents _lblCategoria_14 As System.Windows.Forms.Label
  Public WithEvents _lblCategoria_13 As System.Windows.Forms.Label
  Public WithEvents _lblCategoria_15 As System.Windows.Forms.Label
  Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
#End Region 
End Class
