Option Strict Off
Option Explicit On

''' <summary>
''' Seismic data, partial coefficients, method and kind of slip surface; OK opens the geometry
''' form of the chosen surface.
''' </summary>
Friend Class frmDatiPrincipali
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Each new instance becomes a child window of frmMDI and shows that parent, so opening this
	''' form also brings up the main window.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()

		' This call is required by the Windows Form Designer.
		InitializeComponent()

		'Set MDI form
		Me.MdiParent = frmMDI
		'show MDI form
		frmMDI.Show()
	End Sub

	''' <summary>
	''' Activated fires on every return to this form, so the fields are reloaded from the shared
	''' values each time and any edit not yet confirmed with OK is overwritten.
	''' </summary>
	Private Sub frmDatiPrincipali_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
		txtDescrizione.Text = descrizione
		txtZonaSismica.Text = CStr(zona_sismica)
		cboCategoria.Text = categoria_suolo
		txtAg.Text = CStr(ag)
		txtFo.Text = CStr(Fo)
		txtS.Text = CStr(S)
		txtSt.Text = CStr(St)
		txtCc.Text = CStr(cc)
		txtGamm.Text = CStr(Gamm)
		txtGammr.Text = CStr(Gammr)
		' metodo counts from 1 and the list from 0; a metodo of 0 gives -1, which leaves no method
		' selected, so OK refuses to go on until one is picked.
		cboMetodo.SelectedIndex = metodo - 1
		' A superficie other than 1 or 2 leaves both options unchecked.
		optCircolare.Checked = (superficie = 1)
		optQualsiasi.Checked = (superficie = 2)
	End Sub

	Private Sub cmdChiudi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdChiudi.Click
		Me.Close()
	End Sub

	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		' A field left empty or not a number keeps OK from going on.
		For Each campo As TextBox In New TextBox() {txtZonaSismica, txtAg, txtFo, txtS, txtSt, txtCc, txtGamm, txtGammr}
			' Fields are checked in order, and the first bad one stops the loop; error marks on
			' the fields after it stay as an earlier attempt left them.
			If Not IsNumeric(campo.Text) Then
				Beep()
				ErrorProvider.SetError(campo, "inserire un valore numerico corretto nel campo")
				Exit Sub
			End If
			ErrorProvider.SetError(campo, "")
		Next
		If cboMetodo.SelectedIndex < 0 Then
			Beep()
			ErrorProvider.SetError(cboMetodo, "scegliere il metodo di calcolo")
			Exit Sub
		End If
		ErrorProvider.SetError(cboMetodo, "")

		descrizione = txtDescrizione.Text
		zona_sismica = CShort(txtZonaSismica.Text)
		categoria_suolo = cboCategoria.Text
		ag = CSng(txtAg.Text)
		Fo = CSng(txtFo.Text)
		S = CSng(txtS.Text)
		St = CSng(txtSt.Text)
		cc = CSng(txtCc.Text)
		Gamm = CSng(txtGamm.Text)
		Gammr = CSng(txtGammr.Text)
		' SelectedIndex 0 stores metodo 1, the first of the method numbers CalcoloStabilità
		' branches on.
		metodo = cboMetodo.SelectedIndex + 1
		If optCircolare.Checked Then superficie = 1 Else superficie = 2

		' The same seismic action as File > Apri computes.
		Am = S * St * ag
		' For example, S 1.2, St 1.0 and ag 0.25 give Am 0.3; with cc 0.38, Ac is 0.114, so Kh is
		' 0.114 and Kv is 0.057. Only Ac is rounded, to 4 decimals.
		Ac = Math.Round(Am * cc, 4)
		Kh = Ac
		Kv = 0.5 * Kh

		If superficie = 1 Then
			frmCircolare.Show()
			frmCircolare.BringToFront()
		Else
			frmQualsiasi.Show()
			frmQualsiasi.BringToFront()
		End If
	End Sub

	Private Sub cmdCercaComune_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCercaComune.Click
		frmCercaComune.ShowDialog()
	End Sub

	Private Sub cmdHelpAg_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelpAg.Click, cmdHelpFo.Click
		frmHelpElenco0.ShowDialog()
	End Sub

	Private Sub cmdHelpCategoria_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelpCategoria.Click, cmdHelpSs.Click
		frmHelpCs.ShowDialog()
	End Sub

	Private Sub cmdHelpBetas_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelpBetas.Click
		frmHelpFattSis.ShowDialog()
	End Sub

	Private Sub txtZonaSismica_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtZonaSismica.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		KeyAscii = FiltroNumeriInteri(KeyAscii)
		eventArgs.KeyChar = Chr(KeyAscii)
		' A zero from the filter marks the key as rejected, and Handled then keeps it out of the
		' box.
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	''' <summary>
	''' Works like the zone field's handler, but it uses the decimal filter and is shared by all
	''' seven real-valued fields.
	''' </summary>
	Private Sub txtDecimali_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtAg.KeyPress, txtFo.KeyPress, txtS.KeyPress, txtSt.KeyPress, txtCc.KeyPress, txtGamm.KeyPress, txtGammr.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		KeyAscii = FiltroNumeriDecimali(KeyAscii)
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
End Class
