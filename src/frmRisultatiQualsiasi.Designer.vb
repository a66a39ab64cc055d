Partial Class frmRisultatiQualsiasi
    Inherits System.Windows.Forms.Form

    Public WithEvents lbl6 As System.Windows.Forms.Label
    Public WithEvents lblHw As System.Windows.Forms.Label
    Public WithEvents lbl10 As System.Windows.Forms.Label
    Public WithEvents lblU As System.Windows.Forms.Label
    Public WithEvents lbl9 As System.Windows.Forms.Label
    Public WithEvents lblH As System.Windows.Forms.Label
    Public WithEvents lbl8 As System.Windows.Forms.Label
    Public WithEvents lbl4 As System.Windows.Forms.Label
    Public WithEvents lbl15 As System.Windows.Forms.Label
    Public WithEvents lblDx As System.Windows.Forms.Label
    Public WithEvents lblConcio2 As System.Windows.Forms.Label
    Public WithEvents lblConcio1 As System.Windows.Forms.Label
    Public WithEvents lbl3 As System.Windows.Forms.Label
    Public WithEvents lblSezione As System.Windows.Forms.Label
    Public WithEvents lbl2 As System.Windows.Forms.Label
    Public WithEvents lbl1 As System.Windows.Forms.Label
    Public WithEvents lblCoefficienteStabilità As System.Windows.Forms.Label
    Public WithEvents optStrato As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
End Class
