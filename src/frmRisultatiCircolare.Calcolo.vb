' Runs a slice-based slope stability calculation for a circular slip surface and writes the
' opening sections of the text report. CalcoloCoordinateSuperficieCircolare builds the geometry
' that CalcoloStabilità reads: X and zb always, and za and zu when flagPendio or flagFalda is 0.
' CalcoloStabilità turns that geometry into per-slice forces and iterates the safety factor into
' CS. Both work on class-level arrays indexed from 1, where n section points bound n - 1 slices,
' and they leave those arrays filled. A converged calculation enables the results and save
' buttons; primapagina and sezione01 each overwrite a file in the application directory with
' report text built from shared input values.
Option Strict Off
Option Explicit On
Partial Friend Class frmRisultatiCircolare
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Computes the factor of safety as total resisting force over total driving force, summed
    ''' across slices with the formula chosen by metodo (1 to 4). Methods 2 to 4 use the previous
    ''' estimate Fs_old inside each slice, so the whole pass repeats from Iterazione until two
    ''' estimates differ by at most 0.001. Method 1 never reads Fs_old, so its second pass
    ''' reproduces the first and stops.
    ''' </summary>
    Private Sub CalcoloStabilità()
        ' Any runtime error jumps to gesterrore, which reports it and disables the result and save
        ' buttons.
        On Error GoTo gesterrore
        Dim ttt() As Single
        Dim b, cRid, hc, Y, nn, Fs_new, Fs_old As Single
        Dim u1, u2, g1, qq1 As Single
        ' ttt holds each slice's normal-force term; ReDim to n - 1 gives indices 0 to n - 1,
        ' enough for slices 1 to n - 1.
        ReDim ttt(n - 1)
        ' Starting guess, so the first pass of methods 2 to 4 is evaluated as if the safety factor
        ' were 1.
        Fs_old = 1
        '-----CALCOLO DEL COEFFICIENTE DI SICUREZZA
Iterazione:
        ' Both sums are reset on every pass because the jump back to Iterazione recomputes every
        ' slice with the updated Fs_old.
        DEN = 0
        NUM = 0
        For i = 1 To (n - 1)
            ' Base inclination of each slice, taken from the slip-surface depths at its two edges;
            ' it is positive where zb grows with X.
            teta(i) = Math.Atan((zb(i + 1) - zb(i)) / (X(i + 1) - X(i)))
        Next
        For i = 1 To n - 1
            b = X(i + 1) - X(i)
            ' Mean slice height is the slip-surface depth minus the ground depth, averaged over
            ' both edges and rounded; for example, zb 300/320 and za 100/120 give (620 - 220) / 2
            ' = 200.
            hm(i) = (zb(i + 1) + zb(i) - za(i + 1) - za(i)) / 2
            hm(i) = System.Math.Round(hm(i))
            hc = hm(i)
            ' Height of water above the slice base, averaged over both edges and then clipped to
            ' 0..hm so it never exceeds the soil column; for example, zb 300/320 and zu 250/250
            ' give 60, which is cut to 40 if hm is 40.
            u(i) = (zb(i + 1) + zb(i) - zu(i + 1) - zu(i)) / 2
            If u(i) < 0 Then
                u(i) = 0
            End If
            If u(i) > hm(i) Then
                u(i) = hm(i)
            End If
            u1 = u(i)
            ' Water height above the ground surface, kept non-negative; it becomes the surface
            ' load SA and is added to the base pore force UU.
            hw(i) = (za(i + 1) + za(i) - zu(i + 1) - zu(i)) / 2
            If hw(i) < 0 Then
                hw(i) = 0
            End If
            u2 = hw(i)
            g1 = g(i)
            qq1 = qq(i)
            ' Design friction angle: tan(Fi) is divided by Gamm and converted back to an angle.
            ' With Fi = 30 and Gamm = 1.25, 0.577 / 1.25 = 0.462 and atan gives 24.79°, which is
            ' stored in fcal. Pi is taken as 3.14159.
            Y = 3.14159 * Fi(i) / 180
            Y = Math.Tan(Y) / Gamm
            Y = Math.Atan(Y)
            ' Cohesion is reduced by the same factor Gamm and stored unrounded in ccal.
            cRid = c(i) / Gamm
            fcal(i) = System.Math.Round(Y * 180 / 3.14159, 2)
            ccal(i) = cRid
            ' The four branches share width, base length, weight, water, cohesion and seismic
            ' terms; they differ only in how the normal force and the two sums are formed.
            If metodo = 1 Then
                ' Width and base length are truncated to integers, so the forces use whole units
                ' rather than the exact slice geometry.
                dx(i) = Int(b)
                l(i) = Int(dx(i) / Math.Cos(teta(i)))
                ' Weight is the mean height times unit weight g, plus the surcharge qq, all
                ' multiplied by the width.
                W(i) = (hc * g1 + qq1) * dx(i)
                SA(i) = 0.001 * u2 * dx(i)
                UU(i) = 0.001 * (u1 + u2) * l(i)
                TC(i) = cRid * l(i)
                ' A slice whose base lies on the ground surface at both edges has no soil, so it
                ' gets no cohesion.
                If zb(i) = za(i) And zb(i + 1) = za(i + 1) Then
                    TC(i) = 0
                End If
                ' The horizontal seismic force is proportional to slice weight through Kh; a Kh of
                ' zero removes it.
                SS(i) = Kh * W(i)
                ' The normal force is resolved directly from the vertical load and the seismic
                ' force, with no dependence on the current safety factor.
                ttt(i) = (W(i) + SA(i)) * Math.Cos(teta(i)) - SS(i) * Math.Sin(teta(i))
                ' Resistance is the effective normal force (normal minus pore force) times tan of
                ' the design angle, plus cohesion along the base.
                fr(i) = (ttt(i) - UU(i)) * Math.Tan(Y) + TC(i)
                NUM = NUM + fr(i)
                ' Driving force is the sum of the tangential components of the vertical load and
                ' the seismic force.
                fs(i) = (W(i) + SA(i)) * Math.Sin(teta(i)) + SS(i) * Math.Cos(teta(i))
                DEN = DEN + fs(i)

            End If

            If metodo = 2 Then
                dx(i) = Int(b)
                l(i) = Int(dx(i) / Math.Cos(teta(i)))
                W(i) = (hc * g1 + qq1) * dx(i)
                SA(i) = 0.001 * u2 * dx(i)
                UU(i) = 0.001 * (u1 + u2) * l(i)
                TC(i) = cRid * l(i)
                If zb(i) = za(i) And zb(i + 1) = za(i + 1) Then
                    TC(i) = 0
                End If
                SS(i) = Kh * W(i)
                ttt(i) = W(i) + SA(i)
                ' Normal force from vertical equilibrium with shear mobilised at Fs_old: the
                ' cohesion and pore terms are divided by Fs_old and subtracted, then the result is
                ' divided by cosθ + sinθ·tanY/Fs_old.
                ttt(i) = ttt(i) - (TC(i) * Math.Sin(teta(i)) + UU(i) * Math.Sin(teta(i)) * Math.Tan(Y)) / Fs_old
                ttt(i) = ttt(i) / (Math.Cos(teta(i)) + Math.Sin(teta(i)) * Math.Tan(Y) / Fs_old)

                fr(i) = TC(i) + (ttt(i) - UU(i)) * Math.Tan(Y)
                NUM = NUM + fr(i)
                ' The driving sum matches method 1; only the resisting side depends on Fs_old.
                fs(i) = (W(i) + SA(i)) * Math.Sin(teta(i)) + SS(i) * Math.Cos(teta(i))
                DEN = DEN + fs(i)
            End If

            If metodo = 3 Then
                dx(i) = Int(b)
                l(i) = Int(dx(i) / Math.Cos(teta(i)))
                W(i) = (hc * g1 + qq1) * dx(i)
                SA(i) = 0.001 * u2 * dx(i)
                UU(i) = 0.001 * (u1 + u2) * l(i)
                TC(i) = cRid * l(i)
                If zb(i) = za(i) And zb(i + 1) = za(i + 1) Then
                    TC(i) = 0
                End If
                SS(i) = Kh * W(i)
                ttt(i) = W(i) + SA(i)
                ttt(i) = ttt(i) - (TC(i) * Math.Sin(teta(i)) + UU(i) * Math.Sin(teta(i)) * Math.Tan(Y)) / Fs_old
                ttt(i) = ttt(i) / (Math.Cos(teta(i)) + Math.Sin(teta(i)) * Math.Tan(Y) / Fs_old)

                ' Same normal force as method 2, but both sides are taken as horizontal
                ' projections: resistance is multiplied by cosθ, and driving is the normal force's
                ' horizontal component plus the full seismic force.
                fr(i) = TC(i) * Math.Cos(teta(i)) + (ttt(i) - UU(i)) * Math.Tan(Y) * Math.Cos(teta(i))
                NUM = NUM + fr(i)
                fs(i) = ttt(i) * Math.Sin(teta(i)) + SS(i)
                DEN = DEN + fs(i)
            End If

            If metodo = 4 Then
                dx(i) = Int(b)
                l(i) = Int(dx(i) / Math.Cos(teta(i)))
                W(i) = (hc * g1 + qq1) * dx(i)
                SA(i) = 0.001 * u2 * dx(i)
                UU(i) = 0.001 * (u1 + u2) * l(i)
                TC(i) = cRid * l(i)
                If zb(i) = za(i) And zb(i + 1) = za(i + 1) Then
                    TC(i) = 0
                End If
                SS(i) = Kh * W(i)
                ' Weighting factor 1 / (cosθ·(1 + tanθ·tanY/Fs_old)), kept in ma for display; for
                ' θ = 0 it equals 1 whatever Fs_old is.
                nn = Math.Cos(teta(i)) * (1 + Math.Tan(teta(i)) * Math.Tan(Y) / Fs_old)
                nn = 1 / nn
                ma(i) = nn
                ' Resistance uses the vertical load times cosθ, minus the pore force, times tanY,
                ' plus cohesion, all scaled by ma; on the driving side the seismic force is added
                ' unscaled.
                fr(i) = (W(i) + SA(i)) * Math.Cos(teta(i))
                fr(i) = ((fr(i) - UU(i)) * Math.Tan(Y) + TC(i)) * ma(i)
                NUM = NUM + fr(i)
                fs(i) = (W(i) + SA(i)) * Math.Sin(teta(i)) * ma(i) + SS(i)
                DEN = DEN + fs(i)

            End If
        Next
        ' CS keeps the latest quotient, so once the loop converges it holds the accepted factor.
        Fs_new = NUM / DEN
        CS = NUM / DEN
        ' The tolerance of 0.001 applies to the change between passes; for example, 1.4500
        ' followed by 1.4508 differ by 0.0008, so 1.4508 is accepted.
        If Math.Abs(Fs_new - Fs_old) > 0.001 Then
            Fs_old = Fs_new
            GoTo Iterazione
        Else
            ' Only a converged result sets the success flag and enables viewing and saving.
            FaseCalcoloOK = True
            cmdVisualizzaRisultati.Enabled = True
            cmdSalva.Enabled = True

        End If
        Exit Sub

gesterrore:
        ' Shows the error number and description in a critical message box.
        MsgBox("Errore N." & Str(Err.Number) & " Descrizione: " & Err.Description & ".", MsgBoxStyle.Critical, "PEFS")
        FaseCalcoloOK = False
        cmdVisualizzaRisultati.Enabled = False
        cmdSalva.Enabled = False
    End Sub

    ''' <summary>
    ''' Fits a circle through the origin, an offset midpoint and the point (xp, yp), then samples
    ''' its depth zb at n evenly spaced abscissae. It also builds the ground profile za when
    ''' flagPendio is 0 and sets a deep water table when flagFalda is 0.
    ''' </summary>
    Private Sub CalcoloCoordinateSuperficieCircolare()
        On Error GoTo gesterrore
        Dim xc, yc, zc As Single
        Dim alfa, H1 As Single
        ' With radius raggio and half-chord rm, cm is the distance from the centre to the chord
        ' and H1 = raggio - cm is the sagitta; for example, raggio 500 and rm 300 give cm 400 and
        ' H1 100.
        cm = Math.Sqrt(raggio ^ 2 - rm ^ 2)
        H1 = raggio - cm
        ' alfa is the chord direction from the origin to (xp, yp); the midpoint (xm, ym) is
        ' shifted by H1 perpendicular to it to get a third point on the arc.
        alfa = Math.Atan(yp / xp)
        Dim xm1 As Single = xm - H1 * Math.Sin(alfa)
        Dim ym1 As Single = ym + H1 * Math.Cos(alfa)
        Dim pm As Single = xm1 ^ 2 + ym1 ^ 2
        ' xc and yc are the linear coefficients of a circle x² + z² + xc·x + yc·z = 0 through the
        ' origin, solved by Cramer's rule from the condition at (xm1, ym1) with constant pm and
        ' the condition at (xp, yp) with constant P.
        xc = (P * ym1 - pm * yp) / (xm1 * yp - ym1 * xp)
        yc = (pm * xp - P * xm1) / (xm1 * yp - ym1 * xp)
        ' The total length l1 + l2 + lp is split into n - 1 equal horizontal spacings.
        dxc = (l1 + l2 + lp) / (n - 1)
        For i = 1 To n
            ' Abscissae start at 0 and are truncated to integers.
            X(i) = Int(i * dxc - dxc)
            ' The circle's depth at X(i) is the root (-yc + sqrt)/2 of z² + yc·z + (X² + xc·X) =
            ' 0; the first point is forced to 0, and the others are truncated and then raised by
            ' 1.
            zc = Math.Sqrt(yc ^ 2 - 4 * (X(i) ^ 2 + xc * X(i)))
            If X(i) = 0 Then zb(i) = 0 Else zb(i) = 1 + Int((-yc + zc) / 2)
        Next
        ' Default ground profile: flat at 0 up to l1, then a linear ramp starting at l1, then
        ' level at yp from l1 + lp onward.
        If flagPendio = 0 Then
            For i = 1 To n
                If X(i) >= 0 And X(i) < l1 Then
                    za(i) = 0
                End If
                If X(i) >= l1 And X(i) < (l1 + lp) Then
                    za(i) = Int(yp * (X(i) - l1) / (xp - l1 - l2))
                End If

                If X(i) >= (l1 + lp) Then
                    za(i) = yp
                End If
            Next
        End If
        ' Clears any earlier warning; points where the circle lies above ground are clamped to the
        ' ground and the warning is shown.
        lblAvviso2.Text = ""
        For i = 1 To n
            If zb(i) - za(i) < 0 Then
                lblAvviso2.Text = "Il cerchio esce in aria!"
                zb(i) = za(i)
            End If
        Next
        ' Without a water table, zu is set far below, so in CalcoloStabilità both water heights
        ' come out negative and clip to 0 (for example, zb 300 gives 300 - 10000 < 0).
        If flagFalda = 0 Then
            For i = 1 To n
                zu(i) = 10000
            Next
        End If

        Exit Sub
gesterrore:
        MsgBox("Errore N." & Str(Err.Number) & " Descrizione: " & Err.Description & ".", MsgBoxStyle.Critical, "PEFS")
    End Sub
    ''' <summary>
    ''' Opens the results window modally; CalcoloStabilità enables this button only on convergence
    ''' and disables it on error.
    ''' </summary>
    Private Sub cmdVisualizzaRisultati_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdVisualizzaRisultati.Click
        frmVisualizza.ShowDialog()
    End Sub
    Private Sub primapagina()

        ' Overwrites primapagina.rtf in the application directory with UTF-8 text lines: the
        ' title, job data from datiGenerali(0) to (5), the input file name and the report index.
        Using objWriter As New System.IO.StreamWriter(My.Application.Info.DirectoryPath & "\primapagina.rtf", False, System.Text.Encoding.UTF8)
            objWriter.WriteLine("")
            objWriter.WriteLine("")
            objWriter.WriteLine("PEFS/VER.2.1/PENDII E FRONTI DI SCAVO IN ZONA SISMICA")
            objWriter.WriteLine("")
            objWriter.WriteLine("-------------------------------------------------------------------------")
            objWriter.WriteLine("")
            objWriter.WriteLine("COMUNE\UBICAZIONE: " & datiGenerali(0))
            objWriter.WriteLine("LAVORI: " & datiGenerali(1))
            objWriter.WriteLine("COMMITTENTE: " & datiGenerali(2))
            objWriter.WriteLine("PROGETTISTA: " & datiGenerali(3))
            objWriter.WriteLine("DATA: " & datiGenerali(4))
            objWriter.WriteLine("DATA REVISIONE:" & datiGenerali(5))
            objWriter.WriteLine("FILE: " & System.IO.Path.GetFileName(NomeFileInput))
            objWriter.WriteLine("")
            objWriter.WriteLine("-------------------------------------------------------------------------")
            objWriter.WriteLine("")
            objWriter.WriteLine("")
            objWriter.WriteLine("INDICE")
            objWriter.WriteLine("")
            objWriter.WriteLine("1.   Norme ed unità di misura")
            objWriter.WriteLine("1.1  Approcci di calcolo, Combinazioni, Coefficienti di sicurezza")
            objWriter.WriteLine("2.   Dati sismici")
            objWriter.WriteLine("2.1  Verifiche eseguite")
            objWriter.WriteLine("2.2  Coefficienti di sicurezza parziali assunti")
            objWriter.WriteLine("3.   Dati geometrici e stratigrafici")
            objWriter.WriteLine("4.   Ipotesi, Metodi, Codici di calcolo")
            objWriter.WriteLine("5.   Superficie di scorrimento critica")
            objWriter.WriteLine("6.   Risultati dell'analisi")

            objWriter.Close()
        End Using
    End Sub
    Private Sub sezione01()
        Dim parametro As String

        ' Overwrites sezione01.rtf with report sections 1 to 3: the standards and partial factors
        ' as fixed text, the seismic data and checks, and the geometry and strata tables.
        Using objWriter As New System.IO.StreamWriter(My.Application.Info.DirectoryPath & "\sezione01.rtf", False, System.Text.Encoding.UTF8)
            objWriter.WriteLine("")
            objWriter.WriteLine("")
            objWriter.WriteLine("1.  NORME ED UNITA' DI MISURA")
            objWriter.WriteLine("")
            objWriter.WriteLine("I calcoli vengono eseguiti in osservanza alle vigenti Leggi ed in particolare")
            objWriter.WriteLine("del D.M. 17 Gennaio 2018 (Norme Tecniche per le Costruzioni) e Circ.MM.LL.7/2019")
            objWriter.WriteLine("Si usano in modo congruente le seguenti unita' di misura del S.I.:")
            objWriter.WriteLine("Forze [daN] - Lunghezze [cm] - Pressioni [daN/cm^2-bar]")

            objWriter.WriteLine("")
            objWriter.WriteLine("1.1 APPROCCI DI CALCOLO")
            objWriter.WriteLine("")
            objWriter.WriteLine("Le verifiche di stabilità vengono eseguite tenendo conto che le spinte sui conci del terreno")
            objWriter.WriteLine("sono azioni permanenti, e considerando le più gravose tra le seguenti combinazioni: ")
            objWriter.WriteLine("")
            objWriter.WriteLine("Combinazione a): Approccio 1 - Comb.2 (A2 + M2 + R2) ")
            objWriter.WriteLine("Combinazione b): Sismica(A2* + M2* + R2 +- Sisma)")
            objWriter.WriteLine(" ")
            objWriter.WriteLine("con i coeff. di sicurezza parziali sotto indicati:")
            objWriter.WriteLine(" ")
            objWriter.WriteLine("- Coeff. Parziali moltiplicativi delle azioni o degli l'effetti delle azioni (YF)")
            objWriter.WriteLine("CARICHI     EFFETTO               COEFF.PARZIALE   A2(GEO)   A2*   ")
            objWriter.WriteLine("Permanenti  Favorevoli                YG1           1,0     1,0   ")
            objWriter.WriteLine("Permanenti  Sfavorevoli               YG1           1,0     1,0   ")
            objWriter.WriteLine("Permanenti  non strutt.  Favorevoli   YG2           0,8     0,8   ")
            objWriter.WriteLine("Permanenti  non strutt.  Sfavorevoli  YG2           1,3     1,0   ")
            objWriter.WriteLine("Variabili   Favorevoli                YQi           0,0     0,0   ")
            objWriter.WriteLine("Variabili   Sfavorevoli               YQi           1,3     1,0   ")
            objWriter.WriteLine(" ")
            objWriter.WriteLine("- Coeff. Parziali riduttivi dei parametri geotecnici del terreno (YM)")
            objWriter.WriteLine("PARAMETRO          GRANDEZZA A CUI APPLICARE I COEFF.PARZIALI    M2     M2*(Comb.Sismica)")
            objWriter.WriteLine("Tang.Angolo attrito                tang ø'                      1,25   1.00")
            objWriter.WriteLine("Coesione                             c'                         1,25   1.00")
            objWriter.WriteLine("Coesione non drenata                 cu                         1,40   1.00")
            objWriter.WriteLine("Peso / Volume                         Y                         1,00   1.00")
            objWriter.WriteLine(" ")
            objWriter.WriteLine("- Coeff. Parziali per le resistenze Caso Pendii Naturali(YR - Par.6.3.4 NTC)")
            objWriter.WriteLine("VERIFICA DI STABILITA'        R2         R2*(comb.sismica)")
            objWriter.WriteLine("(secondo il progettista)  >= 1,00    >= 1,00")
            objWriter.WriteLine(" ")
            objWriter.WriteLine("- Coeff. Parziali per le resistenze Caso Pendii Artificiali (YR - Par.6.8.2 NTC)")
            objWriter.WriteLine("VERIFICA DI STABILITA'        R2         R2*(comb.sismica)")
            objWriter.WriteLine("                             1,10       1,20")
            objWriter.WriteLine("")
            objWriter.WriteLine("2.  DATI SISMICI")

            objWriter.WriteLine("2.  D A T I   S I S M I C I")
            objWriter.WriteLine("")
            objWriter.WriteLine("Riferimenti: " & descrizione)
            objWriter.WriteLine("Zona sismica ......................................  " & CStr(zona_sismica))
            objWriter.WriteLine("Categoria del suolo ...............................  " & categoria_suolo)
            objWriter.WriteLine("Accelerazione orizzontale sismica su suolo A, ag ..  " & ag & "g")
            objWriter.WriteLine("Fattore amplificazione massima su suolo A, Fo .....  " & Fo)

            ' Only one soil-factor line is written, chosen by categoria_suolo A to E; any other
            ' value writes none.
            If categoria_suolo = "A" Then
                objWriter.WriteLine("Fattore stratigrafico, Ss= ........................  " & S)
            End If
            If categoria_suolo = "B" Then
                objWriter.WriteLine("Fattore stratigrafico, 1<Ss=1,4-0,4Fo*ag/g<1,2 ....  " & S)
            End If
            If categoria_suolo = "C" Then
                objWriter.WriteLine("Fattore stratigrafico, 1<Ss=1,7-0,6Fo*ag/g<1,5 ....  " & S)
            End If
            If categoria_suolo = "D" Then
                objWriter.WriteLine("Fattore stratigrafico, 0,9<Ss=2,4-1,5Fo*ag/g<1,8 ..  " & S)
            End If
            If categoria_suolo = "E" Then
                objWriter.WriteLine("Fattore stratigrafico, 1<Ss=2-1,1Fo*ag/g<1,6 ......  " & S)
            End If


            objWriter.WriteLine("Fattore di amplificazione topografico, St .........  " & St)
            objWriter.WriteLine("Accelerazione sismica massima, amax = ag*Ss*St ....  " & FormatNumber(Am, 3))
            objWriter.WriteLine("")
            objWriter.WriteLine("2.1  VERIFICHE ESEGUITE")
            objWriter.WriteLine("")
            ' The checks are reported as non-seismic when either cc or Kh is zero.
            If cc = 0 Or Kh = 0 Then
                objWriter.WriteLine("Le verifiche che seguono vengono eseguite in Combinazione Fondamentale Non Sismica:")
            Else
                objWriter.WriteLine("Le verifiche che seguono vengono eseguite in Combinazione Sismica:")
            End If
            objWriter.WriteLine("")
            objWriter.WriteLine("ßs (Tab.7.11.I NTC) ...............................  " & cc)
            objWriter.WriteLine("Accelerazione sismica di calcolo, Kh = ßs*amax ....  " & FormatNumber(Kh, 3))
            objWriter.WriteLine("Accelerazione sismica verticale,  Kv = Kh/2 .......  " & FormatNumber(Kv, 3))
            objWriter.WriteLine("")
            objWriter.WriteLine("2.2 COEFFICIENTI DI SICUREZZA PARZIALI ASSUNTI")
            objWriter.WriteLine("")
            objWriter.WriteLine("Ai parametri geotecnici, YM = " & Gamm)
            objWriter.WriteLine("Alla resistenza (stabilità), YR = " & Gammr)
            objWriter.WriteLine("")

            objWriter.WriteLine("3.  D A T I   G E O M E T R I C I   E   S T R A T I G R A F I C I")
            objWriter.WriteLine("")
            objWriter.WriteLine("Lunghezza del pendio, L ........  " & CStr(lp) & "cm")
            objWriter.WriteLine("Dislivello del pendio, H .......  " & CStr(dl) & "cm")
            objWriter.WriteLine("")
            objWriter.WriteLine("Yt   = peso specifico del terreno (daN/cm^3)")
            objWriter.WriteLine("ø'k  = angolo di attrito efficace caratteristico del terreno (gradi)")
            objWriter.WriteLine("c'k  = coesione caratteristica del terreno (daN/cm^2-bar)")
            objWriter.WriteLine("")
            objWriter.WriteLine("Strato n.     Yt         ø'k        c'k")
            ' Only strata with a positive unit weight psp are listed; the format string pads each
            ' column to a fixed width.
            For i = 1 To strati
                If psp(i) > 0 Then
                    Dim MODULO As String = "{0,9:##0}{1,10:#0.000000}{2,10:##0.00}{3,10:##0.00}"
                    parametro = String.Format(MODULO, i, psp(i), aa(i), coes(i))
                    objWriter.WriteLine(parametro)
                End If
            Next
            objWriter.WriteLine("")
            objWriter.WriteLine("Posizione degli strati")
            objWriter.WriteLine("Sez.     X    Zs1    Zs2    Zs3    Zs4    Zs5    Zs6")
            objWriter.WriteLine(" n.     cm     cm     cm     cm     cm     cm     cm")
            For i = 1 To n
                ' Zeroes the boundary depths of unused strata 2 to 6 in the shared arrays
                ' themselves, so the change remains after the report is written.
                If psp(2) = 0 Then zs2(i) = 0
                If psp(3) = 0 Then zs3(i) = 0
                If psp(4) = 0 Then zs4(i) = 0
                If psp(5) = 0 Then zs5(i) = 0
                If psp(6) = 0 Then zs6(i) = 0
                Dim MODULO As String = "{0,3:###0}{1,7:#####0}{2,7:#####0}{3,7:#####0}{4,7:#####0}{5,7:#####0}{6,7:#####0}{7,7:#####0}"
                parametro = String.Format(MODULO, i, X(i), zs1(i), zs2(i), zs3(i), zs4(i), zs5(i), zs6(i))
                objWriter.WriteLine(parametro)
            Next
            objWriter.Close()
        End Using
    End Sub
End Class
