<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmRisultatiCircolare
	Inherits System.Windows.Forms.Form

	'ROUTINE PER IL CALCOLO CON METODO BISHOP PER SUPERFICI CIRCOLARI E LINEARI
	Dim hw(Nsezioni - 1) As Single 'altezza della falda rispetto al piano campagna
	''' <summary>
	''' Each per-slice array holds 300 entries, indices 0 to 299. A slice index outside that range
	''' raises IndexOutOfRangeException.
	''' </summary>
	Dim teta(Nsezioni - 1) As Single 'angolo tra la falda e l'orizzontale
	Dim fr(Nsezioni - 1) As Single 'angolo di attrito dei singoli conci
	Dim fs(Nsezioni - 1) As Single
	Dim u(Nsezioni - 1) As Single
	Dim hm(Nsezioni - 1) As Single 'ALTEZZA DI CIASCUN CONCIO COMPRESA TRA EVENTUALE FALDA E SUPERFICIE
	Dim W(Nsezioni - 1) As Single
	Dim SA(Nsezioni - 1) As Single
	Dim UU(Nsezioni - 1) As Single
	Dim TC(Nsezioni - 1) As Single
	Dim SS(Nsezioni - 1) As Single
	Dim ma(Nsezioni - 1) As Single
	Dim dx(Nsezioni - 1) As Single
	Dim l(Nsezioni - 1) As Single
	''' <summary>
	''' Unlike the per-slice arrays, fcal and ccal hold 301 entries each, indices 0 to 300.
	''' </summary>
	Dim fcal(Nsezioni) As Single 'Angolo di attrito calcolato
	Dim ccal(Nsezioni) As Single 'ANGOLO CALCOLATO
	Dim passo As Single
	Dim sezione, pagina As Short
	Dim ModificaDisegno As Boolean 'Booleana che indica se è possibile modificare la figura
	' i, j, cont Variabili usate per contare l'iterazione delgli integrali con Simpson
	' xp,yp punti del circolo a partire dal punto x,z, prima della rotazione
	' xm,ym punti del circolo dopo la rotazione
	' rm raggio rotazione
	' dxc:larghezza singolo concio
	Dim j, i, cont As Short
	''' <summary>
	''' These are form-level fields, so a value left by one routine is still seen by the next. Each
	''' routine must set a field before reading it.
	''' </summary>
	Dim xp, yp, xm, ym, NUM, DEN, P, rm, cm, raggio, dxc As Single
	Dim flagPendio, flagFalda As Short 'FLAG CHE INDICA DI AVER SCELTO PENDIO O FALDA -GLOBALE
	Dim Xmin, Zmin, Xmax, Zmax, dimX, dimZ As Single

	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		InitializeComponent()
		' Setting MdiParent requires frmMDI to be an MDI container, otherwise WinForms throws
		' ArgumentException. Reading My.Forms.frmMDI creates the default instance if it does not
		' exist yet.
		Me.MdiParent = My.Forms.frmMDI
		' Only the parent window is shown here. The constructor does not show this form itself.
		My.Forms.frmMDI.Show()
	End Sub

	'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Managed components are released only on an explicit Dispose, not on the finalizer path.
		' The base class is called in both cases.
		If Disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

	'Richiesto da Progettazione Windows Form
	Private components As System.ComponentModel.IContainer

	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents _optStrato_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optStrato_2 As System.Windows.Forms.RadioButton
	Public WithEvents _optStrato_3 As System.Windows.Forms.RadioButton
	Public WithEvents _optStrato_4 As System.Windows.Forms.RadioButton
	Public WithEvents _optStrato_5 As System.Windows.Forms.RadioButton
	Public WithEvents _optStrato_6 As System.Windows.Forms.RadioButton
	Public WithEvents optPendio As System.Windows.Forms.RadioButton
	Public WithEvents optFalda As System.Windows.Forms.RadioButton
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents cmdRicercaRaggio As System.Windows.Forms.Button
	Public WithEvents cmdHelpCarico As System.Windows.Forms.Button
	Public WithEvents cmdHelpPonderali As System.Windows.Forms.Button
	Public WithEvents txtZb As System.Windows.Forms.TextBox
	Public WithEvents txtCarico As System.Windows.Forms.TextBox
	Public WithEvents txtCoesione As System.Windows.Forms.TextBox
	Public WithEvents txtZu As System.Windows.Forms.TextBox
	Public WithEvents txtZa As System.Windows.Forms.TextBox
	Public WithEvents cmdCalcolaCoefficiente As System.Windows.Forms.Button
	Public WithEvents txtRaggio As System.Windows.Forms.TextBox
	Public WithEvents cmdVisualizzaRisultati As System.Windows.Forms.Button
	Public WithEvents avanti As System.Windows.Forms.Button
	Public WithEvents indietro As System.Windows.Forms.Button
	Public WithEvents cmdChiudi As System.Windows.Forms.Button
	Public WithEvents cmdSalva As System.Windows.Forms.Button
	Public WithEvents Grafico As System.Windows.Forms.PictureBox
	Public WithEvents lblAvviso2 As System.Windows.Forms.Label
	Public WithEvents lbl16 As System.Windows.Forms.Label
	Public WithEvents lbl14 As System.Windows.Forms.Label
	Public WithEvents lbl15 As System.Windows.Forms.Label
	Public WithEvents lbl10 As System.Windows.Forms.Label
	Public WithEvents lbl12 As System.Windows.Forms.Label
	Public WithEvents lbl11 As System.Windows.Forms.Label
	Public WithEvents lblHw As System.Windows.Forms.Label
	Public WithEvents lbl9 As System.Windows.Forms.Label
	Public WithEvents lblU As System.Windows.Forms.Label
	Public WithEvents lbl8 As System.Windows.Forms.Label
	Public WithEvents lblH As System.Windows.Forms.Label
	Public WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
	Public WithEvents txtAngolo As System.Windows.Forms.TextBox
	Public WithEvents Label1 As System.Windows.Forms.Label

End Class
