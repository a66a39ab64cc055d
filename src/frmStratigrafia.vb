' Edits the soil layer table one layer at a time, keeping the current layer number in cont and
' reading and writing the shared arrays psp, aa and coes at that index. lettura copies a layer's
' values into the three text boxes, and salva copies them back after checking them. Forward, back
' and OK each call salva first and go on only if it set OKsalva to True. KeyPress handlers filter
' keystrokes, and Validating handlers check each field as focus leaves it. OK counts the layers
' that have a specific weight and opens the results form chosen by superficie.
Option Strict Off
Option Explicit On
Friend Class frmStratigrafia
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' cont is the 1-based number of the layer on screen, kept between 1 and strati by the
	''' navigation buttons; it is 0 only until the first activation. i serves as the loop counter in
	''' cmdOK_Click.
	''' </summary>
	Dim i, cont As Short    'contatori
	''' <summary>
	''' Set by each salva call; callers read it right after the call to decide whether to move on.
	''' </summary>
	Dim OKsalva As Boolean
	
''' <summary>
''' Activated runs each time the form becomes active again; the view starts at layer 1 only when the
''' form opens, and otherwise reloads the layer on screen.
''' </summary>
Private Sub frmStratigrafia_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
		If cont = 0 Then cont = 1   'si comincia dallo strato n.1
		lettura()    'al caricamento della form, viene visualizzato lo strato n.1
	End Sub
	
	
	Private Sub cmdChiudi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdChiudi.Click
		Me.Close()
	End Sub
	
	
	Private Sub cmdHelpCoesione_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelpCoesione.Click
		frmHelpPonderali.ShowDialog()
	End Sub
	
	
	Private Sub cmdHelpPesoSpecifico_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelpPesoSpecifico.Click
		frmHelpPS.ShowDialog()
	End Sub
	
	
	Private Sub cmdHelpAngolo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelpAngolo.Click
		frmHelpPonderali.ShowDialog()
	End Sub
	
	
	Private Sub avanti_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles avanti.Click
		
salva()

		If OKsalva = False Then Exit Sub
		' At the last layer the index is clamped back, so with strati = 3 and cont = 3 forward
		' gives 4 and then 3, and the same layer is saved and reloaded.
		cont = cont + 1
		If cont > strati Then cont = strati
		lettura()
	End Sub
	
	
	Private Sub indietro_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles indietro.Click
		
salva()

		If OKsalva = False Then Exit Sub
		cont = cont - 1
		' At layer 1, back saves and reloads the same layer.
		If cont < 1 Then cont = 1
		lettura()
	End Sub
	
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		Dim j As Short
		salva()

		If OKsalva = False Then Exit Sub
		j = 0
		' Only layers with a specific weight above zero are counted, so a layer holding just angle
		' and cohesion is left out of j.
		For i = 1 To strati
			If psp(i) > 0 Then j = j + 1
		Next i
		If j = 0 Then
			MsgBox("Non è presente alcuno strato ", MsgBoxStyle.Critical, "PEFS")
			Exit Sub
		ElseIf j = 1 Then 
			MsgBox("E' presente soltanto uno strato", MsgBoxStyle.Information, "PEFS")
		ElseIf j > 1 Then 
			MsgBox("Sono presenti N." & CStr(j) & " strati in archivio ", MsgBoxStyle.Information, "PEFS")
		End If
		
		' Closing the results form before showing it replaces any copy already open with a newly
		' shown one.
		If superficie = 1 Then
			frmRisultatiCircolare.Close()
			frmRisultatiCircolare.Show()
			frmRisultatiCircolare.BringToFront()
		Else
			frmRisultatiQualsiasi.Close()
			frmRisultatiQualsiasi.Show()
			frmRisultatiQualsiasi.BringToFront()
		End If
	End Sub

	Private Sub txtPesoSp_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPesoSp.Validating
		' A non-numeric entry zeroes the stored value for this layer. An entry over 1 is not
		' stored, so the previous value stays, and focus is sent back to the field. Cancel is
		' never set, so salva repeats the range check.
		If Not IsNumeric(txtPesoSp.Text) Then
			'INSERIMENTO CIFRA NON NUMERICA
			Beep()
			ErrorProvider.SetError(txtPesoSp, "inserire un valore numerico corretto nel campo")
			psp(cont) = 0
		Else
			ErrorProvider.SetError(txtPesoSp, "")
			If CSng(txtPesoSp.Text) > 1 Then
				MsgBox("Attenzione, Peso specifico troppo elevato", MsgBoxStyle.Critical, "PEFS")
				txtPesoSp.SelectAll()
				txtPesoSp.Focus()
			Else
				psp(cont) = CSng(txtPesoSp.Text)
			End If
		End If
	End Sub

	Private Sub txtAngoloCar_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtAngoloCar.Validating
		' Same pattern as the specific weight field, with a limit of 80 for the angle.
		If Not IsNumeric(txtAngoloCar.Text) Then
			'INSERIMENTO CIFRA NON NUMERICA
			Beep()
			ErrorProvider.SetError(txtAngoloCar, "inserire un valore numerico corretto nel campo")
			aa(cont) = 0
		Else
			ErrorProvider.SetError(txtAngoloCar, "")
			If CSng(txtAngoloCar.Text) > 80 Then
				MsgBox("Attenzione angolo troppo elevato ", MsgBoxStyle.Critical, "PEFS")
				txtAngoloCar.SelectAll()
				txtAngoloCar.Focus()
			Else
				aa(cont) = CSng(txtAngoloCar.Text)
			End If
		End If
	End Sub

	Private Sub txtCoesione_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCoesione.Validating
		' Same pattern again, with a limit of 10 for cohesion.
		If Not IsNumeric(txtCoesione.Text) Then
			'INSERIMENTO CIFRA NON NUMERICA
			Beep()
			ErrorProvider.SetError(txtCoesione, "inserire un valore numerico corretto nel campo")
			coes(cont) = 0
		Else
			ErrorProvider.SetError(txtCoesione, "")
			If CSng(txtCoesione.Text) > 10 Then
				MsgBox("Attenzione, coesione troppo elevata ", MsgBoxStyle.Critical, "PEFS")
				txtCoesione.SelectAll()
				txtCoesione.Focus()
			Else
				coes(cont) = CSng(txtCoesione.Text)
			End If
		End If
	End Sub
	
Private Sub txtPesoSp_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtPesoSp.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' FiltroNumeriDecimali returns 0 for a key to reject, and Handled then stops the character
        ' from reaching the box; otherwise the returned code replaces the typed one.
        KeyAscii = FiltroNumeriDecimali(KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

	
Private Sub txtAngoloCar_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtAngoloCar.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Same key filtering as the specific weight field.
        KeyAscii = FiltroNumeriDecimali(KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then

            eventArgs.Handled = True
        End If
    End Sub
	
Private Sub txtCoesione_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtCoesione.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Same key filtering as the specific weight field.
        KeyAscii = FiltroNumeriDecimali(KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
	
	
	Private Sub lettura()
		
lblStrato.Text = CStr(cont)
		' A stored 0 is shown as an empty field, so a layer not yet filled appears blank; salva
		' turns blanks back into 0.
		If psp(cont) = 0 Then
			txtPesoSp.Text = ""
		Else
			txtPesoSp.Text = CStr(psp(cont))
		End If
		If aa(cont) = 0 Then
			txtAngoloCar.Text = ""
		Else
			txtAngoloCar.Text = CStr(aa(cont))
		End If
		If coes(cont) = 0 Then
			txtCoesione.Text = ""
		Else
			txtCoesione.Text = CStr(coes(cont))
		End If
	End Sub
	
	
	Private Sub salva()

        ' Any text that CSng cannot convert jumps to ErrHandler.
        On Error GoTo ErrHandler

        ' Blanks become 0 so the CSng calls below can convert them.
        If txtPesoSp.Text = "" Then txtPesoSp.Text = 0

        If txtAngoloCar.Text = "" Then txtAngoloCar.Text = 0

        If txtCoesione.Text = "" Then txtCoesione.Text = 0

        ' All three fields at zero mean an empty layer. It is accepted and stored as zeros, and
        ' any error marks are cleared.
        If CSng(txtPesoSp.Text) = 0 And CSng(txtAngoloCar.Text) = 0 And CSng(txtCoesione.Text) = 0 Then
            ErrorProvider.SetError(txtPesoSp, "")
            ErrorProvider.SetError(txtAngoloCar, "")
            ErrorProvider.SetError(txtCoesione, "")
        Else

            ' A layer with angle and cohesion both zero is refused. For example, weight 0.5, angle
            ' 0 and cohesion 0 stops navigation with the missing data message.
            If CSng(txtAngoloCar.Text) = 0 And CSng(txtCoesione.Text) = 0 Then
                MsgBox("Attenzione, dati mancanti.", MsgBoxStyle.Critical, "PEFS")
                OKsalva = False
                Exit Sub
            End If
        End If

        ' A value over a field's limit, refused by its Validating handler, is refused here too.
        If CSng(txtPesoSp.Text) > 1 Or CSng(txtAngoloCar.Text) > 80 Or CSng(txtCoesione.Text) > 10 Then
            MsgBox("Attenzione, valori oltre i limiti ammessi.", MsgBoxStyle.Critical, "PEFS")
            OKsalva = False
            Exit Sub
        End If

        ' Values are stored only after every check passes, so a refused layer keeps its earlier
        ' values.
        psp(cont) = CSng(txtPesoSp.Text)
        aa(cont) = CSng(txtAngoloCar.Text)
        coes(cont) = CSng(txtCoesione.Text)
        OKsalva = True
        Exit Sub
' On a conversion error the message is shown and OKsalva is False, so forward, back and OK stay here.
ErrHandler:
        MsgBox("Errore N." & Str(Err.Number) & " Descrizione: " & Err.Description & ".", MsgBoxStyle.Critical, "SISMUR")
        OKsalva = False

	End Sub
	
End Class
