' A form for editing six general project values kept in the shared array datiGenerali. Load and
' Activated copy the array into six text boxes, OK copies the boxes back and closes, and Cancel
' closes without writing anything.
Option Strict Off
Option Explicit On

Friend Class frmDatiProgetto
	Inherits System.Windows.Forms.Form
	
	
	Private Sub cmdAnnulla_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAnnulla.Click
		Me.Close()
	End Sub
	
	''' <summary>
	''' Only this handler writes back. Indexes 0 to 5 map one-to-one to txtDato0 to txtDato5, so
	''' datiGenerali needs at least six elements.
	''' </summary>
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		'Registro su matrice dei testi del form
		datiGenerali(0) = txtDato0.Text
		datiGenerali(1) = txtDato1.Text
		datiGenerali(2) = txtDato2.Text
		datiGenerali(3) = txtDato3.Text
		datiGenerali(4) = txtDato4.Text
		datiGenerali(5) = txtDato5.Text
		
		Me.Close()
	End Sub

	
	''' <summary>
	''' Runs every time the form regains focus, so text typed but not confirmed with OK is replaced
	''' by the stored values.
	''' </summary>
	Private Sub frmDatiProgetto_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
		txtDato0.Text = datiGenerali(0)
		txtDato1.Text = datiGenerali(1)
		txtDato2.Text = datiGenerali(2)
		txtDato3.Text = datiGenerali(3)
		txtDato4.Text = datiGenerali(4)
		txtDato5.Text = datiGenerali(5)
	End Sub


    Private Sub frmDatiProgetto_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        txtDato0.Text = datiGenerali(0)
        txtDato1.Text = datiGenerali(1)
        txtDato2.Text = datiGenerali(2)
        txtDato3.Text = datiGenerali(3)
        txtDato4.Text = datiGenerali(4)
        txtDato5.Text = datiGenerali(5)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        'Set MDI form
        Me.MdiParent = frmMDI
        'show MDI form
        frmMDI.Show()
    End Sub
End Class
