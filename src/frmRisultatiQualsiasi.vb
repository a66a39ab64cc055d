' Declares the controls and the shared working fields of a results form that opens as an MDI child
' of frmMDI. The constructor builds the controls, then attaches the form to frmMDI and shows that
' parent. The form holds radio-button options, numeric text boxes, and buttons for computing,
' showing results, paging, closing and saving. It also has a picture box with legend labels and a
' save dialog. Per-slice Single arrays and plot bounds are kept as class fields so every method of
' the form shares them.
Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmRisultatiQualsiasi
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' InitializeComponent must run first, because the later lines and any event handler rely on
    ''' the controls already existing.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' frmMDI here is the default form instance, and assigning it as MdiParent throws unless
        ' that form is an MDI container.
        Me.MdiParent = frmMDI
        ' Showing the parent ensures the child has a visible container to appear in once it is
        ' shown.
        frmMDI.Show()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is False when called from the finalizer, so the managed components are
        ' released only on an explicit Dispose.
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base call runs in both cases, so the window handle is released even when no
        ' components exist.
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents _optStrato_6 As System.Windows.Forms.RadioButton
    Public WithEvents _optStrato_5 As System.Windows.Forms.RadioButton
    Public WithEvents _optStrato_4 As System.Windows.Forms.RadioButton
    Public WithEvents _optStrato_3 As System.Windows.Forms.RadioButton
    Public WithEvents _optStrato_2 As System.Windows.Forms.RadioButton
    Public WithEvents _optStrato_1 As System.Windows.Forms.RadioButton
    Public WithEvents optFalda As System.Windows.Forms.RadioButton
    Public WithEvents optSuperficie As System.Windows.Forms.RadioButton
    Public WithEvents optPendio As System.Windows.Forms.RadioButton
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents cmdHelpCarico As System.Windows.Forms.Button
    Public WithEvents cmdHelpPonderali As System.Windows.Forms.Button
    Public WithEvents txtX As System.Windows.Forms.TextBox
    Public WithEvents txtZb As System.Windows.Forms.TextBox
    Public WithEvents txtCarico As System.Windows.Forms.TextBox
    Public WithEvents txtCoesione As System.Windows.Forms.TextBox
    Public WithEvents txtAngolo As System.Windows.Forms.TextBox
    Public WithEvents txtZu As System.Windows.Forms.TextBox
    Public WithEvents txtZa As System.Windows.Forms.TextBox
    Public WithEvents cmdCalcola As System.Windows.Forms.Button
    Public WithEvents cmdVisualizzaRisultati As System.Windows.Forms.Button
    Public WithEvents avanti As System.Windows.Forms.Button
    Public WithEvents indietro As System.Windows.Forms.Button
    Public WithEvents cmdChiudi As System.Windows.Forms.Button
    Public WithEvents cmdSalva As System.Windows.Forms.Button
    Public WithEvents Grafico As System.Windows.Forms.PictureBox
    Public WithEvents _lblLegenda_1 As System.Windows.Forms.Label
    Public WithEvents _lblLegenda_2 As System.Windows.Forms.Label
    Public WithEvents _lblLegenda_3 As System.Windows.Forms.Label
    Public WithEvents _lblLegenda_4 As System.Windows.Forms.Label
    Public WithEvents lblAvviso2 As System.Windows.Forms.Label
    Public WithEvents lbl14 As System.Windows.Forms.Label
    Public WithEvents lbl12 As System.Windows.Forms.Label
    Public WithEvents lbl13 As System.Windows.Forms.Label
    Public WithEvents lbl5 As System.Windows.Forms.Label
    Public WithEvents lbl7 As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
#End Region

	''' <summary>
	''' Class-level Dim fields are Private and keep their values between calls, so one calculation
	''' can leave results for the display and paging code.
	''' </summary>
	Dim passo As Single
	Dim sezione As Short
	Dim pagina As Short
	Dim ModificaDisegno As Boolean
	''' <summary>
	''' As Short these counters reach 32767, enough to index arrays of about 300 entries.
	''' </summary>
	Dim j, i, cont As Short
	Dim NUM, DEN As Single
	''' <summary>
	''' Each bound is the upper index. The per-slice arrays hold 300 values (0 to 299), fcal and ccal
	''' hold 301 (0 to 300), and zs holds 7 (0 to 6). All are Single.
	''' </summary>
	Dim hw(Nsezioni - 1), teta(Nsezioni - 1), fr(Nsezioni - 1), fs(Nsezioni - 1), u(Nsezioni - 1), hm(Nsezioni - 1), W(Nsezioni - 1), SA(Nsezioni - 1), UU(Nsezioni - 1), TC(Nsezioni - 1), SS(Nsezioni - 1), ma(Nsezioni - 1), dx(Nsezioni - 1), l(Nsezioni - 1), zs(strati), fcal(Nsezioni), ccal(Nsezioni) As Single
	''' <summary>
	''' These fields start at zero until code assigns them.
	''' </summary>
	Dim Xmin, Zmin, Xmax, Zmax, dimX, dimZ As Single

End Class
