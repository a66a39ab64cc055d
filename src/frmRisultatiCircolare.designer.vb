Partial Friend Class frmRisultatiCircolare
    Inherits System.Windows.Forms.Form
#Region "Codice generato da Progettazione Windows Form "
    Public WithEvents lbl7 As System.Windows.Forms.Label
    Public WithEvents lblX As System.Windows.Forms.Label
    Public WithEvents lbl5 As System.Windows.Forms.Label
	Public WithEvents lbl6 As System.Windows.Forms.Label
	Public WithEvents lblDx As System.Windows.Forms.Label
	Public WithEvents lblConcio2 As System.Windows.Forms.Label
	Public WithEvents lblConcio1 As System.Windows.Forms.Label
	Public WithEvents lbl4 As System.Windows.Forms.Label
	Public WithEvents lblSezione As System.Windows.Forms.Label
	Public WithEvents lbl3 As System.Windows.Forms.Label
	Public WithEvents lblCoefficienteStabilità As System.Windows.Forms.Label
	Public WithEvents lbl1 As System.Windows.Forms.Label
	Public WithEvents _lblLegenda_4 As System.Windows.Forms.Label
	Public WithEvents _lblLegenda_3 As System.Windows.Forms.Label
	Public WithEvents _lblLegenda_2 As System.Windows.Forms.Label
	Public WithEvents _lblLegenda_1 As System.Windows.Forms.Label
	Public WithEvents optStrato As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
#End Region 
End Class
