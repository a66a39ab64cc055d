<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCercaComune
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	Public WithEvents cmdChiudi As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCercaComune))
		Me.cmdChiudi = New System.Windows.Forms.Button()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.ComuniBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
		Me.ComuniBindingSource = New System.Windows.Forms.BindingSource(Me.components)
		Me.ComuniDataSet = New PEFS2018.ComuniDataSet()
		Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
		Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
		Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
		Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
		Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
		Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
		Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
		Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
		Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
		Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
		Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
		Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
		Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
		Me.ComuniDataGridView = New System.Windows.Forms.DataGridView()
		Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.ComuniTableAdapter = New PEFS2018.ComuniDataSetTableAdapters.ComuniTableAdapter()
		Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
		CType(Me.ComuniBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ComuniBindingNavigator.SuspendLayout()
		CType(Me.ComuniBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ComuniDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ComuniDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'cmdChiudi
		'
		Me.cmdChiudi.BackColor = System.Drawing.SystemColors.Control
		Me.cmdChiudi.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdChiudi.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdChiudi.Location = New System.Drawing.Point(591, 244)
		Me.cmdChiudi.Name = "cmdChiudi"
		Me.cmdChiudi.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdChiudi.Size = New System.Drawing.Size(121, 33)
		Me.cmdChiudi.TabIndex = 2
		Me.cmdChiudi.Text = "CHIUDI"
		Me.cmdChiudi.UseVisualStyleBackColor = False
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(9, 244)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(576, 33)
		Me.Label1.TabIndex = 14
		Me.Label1.Text = "(1) Comuni non esistenti nel 1991. Per questi Comuni l'attribuzione della classifi" & _
		"cazione è stata effettuata assegnando la classe più alta dei comuni di origine"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'ComuniBindingNavigator
		'
		Me.ComuniBindingNavigator.AddNewItem = Nothing
		Me.ComuniBindingNavigator.BindingSource = Me.ComuniBindingSource
		Me.ComuniBindingNavigator.CountItem = Me.BindingNavigatorCountItem
		Me.ComuniBindingNavigator.DeleteItem = Nothing
		Me.ComuniBindingNavigator.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.ComuniBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.ToolStripLabel1, Me.ToolStripTextBox1, Me.ToolStripButton1, Me.ToolStripSeparator1, Me.ToolStripButton2, Me.ToolStripSeparator2})
		Me.ComuniBindingNavigator.Location = New System.Drawing.Point(0, 0)
		Me.ComuniBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
		Me.ComuniBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
		Me.ComuniBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
		Me.ComuniBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
		Me.ComuniBindingNavigator.Name = "ComuniBindingNavigator"
		Me.ComuniBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
		Me.ComuniBindingNavigator.Size = New System.Drawing.Size(724, 25)
		Me.ComuniBindingNavigator.TabIndex = 15
		Me.ComuniBindingNavigator.Text = "BindingNavigator1"
		'
		'ComuniBindingSource
		'
		Me.ComuniBindingSource.DataMember = "Comuni"
		Me.ComuniBindingSource.DataSource = Me.ComuniDataSet
		'
		'ComuniDataSet
		'
		Me.ComuniDataSet.DataSetName = "ComuniDataSet"
		Me.ComuniDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
		'
		'BindingNavigatorCountItem
		'
		Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
		Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(34, 22)
		Me.BindingNavigatorCountItem.Text = "di {0}"
		Me.BindingNavigatorCountItem.ToolTipText = "Numero totale di elementi"
		'
		'BindingNavigatorMoveFirstItem
		'
		Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
		Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
		Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
		Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
		Me.BindingNavigatorMoveFirstItem.Text = "Sposta in prima posizione"
		'
		'BindingNavigatorMovePreviousItem
		'
		Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
		Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
		Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
		Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
		Me.BindingNavigatorMovePreviousItem.Text = "Sposta indietro"
		'
		'BindingNavigatorSeparator
		'
		Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
		Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
		'
		'BindingNavigatorPositionItem
		'
		Me.BindingNavigatorPositionItem.AccessibleName = "Posizione"
		Me.BindingNavigatorPositionItem.AutoSize = False
		Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
		Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 21)
		Me.BindingNavigatorPositionItem.Text = "0"
		Me.BindingNavigatorPositionItem.ToolTipText = "Posizione corrente"
		'
		'BindingNavigatorSeparator1
		'
		Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
		Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
		'
		'BindingNavigatorMoveNextItem
		'
		Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
		Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
		Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
		Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
		Me.BindingNavigatorMoveNextItem.Text = "Sposta avanti"
		'
		'BindingNavigatorMoveLastItem
		'
		Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
		Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
		Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
		Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
		Me.BindingNavigatorMoveLastItem.Text = "Sposta in ultima posizione"
		'
		'BindingNavigatorSeparator2
		'
		Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
		Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
		'
		'ToolStripLabel1
		'
		Me.ToolStripLabel1.Name = "ToolStripLabel1"
		Me.ToolStripLabel1.Size = New System.Drawing.Size(104, 22)
		Me.ToolStripLabel1.Text = "Comune da trovare:"
		'
		'ToolStripTextBox1
		'
		Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
		Me.ToolStripTextBox1.Size = New System.Drawing.Size(100, 25)
		' Mono draws an empty tool strip text box 1 px wide, whatever its Size, until the hosted
		' TextBox has a MinimumSize.
		Me.ToolStripTextBox1.TextBox.MinimumSize = Me.ToolStripTextBox1.Size
		'
		'ToolStripButton1
		'
		Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
		Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButton1.Name = "ToolStripButton1"
		Me.ToolStripButton1.Size = New System.Drawing.Size(45, 22)
		Me.ToolStripButton1.Text = "TROVA"
		'
		'ToolStripSeparator1
		'
		Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
		Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
		'
		'ToolStripButton2
		'
		Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
		Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButton2.Name = "ToolStripButton2"
		Me.ToolStripButton2.Size = New System.Drawing.Size(152, 22)
		Me.ToolStripButton2.Text = "VISUALIZZA TUTTI I COMUNI"
		'
		'ComuniDataGridView
		'
		Me.ComuniDataGridView.AllowUserToAddRows = False
		Me.ComuniDataGridView.AllowUserToDeleteRows = False
		Me.ComuniDataGridView.AllowUserToOrderColumns = True
		Me.ComuniDataGridView.AutoGenerateColumns = False
		Me.ComuniDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.ComuniDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5})
		Me.ComuniDataGridView.DataSource = Me.ComuniBindingSource
		Me.ComuniDataGridView.Dock = System.Windows.Forms.DockStyle.Top
		Me.ComuniDataGridView.Location = New System.Drawing.Point(0, 25)
		Me.ComuniDataGridView.Name = "ComuniDataGridView"
		Me.ComuniDataGridView.ReadOnly = True
		Me.ComuniDataGridView.RowHeadersWidth = 40
		Me.ComuniDataGridView.Size = New System.Drawing.Size(724, 210)
		Me.ComuniDataGridView.TabIndex = 15
		'
		'DataGridViewTextBoxColumn1
		'
		Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
		Me.DataGridViewTextBoxColumn1.DataPropertyName = "Codice"
		Me.DataGridViewTextBoxColumn1.HeaderText = "Codice Istat 2001"
		Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
		Me.DataGridViewTextBoxColumn1.ReadOnly = True
		'
		'DataGridViewTextBoxColumn2
		'
		Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
		Me.DataGridViewTextBoxColumn2.DataPropertyName = "Denominazione"
		Me.DataGridViewTextBoxColumn2.HeaderText = "Denominazione"
		Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
		Me.DataGridViewTextBoxColumn2.ReadOnly = True
		'
		'DataGridViewTextBoxColumn3
		'
		Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
		Me.DataGridViewTextBoxColumn3.DataPropertyName = "Categoria prima"
		Me.DataGridViewTextBoxColumn3.HeaderText = "Categoria secondo la classificazione precedente (Decreti fino al 1998 N.C.)"
		Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
		Me.DataGridViewTextBoxColumn3.ReadOnly = True
		'
		'DataGridViewTextBoxColumn4
		'
		Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
		Me.DataGridViewTextBoxColumn4.DataPropertyName = "Categoria dopo"
		Me.DataGridViewTextBoxColumn4.HeaderText = "Categoria secondo la proposta del GdL del 1998"
		Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
		Me.DataGridViewTextBoxColumn4.ReadOnly = True
		'
		'DataGridViewTextBoxColumn5
		'
		Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
		Me.DataGridViewTextBoxColumn5.DataPropertyName = "Zona"
		Me.DataGridViewTextBoxColumn5.HeaderText = "Classificazione secondo OCPM n.3274/2003 - n.3316/2003"
		Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
		Me.DataGridViewTextBoxColumn5.ReadOnly = True
		'
		'ComuniTableAdapter
		'
		Me.ComuniTableAdapter.ClearBeforeFill = True
		'
		'ToolStripSeparator2
		'
		Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
		Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
		'
		'frmCercaComune
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(724, 286)
		Me.Controls.Add(Me.ComuniDataGridView)
		Me.Controls.Add(Me.ComuniBindingNavigator)
		Me.Controls.Add(Me.cmdChiudi)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Location = New System.Drawing.Point(284, 224)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmCercaComune"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "   Cerca il Comune"
		CType(Me.ComuniBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ComuniBindingNavigator.ResumeLayout(False)
		Me.ComuniBindingNavigator.PerformLayout()
		CType(Me.ComuniBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ComuniDataSet, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ComuniDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents ComuniDataSet As PEFS2018.ComuniDataSet
	Friend WithEvents ComuniBindingSource As System.Windows.Forms.BindingSource
	Friend WithEvents ComuniTableAdapter As PEFS2018.ComuniDataSetTableAdapters.ComuniTableAdapter
	Friend WithEvents ComuniBindingNavigator As System.Windows.Forms.BindingNavigator
	Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
	Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
	Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
	Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
	Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
	Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
	Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents ComuniDataGridView As System.Windows.Forms.DataGridView
	Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
	Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
	Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
	Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
End Class
