<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVisualizza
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
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents _cmdSezione_4 As System.Windows.Forms.Button
	Public WithEvents _cmdSezione_3 As System.Windows.Forms.Button
	Public WithEvents _cmdSezione_2 As System.Windows.Forms.Button
	Public WithEvents _cmdSezione_1 As System.Windows.Forms.Button
	Public WithEvents _cmdSezione_0 As System.Windows.Forms.Button
	Public WithEvents cmdChiudi As System.Windows.Forms.Button
	Public WithEvents RichTextBox As System.Windows.Forms.RichTextBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	Public WithEvents cmdSezione As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
#End Region 
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._cmdSezione_4 = New System.Windows.Forms.Button()
        Me._cmdSezione_3 = New System.Windows.Forms.Button()
        Me._cmdSezione_2 = New System.Windows.Forms.Button()
        Me._cmdSezione_1 = New System.Windows.Forms.Button()
        Me._cmdSezione_0 = New System.Windows.Forms.Button()
        Me.cmdChiudi = New System.Windows.Forms.Button()
        Me.RichTextBox = New System.Windows.Forms.RichTextBox()
        Me.cmdSezione = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        CType(Me.cmdSezione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_cmdSezione_4
        '
        Me._cmdSezione_4.BackColor = System.Drawing.SystemColors.Control
        Me._cmdSezione_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdSezione_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdSezione_4.Image = My.Resources.Resources.Word
        Me.cmdSezione.SetIndex(Me._cmdSezione_4, CType(4, Short))
        Me._cmdSezione_4.Location = New System.Drawing.Point(526, 359)
        Me._cmdSezione_4.Name = "_cmdSezione_4"
        Me._cmdSezione_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdSezione_4.Size = New System.Drawing.Size(30, 30)
        Me._cmdSezione_4.TabIndex = 4
        Me._cmdSezione_4.Text = " "
        Me.ToolTip1.SetToolTip(Me._cmdSezione_4, "Generazione dei Risultati  del calcolo")
        Me._cmdSezione_4.UseVisualStyleBackColor = False
        '
        '_cmdSezione_3
        '
        Me._cmdSezione_3.BackColor = System.Drawing.SystemColors.Control
        Me._cmdSezione_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdSezione_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdSezione_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSezione.SetIndex(Me._cmdSezione_3, CType(3, Short))
        Me._cmdSezione_3.Location = New System.Drawing.Point(490, 359)
        Me._cmdSezione_3.Name = "_cmdSezione_3"
        Me._cmdSezione_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdSezione_3.Size = New System.Drawing.Size(30, 30)
        Me._cmdSezione_3.TabIndex = 3
        Me._cmdSezione_3.Text = "5.2"
        Me.ToolTip1.SetToolTip(Me._cmdSezione_3, "Superfiice di scorrimento")
        Me._cmdSezione_3.UseVisualStyleBackColor = False
        '
        '_cmdSezione_2
        '
        Me._cmdSezione_2.BackColor = System.Drawing.SystemColors.Control
        Me._cmdSezione_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdSezione_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdSezione_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSezione.SetIndex(Me._cmdSezione_2, CType(2, Short))
        Me._cmdSezione_2.Location = New System.Drawing.Point(454, 359)
        Me._cmdSezione_2.Name = "_cmdSezione_2"
        Me._cmdSezione_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdSezione_2.Size = New System.Drawing.Size(30, 30)
        Me._cmdSezione_2.TabIndex = 2
        Me._cmdSezione_2.Text = "5.1"
        Me.ToolTip1.SetToolTip(Me._cmdSezione_2, "Superficie di scorrimento")
        Me._cmdSezione_2.UseVisualStyleBackColor = False
        '
        '_cmdSezione_1
        '
        Me._cmdSezione_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmdSezione_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdSezione_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdSezione_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSezione.SetIndex(Me._cmdSezione_1, CType(1, Short))
        Me._cmdSezione_1.Location = New System.Drawing.Point(418, 359)
        Me._cmdSezione_1.Name = "_cmdSezione_1"
        Me._cmdSezione_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdSezione_1.Size = New System.Drawing.Size(30, 30)
        Me._cmdSezione_1.TabIndex = 1
        Me._cmdSezione_1.Text = "4"
        Me.ToolTip1.SetToolTip(Me._cmdSezione_1, "Ipotesi e codici di calcolo")
        Me._cmdSezione_1.UseVisualStyleBackColor = False
        '
        '_cmdSezione_0
        '
        Me._cmdSezione_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmdSezione_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdSezione_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdSezione_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSezione.SetIndex(Me._cmdSezione_0, CType(0, Short))
        Me._cmdSezione_0.Location = New System.Drawing.Point(361, 359)
        Me._cmdSezione_0.Name = "_cmdSezione_0"
        Me._cmdSezione_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdSezione_0.Size = New System.Drawing.Size(51, 30)
        Me._cmdSezione_0.TabIndex = 0
        Me._cmdSezione_0.Text = "1/2/3"
        Me.ToolTip1.SetToolTip(Me._cmdSezione_0, "Dati di calcolo")
        Me._cmdSezione_0.UseVisualStyleBackColor = False
        '
        'cmdChiudi
        '
        Me.cmdChiudi.BackColor = System.Drawing.SystemColors.Control
        Me.cmdChiudi.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdChiudi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChiudi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdChiudi.Location = New System.Drawing.Point(567, 359)
        Me.cmdChiudi.Name = "cmdChiudi"
        Me.cmdChiudi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdChiudi.Size = New System.Drawing.Size(90, 35)
        Me.cmdChiudi.TabIndex = 5
        Me.cmdChiudi.Text = "CHIUDI"
        Me.cmdChiudi.UseVisualStyleBackColor = False
        '
        'RichTextBox
        '
        Me.RichTextBox.BackColor = System.Drawing.SystemColors.Control
        Me.RichTextBox.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox.Location = New System.Drawing.Point(8, 8)
        Me.RichTextBox.Name = "RichTextBox"
        Me.RichTextBox.ReadOnly = True
        Me.RichTextBox.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RichTextBox.Size = New System.Drawing.Size(649, 345)
        Me.RichTextBox.TabIndex = 6
        Me.RichTextBox.Text = ""
        '
        'frmVisualizza
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(663, 396)
        Me.Controls.Add(Me._cmdSezione_4)
        Me.Controls.Add(Me._cmdSezione_3)
        Me.Controls.Add(Me._cmdSezione_2)
        Me.Controls.Add(Me._cmdSezione_1)
        Me.Controls.Add(Me._cmdSezione_0)
        Me.Controls.Add(Me.cmdChiudi)
        Me.Controls.Add(Me.RichTextBox)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(-5, 76)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVisualizza"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "   Visualizzazione dei risultati"
        CType(Me.cmdSezione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
