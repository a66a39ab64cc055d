' Collects the number of calculation sections n and the box sizes MX and MZ, keeping them in
' shared variables, and builds the section geometry before opening frmStratigrafia. Each time the
' form is activated, lettura copies the shared values into the text boxes and ControlloDati
' decides whether OK is enabled. KeyPress handlers filter typed characters. Validating handlers
' check each field, store accepted values and re-run ControlloDati. OK reloads the three values
' from the text, fills the coordinate arrays only when Nuova is True, re-checks and opens the
' soil-layer form.
Option Strict Off
Option Explicit On

Friend Class frmQualsiasi
	Inherits System.Windows.Forms.Form

    Private Sub cmdChiudi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub
	
	Private Sub frmQualsiasi_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated

        ' Runs on every activation, including a return from another form, so the fields are
        ' rebuilt from the shared values; lettura must come first because ControlloDati tests the
        ' text boxes.
        lettura()
        ControlloDati()
    End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		Dim incrementoX As Single
		Dim k As Short
		
        ' The shared values are reloaded from the text boxes so the geometry below uses exactly
        ' what is shown.
        n = CShort(txtNsezioni.Text)
		MX = CSng(txtBoxDX.Text)
		MZ = CSng(txtBoxDZ.Text)
		
		If Nuova = True Then 'se è una nuova superficie di scorrimento genero il grafico altrimenti lo ho già memorizzato variando un angolo
			' With n at 5 or more, as txtNsezioni_Validating requires, n - 1 is never zero.
			' Example: MX = 1000 and n = 5 give an increment of 250.
			incrementoX = MX / (n - 1)
			For k = 1 To n 'd = 1 innesco, n coneciale di monte
				' Spreads points evenly from 0 to MX, truncated by Int: with the numbers above,
				' X(1) = 0, X(2) = 250 and X(5) = 1000.
				X(k) = Int(k * incrementoX - incrementoX)
			Next k
			
			
			
			For k = 1 To n
				' za and zb rise linearly with k up to 20% and 30% of MZ; for MZ = 1000 and n = 5,
				' za(1) = 40, za(5) = 200 and zb(5) = 300.
				za(k) = Int(MZ * 2 / 10 * k / n)
				zb(k) = Int(MZ * 3 / 10 * k / n)
				' The zs1 to zs6 and zu levels are flat lines at 65% to 95% of MZ in 5% steps, the
				' same for every k.
				zs1(k) = Int(MZ * 6.5 / 10)
				zs2(k) = Int(MZ * 7 / 10)
				zs3(k) = Int(MZ * 7.5 / 10)
				zs4(k) = Int(MZ * 8 / 10)
				zs5(k) = Int(MZ * 8.5 / 10)
				zs6(k) = Int(MZ * 9 / 10)
				zu(k) = Int(MZ * 9.5 / 10)
			Next k
		End If
		
        ' The soil-layer form opens only when the re-check leaves OK enabled.
        Call ControlloDati()
        If Not cmdOK.Enabled Then Exit Sub

        ' Calling Show and then BringToFront raises the soil-layer form even when it is already
        ' open behind this one.
        frmStratigrafia.Show()
        frmStratigrafia.BringToFront()
	End Sub
	
	Private Sub txtNsezioni_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtNsezioni.Validating
		
		' A non-numeric entry clears n, so lettura shows the field as empty and ControlloDati
		' keeps OK disabled.
		If Not IsNumeric(txtNsezioni.Text) Then
			Beep()
			ErrorProvider.SetError(txtNsezioni, "inserire un numero intero nel campo")
			n = 0
			cmdOK.Enabled = False
		Else
			ErrorProvider.SetError(txtNsezioni, "")
            ' A value out of range is not stored, so n keeps its previous value, and OK is disabled.
            ' The demo limit is checked before the general limit of 300.
            If CSng(txtNsezioni.Text) < 5 Then
                MsgBox("Attenzione, il numero minimo di sezioni di calcolo è pari a 5.", MsgBoxStyle.Critical, "PEFS")
                txtNsezioni.SelectAll()
                txtNsezioni.Focus()
                cmdOK.Enabled = False
            Else
                If VersioneDemo = True Then
                    If CSng(txtNsezioni.Text) > 10 Then
                        MsgBox("Attenzione, in versione demo il numero massimo di sezioni di calcolo è pari a 10.", MsgBoxStyle.Critical, "PEFS")
                        txtNsezioni.SelectAll()
                        txtNsezioni.Focus()
                        cmdOK.Enabled = False
                        Exit Sub
                    End If
                End If
                ' Nsezioni is the shared upper limit quoted in the message; only a value between 5
                ' and that limit reaches n.
                If CSng(txtNsezioni.Text) > Nsezioni Then
                    MsgBox("Attenzione, il numero massimo di sezioni di calcolo è pari a " & Nsezioni & ".", MsgBoxStyle.Critical, "PEFS")
                    txtNsezioni.SelectAll()
                    txtNsezioni.Focus()
                    cmdOK.Enabled = False
                Else
                    n = CShort(txtNsezioni.Text)
                    Call ControlloDati()
                End If
            End If
		End If
	End Sub
	Private Sub txtBoxDX_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtBoxDX.Validating
		
		If Not IsNumeric(txtBoxDX.Text) Then
			Beep()
			ErrorProvider.SetError(txtBoxDX, "inserire un numero intero nel campo")
			MX = 0
			cmdOK.Enabled = False
		Else
			ErrorProvider.SetError(txtBoxDX, "")
            ' An accepted width is stored in MX; anything above 1500 cm leaves MX unchanged and
            ' disables OK.
            If CSng(txtBoxDX.Text) > 1500 Then
                MsgBox("Attenzione, la dimensione del box d'inquadramento lungo l'asse X non può essere maggiore di 1500 cm (15m)", MsgBoxStyle.Critical, "PEFS")
                txtBoxDX.SelectAll()
                txtBoxDX.Focus()
                cmdOK.Enabled = False
            Else
                MX = CSng(txtBoxDX.Text)
                Call ControlloDati()
            End If
		End If
	End Sub
	
    Private Sub txtBoxDZ_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtBoxDZ.Validating

        If Not IsNumeric(txtBoxDZ.Text) Then
            Beep()
            ErrorProvider.SetError(txtBoxDZ, "inserire un numero intero nel campo")
            MZ = 0
            cmdOK.Enabled = False
        Else
            ErrorProvider.SetError(txtBoxDZ, "")
            If CSng(txtBoxDZ.Text) > 100000 Then
                MsgBox("Attenzione, la dimensione del box d'inquadramento lungo l'asse Y non può essere maggiore di 100000cm.", MsgBoxStyle.Critical, "PEFS")
                txtBoxDZ.SelectAll()
                txtBoxDZ.Focus()
                cmdOK.Enabled = False
            Else
                ' An accepted height goes to MZ and is then checked again by ControlloDati.
                MZ = CSng(txtBoxDZ.Text)
                Call ControlloDati()
            End If

        End If
    End Sub
	
	Private Sub txtNsezioni_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtNsezioni.KeyPress
		' FiltroNumeriInteri returns the key code to keep, or 0 to reject it; a rejected key is
		' marked Handled so it never reaches the text box. The two box fields repeat the same
		' pattern.
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		KeyAscii = FiltroNumeriInteri(KeyAscii)
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub txtBoxDX_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtBoxDX.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		KeyAscii = FiltroNumeriInteri(KeyAscii)
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub txtBoxDZ_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtBoxDZ.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		KeyAscii = FiltroNumeriInteri(KeyAscii)
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub lettura()
		
		' A zero shared value is shown as an empty box, which ControlloDati then treats as a
		' missing entry.
		If n = 0 Then
			txtNsezioni.Text = ""
		Else
			txtNsezioni.Text = CStr(n)
		End If
		
		If MX = 0 Then
			txtBoxDX.Text = ""
		Else
			txtBoxDX.Text = CStr(MX)
		End If
		
		If MZ = 0 Then
			txtBoxDZ.Text = ""
		Else
			txtBoxDZ.Text = CStr(MZ)
		End If
		
	End Sub
	Private Sub ControlloDati()
		On Error GoTo DispErr
		
		' Enables OK only when all three boxes hold text, n, MX and MZ are non-zero and both box
		' sizes are at most 1500. The checks run in that order, and the first failure disables OK
		' and exits. Only the size checks show a message and move focus.
		If txtNsezioni.Text = "" Then
			cmdOK.Enabled = False
			Exit Sub
		ElseIf txtBoxDX.Text = "" Or txtBoxDZ.Text = "" Then 
			cmdOK.Enabled = False
			Exit Sub
		ElseIf n = 0 Then 
			cmdOK.Enabled = False
			Exit Sub
		ElseIf MX = 0 Or MZ = 0 Then 
			cmdOK.Enabled = False
			Exit Sub
		ElseIf MX > 1500 Then
            MsgBox("Attenzione, la dimensione del box d'inquadramento lungo l'asse X non può essere maggiore di 1500 cm (15m)", MsgBoxStyle.Critical, "PEFS")
            txtBoxDX.SelectAll()
            txtBoxDX.Focus()
            cmdOK.Enabled = False
            Exit Sub
		ElseIf MZ > 1500 Then 
            MsgBox("Attenzione, la dimensione del box d'inquadramento lungo l'asse Z non può essere maggiore di 1500 cm (15m)", MsgBoxStyle.Critical, "PEFS")
            txtBoxDZ.SelectAll()
            txtBoxDZ.Focus()
            cmdOK.Enabled = False
            Exit Sub
        Else
            cmdOK.Enabled = True
        End If
		
		
		Exit Sub
DispErr: 
		' A runtime error during the checks is reported with its number and description, and OK
		' keeps whatever state it had.
		MsgBox("Errore N." & Str(Err.Number) & " Descrizione: " & Err.Description & ".", MsgBoxStyle.Critical, "PEFS")
		Exit Sub
		
	End Sub
	
	Private Sub frmQualsiasi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		
	End Sub
End Class
