<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCircolare
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		Me.MdiParent = frmMDI
		frmMDI.Show
	End Sub
	'Form overrrides dispose to clean up the component list.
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
	Public WithEvents txtTestaPendio As System.Windows.Forms.TextBox
	Public WithEvents txtBasePendio As System.Windows.Forms.TextBox
	Public WithEvents txtBoxDZ As System.Windows.Forms.TextBox
	Public WithEvents txtBoxDX As System.Windows.Forms.TextBox
	Public WithEvents Simbolo_6 As System.Windows.Forms.Label
	Public WithEvents Simbolo_5 As System.Windows.Forms.Label
	Public WithEvents Simbolo_4 As System.Windows.Forms.Label
	Public WithEvents Descrizione_3 As System.Windows.Forms.Label
	Public WithEvents Descrizione_4 As System.Windows.Forms.Label
	Public WithEvents Simbolo_3 As System.Windows.Forms.Label
	Public WithEvents Descrizione_6 As System.Windows.Forms.Label
	Public WithEvents Descrizione_5 As System.Windows.Forms.Label
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents txtLunghezza As System.Windows.Forms.TextBox
	Public WithEvents txtDislivello As System.Windows.Forms.TextBox
	Public WithEvents txtNsezioni As System.Windows.Forms.TextBox
	Public WithEvents Simbolo_1 As System.Windows.Forms.Label
	Public WithEvents Descrizione_1 As System.Windows.Forms.Label
	Public WithEvents Descrizione_0 As System.Windows.Forms.Label
	Public WithEvents Descrizione_2 As System.Windows.Forms.Label
	Public WithEvents Simbolo_0 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents cmdChiudi As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
	Public WithEvents Simbolo_2 As System.Windows.Forms.Label
	Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
	'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
	'Può essere modificata in Progettazione Windows Form.  Non modificarla nell'editor del codice.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCircolare))
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.txtTestaPendio = New System.Windows.Forms.TextBox
        Me.txtBasePendio = New System.Windows.Forms.TextBox
        Me.txtBoxDZ = New System.Windows.Forms.TextBox
        Me.txtBoxDX = New System.Windows.Forms.TextBox
        Me.Simbolo_6 = New System.Windows.Forms.Label
        Me.Simbolo_5 = New System.Windows.Forms.Label
        Me.Simbolo_4 = New System.Windows.Forms.Label
        Me.Descrizione_3 = New System.Windows.Forms.Label
        Me.Descrizione_4 = New System.Windows.Forms.Label
        Me.Simbolo_3 = New System.Windows.Forms.Label
        Me.Descrizione_6 = New System.Windows.Forms.Label
        Me.Descrizione_5 = New System.Windows.Forms.Label
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.txtLunghezza = New System.Windows.Forms.TextBox
        Me.txtDislivello = New System.Windows.Forms.TextBox
        Me.txtNsezioni = New System.Windows.Forms.TextBox
        Me.Simbolo_1 = New System.Windows.Forms.Label
        Me.Descrizione_1 = New System.Windows.Forms.Label
        Me.Descrizione_0 = New System.Windows.Forms.Label
        Me.Descrizione_2 = New System.Windows.Forms.Label
        Me.Simbolo_2 = New System.Windows.Forms.Label
        Me.Simbolo_0 = New System.Windows.Forms.Label
        Me.cmdChiudi = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.txtTestaPendio)
        Me.Frame2.Controls.Add(Me.txtBasePendio)
        Me.Frame2.Controls.Add(Me.txtBoxDZ)
        Me.Frame2.Controls.Add(Me.txtBoxDX)
        Me.Frame2.Controls.Add(Me.Simbolo_6)
        Me.Frame2.Controls.Add(Me.Simbolo_5)
        Me.Frame2.Controls.Add(Me.Simbolo_4)
        Me.Frame2.Controls.Add(Me.Descrizione_3)
        Me.Frame2.Controls.Add(Me.Descrizione_4)
        Me.Frame2.Controls.Add(Me.Simbolo_3)
        Me.Frame2.Controls.Add(Me.Descrizione_6)
        Me.Frame2.Controls.Add(Me.Descrizione_5)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(365, 142)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(338, 120)
        Me.Frame2.TabIndex = 16
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Cerchio critico di prova"
        '
        'txtTestaPendio
        '
        Me.txtTestaPendio.AcceptsReturn = True
        Me.txtTestaPendio.BackColor = System.Drawing.SystemColors.Window
        Me.txtTestaPendio.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTestaPendio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestaPendio.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTestaPendio.Location = New System.Drawing.Point(270, 19)
        Me.txtTestaPendio.MaxLength = 0
        Me.txtTestaPendio.Name = "txtTestaPendio"
        Me.txtTestaPendio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTestaPendio.Size = New System.Drawing.Size(50, 20)
        Me.txtTestaPendio.TabIndex = 3
        Me.txtTestaPendio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBasePendio
        '
        Me.txtBasePendio.AcceptsReturn = True
        Me.txtBasePendio.BackColor = System.Drawing.SystemColors.Window
        Me.txtBasePendio.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBasePendio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBasePendio.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBasePendio.Location = New System.Drawing.Point(270, 43)
        Me.txtBasePendio.MaxLength = 0
        Me.txtBasePendio.Name = "txtBasePendio"
        Me.txtBasePendio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBasePendio.Size = New System.Drawing.Size(50, 20)
        Me.txtBasePendio.TabIndex = 4
        Me.txtBasePendio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBoxDZ
        '
        Me.txtBoxDZ.AcceptsReturn = True
        Me.txtBoxDZ.BackColor = System.Drawing.SystemColors.Window
        Me.txtBoxDZ.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBoxDZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBoxDZ.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBoxDZ.Location = New System.Drawing.Point(270, 91)
        Me.txtBoxDZ.MaxLength = 0
        Me.txtBoxDZ.Name = "txtBoxDZ"
        Me.txtBoxDZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBoxDZ.Size = New System.Drawing.Size(50, 20)
        Me.txtBoxDZ.TabIndex = 6
        Me.txtBoxDZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBoxDX
        '
        Me.txtBoxDX.AcceptsReturn = True
        Me.txtBoxDX.BackColor = System.Drawing.SystemColors.Window
        Me.txtBoxDX.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBoxDX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBoxDX.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBoxDX.Location = New System.Drawing.Point(270, 67)
        Me.txtBoxDX.MaxLength = 0
        Me.txtBoxDX.Name = "txtBoxDX"
        Me.txtBoxDX.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBoxDX.Size = New System.Drawing.Size(50, 20)
        Me.txtBoxDX.TabIndex = 5
        Me.txtBoxDX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Simbolo_6
        '
        Me.Simbolo_6.BackColor = System.Drawing.SystemColors.Control
        Me.Simbolo_6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Simbolo_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Simbolo_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Simbolo_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Simbolo_6.Location = New System.Drawing.Point(228, 91)
        Me.Simbolo_6.Name = "Simbolo_6"
        Me.Simbolo_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Simbolo_6.Size = New System.Drawing.Size(40, 20)
        Me.Simbolo_6.TabIndex = 24
        Me.Simbolo_6.Text = "DZ"
        Me.Simbolo_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Simbolo_5
        '
        Me.Simbolo_5.BackColor = System.Drawing.SystemColors.Control
        Me.Simbolo_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Simbolo_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Simbolo_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Simbolo_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Simbolo_5.Location = New System.Drawing.Point(228, 67)
        Me.Simbolo_5.Name = "Simbolo_5"
        Me.Simbolo_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Simbolo_5.Size = New System.Drawing.Size(40, 20)
        Me.Simbolo_5.TabIndex = 23
        Me.Simbolo_5.Text = "DX"
        Me.Simbolo_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Simbolo_4
        '
        Me.Simbolo_4.BackColor = System.Drawing.SystemColors.Control
        Me.Simbolo_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Simbolo_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Simbolo_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Simbolo_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Simbolo_4.Location = New System.Drawing.Point(228, 43)
        Me.Simbolo_4.Name = "Simbolo_4"
        Me.Simbolo_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Simbolo_4.Size = New System.Drawing.Size(40, 20)
        Me.Simbolo_4.TabIndex = 22
        Me.Simbolo_4.Text = "b2"
        Me.Simbolo_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Descrizione_3
        '
        Me.Descrizione_3.BackColor = System.Drawing.Color.Silver
        Me.Descrizione_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Descrizione_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Descrizione_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Descrizione_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Descrizione_3.Location = New System.Drawing.Point(8, 19)
        Me.Descrizione_3.Name = "Descrizione_3"
        Me.Descrizione_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Descrizione_3.Size = New System.Drawing.Size(220, 20)
        Me.Descrizione_3.TabIndex = 21
        Me.Descrizione_3.Text = " Posizione punto (O) da testa pendio, (cm)"
        '
        'Descrizione_4
        '
        Me.Descrizione_4.BackColor = System.Drawing.Color.Silver
        Me.Descrizione_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Descrizione_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Descrizione_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Descrizione_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Descrizione_4.Location = New System.Drawing.Point(8, 43)
        Me.Descrizione_4.Name = "Descrizione_4"
        Me.Descrizione_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Descrizione_4.Size = New System.Drawing.Size(220, 20)
        Me.Descrizione_4.TabIndex = 20
        Me.Descrizione_4.Text = " Posizione punto (P) da  base pendio, (cm)"
        '
        'Simbolo_3
        '
        Me.Simbolo_3.BackColor = System.Drawing.SystemColors.Control
        Me.Simbolo_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Simbolo_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Simbolo_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Simbolo_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Simbolo_3.Location = New System.Drawing.Point(228, 19)
        Me.Simbolo_3.Name = "Simbolo_3"
        Me.Simbolo_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Simbolo_3.Size = New System.Drawing.Size(40, 20)
        Me.Simbolo_3.TabIndex = 19
        Me.Simbolo_3.Text = "b1"
        Me.Simbolo_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Descrizione_6
        '
        Me.Descrizione_6.BackColor = System.Drawing.Color.Silver
        Me.Descrizione_6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Descrizione_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Descrizione_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Descrizione_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Descrizione_6.Location = New System.Drawing.Point(8, 91)
        Me.Descrizione_6.Name = "Descrizione_6"
        Me.Descrizione_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Descrizione_6.Size = New System.Drawing.Size(220, 20)
        Me.Descrizione_6.TabIndex = 18
        Me.Descrizione_6.Text = " Box di inquadramento su asse Z (cm)"
        '
        'Descrizione_5
        '
        Me.Descrizione_5.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Descrizione_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Descrizione_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Descrizione_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Descrizione_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Descrizione_5.Location = New System.Drawing.Point(8, 67)
        Me.Descrizione_5.Name = "Descrizione_5"
        Me.Descrizione_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Descrizione_5.Size = New System.Drawing.Size(220, 20)
        Me.Descrizione_5.TabIndex = 17
        Me.Descrizione_5.Text = " Box di inquadramento su asse X (cm)"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.txtLunghezza)
        Me.Frame1.Controls.Add(Me.txtDislivello)
        Me.Frame1.Controls.Add(Me.txtNsezioni)
        Me.Frame1.Controls.Add(Me.Simbolo_1)
        Me.Frame1.Controls.Add(Me.Descrizione_1)
        Me.Frame1.Controls.Add(Me.Descrizione_0)
        Me.Frame1.Controls.Add(Me.Descrizione_2)
        Me.Frame1.Controls.Add(Me.Simbolo_2)
        Me.Frame1.Controls.Add(Me.Simbolo_0)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(365, 12)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(338, 100)
        Me.Frame1.TabIndex = 9
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Dati sul pendio in esame"
        '
        'txtLunghezza
        '
        Me.txtLunghezza.AcceptsReturn = True
        Me.txtLunghezza.BackColor = System.Drawing.SystemColors.Window
        Me.txtLunghezza.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLunghezza.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLunghezza.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLunghezza.Location = New System.Drawing.Point(270, 19)
        Me.txtLunghezza.MaxLength = 0
        Me.txtLunghezza.Name = "txtLunghezza"
        Me.txtLunghezza.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLunghezza.Size = New System.Drawing.Size(50, 20)
        Me.txtLunghezza.TabIndex = 0
        Me.txtLunghezza.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDislivello
        '
        Me.txtDislivello.AcceptsReturn = True
        Me.txtDislivello.BackColor = System.Drawing.SystemColors.Window
        Me.txtDislivello.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDislivello.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDislivello.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDislivello.Location = New System.Drawing.Point(270, 45)
        Me.txtDislivello.MaxLength = 0
        Me.txtDislivello.Name = "txtDislivello"
        Me.txtDislivello.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDislivello.Size = New System.Drawing.Size(50, 20)
        Me.txtDislivello.TabIndex = 1
        Me.txtDislivello.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNsezioni
        '
        Me.txtNsezioni.AcceptsReturn = True
        Me.txtNsezioni.BackColor = System.Drawing.SystemColors.Window
        Me.txtNsezioni.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNsezioni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNsezioni.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNsezioni.Location = New System.Drawing.Point(270, 71)
        Me.txtNsezioni.MaxLength = 0
        Me.txtNsezioni.Name = "txtNsezioni"
        Me.txtNsezioni.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNsezioni.Size = New System.Drawing.Size(50, 20)
        Me.txtNsezioni.TabIndex = 2
        Me.txtNsezioni.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Simbolo_1
        '
        Me.Simbolo_1.BackColor = System.Drawing.SystemColors.Control
        Me.Simbolo_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Simbolo_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Simbolo_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Simbolo_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Simbolo_1.Location = New System.Drawing.Point(228, 44)
        Me.Simbolo_1.Name = "Simbolo_1"
        Me.Simbolo_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Simbolo_1.Size = New System.Drawing.Size(40, 20)
        Me.Simbolo_1.TabIndex = 15
        Me.Simbolo_1.Text = "H"
        Me.Simbolo_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Descrizione_1
        '
        Me.Descrizione_1.BackColor = System.Drawing.Color.Silver
        Me.Descrizione_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Descrizione_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Descrizione_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Descrizione_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Descrizione_1.Location = New System.Drawing.Point(8, 44)
        Me.Descrizione_1.Name = "Descrizione_1"
        Me.Descrizione_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Descrizione_1.Size = New System.Drawing.Size(220, 20)
        Me.Descrizione_1.TabIndex = 13
        Me.Descrizione_1.Text = " Dislivello del pendio, (cm)"
        '
        'Descrizione_0
        '
        Me.Descrizione_0.BackColor = System.Drawing.Color.Silver
        Me.Descrizione_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Descrizione_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Descrizione_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Descrizione_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Descrizione_0.Location = New System.Drawing.Point(8, 19)
        Me.Descrizione_0.Name = "Descrizione_0"
        Me.Descrizione_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Descrizione_0.Size = New System.Drawing.Size(220, 20)
        Me.Descrizione_0.TabIndex = 12
        Me.Descrizione_0.Text = " Lunghezza orizzontale del pendio, (cm)"
        '
        'Descrizione_2
        '
        Me.Descrizione_2.BackColor = System.Drawing.Color.Silver
        Me.Descrizione_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Descrizione_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Descrizione_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Descrizione_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Descrizione_2.Location = New System.Drawing.Point(8, 71)
        Me.Descrizione_2.Name = "Descrizione_2"
        Me.Descrizione_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Descrizione_2.Size = New System.Drawing.Size(220, 20)
        Me.Descrizione_2.TabIndex = 11
        Me.Descrizione_2.Text = " Numero sezioni di calcolo, (n.conci+1)"
        '
        'Simbolo_2
        '
        Me.Simbolo_2.BackColor = System.Drawing.SystemColors.Control
        Me.Simbolo_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Simbolo_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Simbolo_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Simbolo_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Simbolo_2.Location = New System.Drawing.Point(228, 71)
        Me.Simbolo_2.Name = "Simbolo_2"
        Me.Simbolo_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Simbolo_2.Size = New System.Drawing.Size(40, 20)
        Me.Simbolo_2.TabIndex = 10
        Me.Simbolo_2.Text = "n"
        Me.Simbolo_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Simbolo_0
        '
        Me.Simbolo_0.BackColor = System.Drawing.SystemColors.Control
        Me.Simbolo_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Simbolo_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Simbolo_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Simbolo_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Simbolo_0.Location = New System.Drawing.Point(228, 19)
        Me.Simbolo_0.Name = "Simbolo_0"
        Me.Simbolo_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Simbolo_0.Size = New System.Drawing.Size(40, 20)
        Me.Simbolo_0.TabIndex = 14
        Me.Simbolo_0.Text = "L"
        Me.Simbolo_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdChiudi
        '
        Me.cmdChiudi.BackColor = System.Drawing.SystemColors.Control
        Me.cmdChiudi.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdChiudi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdChiudi.Location = New System.Drawing.Point(365, 279)
        Me.cmdChiudi.Name = "cmdChiudi"
        Me.cmdChiudi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdChiudi.Size = New System.Drawing.Size(120, 30)
        Me.cmdChiudi.TabIndex = 8
        Me.cmdChiudi.Text = "CHIUDI"
        Me.cmdChiudi.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(491, 279)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(200, 30)
        Me.cmdOK.TabIndex = 7
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Image = My.Resources.Resources.pefs1
        Me.PictureBox1.Location = New System.Drawing.Point(11, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(348, 297)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 26
        Me.PictureBox1.TabStop = False
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'frmCircolare
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(711, 319)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.cmdChiudi)
        Me.Controls.Add(Me.cmdOK)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.Name = "frmCircolare"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Superficie di scorrimento circolare"
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
