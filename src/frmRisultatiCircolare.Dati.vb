Partial Friend Class frmRisultatiCircolare
    Inherits System.Windows.Forms.Form

    'Dichiarazioni a livello di modulo:

    ''' <summary>
    ''' This runs the check with the typed radius. Every segment must first have some friction or
    ''' cohesion, and the radius must be at least rm.
    ''' </summary>
    Private Sub cmdCalcolaCoefficiente_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCalcolaCoefficiente.Click

        'calcola il coefficiente di sicurezza per raggio ed angolo di attrito Fi considerati 

        On Error GoTo Err_cmdCalcolaCoefficiente_Click

        'VERIFICA DATI INSERITI IN INPUT

        'Angolo di attritto e Coesione non possono essere contemporaneamente nulli

        For i = 1 To n - 1
            ' Each segment from section i to i+1 needs some friction or some cohesion. Index n is
            ' the last section and has no segment, so it is not checked.
            If Fi(i) = 0 And c(i) = 0 Then
                MsgBox("Attenzione, l'angolo di attrito e coesione non possono essere contemporaneamente nulli", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "PEFS")
                Exit Sub
            End If
        Next

        'Flag falda e pendio

        flagPendio = 1
        flagFalda = 1

        'Raggio vuoto o minore del rm calcolato al caricamento del form

        If txtRaggio.Text = "" Then
            MsgBox("Attenzione, inserire un valore valido per il raggio.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "PEFS")
            Exit Sub
        End If
            ' The text is converted implicitly. Text that is not a number raises an error, which
            ' goes to Err_cmdCalcolaCoefficiente_Click.
            raggio = txtRaggio.Text
            ' rm is set in RicercaRaggio, so this check compares against the value from the last
            ' search.
            If raggio < rm Then
                MsgBox("Attenzione, il raggio scelto è minore del raggio minimo rm=" & rm, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "PEFS")
                txtRaggio.Text = ""
                Exit Sub

            End If


        'Chiamata funzione -calcolo coordinate superficie circolare-

        CalcoloCoordinateSuperficieCircolare()

        'Ridisegna il grafico quando i controlli nell'area gráfica vengono rieseguiti
        Grafico.Refresh()

        'Calcola Stabilità

        RicalcolaConci()
        CalcoloStabilità()

        'Coloring -label-

        If CS >= Gammr Then
            ' QBColor(10) is bright green and QBColor(12) is bright red. The back colour and fore
            ' colour follow the same CS >= Gammr test.
            Me.lblCoefficienteStabilità.BackColor = System.Drawing.ColorTranslator.FromOle(QBColor(10))

        End If

        If CS < Gammr Then
            Me.lblCoefficienteStabilità.BackColor = System.Drawing.ColorTranslator.FromOle(QBColor(12))

        End If

        If CS < Gammr Then
            lblCoefficienteStabilità.ForeColor = Color.White
        End If

        If CS >= Gammr Then
            lblCoefficienteStabilità.ForeColor = Color.Black
        End If

        'Stabilità 
        lblCoefficienteStabilità.Text = FormatNumber(CS, 3)
        primapagina() : sezione01() : sezione02() : sezione03() : sezione04() : sezione05()

Exit Sub

Err_cmdCalcolaCoefficiente_Click:

        MsgBox("Errore N." & Str(Err.Number) & " Descrizione: " & Err.Description & ".", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "PEFS")

    End Sub

    Private Sub txtRaggio_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtRaggio.TextChanged
        If txtRaggio.Text = "" Then
            Beep()
        Else
            ' The 100000 cm cap matches the limit used by RicercaRaggio. Pasted text that is not a
            ' number is left for CALCOLA, which refuses it.
            If IsNumeric(txtRaggio.Text) AndAlso CSng(txtRaggio.Text) > 100000 Then
                MsgBox("Attenzione, il raggio non può essere maggiore di 100000cm.", MsgBoxStyle.Critical, "PEFS")
                txtRaggio.Text = ""
            End If
        End If

    End Sub

    Private Sub txtZb_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtZb.TextChanged

        If IsNumeric(txtZb.Text) AndAlso CSng(txtZb.Text) > 100000 Then
            MsgBox("Attenzione, Zb non può essere maggiore di 100000cm.", MsgBoxStyle.Critical, "PEFS")
            ' The box is reset to the stored zb(cont), not to the text typed just before. Setting
            ' Text raises TextChanged again, but the stored value passes the check.
            txtZb.Text = zb(cont)
            Exit Sub
        End If

    End Sub

    Private Sub txtZb_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtZb.MouseMove
        ToolTip1.SetToolTip(txtZb, "Coordinata z della superficie di scorrimento - sezione:" & cont & "")
    End Sub


    Private Sub txtZa_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtZa.TextChanged
        If IsNumeric(txtZa.Text) AndAlso CSng(txtZa.Text) > 100000 Then
            MsgBox("Attenzione, Za non può essere maggiore di 100000cm.", MsgBoxStyle.Critical, "PEFS")
            txtZa.Text = za(cont)
            Exit Sub
        End If
    End Sub

    Private Sub txtZa_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtZa.MouseMove
        ToolTip1.SetToolTip(txtZa, "Coordinata z del pendio - sezione:" & cont & "")
    End Sub

    Private Sub txtZu_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtZu.TextChanged
        If IsNumeric(txtZu.Text) AndAlso CSng(txtZu.Text) > 100000 Then
            MsgBox("Attenzione, Zu non può essere maggiore di 100000cm.", MsgBoxStyle.Critical, "PEFS")
            txtZu.Text = zu(cont)
            Exit Sub
        End If
    End Sub

    Private Sub txtZu_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtZu.MouseMove
        ToolTip1.SetToolTip(txtZu, "Coordinata z della falda d'acqua - sezione:" & cont & "")
    End Sub

    Private Sub txtCarico_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCarico.TextChanged
        'Il valore inserito del carico applicato deve essere numerico

        If Not IsNumeric(txtCarico.Text) Then
            Beep()
            txtCarico.Text = qq(cont)
            Exit Sub
        End If

        'Il valore del carico applicato non può essere maggiore di 100 daN/cm^2

        If CSng(txtCarico.Text) > 100 Then
            MsgBox("Attenzione, il carico non può essere maggiore di 100 daN/cm^2 ", MsgBoxStyle.Critical, "PEFS")
            txtCarico.Text = qq(cont)
            Exit Sub
        End If

    End Sub

    Private Sub txtRaggio_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtRaggio.KeyPress
        'Filtro numeri interi

        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' The filter returns 0 for a key it rejects. Setting Handled keeps that character out of
        ' the box.
        KeyAscii = FiltroNumeriInteri(KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub txtZb_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtZb.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        KeyAscii = FiltroNumeriInteri(KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub txtZa_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtZa.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        KeyAscii = FiltroNumeriInteri(KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub txtZu_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtZu.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        KeyAscii = FiltroNumeriInteri(KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub txtPesoSpecifico_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs)
    End Sub

    Private Sub txtAngolo_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs)
        'filtro numeri decimali

        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        KeyAscii = FiltroNumeriDecimali(KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub txtCoesione_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtCoesione.KeyPress
        'filtro numeri decimali

        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        KeyAscii = FiltroNumeriDecimali(KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub txtCarico_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtCarico.KeyPress
        'filtro numeri decimali

        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        KeyAscii = FiltroNumeriDecimali(KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub cmdRicercaRaggio_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRicercaRaggio.Click

        'Flag falda e pendio

        flagPendio = 1
        flagFalda = 1

        'Chiamata funzione -Ricerca stabilità- Aggino il valore di raggio di 50cm in ogni iterazione,
        'la ricerca si blocca se raggio>100000 oppure la stabilità inizia a crescere


        RicercaRaggio()

        ' lettura shows the current section again with the coordinates computed at the radius
        ' found by the search.
        lettura()

    End Sub

    Private Sub lettura()

        Dim valore As Single

        ' valore is the water height above the slope at this section. The immersed-slope notice
        ' shows only when it is above 0.
        valore = za(cont) - zu(cont)

        If valore <= 0 Then
            valore = 0
            lblAvviso2.Text = ""
        Else
            lblAvviso2.ForeColor = Color.Blue
            lblAvviso2.Text = "hw>0: Pendio immerso"
        End If

        lblSezione.Text = cont
        lblH.Text = zb(cont) - za(cont)

        ' U is zb-zu clamped at 0. The two tests together cover every value.
        If (zb(cont) - zu(cont)) >= 0 Then
            lblU.Text = zb(cont) - zu(cont)
        End If

        If (zb(cont) - zu(cont)) < 0 Then
            lblU.Text = 0
        End If

        lblHw.Text = valore
        lblX.Text = X(cont)
        txtZb.Text = zb(cont)
        txtZa.Text = za(cont)
        txtZu.Text = zu(cont)

        ' Section n has no section to its right, so its segment fields are disabled and shown as
        ' 0. This also keeps X(cont+1) inside the array.
        If cont < n Then

            lblConcio1.Enabled = True
            lblConcio2.Enabled = True
            lblDx.Enabled = True
            txtAngolo.Enabled = True
            txtCoesione.Enabled = True
            txtCarico.Enabled = True
            lblConcio1.Text = cont
            lblConcio2.Text = cont + 1
            ' Example: X(cont)=100 and X(cont+1)=250 show Dx=150.
            lblDx.Text = X(cont + 1) - X(cont)
            txtAngolo.Text = Fi(cont)
            txtCoesione.Text = c(cont)
            txtCarico.Text = qq(cont)

        Else

            lblConcio1.Enabled = False
            lblConcio2.Enabled = False
            lblDx.Enabled = False
            txtAngolo.Enabled = False
            txtCoesione.Enabled = False
            txtCarico.Enabled = False
            lblConcio1.Text = 0
            lblConcio2.Text = 0
            lblDx.Text = 0
            txtAngolo.Text = 0
            txtCoesione.Text = 0
            txtCarico.Text = 0

        End If


        'PARAMETRI CONCIO

        RicalcolaConci()


    End Sub

    ''' <summary>
    ''' This steps the radius by 50 cm from rm until CS starts to rise or the radius passes 100000
    ''' cm, then shows the result.
    ''' </summary>
    Private Sub RicercaRaggio()
        'Funzione che cerca il raggio per cui la sezione è più stabile

        On Error GoTo Err_ricercaRaggio_Click

        Dim j As Short
        Dim CSmin As Single

        j = 0
        ' CSmin starts at 100, so the first pass stops the search only if its CS is above 100.
        CSmin = 100

        ''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Ricerca Raggio che minimizza la Stabilità
        'Aggiungo 50 cm in ogni iterazione
        ''''''''''''''''''''''''''''''''''''''''''''''''''''

        'Calcolo rm -raggio minimo-

        xp = l1 + l2 + lp
        yp = dl
        xm = xp / 2
        ym = yp / 2
        P = xp ^ 2 + yp ^ 2

        ' Example: xp=300 and yp=400 give sqrt(P)=500 and Int(500/20)=25, so rm=25*10+10=260. This
        ' is half the distance to (xp, yp), rounded down to a multiple of 10 and then raised by
        ' 10.
        rm = Int(Math.Sqrt(P) / 20)

        rm = rm * 10 + 10

        ' The loop adds 50 before each pass, so the first radius tested is rm+50.
        raggio = rm

        Do While j <> 1

            raggio += 50

            'Vincolo -raggio maggiore di 100000 cm i

            If raggio > 100000 Then
                MsgBox("Attenzione, il raggio e maggiore di 1km!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "PEFS")
                j = 1
            End If

            'Calcolo X,Za,Zu,Zb

            CalcoloCoordinateSuperficieCircolare()

            'Calcolo ω,u,hm,hw,ar,am,U,Wa

            RicalcolaConci()

            'Calcolo CS inizializzazione ed uscita dal ciclo

            CalcoloStabilità()

            ' After the limit is passed, j is already 1, so this comparison is skipped and raggio
            ' stays above 100000.
            If j = 0 Then
                ' The search stops at the first pass whose CS is higher than the previous one,
                ' then steps raggio back 50 to the radius that gave the lower value and computes
                ' that radius again, so the circle, the slices and CS shown are its own.
                If CSmin < CS Then
                    CSmin = CS
                    ' sezione is a Short, so this assignment overflows and jumps to the error
                    ' handler when the radius is above 32767.
                    sezione = raggio - 50
                    raggio = raggio - 50
                    CalcoloCoordinateSuperficieCircolare()
                    RicalcolaConci()
                    CalcoloStabilità()
                    j = 1
                Else
                    CSmin = CS
                End If
            End If


        Loop

        'Visualizzazione valori raggio variabile -CS minimo- 

        txtRaggio.Text = raggio

        If CS >= Gammr Then
            Me.lblCoefficienteStabilità.BackColor = System.Drawing.ColorTranslator.FromOle(QBColor(10))
        End If

        If CS < Gammr Then
            Me.lblCoefficienteStabilità.BackColor = System.Drawing.ColorTranslator.FromOle(QBColor(12))
        End If

        If CS < Gammr Then
            lblCoefficienteStabilità.ForeColor = Color.White
        End If

        If CS >= Gammr Then
            lblCoefficienteStabilità.ForeColor = Color.Black
        End If

        lblCoefficienteStabilità.Text = FormatNumber(CS, 3)

        'Ridisegna il grafico quando i controlli nell'area gráfica vengono rieseguiti

        Grafico.Refresh()
        primapagina() : sezione01() : sezione02() : sezione03() : sezione04() : sezione05()

Exit Sub

Err_ricercaRaggio_Click:

        MsgBox("Errore N." & Str(Err.Number) & " Descrizione: " & Err.Description & ".", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "PEFS")

    End Sub

    ''' <summary>
    ''' This copies the boxes into the arrays for section cont, then derives hm, u and hw for the
    ''' segment from cont to cont+1.
    ''' </summary>
    Private Sub salva()

        On Error GoTo Err_salva_Click

        ' The text is converted implicitly. If a conversion fails, the values already assigned
        ' stay stored and the handler shows the error.
        zb(cont) = txtZb.Text
        za(cont) = txtZa.Text
        zu(cont) = txtZu.Text

        ' An empty friction, cohesion or load box is saved as 0.
        If txtAngolo.Text = "" Then
            Fi(cont) = 0
        Else
            Fi(cont) = txtAngolo.Text
        End If

        If txtCoesione.Text = "" Then
            c(cont) = 0
        Else
            c(cont) = txtCoesione.Text
        End If


        If txtCarico.Text = "" Then
            qq(cont) = 0
        Else
            qq(cont) = txtCarico.Text
        End If

        'Se Za>Zb assegno Za=Zb
        If za(cont) > zb(cont) Then
            za(cont) = zb(cont)
        End If

        ''''''''''''''''''''''''''''''''''''''''''''''''''
        'Calcolo hm -altezza media-
        ''''''''''''''''''''''''''''''''''''''''''''''''''

        hm(cont) = (zb(cont + 1) + zb(cont) - za(cont + 1) - za(cont)) / 2


        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Calcolo u -spessore strato in assenza di falda-
        'u=Min(hm, Zmax -Zu)
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        u(cont) = (zb(cont + 1) + zb(cont) - zu(cont + 1) - zu(cont)) / 2

        If u(cont) > hm(cont) Then
            u(cont) = hm(cont)
        End If

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''""
        'Calcolo hw -altezza d'acqua-
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''""""""

        hw(cont) = (za(cont + 1) + za(cont) - zu(cont + 1) - zu(cont)) / 2

        If hw(cont) < 0 Then
            hw(cont) = 0
        End If


Exit Sub

Err_salva_Click:

        MsgBox("Errore N." & Str(Err.Number) & " Descrizione: " & Err.Description & ".", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "PEFS")

    End Sub

End Class
