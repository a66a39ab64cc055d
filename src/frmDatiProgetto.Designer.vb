<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDatiProgetto
#Region "Windows Form Designer generated code "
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
	Public WithEvents cmdAnnulla As System.Windows.Forms.Button
	Public WithEvents txtDato5 As System.Windows.Forms.TextBox
	Public WithEvents txtDato4 As System.Windows.Forms.TextBox
	Public WithEvents txtDato3 As System.Windows.Forms.TextBox
	Public WithEvents txtDato2 As System.Windows.Forms.TextBox
	Public WithEvents txtDato1 As System.Windows.Forms.TextBox
	Public WithEvents txtDato0 As System.Windows.Forms.TextBox
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents _lbldati_5 As System.Windows.Forms.Label
	Public WithEvents _lbldati_4 As System.Windows.Forms.Label
	Public WithEvents _lbldati_3 As System.Windows.Forms.Label
	Public WithEvents _lbldati_2 As System.Windows.Forms.Label
	Public WithEvents _lbldati_1 As System.Windows.Forms.Label
	Public WithEvents _lbldati_0 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDatiProgetto))
        Me.cmdAnnulla = New System.Windows.Forms.Button()
        Me.txtDato5 = New System.Windows.Forms.TextBox()
        Me.txtDato4 = New System.Windows.Forms.TextBox()
        Me.txtDato3 = New System.Windows.Forms.TextBox()
        Me.txtDato2 = New System.Windows.Forms.TextBox()
        Me.txtDato1 = New System.Windows.Forms.TextBox()
        Me.txtDato0 = New System.Windows.Forms.TextBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me._lbldati_5 = New System.Windows.Forms.Label()
        Me._lbldati_4 = New System.Windows.Forms.Label()
        Me._lbldati_3 = New System.Windows.Forms.Label()
        Me._lbldati_2 = New System.Windows.Forms.Label()
        Me._lbldati_1 = New System.Windows.Forms.Label()
        Me._lbldati_0 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAnnulla.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAnnulla.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAnnulla.Location = New System.Drawing.Point(322, 101)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAnnulla.Size = New System.Drawing.Size(170, 20)
        Me.cmdAnnulla.TabIndex = 6
        Me.cmdAnnulla.Text = "CHIUDI"
        Me.cmdAnnulla.UseVisualStyleBackColor = False
        '
        'txtDato5
        '
        Me.txtDato5.AcceptsReturn = True
        Me.txtDato5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtDato5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDato5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDato5.Location = New System.Drawing.Point(172, 124)
        Me.txtDato5.MaxLength = 0
        Me.txtDato5.Name = "txtDato5"
        Me.txtDato5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDato5.Size = New System.Drawing.Size(130, 20)
        Me.txtDato5.TabIndex = 5
        '
        'txtDato4
        '
        Me.txtDato4.AcceptsReturn = True
        Me.txtDato4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtDato4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDato4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDato4.Location = New System.Drawing.Point(172, 101)
        Me.txtDato4.MaxLength = 0
        Me.txtDato4.Name = "txtDato4"
        Me.txtDato4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDato4.Size = New System.Drawing.Size(130, 20)
        Me.txtDato4.TabIndex = 4
        '
        'txtDato3
        '
        Me.txtDato3.AcceptsReturn = True
        Me.txtDato3.BackColor = System.Drawing.SystemColors.Window
        Me.txtDato3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDato3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDato3.Location = New System.Drawing.Point(172, 78)
        Me.txtDato3.MaxLength = 0
        Me.txtDato3.Name = "txtDato3"
        Me.txtDato3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDato3.Size = New System.Drawing.Size(320, 20)
        Me.txtDato3.TabIndex = 3
        '
        'txtDato2
        '
        Me.txtDato2.AcceptsReturn = True
        Me.txtDato2.BackColor = System.Drawing.SystemColors.Window
        Me.txtDato2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDato2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDato2.Location = New System.Drawing.Point(172, 55)
        Me.txtDato2.MaxLength = 0
        Me.txtDato2.Name = "txtDato2"
        Me.txtDato2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDato2.Size = New System.Drawing.Size(320, 20)
        Me.txtDato2.TabIndex = 2
        '
        'txtDato1
        '
        Me.txtDato1.AcceptsReturn = True
        Me.txtDato1.BackColor = System.Drawing.SystemColors.Window
        Me.txtDato1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDato1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDato1.Location = New System.Drawing.Point(172, 32)
        Me.txtDato1.MaxLength = 0
        Me.txtDato1.Name = "txtDato1"
        Me.txtDato1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDato1.Size = New System.Drawing.Size(320, 20)
        Me.txtDato1.TabIndex = 1
        '
        'txtDato0
        '
        Me.txtDato0.AcceptsReturn = True
        Me.txtDato0.BackColor = System.Drawing.SystemColors.Window
        Me.txtDato0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDato0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDato0.Location = New System.Drawing.Point(172, 9)
        Me.txtDato0.MaxLength = 0
        Me.txtDato0.Name = "txtDato0"
        Me.txtDato0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDato0.Size = New System.Drawing.Size(320, 20)
        Me.txtDato0.TabIndex = 0
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(322, 124)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(170, 20)
        Me.cmdOK.TabIndex = 7
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        '_lbldati_5
        '
        Me._lbldati_5.BackColor = System.Drawing.SystemColors.Control
        Me._lbldati_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._lbldati_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbldati_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbldati_5.Location = New System.Drawing.Point(12, 124)
        Me._lbldati_5.Name = "_lbldati_5"
        Me._lbldati_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbldati_5.Size = New System.Drawing.Size(160, 20)
        Me._lbldati_5.TabIndex = 13
        Me._lbldati_5.Text = "DATA REVISIONE:"
        '
        '_lbldati_4
        '
        Me._lbldati_4.BackColor = System.Drawing.SystemColors.Control
        Me._lbldati_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._lbldati_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbldati_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbldati_4.Location = New System.Drawing.Point(12, 101)
        Me._lbldati_4.Name = "_lbldati_4"
        Me._lbldati_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbldati_4.Size = New System.Drawing.Size(160, 20)
        Me._lbldati_4.TabIndex = 12
        Me._lbldati_4.Text = "DATA:"
        '
        '_lbldati_3
        '
        Me._lbldati_3.BackColor = System.Drawing.SystemColors.Control
        Me._lbldati_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._lbldati_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbldati_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbldati_3.Location = New System.Drawing.Point(12, 78)
        Me._lbldati_3.Name = "_lbldati_3"
        Me._lbldati_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbldati_3.Size = New System.Drawing.Size(160, 20)
        Me._lbldati_3.TabIndex = 11
        Me._lbldati_3.Text = "PROGETTISTA:"
        '
        '_lbldati_2
        '
        Me._lbldati_2.BackColor = System.Drawing.SystemColors.Control
        Me._lbldati_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._lbldati_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbldati_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbldati_2.Location = New System.Drawing.Point(12, 55)
        Me._lbldati_2.Name = "_lbldati_2"
        Me._lbldati_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbldati_2.Size = New System.Drawing.Size(160, 20)
        Me._lbldati_2.TabIndex = 10
        Me._lbldati_2.Text = "COMMITTENTE:"
        '
        '_lbldati_1
        '
        Me._lbldati_1.BackColor = System.Drawing.SystemColors.Control
        Me._lbldati_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._lbldati_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbldati_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbldati_1.Location = New System.Drawing.Point(12, 32)
        Me._lbldati_1.Name = "_lbldati_1"
        Me._lbldati_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbldati_1.Size = New System.Drawing.Size(160, 20)
        Me._lbldati_1.TabIndex = 9
        Me._lbldati_1.Text = "LAVORI:"
        '
        '_lbldati_0
        '
        Me._lbldati_0.BackColor = System.Drawing.SystemColors.Control
        Me._lbldati_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._lbldati_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbldati_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbldati_0.Location = New System.Drawing.Point(12, 9)
        Me._lbldati_0.Name = "_lbldati_0"
        Me._lbldati_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbldati_0.Size = New System.Drawing.Size(160, 20)
        Me._lbldati_0.TabIndex = 8
        Me._lbldati_0.Text = "COMUNE\UBICAZIONE:"
        '
        'frmDatiProgetto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(499, 153)
        Me.Controls.Add(Me.cmdAnnulla)
        Me.Controls.Add(Me.txtDato5)
        Me.Controls.Add(Me.txtDato4)
        Me.Controls.Add(Me.txtDato3)
        Me.Controls.Add(Me.txtDato2)
        Me.Controls.Add(Me.txtDato1)
        Me.Controls.Add(Me.txtDato0)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me._lbldati_5)
        Me.Controls.Add(Me._lbldati_4)
        Me.Controls.Add(Me._lbldati_3)
        Me.Controls.Add(Me._lbldati_2)
        Me.Controls.Add(Me._lbldati_1)
        Me.Controls.Add(Me._lbldati_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(171, 198)
        Me.MaximizeBox = False
        Me.Name = "frmDatiProgetto"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Dati generali di progetto"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
