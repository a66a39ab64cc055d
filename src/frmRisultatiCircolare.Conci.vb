Partial Friend Class frmRisultatiCircolare
    Inherits System.Windows.Forms.Form

    'FUNZIONE E LIMITI DI APPLICABILITA’
    'La subroutine CONCI ricalcola i parametri caratteristici dei conci
    'quando l’analisi è condotta con il metodo di Janbu.

    'MODALITA’ DI UTILIZZO E SIGNIFICATO DELLE GRANDEZZE
    'La utilizzazione della subroutine si intende chiarita dalla lista
    'delle variabili:

    '	coes				coesione in funzione della profondità
    '	psp				carico totale uniforme
    '	za					quota pendio originario in funzione di x
    '	zs1...6			quota piano di campagna originario o superfici dei livelli i in funzione di x

    Private Sub RicalcolaConci()
        Dim zs(strati) As Single
        Dim m As Short

        '---------------------------------------------------------------------
        'CALCOLO INCLINAZIONE BASI CONCI
        For i = 1 To ModuloMain.n - 1
            teta(i) = System.Math.Atan((zb(i + 1) - zb(i)) / (X(i + 1) - X(i)))
        Next

        'CALCOLO AREA CONCIO E CARICHI AGENTI SULLE FACCE
        For i = 1 To ModuloMain.n - 1
            hm(i) = (zb(i + 1) + zb(i) - za(i + 1) - za(i)) / 2
            ' Math.Round rounds halves to even, so 2.5 becomes 2 and 3.5 becomes 4.
            hm(i) = System.Math.Round(hm(i))
            Dim Area As Single = hm(i)
            ' Int rounds toward negative infinity, so -2.5 becomes -3.
            Dim Ystbaricentro As Single = Int((za(i + 1) + za(i)) / 2)
            Dim Yhbaricentro As Single = Int((zb(i + 1) + zb(i)) / 2)
            'CALCOLO ALTEZZA DI PRESSIONE NEUTRA u
            u(i) = (zb(i + 1) + zb(i) - zu(i + 1) - zu(i)) / 2
            If u(i) < 0 Then u(i) = 0 ' u positive only
            ' This clamp runs after the zero clamp, so a negative hm leaves u(i) negative.
            If u(i) > hm(i) Then u(i) = hm(i) ' only if under the lower profile
            hw(i) = (za(i + 1) + za(i) - zu(i + 1) - zu(i)) / 2
            If hw(i) < 0 Then hw(i) = 0 'Hw positive only
            'CALCOLO CARICO ESTERNO LONGITUDINALE ED AGENTE PARALLELAMENTE ALLA BASE
            Dim pc As Single = 0
            'PROFONDITA' ALLA MEZZERIA DEL CONCIO
            Dim prof As Single = Int(Yhbaricentro)
            zs(1) = (zs1(i + 1) + zs1(i)) / 2
            zs(2) = (zs2(i + 1) + zs2(i)) / 2
            zs(3) = (zs3(i + 1) + zs3(i)) / 2
            zs(4) = (zs4(i + 1) + zs4(i)) / 2
            zs(5) = (zs5(i + 1) + zs5(i)) / 2
            zs(6) = (zs6(i + 1) + zs6(i)) / 2
            For m = 1 To strati
                If psp(m) = 0 Then GoTo 310
                ' Counts whole units j from 0 to prof, and adds psp(m) once for each j inside
                ' both the slice span and layer m, each taken from its start up to, not
                ' including, its end, so a unit on a boundary counts once. For example, a span
                ' of 2..5 inside layer 0..10 adds 3 × psp(m). A negative prof runs no steps, and
                ' prof above 32767 makes CShort overflow.
                For j = 0 To CShort(prof)
                    Dim h As Single = j
                    If h >= Ystbaricentro And h < Yhbaricentro Then
                        ' zs(0) is never assigned and stays 0, so layer 1 spans from 0 up to
                        ' zs(1).
                        If h >= zs(m - 1) And h < zs(m) Then
                            pc = pc + psp(m)
                        End If
                    End If
                Next j
310:
            Next m
            'COMPONENTE GRANDEZZA NON DIMENSIONALE AD U/(gdh) g(i)
            If Area <= 0 Then
                g(i) = 0
            Else
                g(i) = pc / Area
                g(i) = System.Math.Round(g(i), 5)
            End If
            For m = 1 To strati
                If psp(m) = 0 Then GoTo 330
                ' A mid-depth lying exactly on a boundary matches two layers, and the later
                ' layer wins. If no loaded layer matches, Fi(i) and c(i) keep their earlier
                ' values.
                If zs(m) >= Yhbaricentro And zs(m - 1) <= Yhbaricentro Then
                    Fi(i) = aa(m)
                    c(i) = coes(m)
                End If
330:
            Next m
        Next i
    End Sub

    Private Sub lblCoefficienteStabilità_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblCoefficienteStabilità.Click

    End Sub
End Class
