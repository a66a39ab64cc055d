' Collects the slope geometry, the number of calculation sections and the framing-box size, then
' opens the soil-layer form. Values live in shared variables, not in this class: lettura copies
' them into the text boxes, and each Validating handler checks its field and writes it back.
' ControlloDati runs after every accepted edit and on activation, and is the only place that turns
' OK back on. OK re-reads every field, optionally seeds the per-section depth arrays from MZ,
' re-checks, and only then shows frmStratigrafia.
Option Strict Off
Option Explicit On

''' <summary>
''' The form declares no fields of its own, so closing it loses nothing: the next activation
''' restores the boxes from the shared values through lettura.
''' </summary>
Friend Class frmCircolare
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Closes without checking anything; values already accepted by the Validating handlers stay in
    ''' the shared variables.
    ''' </summary>
    Private Sub cmdChiudi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdChiudi.Click

        Me.Close()

    End Sub


    ''' <summary>
    ''' Activated fires every time the form regains focus, not only when it is first shown. Each
    ''' time, the boxes are refilled from the shared values and OK's state is recomputed from them.
    ''' </summary>
    Private Sub frmCircolare_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated

        Call lettura()
        Call ControlloDati()

    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click

        ' Every field is converted again straight from its text box, so the shared values match
        ' the screen even if a box's Validating handler never ran.
        lp = CSng(txtLunghezza.Text)
        dl = CSng(txtDislivello.Text)
        n = CShort(txtNsezioni.Text)
        l1 = CSng(txtTestaPendio.Text)
        l2 = CSng(txtBasePendio.Text)
        MX = CSng(txtBoxDX.Text)
        MZ = CSng(txtBoxDZ.Text)

        'this is a boucle for a new superficie

        If Nuova Then
            Dim i As Short
            For i = 1 To n
                zs1(i) = Int(MZ * 6.5 / 10)
                zs2(i) = Int(MZ * 7 / 10)
                zs3(i) = Int(MZ * 7.5 / 10)
                zs4(i) = Int(MZ * 8 / 10)
                zs5(i) = Int(MZ * 8.5 / 10)
                zs6(i) = Int(MZ * 9 / 10)
                zu(i) = Int(MZ * 9.5 / 10) ' la zu è la Z che definisce il basamento al di sotto della superficie circolare
            Next i

        End If

        ' Re-checks the values just read, which updates the state of OK; the soil-layer form opens
        ' only when OK stays enabled.
        Call ControlloDati()
        ' The depth arrays above are already written even when this check fails.
        If Not cmdOK.Enabled Then Exit Sub

        frmStratigrafia.Show()
        frmStratigrafia.BringToFront()

    End Sub

    ''' <summary>
    ''' The same three-way pattern is used by all seven Validating handlers. A non-numeric entry
    ''' zeroes the shared value and disables OK. An out-of-range entry warns and disables OK. An
    ''' accepted entry stores the value and lets ControlloDati decide whether OK may be enabled.
    ''' </summary>
    Private Sub txtLunghezza_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtLunghezza.Validating

        
        If Not IsNumeric(txtLunghezza.Text) Then
            Beep()
            ErrorProvider.SetError(txtLunghezza, "inserire un numero intero nel campo")
            ' Zeroing lp matters: ControlloDati treats zero as missing, so OK stays disabled even
            ' when a later field validates and calls it.
            lp = 0
            cmdOK.Enabled = False
        Else
            ErrorProvider.SetError(txtLunghezza, "")
            ' On an out-of-range value the shared value keeps its previous content and OK is
            ' disabled; e.Cancel is not set, so the field is reselected and refocused to bring the
            ' user back.
            If CSng(txtLunghezza.Text) > 100000 Then
                MsgBox("Attenzione, la lunghezza orizzontale del pendio non può essere maggiore di 100000cm.", MsgBoxStyle.Critical, "PEFS")
                With txtLunghezza
                    .SelectAll()
                    .Focus()
                End With
                cmdOK.Enabled = False
            Else
                lp = CSng(txtLunghezza.Text)
                Call ControlloDati()
            End If
        End If


    End Sub


    ''' <summary>
    ''' Same rule as the length field, with the same 100000 cap; dl is zeroed on non-numeric input
    ''' so that ControlloDati keeps OK disabled.
    ''' </summary>
    Private Sub txtDislivello_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDislivello.Validating

        
        If Not IsNumeric(txtDislivello.Text) Then
            Beep()
            ErrorProvider.SetError(txtDislivello, "inserire un numero intero nel campo")
            dl = 0
            cmdOK.Enabled = False
        Else
            ErrorProvider.SetError(txtDislivello, "")
            If CSng(txtDislivello.Text) > 100000 Then
                MsgBox("Attenzione, il dislivello del pendio non può essere maggiore di 100000cm.", MsgBoxStyle.Critical, "PEFS")
                With txtDislivello
                    .SelectAll()
                    .Focus()
                End With
                cmdOK.Enabled = False
            Else
                dl = CSng(txtDislivello.Text)
                Call ControlloDati()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Checks run in a fixed order and the first failure wins. For example, 4 fails the minimum of
    ''' 5. In the demo, 12 is stopped by the demo cap of 10 and exits before the general Nsezioni
    ''' cap is tested. n is stored only after every check passes.
    ''' </summary>
    Private Sub txtNsezioni_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtNsezioni.Validating

        
        If Not IsNumeric(txtNsezioni.Text) Then
            Beep()
            ErrorProvider.SetError(txtNsezioni, "inserire un numero intero nel campo")
            n = 0
            cmdOK.Enabled = False
        Else
            ErrorProvider.SetError(txtNsezioni, "")
            If CSng(txtNsezioni.Text) < 5 Then
                MsgBox("Attenzione, il numero minimo di sezioni di calcolo è pari a 5.", MsgBoxStyle.Critical, "PEFS")
                With txtNsezioni
                    .SelectAll()
                    .Focus()
                End With
                cmdOK.Enabled = False
            Else
                If VersioneDemo Then
                    If CSng(txtNsezioni.Text) > 10 Then
                        MsgBox("Attenzione, in versione demo il numero massimo di sezioni di calcolo è pari a 10.", MsgBoxStyle.Critical, "PEFS")
                        With txtNsezioni
                            .SelectAll()
                            .Focus()
                        End With
                        cmdOK.Enabled = False
                        Exit Sub
                    End If
                End If

                If CSng(txtNsezioni.Text) > Nsezioni Then
                    MsgBox("Attenzione, il numero massimo di sezioni di calcolo è pari a " & Nsezioni & ".", MsgBoxStyle.Critical, "PEFS")
                    With txtNsezioni
                        .SelectAll()
                        .Focus()
                    End With
                    cmdOK.Enabled = False
                Else
                    ' CShort rounds half to even, so a text of 6.5 would give n = 6 and 7.5 would
                    ' give 8.
                    n = CShort(txtNsezioni.Text)
                    Call ControlloDati()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' There is no zero check for l1, and lettura shows it even when it is 0, so 0 is an accepted
    ''' position for this point.
    ''' </summary>
    Private Sub txtTestaPendio_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTestaPendio.Validating

        
        If Not IsNumeric(txtTestaPendio.Text) Then
            Beep()
            ErrorProvider.SetError(txtTestaPendio, "inserire un numero intero nel campo")
            l1 = 0
            cmdOK.Enabled = False
        Else
            ErrorProvider.SetError(txtTestaPendio, "")
            If CSng(txtTestaPendio.Text) > (100000) Then
                MsgBox("Attenzione, la posizione del punto (O) da testa pendio non può essere maggiore di 100000cm.", MsgBoxStyle.Critical, "PEFS")
                With txtTestaPendio
                    .SelectAll()
                    .Focus()
                End With
                cmdOK.Enabled = False
            Else
                l1 = CSng(txtTestaPendio.Text)
                Call ControlloDati()
            End If
        End If

    End Sub


    Private Sub txtBasePendio_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtBasePendio.Validating

        
        If Not IsNumeric(txtBasePendio.Text) Then
            Beep()
            ErrorProvider.SetError(txtBasePendio, "inserire un numero intero nel campo")
            l2 = 0
            cmdOK.Enabled = False
        Else
            ErrorProvider.SetError(txtBasePendio, "")
            If CSng(txtBasePendio.Text) > (100000) Then
                MsgBox("Attenzione, la posizione del punto (P) da base pendio non può essere maggiore di 100000cm.", MsgBoxStyle.Critical, "PEFS")
                With txtBasePendio
                    .SelectAll()
                    .Focus()
                End With
                cmdOK.Enabled = False
            Else
                l2 = CSng(txtBasePendio.Text)
                Call ControlloDati()
            End If
        End If


    End Sub


    ''' <summary>
    ''' The 1500 cap here matches the one ControlloDati applies to MX, so a value accepted by this
    ''' field is never rejected there.
    ''' </summary>
    Private Sub txtBoxDX_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtBoxDX.Validating

        
        If Not IsNumeric(txtBoxDX.Text) Then
            Beep()
            ErrorProvider.SetError(txtBoxDX, "inserire un numero intero nel campo")
            MX = 0
            cmdOK.Enabled = False
        Else
            ErrorProvider.SetError(txtBoxDX, "")
            If CSng(txtBoxDX.Text) > (1500) Then
                MsgBox("Attenzione, la dimensione del box d'inquadramento lungo l'asse X non può essere maggiore di 1500 cm (15m)", MsgBoxStyle.Critical, "PEFS")
                With txtBoxDX
                    .SelectAll()
                    .Focus()
                End With
                cmdOK.Enabled = False
            Else
                MX = CSng(txtBoxDX.Text)
                Call ControlloDati()
            End If
        End If


    End Sub

    Private Sub txtBoxDZ_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtBoxDZ.Validating

        
        If Not IsNumeric(txtBoxDZ.Text) Then
            Beep()
            ErrorProvider.SetError(txtBoxDZ, "inserire un numero intero nel campo")
            MZ = 0
            cmdOK.Enabled = False
        Else
            ErrorProvider.SetError(txtBoxDZ, "")
            If CSng(txtBoxDZ.Text) > (100000) Then
                MsgBox("Attenzione, la dimensione del box d'inquadramento lungo l'asse Y non può essere maggiore di 100000cm.", MsgBoxStyle.Critical, "PEFS")
                With txtBoxDZ
                    .SelectAll()
                    .Focus()
                End With
                cmdOK.Enabled = False
            Else
                MZ = CSng(txtBoxDZ.Text)
                Call ControlloDati()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Each keystroke's code is passed through FiltroNumeriInteri. A returned 0 marks the key
    ''' handled so it never reaches the box; any other code replaces the typed character. All seven
    ''' input boxes share this exact handler body.
    ''' </summary>
    Private Sub txtLunghezza_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtLunghezza.KeyPress

        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        KeyAscii = FiltroNumeriInteri(KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    Private Sub txtDislivello_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtDislivello.KeyPress

        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        KeyAscii = FiltroNumeriInteri(KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub txtNsezioni_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtNsezioni.KeyPress

        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        KeyAscii = FiltroNumeriInteri(KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    Private Sub txtTestaPendio_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtTestaPendio.KeyPress

        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        KeyAscii = FiltroNumeriInteri(KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    Private Sub txtBasePendio_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtBasePendio.KeyPress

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


    ''' <summary>
    ''' Copies the shared values into the boxes. Zero is shown as an empty box for lp, dl, n, MX and
    ''' MZ, so ControlloDati's empty-text test catches them before its zero test.
    ''' </summary>
    Private Sub lettura()
        'il ``cerchio critico`` del frame 2 è la superficie circolare
        If lp = 0 Then
            txtLunghezza.Text = ""
        Else
            txtLunghezza.Text = CStr(lp)
        End If

        If dl = 0 Then
            txtDislivello.Text = ""
        Else
            txtDislivello.Text = CStr(dl)
        End If

        If n = 0 Then
            txtNsezioni.Text = ""
        Else
            txtNsezioni.Text = CStr(n)
        End If

        ' l1 and l2 are written even when zero, so these two boxes show 0 rather than staying
        ' blank and never fail ControlloDati's empty-text check on their own.
        txtTestaPendio.Text = CStr(l1)
        txtBasePendio.Text = CStr(l2)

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

    ''' <summary>
    ''' Runs three tiers in order, and the first failure disables OK and exits: empty boxes, then
    ''' zero shared values (lp, dl, n, MX, MZ), then the 1500 caps on MX and MZ. Because of the
    ''' early exits, at most one message appears per call. OK is enabled only when every tier
    ''' passes; l1 and l2 are checked only for empty text.
    ''' </summary>
    Private Sub ControlloDati()
        ' verifica la presenza d'errori

        On Error GoTo lbErrori

        If txtLunghezza.Text = "" Or txtDislivello.Text = "" Then
            cmdOK.Enabled = False
            Exit Sub
        End If
        If txtNsezioni.Text = "" Then
            cmdOK.Enabled = False
            Exit Sub
        End If
        If txtTestaPendio.Text = "" Or txtBasePendio.Text = "" Then
            cmdOK.Enabled = False
            Exit Sub
        End If
        If txtBoxDX.Text = "" Or txtBoxDZ.Text = "" Then
            cmdOK.Enabled = False
            Exit Sub
        End If


        If lp = 0 Or dl = 0 Then
            cmdOK.Enabled = False
            Exit Sub
        End If
        If n = 0 Then
            cmdOK.Enabled = False
            Exit Sub
        End If

        If MX = 0 Or MZ = 0 Then
            cmdOK.Enabled = False
            Exit Sub
        End If

        ' This check and the MZ one below run on every activation and after every accepted field.
        ' So while a stored value stays above 1500, the warning reappears each time, and focus is
        ' pulled back to that box.
        If MX > 1500 Then
            MsgBox("Attenzione, la dimensione del box d'inquadramento lungo l'asse X non può essere maggiore di 1500 cm (15m)", MsgBoxStyle.Critical, "PEFS")
            With txtBoxDX
                .SelectAll()
                .Focus()
            End With
            cmdOK.Enabled = False
            Exit Sub
        End If

        ' The MZ field's own check allows up to 100000, so values between 1500 and 100000 pass
        ' that field but are stopped here, with OK disabled.
        If MZ > 1500 Then
            MsgBox("Attenzione, la dimensione del box d'inquadramento lungo l'asse Z non può essere maggiore di 1500 cm (15m)", MsgBoxStyle.Critical, "PEFS")
            With txtBoxDZ
                .SelectAll()
                .Focus()
            End With
            cmdOK.Enabled = False
            Exit Sub
        End If

        cmdOK.Enabled = True

        Exit Sub

' Any runtime error in the checks reports its number and description. OK keeps whatever enabled
' state it had before the call.
lbErrori:
        MsgBox("Errore N." & Str(Err.Number) & " Descrizione: " & Err.Description & ".", MsgBoxStyle.Critical, "PEFS")
    End Sub

End Class
