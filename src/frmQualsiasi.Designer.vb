<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmQualsiasi
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		Me.MdiParent = frmMDI
        frmMDI.Show()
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
    Public WithEvents txtNsezioni As System.Windows.Forms.TextBox
    Public WithEvents txtBoxDZ As System.Windows.Forms.TextBox
    Public WithEvents txtBoxDX As System.Windows.Forms.TextBox
    Public WithEvents _Label_0 As System.Windows.Forms.Label
    Public WithEvents _Label_5 As System.Windows.Forms.Label
    Public WithEvents _Label_4 As System.Windows.Forms.Label
    Public WithEvents _Label_2 As System.Windows.Forms.Label
    Public WithEvents _Label_1 As System.Windows.Forms.Label
    Public WithEvents _Label_3 As System.Windows.Forms.Label
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents cmdChiudi As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmQualsiasi))
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.txtNsezioni = New System.Windows.Forms.TextBox
        Me.txtBoxDZ = New System.Windows.Forms.TextBox
        Me.txtBoxDX = New System.Windows.Forms.TextBox
        Me._Label_0 = New System.Windows.Forms.Label
        Me._Label_5 = New System.Windows.Forms.Label
        Me._Label_4 = New System.Windows.Forms.Label
        Me._Label_2 = New System.Windows.Forms.Label
        Me._Label_1 = New System.Windows.Forms.Label
        Me._Label_3 = New System.Windows.Forms.Label
        Me.cmdChiudi = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Frame2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.txtNsezioni)
        Me.Frame2.Controls.Add(Me.txtBoxDZ)
        Me.Frame2.Controls.Add(Me.txtBoxDX)
        Me.Frame2.Controls.Add(Me._Label_0)
        Me.Frame2.Controls.Add(Me._Label_5)
        Me.Frame2.Controls.Add(Me._Label_4)
        Me.Frame2.Controls.Add(Me._Label_2)
        Me.Frame2.Controls.Add(Me._Label_1)
        Me.Frame2.Controls.Add(Me._Label_3)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(370, 12)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(327, 100)
        Me.Frame2.TabIndex = 5
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Dati sul pendio in esame"
        '
        'txtNsezioni
        '
        Me.txtNsezioni.AcceptsReturn = True
        Me.txtNsezioni.BackColor = System.Drawing.SystemColors.Window
        Me.txtNsezioni.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNsezioni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNsezioni.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNsezioni.Location = New System.Drawing.Point(259, 21)
        Me.txtNsezioni.MaxLength = 0
        Me.txtNsezioni.Name = "txtNsezioni"
        Me.txtNsezioni.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNsezioni.Size = New System.Drawing.Size(50, 20)
        Me.txtNsezioni.TabIndex = 0
        Me.txtNsezioni.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBoxDZ
        '
        Me.txtBoxDZ.AcceptsReturn = True
        Me.txtBoxDZ.BackColor = System.Drawing.SystemColors.Window
        Me.txtBoxDZ.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBoxDZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBoxDZ.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBoxDZ.Location = New System.Drawing.Point(259, 69)
        Me.txtBoxDZ.MaxLength = 0
        Me.txtBoxDZ.Name = "txtBoxDZ"
        Me.txtBoxDZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBoxDZ.Size = New System.Drawing.Size(50, 20)
        Me.txtBoxDZ.TabIndex = 2
        Me.txtBoxDZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBoxDX
        '
        Me.txtBoxDX.AcceptsReturn = True
        Me.txtBoxDX.BackColor = System.Drawing.SystemColors.Window
        Me.txtBoxDX.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBoxDX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBoxDX.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBoxDX.Location = New System.Drawing.Point(259, 45)
        Me.txtBoxDX.MaxLength = 0
        Me.txtBoxDX.Name = "txtBoxDX"
        Me.txtBoxDX.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBoxDX.Size = New System.Drawing.Size(50, 20)
        Me.txtBoxDX.TabIndex = 1
        Me.txtBoxDX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Label_0
        '
        Me._Label_0.BackColor = System.Drawing.Color.Silver
        Me._Label_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_0.Location = New System.Drawing.Point(6, 21)
        Me._Label_0.Name = "_Label_0"
        Me._Label_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_0.Size = New System.Drawing.Size(210, 20)
        Me._Label_0.TabIndex = 11
        Me._Label_0.Text = " Numero sezioni di calcolo, (n.conci+1)"
        '
        '_Label_5
        '
        Me._Label_5.BackColor = System.Drawing.SystemColors.Control
        Me._Label_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_5.Location = New System.Drawing.Point(217, 69)
        Me._Label_5.Name = "_Label_5"
        Me._Label_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_5.Size = New System.Drawing.Size(40, 20)
        Me._Label_5.TabIndex = 9
        Me._Label_5.Text = "DZ"
        Me._Label_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label_4
        '
        Me._Label_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_4.Location = New System.Drawing.Point(217, 45)
        Me._Label_4.Name = "_Label_4"
        Me._Label_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_4.Size = New System.Drawing.Size(40, 20)
        Me._Label_4.TabIndex = 8
        Me._Label_4.Text = "DX"
        Me._Label_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label_2
        '
        Me._Label_2.BackColor = System.Drawing.Color.Silver
        Me._Label_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_2.Location = New System.Drawing.Point(6, 69)
        Me._Label_2.Name = "_Label_2"
        Me._Label_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_2.Size = New System.Drawing.Size(210, 20)
        Me._Label_2.TabIndex = 7
        Me._Label_2.Text = " Box di inquadramento su asse Z (cm)"
        '
        '_Label_1
        '
        Me._Label_1.BackColor = System.Drawing.Color.Silver
        Me._Label_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_1.Location = New System.Drawing.Point(6, 45)
        Me._Label_1.Name = "_Label_1"
        Me._Label_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_1.Size = New System.Drawing.Size(210, 20)
        Me._Label_1.TabIndex = 6
        Me._Label_1.Text = " Box di inquadramento su asse X (cm)"
        '
        '_Label_3
        '
        Me._Label_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_3.Location = New System.Drawing.Point(217, 21)
        Me._Label_3.Name = "_Label_3"
        Me._Label_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_3.Size = New System.Drawing.Size(40, 20)
        Me._Label_3.TabIndex = 10
        Me._Label_3.Text = "n"
        Me._Label_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdChiudi
        '
        Me.cmdChiudi.BackColor = System.Drawing.SystemColors.Control
        Me.cmdChiudi.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdChiudi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdChiudi.Location = New System.Drawing.Point(370, 145)
        Me.cmdChiudi.Name = "cmdChiudi"
        Me.cmdChiudi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdChiudi.Size = New System.Drawing.Size(120, 30)
        Me.cmdChiudi.TabIndex = 4
        Me.cmdChiudi.Text = "CHIUDI"
        Me.cmdChiudi.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(496, 145)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(200, 30)
        Me.cmdOK.TabIndex = 3
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Image = My.Resources.Resources.pefs2
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(352, 305)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 14
        Me.PictureBox1.TabStop = False
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'frmQualsiasi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(704, 326)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.cmdChiudi)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.PictureBox1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.Name = "frmQualsiasi"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Superficie di scorrimento qualsiasi"
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
End Class
