Option Strict Off
Option Explicit On

Partial Friend Class frmRisultatiQualsiasi
    Inherits System.Windows.Forms.Form

    Private Sub txtX_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtX.TextChanged
        If IsNumeric(txtX.Text) AndAlso CSng(txtX.Text) > 100000 Then
            MsgBox("Attenzione, X non può essere maggiore di 100000cm.", MsgBoxStyle.Critical, "PEFS")
            ' Assigning Text raises TextChanged again. The restored stored value passes the check,
            ' so this runs once. Empty or non-numeric text is left as typed.
            txtX.Text = X(cont)
            Exit Sub
        End If
    End Sub
    Private Sub txtX_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtX.MouseMove
        '//messaggio per visualizzare Label della coodinata x
        ToolTip1.SetToolTip(txtX, "Coordinata x della sezione:" & cont)
    End Sub
    Private Sub txtZb_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtZb.TextChanged
        If IsNumeric(txtZb.Text) AndAlso CSng(txtZb.Text) > 100000 Then
            MsgBox("Attenzione, Zb non può essere maggiore di 100000cm.", MsgBoxStyle.Critical, "PEFS")
            txtZb.Text = zb(cont)
            Exit Sub
        End If
    End Sub
    Private Sub txtZb_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtZb.MouseMove
        '//messaggio per visualizzare Label della coodinata z della superficie di scorrimento
        ToolTip1.SetToolTip(txtZb, "Coordinata z della superficie di scorrimento - sezione:" & cont)
    End Sub
    Private Sub txtZa_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtZa.TextChanged
        If IsNumeric(txtZa.Text) AndAlso CSng(txtZa.Text) > 100000 Then
            MsgBox("Attenzione, Za non può essere maggiore di 100000cm.", MsgBoxStyle.Critical, "PEFS")
            txtZa.Text = za(cont)
            Exit Sub
        End If
    End Sub
    Private Sub txtZa_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtZa.MouseMove
        '//messaggio per visualizzare Label della coodinata z del pendio
        ToolTip1.SetToolTip(txtZa, "Coordinata z del pendio - sezione:" & cont)
    End Sub
    Private Sub txtZu_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtZu.TextChanged
        If IsNumeric(txtZu.Text) AndAlso CSng(txtZu.Text) > 100000 Then
            MsgBox("Attenzione, Zu non può essere maggiore di 100000cm.", MsgBoxStyle.Critical, "PEFS")
            txtZu.Text = zu(cont)
            Exit Sub
        End If
    End Sub
    Private Sub txtZu_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtZu.MouseMove
        '//messaggio per visualizzare Label della coodinata z della falda d'acqua
        ToolTip1.SetToolTip(txtZu, "Coordinata z della falda d'acqua - sezione:" & cont)
    End Sub
    Private Sub txtPesoSpecifico_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub
    Private Sub txtAngolo_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAngolo.TextChanged

        ' Any non-numeric text, including an empty box, is replaced at once by the stored
        ' Fi(cont).
        If Not IsNumeric(txtAngolo.Text) Then
            Beep()
            txtAngolo.Text = Fi(cont)
            Exit Sub
        End If
        '//valore inserito dall' utente
        If CSng(txtAngolo.Text) > 80 Then
            MsgBox("Attenzione, l'angolo di attrito interno di riferimento non può essere maggiore di 80°.", MsgBoxStyle.Critical, "PEFS")
            txtAngolo.Text = Fi(cont)
            Exit Sub
        End If

    End Sub
    Private Sub txtCoesione_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCoesione.TextChanged

        ' Non-numeric or empty text is replaced by the stored c(cont). Values above 100 are
        ' rejected.
        If Not IsNumeric(txtCoesione.Text) Then
            Beep()
            txtCoesione.Text = c(cont)
            Exit Sub
        End If
        '//valore inserito dall' utente
        If CSng(txtCoesione.Text) > 100 Then
            MsgBox("Attenzione, la coesione efficace di riferimento non può essere maggiore di 100 daN/cm^2 ", MsgBoxStyle.Critical, "PEFS")
            txtCoesione.Text = c(cont)
            Exit Sub
        End If

    End Sub
    Private Sub txtCarico_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCarico.TextChanged

        ' Non-numeric or empty text is replaced by the stored qq(cont). Values above 100 are
        ' rejected.
        If Not IsNumeric(txtCarico.Text) Then
            Beep()
            txtCarico.Text = qq(cont)
            Exit Sub
        End If
        '//valore inserito dall' utente
        If CSng(txtCarico.Text) > 100 Then
            MsgBox("Attenzione, il carico non può essere maggiore di 100 daN/cm^2 ", MsgBoxStyle.Critical, "PEFS")
            txtCarico.Text = qq(cont)
            Exit Sub
        End If

    End Sub
    Private Sub txtX_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtX.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' The filter returns 0 for a key it rejects. That key is then marked handled and never
        ' reaches the box.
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
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        KeyAscii = FiltroNumeriDecimali(KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Decimal filter for friction angle, cohesion and load. Coordinates use the integer filter.
    ''' </summary>
    Private Sub txtAngolo_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtAngolo.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        KeyAscii = FiltroNumeriDecimali(KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    Private Sub txtCoesione_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtCoesione.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        KeyAscii = FiltroNumeriDecimali(KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    Private Sub txtCarico_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtCarico.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        KeyAscii = FiltroNumeriDecimali(KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    Private Sub lettura()
        Dim valore As Single
        '//spessore concio
        valore = za(cont) - zu(cont)
        '//pendio immerso in acqua
        If valore < 0 Then
            valore = 0
            lblAvviso2.Text = ""
        Else '''//pendio immerso nell'acqua
            lblAvviso2.ForeColor = System.Drawing.Color.Blue
            lblAvviso2.Text = "hw>0: Pendio immerso"
        End If
        lblSezione.Text = cont
        lblH.Text = zb(cont) - za(cont)
        ' U shows slip surface minus water level, with 0 when the water is below the slip surface.
        If zb(cont) - zu(cont) >= 0 Then lblU.Text = zb(cont) - zu(cont)
        If zb(cont) - zu(cont) < 0 Then lblU.Text = 0
        lblHw.Text = valore
        txtX.Text = X(cont)
        txtZb.Text = zb(cont)
        txtZa.Text = za(cont)
        txtZu.Text = zu(cont)
        ' Only sections before the last have a slice to their right. The last section shows zeros
        ' and locks the slice fields.
        If cont < n Then
            lblConcio1.Enabled = True
            lblConcio2.Enabled = True
            lblDx.Enabled = True
            txtAngolo.Enabled = True
            txtCoesione.Enabled = True
            txtCarico.Enabled = True
            lblConcio1.Text = cont
            lblConcio2.Text = cont + 1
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
    End Sub

    Private Sub salva()
        On Error GoTo err_salva
        X(cont) = Me.txtX.Text
        zb(cont) = Me.txtZb.Text
        za(cont) = Me.txtZa.Text
        zu(cont) = Me.txtZu.Text
        ' An empty box is stored as 0. Other text is converted on assignment. Text that cannot be
        ' converted jumps to err_salva, and fields assigned before that keep their new values.
        If txtAngolo.Text = "" Then

            Fi(cont) = 0
        Else
            Fi(cont) = Me.txtAngolo.Text
        End If
        If txtCoesione.Text = "" Then
            c(cont) = 0
        Else
            c(cont) = Me.txtCoesione.Text
        End If
        If Me.txtCarico.Text = "" Then
            qq(cont) = 0
        Else
            qq(cont) = Me.txtCarico.Text
        End If

        ' Ground is clamped so it never lies above the slip surface.
        If za(cont) > zb(cont) Then za(cont) = zb(cont)

        ' Slice values use section cont + 1, so they describe the slice to the right of this
        ' section.
        hm(cont) = (zb(cont + 1) + zb(cont) - za(cont + 1) - za(cont)) / 2
        u(cont) = (zb(cont + 1) + zb(cont) - zu(cont + 1) - zu(cont)) / 2
        ' Water height is capped at the soil height, and the immersed height cannot go below zero.
        If u(cont) > hm(cont) Then u(cont) = hm(cont)
        hw(cont) = ((za(cont + 1) + za(cont)) - (zu(cont + 1) + zu(cont))) / 2
        If hw(cont) < 0 Then hw(cont) = 0
        Exit Sub
err_salva:
        MsgBox("Errore N." & Str(Err.Number) & " Descrizione: " & Err.Description & ".", MsgBoxStyle.Critical, "PEFS")
    End Sub
    Private Sub CalcoloStabilità()
        On Error GoTo err_stab
        Dim f, m, um, y, z, Fm, g1, v, k, cr, hwm, gn, g0 As Single
        Dim v1 As Single
        Dim p As Single
        Dim punto As Short
        Dim ips, ipsx As Short
        Dim q() As Single
        ' q is sized n - 1 to match slices 1 to n - 1, one per pair of adjacent sections.
        ReDim q(n - 1)
        g0 = 1
        ' Repeats the whole pass over slices until two successive ratios NUM/DEN differ by no more
        ' than 0.001. The loop exits only through that test or through the error handler. Example:
        ' if the first pass with g0 = 1 gives 1.35, the difference is 0.35, so the pass runs again
        ' with g0 = 1.35.
        Do
            DEN = 0
            NUM = 0
            ' teta(i) is the slope of the slip surface between sections i and i + 1, in radians.
            ' All slice angles are set before any force is computed.
            For i = 1 To n - 1
                teta(i) = Math.Atan((zb(i + 1) - zb(i)) / (X(i + 1) - X(i))) 'angolo (radianti) tra diplocare e assex x
            Next i
            '//inizio ciclo di calcolo
            For i = 1 To n - 1
                'larghezza del concio
                f = (X(i + 1) - X(i))
                '//altezza media
                hm(i) = (zb(i + 1) + zb(i) - za(i + 1) - za(i)) / 2
                ' hm is rounded to whole units before it becomes m. The weight and g below use
                ' this rounded height.
                hm(i) = Math.Round(hm(i), 0)
                m = hm(i)
                ' y and z are the truncated mean levels of ground and slip surface. The layer scan
                ' below walks whole levels up to z.
                y = Int((za(i + 1) + za(i)) / 2)
                z = Int((zb(i + 1) + zb(i)) / 2)
                '//altezza acqua media
                u(i) = (zb(i + 1) + zb(i) - zu(i + 1) - zu(i)) / 2
                ' The mean water height is kept between 0 and hm.
                If u(i) < 0 Then u(i) = 0
                If u(i) > hm(i) Then u(i) = hm(i)
                um = u(i)
                '//altezza pendio immerso
                hw(i) = ((za(i + 1) + za(i)) - (zu(i + 1) + zu(i))) / 2
                If hw(i) < 0 Then hw(i) = 0
                hwm = hw(i)
                '//ps c fi media
                Fm = 0 'sommatoria dei pesi specifici dei tratti intercettati zs
                v1 = Int(z)
                zs(1) = (zs1(i + 1) + zs1(i)) / 2
                zs(2) = (zs2(i + 1) + zs2(i)) / 2
                zs(3) = (zs3(i + 1) + zs3(i)) / 2
                zs(4) = (zs4(i + 1) + zs4(i)) / 2
                zs(5) = (zs5(i + 1) + zs5(i)) / 2
                zs(6) = (zs6(i + 1) + zs6(i)) / 2
                ' Fm adds psp(ips) once for every whole level j from y up to, not including, z
                ' that lies in layer ips, from its top boundary up to, not including, its bottom
                ' one, so each level counts once. Example: one layer with psp = 2 covering y = 10
                ' to z = 20 gives 10 levels, Fm = 20, and with m = 10, g = 2.
                For ips = 1 To strati
                    ' Layers with psp = 0 add nothing and are skipped.
                    If psp(ips) = 0 Then
                    Else
                        For j = 0 To v1
                            punto = j
                            If punto >= y And punto < z Then   'se il punto ricade nella sezione del concio
                                If punto >= zs(ips - 1) And punto < zs(ips) Then   'se il punto ricade nella sezione del layer analizzato
                                    Fm = Fm + psp(ips)
                                End If
                            End If
                        Next j
                    End If
                Next ips
                ' Avoids dividing by a zero or negative mean height. Such a slice gets g = 0 and
                ' so no soil weight.
                If m <= 0 Then
                    g(i) = 0
                Else
                    g(i) = Fm / m
                    g(i) = Math.Round(g(i), 5)
                End If
                ' Replaces Fi(i) and c(i) with aa and coes of the layer whose range contains z.
                ' This overwrites the values typed on the form. If no layer with nonzero psp
                ' contains z, the stored values are kept.
                For ipsx = 1 To strati
                    If psp(ipsx) = 0 Then
                    Else
                        '//scelta del punto i per la media tra angoli di attrito e coesione efficace
                        If zs(ipsx) >= z And zs(ipsx - 1) <= z Then
                            Fi(i) = aa(ipsx)
                            c(i) = coes(ipsx)
                        End If
                    End If
                Next ipsx
                '//dati primitivi
                g1 = g(i)
                v = qq(i)
                '//formule c coefficienti
                k = (3.14159 * Fi(i) / 180)
                k = Math.Tan(k) / Gamm
                k = Math.Atan(k)
                '//valori originali
                cr = c(i) / Gamm
                '//valori calcolati
                fcal(i) = Math.Round(k * 180 / 3.14159, 2)
                ccal(i) = cr
                '////////////////////METODO DI FELLENIUS//////////////////////////
                If metodo = 1 Then
                    'calcolo di Dxi
                    dx(i) = Int(f)
                    'calcolo di linea Li
                    l(i) = Int(dx(i) / Math.Cos(teta(i)))
                    'calcolo di Wi
                    W(i) = (m * g1 + v) * dx(i)
                    'calcolo di Sai
                    SA(i) = 0.001 * hwm * dx(i)
                    'calcolo di Ui
                    UU(i) = 0.001 * (um + hwm) * l(i)
                    'calcolo di Tic
                    TC(i) = cr * l(i)
                    ' When the slip surface meets the ground at both ends, the slice has no
                    ' thickness and gets no cohesion force.
                    If (zb(i) = za(i)) And (zb(i + 1) = za(i + 1)) Then TC(i) = 0
                    'calcolo di Ssi
                    SS(i) = Kh * W(i)
                    'calcolo di Qi
                    q(i) = (W(i) + SA(i)) * Math.Cos(teta(i)) - SS(i) * Math.Sin(teta(i))
                    'forza in direzione normale al piano
                    fr(i) = ((q(i) - UU(i)) * Math.Tan(k) + TC(i))
                    NUM = NUM + fr(i)
                    'forza in direzione parallela al piano
                    fs(i) = (W(i) + SA(i)) * Math.Sin(teta(i)) + SS(i) * Math.Cos(teta(i))
                    DEN = DEN + fs(i)
                End If
                '//Metodo Semplificato di Bishop
                If metodo = 2 Then
                    'calcolo di Dxi
                    dx(i) = Int(f)
                    'calcolo di linea Li
                    l(i) = Int(dx(i) / Math.Cos(teta(i)))
                    'calcolo di Wi
                    W(i) = (m * g1 + v) * dx(i)
                    'calcolo di Sai
                    SA(i) = 0.001 * hwm * dx(i)
                    'calcolo di Ui
                    UU(i) = 0.001 * (um + hwm) * l(i)
                    'calcolo di Tic
                    TC(i) = cr * l(i)
                    If (zb(i) = za(i)) And (zb(i + 1) = za(i + 1)) Then TC(i) = 0
                    'calcolo di Ssi
                    SS(i) = Kh * W(i)
                    'calcolo di Qi
                    q(i) = (W(i) + SA(i))
                    ' The normal force depends on g0, which is why this method needs the outer
                    ' iteration.
                    q(i) = q(i) - (TC(i) * Math.Sin(teta(i)) + UU(i) * Math.Sin(teta(i)) * Math.Tan(k)) / g0
                    q(i) = q(i) / (Math.Cos(teta(i)) + Math.Sin(teta(i)) * Math.Tan(k) / g0)
                    'forza in direzione normale al piano
                    fr(i) = TC(i) + (q(i) - UU(i)) * Math.Tan(k)
                    NUM = NUM + fr(i)
                    'forza in direzione parallela al piano
                    fs(i) = (W(i) + SA(i)) * Math.Sin(teta(i)) + SS(i) * Math.Cos(teta(i))
                    DEN = DEN + fs(i)
                End If
                '//Metodo di Janbu
                If metodo = 3 Then
                    'calcolo di Dxi
                    dx(i) = Int(f)
                    'calcolo di linea Li
                    l(i) = Int(dx(i) / Math.Cos(teta(i)))
                    'calcolo di Wi
                    W(i) = (m * g1 + v) * dx(i)
                    'calcolo di Sai
                    SA(i) = 0.001 * hwm * dx(i)
                    'calcolo di Ui
                    UU(i) = 0.001 * (um + hwm) * l(i)
                    'calcolo di Tic
                    TC(i) = cr * l(i)
                    If (zb(i) = za(i)) And (zb(i + 1) = za(i + 1)) Then TC(i) = 0
                    'calcolo di Ssi
                    SS(i) = Kh * W(i)
                    'calcolo di Qi
                    q(i) = (W(i) + SA(i))
                    q(i) = q(i) - (TC(i) * Math.Sin(teta(i)) + UU(i) * Math.Sin(teta(i)) * Math.Tan(k)) / g0
                    q(i) = q(i) / (Math.Cos(teta(i)) + Math.Sin(teta(i)) * Math.Tan(k) / g0)
                    'forza in direzione normale al piano
                    fr(i) = (TC(i) * Math.Cos(teta(i)) + (q(i) - UU(i)) * Math.Tan(k) * Math.Cos(teta(i)))
                    NUM = NUM + fr(i)
                    'forza in direzione parallela al piano
                    fs(i) = (q(i) * Math.Sin(teta(i)) + SS(i))
                    DEN = DEN + fs(i)
                End If
                '//Metodo di Espinoza unificato
                If metodo = 4 Then
                    'calcolo di Dxi
                    dx(i) = Int(f)
                    'calcolo di linea Li
                    l(i) = Int(dx(i) / Math.Cos(teta(i)))
                    'calcolo di Wi
                    W(i) = (m * g1 + v) * dx(i)
                    'calcolo di Sai
                    SA(i) = 0.001 * hwm * dx(i)
                    'calcolo di Ui
                    UU(i) = 0.001 * (um + hwm) * l(i)
                    'calcolo di Tic
                    TC(i) = cr * l(i)
                    If (zb(i) = za(i)) And (zb(i + 1) = za(i + 1)) Then TC(i) = 0
                    'calcolo di Ssi
                    SS(i) = Kh * W(i)
                    'calcolo di 'ma'
                    p = Math.Cos(teta(i)) * (1 + Math.Tan(teta(i)) * Math.Tan(k) / g0)
                    p = (1 / p)
                    ma(i) = p
                    'calcolo di Pi
                    fr(i) = (W(i) + SA(i)) * Math.Cos(teta(i))
                    fr(i) = ((fr(i) - UU(i)) * Math.Tan(k) + TC(i)) * ma(i)
                    NUM = NUM + fr(i)
                    'calcolo di Ti
                    fs(i) = ((W(i) + SA(i)) * Math.Sin(teta(i)) * ma(i)) + SS(i)
                    DEN = DEN + fs(i)
                End If
            Next i
            'metodo semplificato con combinazione rotazionale-traslazionale da pag 213
            '//calcolo del nuovo g
            gn = NUM / DEN
            '//calcolo del coeff. sicurezza
            CS = NUM / DEN
            ' Fellenius (metodo 1) never reads g0, so its second pass repeats the first and the
            ' loop exits there. The other methods feed the previous ratio back through g0.
            If Math.Abs(gn - g0) > 0.001 Then
                g0 = gn
            Else
                Exit Do
            End If
        Loop
        ' Reached only after convergence. The error path below clears this flag and disables both
        ' buttons, so results can be shown or saved only after a completed calculation.
        FaseCalcoloOK = True
        Me.cmdVisualizzaRisultati.Enabled = True
        Me.cmdSalva.Enabled = True
        Exit Sub
err_stab:
        MsgBox("Errore N." & Str(Err.Number) & " Descrizione: " & Err.Description & ".", MsgBoxStyle.Critical, "PEFS")
        FaseCalcoloOK = False
        Me.cmdVisualizzaRisultati.Enabled = False
        Me.cmdSalva.Enabled = False
    End Sub
    Private Sub cmdVisualizzaRisultati_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdVisualizzaRisultati.Click
        frmVisualizza.ShowDialog()
    End Sub

End Class
