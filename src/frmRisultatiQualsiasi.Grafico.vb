' Edits and displays a cross-section made of numbered sections at abscissas X(1..n) and the slices
' between neighbouring sections, then runs the stability calculation. On its first activation the
' form fixes the drawing bounds, and the Paint handler draws everything with one scale, while the
' mouse handlers turn pixels back into model units with the inverse of that scale. Clicking the
' drawing selects the nearest section and, when a drawing option is checked, arms ModificaDisegno
' so that MouseMove drags the chosen level and MouseUp recomputes hm, u and hw for every slice.
' Each edit or navigation clears FaseCalcoloOK and disables the result buttons until cmdCalcola
' runs again.
Option Strict Off
Option Explicit On
Partial Friend Class frmRisultatiQualsiasi
    Inherits System.Windows.Forms.Form
    Private Sub frmRisultatiQualsiasi_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated

        ' Runs on the first activation, when the form opens; coming back to the form later keeps
        ' its results and the chosen section.
        Static aperta As Boolean
        ' The Static flag keeps its value across calls, so this setup runs only once for the life
        ' of the form.
        If aperta Then Exit Sub
        aperta = True

        FaseCalcoloOK = False

        cmdVisualizzaRisultati.Enabled = False
        cmdSalva.Enabled = False

        ' The bounds add a margin of MX/50 and MZ/50 on each side; for MX = 1000 this gives Xmin =
        ' -20, Xmax = 1020 and dimX = 1040, which Paint and the mouse handlers use to scale.
        Xmin = -MX / 50
        Xmax = MX + MX / 50
        Zmin = -MZ / 50
        Zmax = MZ + MZ / 50
        dimX = Xmax - Xmin
        dimZ = Zmax - Zmin

        ' UltimoStrato ends up as the highest index with psp > 0, and layers with psp = 0 cannot
        ' be picked for dragging.
        For i = 1 To strati
            If psp(i) > 0 Then UltimoStrato = i
            If psp(i) = 0 Then optStrato(i).Enabled = False
        Next i

        cont = 1

        lettura()
    End Sub
    Private Sub frmRisultatiQualsiasi_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        ' The fixed subtractions leave room for the controls beside and below the drawing.
        Grafico.Height = Me.Height - 50
        Grafico.Width = Me.Width - 300
        Grafico.Refresh()
    End Sub
    Private Sub cmdHelpPonderali_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelpPonderali.Click
        frmHelpPonderali.ShowDialog()
    End Sub
    Private Sub cmdHelpCarico_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelpCarico.Click
        frmHelpCarico.ShowDialog()
    End Sub
    Private Sub cmdChiudi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub
    Private Sub Grafico_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Grafico.MouseDown
        Dim xg, Sx As Single

        ' This inverts the Paint transform, pixel = (x + MX/50) * scale, using the same choice of
        ' scale: height-bound when the panel is wider than the drawing, width-bound otherwise.
        If (Grafico.Width / Grafico.Height) > (dimX / dimZ) Then
            Sx = (eventArgs.X * dimZ / Grafico.Height) - (MX / 50)
        Else
            Sx = (eventArgs.X * dimX / Grafico.Width) - (MX / 50)
        End If

        ' Editing is armed only when a level or a layer option is checked; otherwise the click
        ' just selects a section.
        If optPendio.Checked = True _
       Or optSuperficie.Checked = True _
       Or optFalda.Checked = True Then ModificaDisegno = True

        For i = 1 To strati
            If optStrato(i).Checked = True Then ModificaDisegno = True
        Next i

        ' The fields typed for the current section are saved before another is picked.
        salva()
        ' Starting the search at MX means a section is picked only if it lies less than MX from
        ' the pointer, and on ties the first one is kept. With X = 0, 250, 500 and Sx = 310.7, Int
        ' gives 310, the distances are 310, 60 and 190, and cont becomes 2.
        xg = MX
        For i = 1 To n
            If Math.Abs(X(i) - Int(Sx)) < xg Then
                xg = Math.Abs(X(i) - Int(Sx))
                cont = i
            End If
        Next i
        lettura()
        Grafico.Refresh()

    End Sub
    Private Sub Grafico_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Grafico.MouseMove
        Dim xg, Sx, Sy As Single

        ' Sy uses the same scale and the MZ/50 offset; z is not flipped, so it grows downward on
        ' screen.
        If (Grafico.Width / Grafico.Height) > (dimX / dimZ) Then
            Sx = (eventArgs.X * dimZ / Grafico.Height) - (MX / 50)
            Sy = (eventArgs.Y * dimZ / Grafico.Height) - (MZ / 50)
        Else
            Sx = (eventArgs.X * dimX / Grafico.Width) - (MX / 50)
            Sy = (eventArgs.Y * dimX / Grafico.Width) - (MZ / 50)
        End If

        ' Without a preceding MouseDown on an edit option, a move only updates the tooltip.
        If ModificaDisegno = True Then

            xg = MX
            For i = 1 To n
                If Math.Abs(X(i) - Int(Sx)) < xg Then
                    xg = Math.Abs(X(i) - Int(Sx))
                    cont = i
                End If
            Next i
            ' The nearest section is found again on every move, so dragging sideways moves the
            ' edit to another section.
            If optPendio.Checked Then
                za(cont) = Int(Sy)
                txtZa.Text = CStr(Int(Sy))
                ' za is kept at or above zb in value; a drag that breaks this is clamped, although
                ' the text box still shows the raw Int(Sy).
                If za(cont) > zb(cont) Then za(cont) = zb(cont)
            End If
            If optSuperficie.Checked Then
                zb(cont) = Int(Sy)
                txtZb.Text = CStr(Int(Sy))
                If za(cont) > zb(cont) Then zb(cont) = za(cont)
            End If
            ' zu is taken as dragged, with no clamp against the other levels.
            If optFalda.Checked Then
                zu(cont) = Int(Sy)
                txtZu.Text = CStr(Int(Sy))
            End If
            ' Layer boundaries stay ordered: each zs is at least the one above it (zs1 at least
            ' za) and at most the next one when that is non-zero, since zero counts as unset. The
            ' boundary of the last used layer is also pushed down to at least zb.
            If optStrato(1).Checked = True Then
                zs1(cont) = Int(Sy)
                If zs1(cont) < za(cont) Then zs1(cont) = za(cont)
                If zs1(cont) > zs2(cont) And zs2(cont) > 0 Then zs1(cont) = zs2(cont)
                If UltimoStrato = 1 Then If zs1(cont) < zb(cont) Then zs1(cont) = zb(cont)
            End If
            ' The checks run in order, so the last one applied wins. With zs1 = 400 and zs3 = 900,
            ' dragging layer 2 to 950 stores 900.
            If optStrato(2).Checked = True Then
                zs2(cont) = Int(Sy)
                If zs2(cont) <= zs1(cont) Then zs2(cont) = zs1(cont)
                If zs2(cont) > zs3(cont) And zs3(cont) > 0 Then zs2(cont) = zs3(cont)
                If UltimoStrato = 2 Then If zs2(cont) < zb(cont) Then zs2(cont) = zb(cont)
            End If
            If optStrato(3).Checked = True Then
                zs3(cont) = Int(Sy)
                If zs3(cont) <= zs2(cont) Then zs3(cont) = zs2(cont)
                If zs3(cont) > zs4(cont) And zs4(cont) > 0 Then zs3(cont) = zs4(cont)
                If UltimoStrato = 3 Then If zs3(cont) < zb(cont) Then zs3(cont) = zb(cont)
            End If
            If optStrato(4).Checked = True Then
                zs4(cont) = Int(Sy)
                If zs4(cont) <= zs3(cont) Then zs4(cont) = zs3(cont)
                If zs4(cont) > zs5(cont) And zs5(cont) > 0 Then zs4(cont) = zs5(cont)
                If UltimoStrato = 4 Then If zs4(cont) < zb(cont) Then zs4(cont) = zb(cont)
            End If
            If optStrato(5).Checked = True Then
                zs5(cont) = Int(Sy)
                If zs5(cont) <= zs4(cont) Then zs5(cont) = zs4(cont)
                If zs5(cont) > zs6(cont) And zs6(cont) > 0 Then zs5(cont) = zs6(cont)
                If UltimoStrato = 5 Then If zs5(cont) < zb(cont) Then zs5(cont) = zb(cont)
            End If
            If optStrato(6).Checked = True Then
                zs6(cont) = Int(Sy)
                If zs6(cont) <= zs5(cont) Then zs6(cont) = zs5(cont)
                If UltimoStrato = 6 Then If zs6(cont) < zb(cont) Then zs6(cont) = zb(cont)
            End If
            ' lettura is called after the arrays change so the fields show the dragged values
            ' before the redraw.
            lettura()
            Grafico.Refresh()

            FaseCalcoloOK = False
            cmdVisualizzaRisultati.Enabled = False
            cmdSalva.Enabled = False

        End If
        ToolTip1.SetToolTip(Grafico, "x =" & CStr(Int(Sx)) & "   z =" & CStr(Int(Sy)))

    End Sub
    Private Sub Grafico_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Grafico.MouseUp
        If ModificaDisegno = True Then

            ' For each slice i the values average the two bounding sections: hm from zb - za, u
            ' from zb - zu capped at hm, hw from za - zu floored at 0. With za = 100/120, zb =
            ' 400/420 and zu = 200/240, hm = 300, u = 190 and hw = -110, which becomes 0.
            For i = 1 To n - 1
                hm(i) = ((zb(i + 1) + zb(i)) - za(i + 1) - za(i)) / 2
                u(i) = ((zb(i + 1) + zb(i)) - zu(i + 1) - zu(i)) / 2
                If u(i) > hm(i) Then u(i) = hm(i)
                hw(i) = (za(i + 1) + za(i) - zu(i + 1) - zu(i)) / 2
                If hw(i) < 0 Then hw(i) = 0
            Next i
        End If

        lettura()
        Grafico.Refresh()

        ' Clearing the flag last stops later mouse moves from editing until the next MouseDown
        ' arms it again.
        ModificaDisegno = False
    End Sub
    Private Sub Grafico_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Grafico.Paint
        On Error GoTo Msg

        Dim gr As Graphics = e.Graphics
        Dim ScalaFattore As Single

        ' This keeps the aspect ratio and fits the whole box with its margins into the panel by
        ' the tighter of the two ratios.
        If (Grafico.Width / Grafico.Height) > (dimX / dimZ) Then
            ScalaFattore = Grafico.Height / dimZ
        Else
            ScalaFattore = Grafico.Width / dimX
        End If

        gr.ScaleTransform(ScalaFattore, ScalaFattore)
        ' TranslateTransform prepends by default, so the shift is in model units before scaling,
        ' which matches the inverse used in the mouse handlers.
        gr.TranslateTransform(MX / 50, MZ / 50)

        Dim PenMin As New Pen(Color.LightGray, 1)
        Dim PenF As New Pen(Color.RoyalBlue, 1)
        Dim PenZ As New Pen(Color.Red, 1)
        Dim PenZ2 As New Pen(Color.MediumSeaGreen, 1)

        Dim PenN As New Pen(Color.Black, 1)

        ' Font sizes are divided by the scale so the text keeps about the same on-screen size at
        ' any zoom.
        Dim fontTesto As New Drawing.Font("Arial", 10 / ScalaFattore)
        Dim fontGrigliaInterna As New Drawing.Font("Arial", 8 / ScalaFattore)
        Dim fontConci As New Drawing.Font("Arial", 8 / ScalaFattore)
        Dim myBrushNeroTesto As New SolidBrush(Color.Black)
        Dim myBrushTestoFalda As New SolidBrush(Color.Blue)
        Dim dimensioniTesto As New SizeF

        Dim da As Single

        gr.DrawRectangle(Pens.Black, 0, 0, MX, MZ)

        ' The 200 grid applies when either side is at least 5000 and the 100 grid when both sides
        ' are below 5000.
        If MX >= 5000 Or MZ >= 5000 Then
            da = 200
            While da <= (MZ - 200)
                gr.DrawLine(PenMin, 0, da, MX, da)
                da = da + 200
            End While
            da = 200
            While da <= (MX - 200)
                gr.DrawLine(PenMin, da, 0, da, MZ)
                da = da + 200
            End While
            dimensioniTesto = gr.MeasureString("box X " & MX, fontGrigliaInterna)
            gr.DrawString("box X " & MX, fontGrigliaInterna, myBrushNeroTesto, MX - dimensioniTesto.Width, 0)
            dimensioniTesto = gr.MeasureString("box Z " & MZ & "  ", fontGrigliaInterna)
            gr.DrawString("box Z " & MZ & "  ", fontGrigliaInterna, myBrushNeroTesto, 0, MZ - dimensioniTesto.Height)
            dimensioniTesto = gr.MeasureString("Griglia 200x200 / Valori: ag=" & ag & "g - Kh=" & Kh & "g ", fontGrigliaInterna)
            gr.DrawString("Griglia 200x200 / Valori: ag=" & ag & "g - Kh=" & Kh & "g ", fontGrigliaInterna, myBrushNeroTesto, MX - dimensioniTesto.Width, MZ - dimensioniTesto.Height)
        End If

        If MX < 5000 And MZ < 5000 Then
            da = 100
            While da <= (MZ - 100)
                gr.DrawLine(PenMin, 0, da, MX, da)
                da = da + 100
            End While
            da = 100
            While da <= (MX - 100)
                gr.DrawLine(PenMin, da, 0, da, MZ)
                da = da + 100
            End While
            dimensioniTesto = gr.MeasureString("box X " & MX, fontGrigliaInterna)
            gr.DrawString("box X " & MX, fontGrigliaInterna, myBrushNeroTesto, MX - dimensioniTesto.Width, 0)
            dimensioniTesto = gr.MeasureString("box Z " & MZ & "  ", fontGrigliaInterna)
            gr.DrawString("box Z " & MZ & "  ", fontGrigliaInterna, myBrushNeroTesto, 0, MZ - dimensioniTesto.Height)
            dimensioniTesto = gr.MeasureString("Griglia 100x100 / Valori: ag=" & ag & "g - Kh=" & Kh & "g ", fontGrigliaInterna)
            gr.DrawString("Griglia 100x100 / Valori: ag=" & ag & "g - Kh=" & Kh & "g ", fontGrigliaInterna, myBrushNeroTesto, MX - dimensioniTesto.Width, MZ - dimensioniTesto.Height)
        End If

        ' Layer numbers sit on the left edge, halfway between their boundaries at section 1.
        If psp(1) > 0 Then gr.DrawString(" 1", fontTesto, myBrushNeroTesto, 0, zs1(1) / 2)
        If psp(2) > 0 Then gr.DrawString(" 2", fontTesto, myBrushNeroTesto, 0, (zs2(1) + zs1(1)) / 2)
        If psp(3) > 0 Then gr.DrawString(" 3", fontTesto, myBrushNeroTesto, 0, (zs3(1) + zs2(1)) / 2)
        If psp(4) > 0 Then gr.DrawString(" 4", fontTesto, myBrushNeroTesto, 0, (zs4(1) + zs3(1)) / 2)
        If psp(5) > 0 Then gr.DrawString(" 5", fontTesto, myBrushNeroTesto, 0, (zs5(1) + zs4(1)) / 2)
        If psp(6) > 0 Then gr.DrawString(" 6", fontTesto, myBrushNeroTesto, 0, (zs6(1) + zs5(1)) / 2)
        If zu(1) < MZ Then gr.DrawString(" Falda", fontGrigliaInterna, myBrushTestoFalda, 0, zu(1))

        ' Each section is drawn as a vertical segment from za to zb.
        For j = 1 To n
            gr.DrawLine(Pens.Black, X(j), za(j), X(j), zb(j))
        Next j

        For j = 1 To n - 1
            ' The first layer boundary is always drawn, and each further one only when its psp is
            ' positive.
            gr.DrawLine(Pens.Black, X(j), zs1(j), X(j + 1), zs1(j + 1))
            If psp(2) > 0 Then gr.DrawLine(Pens.Black, X(j), zs2(j), X(j + 1), zs2(j + 1))
            If psp(3) > 0 Then gr.DrawLine(Pens.Black, X(j), zs3(j), X(j + 1), zs3(j + 1))
            If psp(4) > 0 Then gr.DrawLine(Pens.Black, X(j), zs4(j), X(j + 1), zs4(j + 1))
            If psp(5) > 0 Then gr.DrawLine(Pens.Black, X(j), zs5(j), X(j + 1), zs5(j + 1))
            If psp(6) > 0 Then gr.DrawLine(Pens.Black, X(j), zs6(j), X(j + 1), zs6(j + 1))

            ' A slice with qq > 0 gets a brown band 50 units high directly above its za line.
            If qq(j) > 0 Then
                gr.FillRectangle(Brushes.Brown, X(j), za(j) - 50, X(j + 1) - X(j), 50)
            End If

            ' The zu line is drawn in blue, zb in red and za in green.
            gr.DrawLine(PenF, X(j), zu(j), X(j + 1), zu(j + 1))
            gr.DrawLine(PenZ, X(j), zb(j), X(j + 1), zb(j + 1))
            gr.DrawLine(PenZ2, X(j), za(j), X(j + 1), za(j + 1))
        Next j

        ' When a slice is selected, both of its sections are shown in magenta with their numbers;
        ' when the last section is selected, it is drawn alone in black.
        If cont < n Then
            gr.DrawLine(Pens.Magenta, X(cont), za(cont), X(cont), zb(cont))
            gr.DrawLine(Pens.Magenta, X(cont + 1), za(cont + 1), X(cont + 1), zb(cont + 1))
            gr.DrawString(cont, fontConci, myBrushNeroTesto, X(cont), zb(cont))
            gr.DrawString(cont + 1, fontConci, myBrushNeroTesto, X(cont + 1), zb(cont + 1))
        End If

        If cont = n Then
            gr.DrawLine(PenN, X(cont), za(cont), X(cont), zb(cont))
            gr.DrawString(cont, fontConci, myBrushNeroTesto, X(cont), zb(cont))
        End If

        ' The Pens and Brushes members are shared, so only the objects created here are disposed.
        PenF.Dispose() : PenZ.Dispose() : PenZ2.Dispose()
        PenMin.Dispose() : PenN.Dispose() : fontTesto.Dispose() : fontGrigliaInterna.Dispose() : fontConci.Dispose() : myBrushNeroTesto.Dispose() : myBrushTestoFalda.Dispose()

        Exit Sub
Msg:
        MsgBox("Errore N." & Str(Err.Number) & " Descrizione: " & Err.Description & ".", MsgBoxStyle.Critical, "PEFS")
    End Sub
    Private Sub avanti_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles avanti.Click
        ' salva runs before cont changes so the fields' values go to the section they were typed
        ' for.
        salva()
        cont = cont + 1
        ' The index is clamped to 1..n, so stepping past either end stays on the end section.
        If cont > n Then cont = n
        lettura()
        Grafico.Refresh()

        ' RicalcolaConci runs after the move so the slices reflect the saved values before results
        ' are invalidated.
        RicalcolaConci()

        FaseCalcoloOK = False
        cmdVisualizzaRisultati.Enabled = False
        cmdSalva.Enabled = False
    End Sub
    Private Sub indietro_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles indietro.Click
        salva()
        cont = cont - 1
        If cont < 1 Then cont = 1
        lettura()
        Grafico.Refresh()

        RicalcolaConci()

        FaseCalcoloOK = False
        cmdVisualizzaRisultati.Enabled = False
        cmdSalva.Enabled = False
    End Sub
    Private Sub cmdCalcola_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCalcola.Click

        On Error GoTo Msg

        ' Slices are recomputed before the checks so they see the current geometry.
        RicalcolaConci()

        For i = 1 To n - 1
            ' Equal abscissas pass this check, and only a strictly decreasing pair stops the
            ' calculation.
            If X(i) > X(i + 1) Then
                MsgBox("Attenzione, le coordinate x delle varie sezione non sono in ordine crescente", MsgBoxStyle.Critical, "PEFS")
                Exit Sub
            End If
        Next i
        For i = 1 To n - 1
            ' Each slice needs a non-zero Fi or a non-zero c, and the first slice with both at
            ' zero aborts with no calculation.
            If Fi(i) = 0 And c(i) = 0 Then
                MsgBox("Attenzione, l'angolo di attrito e la coesione non possono essere contemporaneamente nulli", MsgBoxStyle.Critical, "PEFS")
                Exit Sub
            End If
        Next i

        Call CalcoloStabilità()

        ' CS is compared with Gammr: at or above it the label turns light green with black text,
        ' below it light red with white text.
        If CS >= Gammr Then lblCoefficienteStabilità.BackColor = System.Drawing.ColorTranslator.FromOle(QBColor(10))
        If CS < Gammr Then lblCoefficienteStabilità.BackColor = System.Drawing.ColorTranslator.FromOle(QBColor(12))
        If CS < Gammr Then lblCoefficienteStabilità.ForeColor = Color.White
        If CS >= Gammr Then lblCoefficienteStabilità.ForeColor = Color.Black

        lblCoefficienteStabilità.Text = FormatNumber(CS, 3, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)

        ' The report pages are built only after CS is shown, and any runtime error on the way
        ' jumps to the message below.
        Call primapagina()
        Call sezione01()
        Call sezione02()
        Call sezione03()
        Call sezione04()
        Call sezione05()

        Exit Sub
Msg:
        MsgBox("Errore N." & Str(Err.Number) & " Descrizione: " & Err.Description & ".", MsgBoxStyle.Critical, "PEFS")


    End Sub
End Class
