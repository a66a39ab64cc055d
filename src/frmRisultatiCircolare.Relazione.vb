' Writes the report for a slope stability check on a circular slip surface. Three private routines
' each write one section (method and hypotheses, critical surface geometry, slice data, results)
' as lines of plain text into a sezioneNN.rtf file next to the executable. They read form-level
' fields such as metodo, the per-section and per-slice arrays, and the totals NUM and DEN.
' sezione04 must run before sezione05, because it rebuilds sviluppoL, which sezione05 divides by.
' The save handler then joins primapagina.rtf and sezione01 to sezione05 into the file the user
' picks, with a form feed and a header line between parts.
Option Strict Off
Option Explicit On
Partial Friend Class frmRisultatiCircolare
    Inherits System.Windows.Forms.Form

    'common variables


    Private Sub sezione02()

        ' Full path of the section file; every call writes to the same fixed name, so the previous
        ' content is replaced.
        Dim file As String

        file = My.Application.Info.DirectoryPath & "\" & "sezione02.rtf"  'sezione

        ' The False argument opens the file for overwrite, not append. Encoding.UTF8 writes a
        ' byte-order mark at the start, and File.ReadAllText in cmdSalva_Click detects it and
        ' drops it when the sections are joined.
        Using sw As New System.IO.StreamWriter(file, False, System.Text.Encoding.UTF8)


            sw.WriteLine("")
            sw.WriteLine("")
            sw.WriteLine("4.  I P O T E S I,  M E T O D I,  C O D I C I  D I  C A L C O L O")
            sw.WriteLine("")
            sw.WriteLine("")

            ' metodo selects the text: 1 is Fellenius and 2 is Bishop here, while 3 and 4 are
            ' handled in the block below. A value outside 1 to 4 leaves the file with only the
            ' blank lines and the chapter heading.
            If metodo = 1 Or metodo = 2 Then  'bishop/fellenius

                sw.WriteLine("La procedura di calcolo fa riferimento al metodo:")
                If metodo = 1 Then
                    sw.WriteLine("Fellenius (metodo delle strisce o metodo del circolo Svedese).")
                Else
                    sw.WriteLine("Bishop.")
                End If
                sw.WriteLine("")
                sw.WriteLine("Le ipotesi del calcolo considerano essenzialmente:")
                sw.WriteLine("")
                sw.WriteLine("- che l'instabilita' per slittamento possa avvenire secondo una superficie")
                sw.WriteLine("  cilindrica a generatrici orizzontali;")

                ' The Fellenius and Bishop hypotheses differ only in the direction given for the
                ' interslice resultant and in whether N depends on interslice forces, so only
                ' those lines branch.
                If metodo = 1 Then  'fellenius

                    sw.WriteLine("- che la risultante delle forze d'interconcio sia parallela al segmento di base")
                    sw.WriteLine("  dei conci;")
                    sw.WriteLine("- che la forza normale alla base dei conci non dipenda sostanzialmente dalle")
                    sw.WriteLine("  forze d'interconcio.")
                    sw.WriteLine("")
                    sw.WriteLine("Le equazioni d'equilibrio utilizzate si riferiscono alle forze normali alla")
                    sw.WriteLine("base dei conci per il calcolo di N, ed all'equilibrio globale dei momenti.")

                Else

                    sw.WriteLine("- che la risultante delle forze d'interconcio sia orizzontale;")
                    sw.WriteLine("- che la forza normale alla base dei conci dipenda dalle forze d'interconcio")
                    sw.WriteLine("")
                    sw.WriteLine("Le equazioni d'equilibrio utilizzate si riferiscono alle forze verticali")
                    sw.WriteLine("per il calcolo di N, ed all'equilibrio globale dei momenti.")
                End If

                sw.WriteLine("")
                sw.WriteLine("Il programma può valutare la stabilità della scarpata o del pendio in ")
                sw.WriteLine("presenza di filtrazione o semisommerso in condizioni drenate o non drenate.")
                sw.WriteLine("In condizioni non drenate si considera solo il contributo coesivo a breve")
                sw.WriteLine("termine c=cu, essendo ininfluenti eventuali falde d'acqua. In tal caso le")
                sw.WriteLine("azioni tangenti sulla base dei conci, saranno indipendenti dallo sforzo normale,")
                sw.WriteLine("per cui essendo il problema isostatico non sono necessarie le ipotesi poste")
                sw.WriteLine("per le azioni mutue sui lati verticali.")

                ' Only Bishop is described as iterative, because its N formula below contains YR
                ' itself and must be solved repeatedly until YR settles.
                If metodo = 2 Then  'bishop

                    sw.WriteLine("Il procedimento è iterativo fino alla convergenza.")

                End If

                sw.WriteLine("")
                sw.WriteLine("Il calcolo si riferisce a conci di spessore 1 cm.")

                sw.WriteLine("")
                sw.WriteLine("Il coefficiente di resistenza si esprime dunque, in termini di forze, con il rapporto")
                sw.WriteLine("tra quelle resistenti disponibili e quelle attive mobilitate:")
                sw.WriteLine("")
                ' The safety factor is the ratio of total available resisting force to total
                ' mobilised driving force, both summed over the slices.
                sw.WriteLine("                             YR = Rd / Ed")
                sw.WriteLine("avendo per ogni concio:")
                sw.WriteLine("")

                ' The Fellenius N uses only weight, water surcharge and seismic force resolved on
                ' the base angle ß, so it can be computed directly.
                If metodo = 1 Then  'fellenius

                    sw.WriteLine("N   = (W+Sa)*cos(ß) - SS*sin(ß)")
                    sw.WriteLine("")
                    sw.WriteLine("si ottiene:")
                    sw.WriteLine("")
                    sw.WriteLine("Rd  = sum{[(N-U]*tan(ø) + c'*L}")
                    sw.WriteLine("Ed  = sum[(W+Sa)*sen(ß)] + sum[SS*cos(ß)]")

                End If

                If metodo = 2 Then  'bishop

                    ' In the Bishop N the unknown YR appears in the denominator, which is what
                    ' makes the procedure iterative.
                    sw.WriteLine("N   = W+Sa -[c'*L*sen(ß)+U*tan(ø')*sen(ß)]/YR / {cos(ß) + [sen(ß)*tan(ø')]/YR}")
                    sw.WriteLine("")
                    sw.WriteLine("si ottiene:")
                    sw.WriteLine("")
                    sw.WriteLine("Rd  = sum{[(N-U]*tan(ø') + c'*L}")
                    sw.WriteLine("Ed  = sum[(W+Sa)*sen(ß)] + sum[SS*cos(ß)]")

                End If

                sw.WriteLine("")
                sw.WriteLine("Le sommatorie sono estese a tutti gli <n> conci.")
                sw.WriteLine("")
                sw.WriteLine("In ogni caso si assume:")
                sw.WriteLine("")

                ' This symbol legend is repeated word for word in the Janbu/Espinoza block, so a
                ' change to a definition has to be made in both places.
                sw.WriteLine("YR   = coefficiente di sicurezza parziale di resistenza")
                sw.WriteLine("YM   = coefficiente di sicurezza parziale geotecnico")
                sw.WriteLine("YF   = coefficiente di sicurezza parziale per le azioni")

                sw.WriteLine("ß    = angolo di pendenza della base del concio")
                sw.WriteLine("L    = lunghezza della base del concio")
                sw.WriteLine("h    = altezza del concio di terreno di scorrimento")
                sw.WriteLine("hw   = altezza colonna d'acqua sopra il pendio (scarpate sommerse)")
                sw.WriteLine("u    = altezza di terreno immerso dalla base del concio")
                sw.WriteLine("dx   = L/cos(ß),lunghezza orizzontale del concio")
                sw.WriteLine("c'k  = coesione caratt. alla base del concio (cu-per ver. a breve termine)")
                sw.WriteLine("c'   = c'k/YM, coesione di calcolo")
                sw.WriteLine("ø'k  = angolo di attrito interno effettivo, caratt. alla base del concio")
                sw.WriteLine("ø'   = Atn(ø'k/YM), angolo di attrito di calcolo")
                sw.WriteLine("Yt   = peso/volume saturo terreno del concio")
                sw.WriteLine("Ya   = peso/volume acqua (0.001 daN/cm^3)")
                sw.WriteLine("q    = carico esterno verticale/superficie sul concio")
                sw.WriteLine("W    = (Yt*h+q)dx, peso agente sulla base del concio ")
                sw.WriteLine("Sa   = (Ya*hw)dx, sovraccarico colonna acqua sopra il pendio (scarpate sommerse)")
                sw.WriteLine("U    = (u+hw)Ya*L, forza interstiziale dell'acqua alla base del concio")
                sw.WriteLine("SS   = W*Kh, forza orizzontale sismica su ogni concio")

            End If

            ' This is a separate If, not ElseIf. Because metodo holds a single value, the two
            ' method blocks never both run.
            If metodo = 3 Or metodo = 4 Then  'janbu/espinoza unificato

                sw.WriteLine("La procedura di calcolo fa riferimento al metodo:")
                If metodo = 3 Then
                    sw.WriteLine("Janbu")
                Else
                    sw.WriteLine("Espinoza unificato")


                End If
                sw.WriteLine("")
                sw.WriteLine("Le ipotesi di calcolo considerano essenzialmente:")
                sw.WriteLine("")
                sw.WriteLine("- che l'instabilità per slittamento possa avvenire secondo una superficie")
                sw.WriteLine("  qualsiasi, con generatrici orizzontali;")

                ' Janbu assumes horizontal interslice forces, while Espinoza only requires the
                ' function If to vanish. For that reason each method gets its own hypothesis list
                ' and equilibrium statement.
                If metodo = 3 Then  'janbu

                    sw.WriteLine("- che le forze d'interconcio siano orizzontali;")
                    sw.WriteLine("- che la forza normale alla base dei conci dipenda dalle forze d'interconcio;")
                    sw.WriteLine("- che prudenzialmente per vibrazioni sismiche sia nulla la variazione delle")
                    sw.WriteLine("  forze verticali d'interconcio.")
                    sw.WriteLine("")
                    sw.WriteLine("Le equazioni d'equilibrio utilizzate si riferiscono alle forze verticali")
                    sw.WriteLine("per il calcolo di N, ed alle forze orizzontali.")

                Else

                    sw.WriteLine("- che sia nulla la variazione delle forze verticali d'interconcio, o almeno sia nullo")
                    sw.WriteLine("  il valore della funzione <If> di seguito indicata.")
                    sw.WriteLine("- che prudenzialmente per vibrazioni sismiche sia nulla la variazione delle")
                    sw.WriteLine("  forze verticali d'interconcio.")
                    sw.WriteLine("Le equazioni d'equilibrio utilizzate si riferiscono alle forze verticali")
                    sw.WriteLine("ed orizzontali per il calcolo di N, ed ai momenti.")

                End If
                sw.WriteLine("")
                sw.WriteLine("Il programma può valutare la stabilità della scarpata o del pendio in ")
                sw.WriteLine("presenza di filtrazione o semisommerso in condizioni drenate o non drenate.")
                sw.WriteLine("In condizioni non drenate si considera solo il contributo coesivo a breve")
                sw.WriteLine("termine c=cu, essendo ininfluenti eventuali falde d'acqua. In tal caso le")
                sw.WriteLine("azioni tangenti sulla base dei conci, saranno indipendenti dallo sforzo normale,")
                sw.WriteLine("per cui essendo il problema isostatico non sono necessarie le ipotesi poste")
                sw.WriteLine("per le azioni mutue sui lati verticali.")
                sw.WriteLine("")
                sw.WriteLine("Il calcolo si riferisce a conci di spessore 1 cm.")
                sw.WriteLine("Il procedimento è iterativo fino alla convergenza.")
                sw.WriteLine("")
                sw.WriteLine("Il coefficiente di resistenza si esprime dunque, in termini di forze, con il rapporto")
                sw.WriteLine("tra quelle resistenti disponibili e quelle attive mobilitate:")
                sw.WriteLine("")
                sw.WriteLine("                               YR = Rd / Ed")
                sw.WriteLine("")

                ' Janbu prints an explicit per-slice N before Rd and Ed. Espinoza instead folds
                ' the base geometry into the factor m and adds the interslice term If to Ed.
                If metodo = 3 Then  'janbu  

                    sw.WriteLine("avendo per ogni concio:")
                    sw.WriteLine("")
                    sw.WriteLine("N = {W+Sa -[c'*L*sen(ß)+U*tan(ø')*sen(ß)]/YR / {cos(ß) + [sen(ß)*tan(ø')]/YR}")
                    sw.WriteLine("")
                    sw.WriteLine("si ottiene:")
                    sw.WriteLine("")
                    sw.WriteLine("Rd = sum [(N+U)*tan(ø')*cos(ß) + c'*L*cos(ß)]")
                    sw.WriteLine("Ed = sum [N*sen(ß)] + sum(SS)")

                Else  'espinoza unificato

                    sw.WriteLine("dove:")
                    sw.WriteLine("")
                    sw.WriteLine("Rd = sum {[(W+Sa)*cos(ß)-U]*tan(ø') + c'*L}*m")
                    sw.WriteLine("Ed = sum [(W+Sa)*sen(ß)*m] + sum(SS) + If")
                    sw.WriteLine("")
                    sw.WriteLine("con:")
                    sw.WriteLine("m  = 1/cos(ß)*[1 + tan(ø')*tan(ß)/YR]")
                    sw.WriteLine("If = sum [DV*tan(ø'/YR -ß)] = 0")

                End If

                sw.WriteLine("")
                sw.WriteLine("Le sommatorie sono estese a tutti gli <n> conci.")
                sw.WriteLine("")
                sw.WriteLine("In ogni caso si assume:")
                sw.WriteLine("")

                sw.WriteLine("YR   = coefficiente di sicurezza parziale di resistenza")
                sw.WriteLine("YM   = coefficiente di sicurezza parziale geotecnico")
                sw.WriteLine("YF   = coefficiente di sicurezza parziale per le azioni")

                sw.WriteLine("ß    = angolo di pendenza della base del concio")
                sw.WriteLine("L    = lunghezza della base del concio")
                sw.WriteLine("h    = altezza del concio di terreno di scorrimento")
                sw.WriteLine("hw   = altezza colonna d'acqua sopra il pendio (scarpate sommerse)")
                sw.WriteLine("u    = altezza di terreno immerso dalla base del concio")
                sw.WriteLine("dx   = L/cos(ß),lunghezza orizzontale del concio")
                sw.WriteLine("c'k  = coesione caratt. alla base del concio (cu-per ver. a breve termine)")
                sw.WriteLine("c'   = c'k/YM, coesione di calcolo")
                sw.WriteLine("ø'k  = angolo di attrito interno effettivo, caratt. alla base del concio")
                sw.WriteLine("ø'   = Atn(ø'k/YM), angolo di attrito di calcolo")
                sw.WriteLine("Yt   = peso/volume saturo terreno del concio")
                sw.WriteLine("Ya   = peso/volume acqua (0,001 daN/cm^3)")
                sw.WriteLine("q    = carico esterno verticale/superficie sul concio")
                sw.WriteLine("W    = (Yt*h+q)dx, peso agente sulla base del concio ")
                sw.WriteLine("Sa   = (Ya*hw)dx, sovraccarico colonna acqua sopra il pendio (scarpate sommerse)")
                sw.WriteLine("U    = (u+hw)Ya*L, forza interstiziale dell'acqua alla base del concio")
                sw.WriteLine("SS   = W*Kh, forza orizzontale sismica su ogni concio")
                ' DV is defined only for Espinoza, because only its If function uses it.
                If metodo = 4 Then  'espinoza unificato

                    sw.WriteLine("DV    = differenza degli sforzi tangenziali verticali interconcio")

                End If

            End If

            ' Close flushes the buffered lines to disk before the Using block disposes the writer.
            sw.Close()

        End Using

    End Sub

    ''' <summary>
    ''' Writes the geometry of the critical circle and a table of section coordinates (abscissa,
    ''' ground level, slip base level, water table level) for sections 1 to n.
    ''' </summary>
    Private Sub sezione03()

        Dim file As String
        Dim riga As String


        file = My.Application.Info.DirectoryPath & "\" & "sezione03.rtf"  'sezione

        Using sw As New System.IO.StreamWriter(file, False, System.Text.Encoding.UTF8)

            sw.WriteLine("")
            sw.WriteLine("")
            sw.WriteLine("5.1  S U P E R F I C I E   D I   S C O R R I M E N T O   C R I T I C A")
            sw.WriteLine("")
            sw.WriteLine("")

            sw.WriteLine("Si trova la seguente superficie di scorrimento circolare critica:")
            sw.WriteLine("")
            ' l1, l2 and raggio are joined with the default string conversion, so they are printed
            ' unrounded, in whatever decimal format the current culture uses.
            sw.WriteLine("Posizione cerchio scorrimento da testa pendio......  b1 = " & l1 & "cm")
            sw.WriteLine("Posizione cerchio scorrimento da piede pendio......  b2 = " & l2 & "cm")
            sw.WriteLine("Raggio del cerchio di scorrimento..................   r = " & raggio & "cm")
            sw.WriteLine("")
            sw.WriteLine("Si verifica per la seguente superficie critica di scorrimento:")
            sw.WriteLine("")
            sw.WriteLine("x     = posizione della sezione nel sistema di riferimento prescelto X-Z")
            sw.WriteLine("za    = quota del pendio nel sistema di riferimento X-Z")
            sw.WriteLine("zb    = quota base sezione scorrimento")
            sw.WriteLine("zu    = quota falda d'acqua")
            sw.WriteLine("")
            sw.WriteLine("Sezione n.    x(cm)    za(cm)    zb(cm)    zu(cm)")

            ' This loop runs over all n sections, while the slice tables in sezione04 and
            ' sezione05 run to n-1, because slice i lies between sections i and i+1.
            For i = 1 To n
                ' A zu of 10000 or more leaves the water table column out of that row. For
                ' example, with zu(3)=10000 the row for section 3 shows only x, za and zb.
                If zu(i) < 10000 Then
                    ' Each field is right-aligned to a fixed width and rounded to a whole number.
                    ' For example, X=1234.6 is printed as "1235", padded to 10 characters.
                    riga = String.Format("{0,9:##0}{1,10:#####0}{2,10:#####0}{3,10:#####0}{4,10:#####0}", i, X(i), za(i), zb(i), zu(i))
                    sw.WriteLine(riga)
                Else
                    riga = String.Format("{0,9:##0}{1,10:#####0}{2,10:#####0}{3,10:#####0}", i, X(i), za(i), zb(i))
                    sw.WriteLine(riga)
                End If
            Next i

            sw.Close()

        End Using
    End Sub

    ''' <summary>
    ''' Writes the per-slice input table (width, base length, height, water heights, design
    ''' friction, base angle, design cohesion, load). It also rebuilds sviluppoL, the total length
    ''' of the slip surface, which sezione05 uses.
    ''' </summary>
    Private Sub sezione04()

        Dim file As String
        Dim riga As String
        Dim angolo As Single


        file = My.Application.Info.DirectoryPath & "\" & "sezione04.rtf"  'sezione

        Using sw As New System.IO.StreamWriter(file, False, System.Text.Encoding.UTF8)

            sw.WriteLine("")
            sw.WriteLine("")
            sw.WriteLine("5.2  S U P E R F I C I E   D I   S C O R R I M E N T O   C R I T I C A")
            sw.WriteLine("")
            sw.WriteLine("")
            sw.WriteLine("Si considerano i seguenti valori in asse dei conci:")
            sw.WriteLine("")
            sw.WriteLine("dx   = lunghezza orizzontale del concio")
            sw.WriteLine("L    = dx/cos(ß), lunghezza della base del concio")
            sw.WriteLine("h    = altezza del concio")
            sw.WriteLine("hw   = altezza sovraccarico colonna d'acqua sopra il pendio (scarpate sommerse)")
            sw.WriteLine("u    = altezza d'acqua dalla base del concio (u=0=assenza di falda d'acqua)")
            sw.WriteLine("ø'   = angolo di attrito di calcolo sulla base del concio")
            sw.WriteLine("ß    = angolo di inclinazione della base del concio")
            sw.WriteLine("c'   = coesione di calcolo sulla base del concio")
            sw.WriteLine("q    = carico esterno sulla sup. del pendio (Somma perm.YG2*G2 + var.YQ*Q)")
            sw.WriteLine("")

            sw.WriteLine("Concio   sez.     dx     L     h    hw     u    ø'     ß       c'        q")
            sw.WriteLine("  n.   i  -  j    cm    cm    cm    cm    cm  gradi  gradi  daN/cm^2  daN/cm^2")

            ' sviluppoL is reset here because it is a shared field that each call rebuilds.
            ' sezione05 divides by it, so it must hold a positive sum before sezione05 runs.
            sviluppoL = 0

            For i = 1 To n - 1
                ' A slice with zero or negative weight is left out of both the table and the
                ' length sum. The slice numbers in the output can therefore skip values.
                If W(i) > 0 Then
                    sviluppoL = sviluppoL + l(i)
                    ' teta is in radians, and dividing by 0.01745 turns it into degrees, with
                    ' 0.001 added on top. For example, teta=0.5236 gives 30.006+0.001=30.007,
                    ' which is printed as 30.01.
                    angolo = 0.001 + teta(i) / 0.01745
                    ' Slice i is shown together with its bounding sections i and i+1. The eleven
                    ' values fill the columns of the header above in the same order.
                    riga = String.Format("{0,3:##0}{1,5:##0}{2,6:##0}{3,6:###0}{4,6:###0}{5,6:###0}{6,6:###0}{7,6:###0}{8,7:##0.00}{9,7:##0.00}{10,8:##0.00}{11,9:###0.00}", i, i, i + 1, dx(i), l(i), hm(i), hw(i), u(i), fcal(i), angolo, ccal(i), qq(i))
                    sw.WriteLine(riga)
                End If
            Next i

            sw.Close()

        End Using
    End Sub

    ''' <summary>
    ''' Writes the results: a per-slice force table, then the totals NUM (Rd) and DEN (Ed), the mean
    ''' shear stresses over sviluppoL, the safety factor CS, and a pass/fail line against Gammr.
    ''' </summary>
    Private Sub sezione05()

        Dim file As String
        Dim riga As String

        file = My.Application.Info.DirectoryPath & "\" & "sezione05.rtf"  'sezione

        Using sw As New System.IO.StreamWriter(file, False, System.Text.Encoding.UTF8)

            sw.WriteLine("")
            sw.WriteLine("")
            sw.WriteLine("6.  R I S U L T A T I   D E L L'  A N A L I S I")
            sw.WriteLine("")
            sw.WriteLine("")
            sw.WriteLine("Indicando con:")
            sw.WriteLine("")

            If metodo = 1 Or metodo = 2 Then  'fellenius/bishop

                sw.WriteLine("Rd  = forze resistenti disponibili sulla sup. di scorrimento")
                sw.WriteLine("Ed  = forze motrici mobilitate sulla sup. di scorrimento")

            Else 'janbu/espinoza unificato

                sw.WriteLine("Rd  = forze resistenti disponibili")
                sw.WriteLine("Ed  = forze motrici mobilitate ")

            End If

            sw.WriteLine("L    = lunghezza base del concio")
            sw.WriteLine("c'*L = contributo resistente coesivo")
            sw.WriteLine("W    = (Yt*h+q)dx, peso agente sulla base del concio ")
            sw.WriteLine("Sa   = (Ya*hw)dx, sovraccarico colonna acqua sopra il pendio (scarpate sommerse)")
            sw.WriteLine("U    = (u+hw)Ya*L, forza interstiziale dell'acqua alla base del concio")
            sw.WriteLine("SS   = W*Kh, forza orizzontale sismica su ogni concio")
            sw.WriteLine("")

            ' Methods 1 to 3 use a table without m. Any other metodo value, including 4, takes the
            ' Else branch and adds the column ma(i).
            If metodo = 1 Or metodo = 2 Or metodo = 3 Then  'fellenius/bishop/janbu

                sw.WriteLine("Si ottengono i seguenti risultati, per conci di spessore sy = 1 cm:")
                sw.WriteLine("")

                sw.WriteLine("Concio     W      Sa       U    c'*L      SS       Rdi       Edi")
                sw.WriteLine("  n.     daN     daN     daN     daN     daN       daN       daN")

                For i = 1 To n - 1
                    If W(i) > 0 Then
                        ' fr(i) and fs(i) are printed as the slice contributions Rdi and Edi, next
                        ' to the force components W, Sa, U, c'*L and SS. Slices with non-positive
                        ' weight are skipped, the same rule sezione04 applies.
                        riga = String.Format("{0,3:##0}{1,9:###0.00}{2,8:###0.00}{3,8:###0.00}{4,8:###0.00}{5,8:###0.00}{6,10:####0.00}{7,10:####0.00}", i, W(i), SA(i), UU(i), TC(i), SS(i), fr(i), fs(i))
                        sw.WriteLine(riga)
                    End If
                Next i

            Else

                sw.WriteLine("ed applicando il procedimento iterativo indicato")
                sw.WriteLine("si ottengono i seguenti risultati, per conci di spessore sy = 1 cm:")
                sw.WriteLine("")

                sw.WriteLine("Concio     W      Sa       U    c'*L      SS      m      Rdi      Edi")
                sw.WriteLine("  n.     daN     daN     daN     daN     daN             daN      daN")

                For i = 1 To n - 1
                    If W(i) > 0 Then
                        riga = String.Format("{0,3:##0}{1,9:###0.00}{2,8:###0.00}{3,8:###0.00}{4,8:###0.00}{5,8:###0.00}{6,7:##0.00}{7,9:####0.00}{8,9:####0.00}", i, W(i), SA(i), UU(i), TC(i), SS(i), ma(i), fr(i), fs(i))
                        sw.WriteLine(riga)
                    End If
                Next i

            End If
            sw.WriteLine("")
            sw.WriteLine("Sommando, si ha globalmente:")
            sw.WriteLine("")

            ' This length is the sviluppoL value left by the last run of sezione04, so sezione04
            ' must run first for the figures to match the current slices.
            riga = String.Format("Sviluppo lunghezza della superficie di scorrimento, L  {0:#####0} cm", sviluppoL)
            sw.WriteLine(riga)
            sw.WriteLine("")

            riga = String.Format("Forza resistente, Tot. Rd ........................... {0:#####0.00} daN", NUM)
            sw.WriteLine(riga)
            ' The mean resisting shear stress is total Rd divided by the slip length. For example,
            ' Rd=150 daN over 300 cm gives 0.500 daN/cm^2.
            riga = String.Format("Tensione media tangenziale resistente, tauR = Rd/L .. {0:#####0.000} daN/cm^2-bar", NUM / sviluppoL)
            sw.WriteLine(riga)
            sw.WriteLine("")
            riga = String.Format("Forza attiva motrice, Tot. Ed ....................... {0:#####0.00} daN", DEN)
            sw.WriteLine(riga)
            riga = String.Format("Tensione media tangenziale motrice, tauE = Ed/L ..... {0:#####0.000} daN/cm^2-bar", DEN / sviluppoL)
            sw.WriteLine(riga)

            sw.WriteLine("")
            riga = String.Format("Rd - Ed = {0:#####0.00} daN", NUM - DEN)
            sw.WriteLine(riga)
            sw.WriteLine("")
            ' The forces are per 1 cm of thickness, so multiplying by 100 restates them per 1 m.
            ' For example, 12.34 daN becomes 1234, printed with no decimals.
            riga = String.Format("(per spessore sy = 1 m): Rd - Ed = {0:#######} daN", (NUM - DEN) * 100)
            sw.WriteLine(riga)

            sw.WriteLine("")
            sw.WriteLine("pertanto risulta:")
            sw.WriteLine("")
            ' CS is stored in a form-level field, not a local, so it keeps the last computed
            ' factor after the report is written. For example, NUM=150 and DEN=120 give 1.250.
            CS = NUM / DEN
            riga = String.Format("COEFF. DI SICUREZZA ALLA RESISTENZA: YR = Rd / Ed = TauR/TauE = {0:#0.000}", CS)
            sw.WriteLine(riga)

            sw.WriteLine("")
            ' The two separate Ifs compare CS with the required factor Gammr. For example, with
            ' Gammr=1.1 a CS of 1.250 prints "Risulta Verificato", and a CS of 1.050 prints the
            ' failure line.
            If CS >= Gammr Then
                sw.WriteLine("Risulta Verificato: YR >= " & Gammr)
            End If
            If CS < Gammr Then
                sw.WriteLine("Non Risulta Verificato: YR < " & Gammr)
            End If

            sw.Close()

        End Using
    End Sub

    ''' <summary>
    ''' Asks for a target file and builds the full report by concatenating the stored section files
    ''' in a fixed order. The section files must already exist in the application folder.
    ''' </summary>
    Private Sub cmdSalva_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSalva.Click

        Dim fileSelected As String = ""
        Dim strT As String

        ' Any failure below jumps to the message box, for example a section file that cannot be
        ' found or a target that cannot be written. The target file may then be left partly
        ' written.
        On Error GoTo ErrorHandlerCommand

        SaveFileDialog.InitialDirectory = My.Application.Info.DirectoryPath & "\progetti"
        If (SaveFileDialog.ShowDialog() =
        System.Windows.Forms.DialogResult.OK) Then
            fileSelected = SaveFileDialog.FileName
        End If

        ' A cancelled dialog leaves fileSelected empty, so nothing is written.
        If fileSelected = "" Then Exit Sub

        'copia prima pagina
        strT = IO.File.ReadAllText(My.Application.Info.DirectoryPath & "\" & "primapagina.rtf") & Environment.NewLine
        ' WriteAllText creates or overwrites the target with the first page. Every later step
        ' appends to it.
        IO.File.WriteAllText(fileSelected, strT, System.Text.Encoding.UTF8)
        'add new page
        IO.File.AppendAllText(fileSelected, vbFormFeed, System.Text.Encoding.UTF8)
        'start
        IO.File.AppendAllText(fileSelected, "PEFS VERS.3.0/2019/FILE: " & NomeFileInput & Environment.NewLine & Environment.NewLine, System.Text.Encoding.UTF8)

        '1
        strT = IO.File.ReadAllText(My.Application.Info.DirectoryPath & "\" & "sezione01.rtf") & Environment.NewLine
        IO.File.AppendAllText(fileSelected, strT, System.Text.Encoding.UTF8)
        'add new page
        IO.File.AppendAllText(fileSelected, vbFormFeed, System.Text.Encoding.UTF8)
        'start
        IO.File.AppendAllText(fileSelected, "PEFS VERS.3.0/2019/FILE: " & NomeFileInput & Environment.NewLine & Environment.NewLine, System.Text.Encoding.UTF8)

        '2
        strT = IO.File.ReadAllText(My.Application.Info.DirectoryPath & "\" & "sezione02.rtf") & Environment.NewLine
        IO.File.AppendAllText(fileSelected, strT, System.Text.Encoding.UTF8)
        'add new page
        IO.File.AppendAllText(fileSelected, vbFormFeed, System.Text.Encoding.UTF8)
        'start
        IO.File.AppendAllText(fileSelected, "PEFS VERS.3.0/2019/FILE: " & NomeFileInput & Environment.NewLine & Environment.NewLine, System.Text.Encoding.UTF8)
        '3
        strT = IO.File.ReadAllText(My.Application.Info.DirectoryPath & "\" & "sezione03.rtf") & Environment.NewLine
        IO.File.AppendAllText(fileSelected, strT, System.Text.Encoding.UTF8)
        'add new page
        IO.File.AppendAllText(fileSelected, vbFormFeed, System.Text.Encoding.UTF8)
        'start
        IO.File.AppendAllText(fileSelected, "PEFS VERS.3.0/2019/FILE: " & NomeFileInput & Environment.NewLine & Environment.NewLine, System.Text.Encoding.UTF8)

        '4
        strT = IO.File.ReadAllText(My.Application.Info.DirectoryPath & "\" & "sezione04.rtf") & Environment.NewLine
        IO.File.AppendAllText(fileSelected, strT, System.Text.Encoding.UTF8)
        'add new page
        IO.File.AppendAllText(fileSelected, vbFormFeed, System.Text.Encoding.UTF8)
        'start
        IO.File.AppendAllText(fileSelected, "PEFS VERS.3.0/2019/FILE: " & NomeFileInput & Environment.NewLine & Environment.NewLine, System.Text.Encoding.UTF8)

        '6
        strT = IO.File.ReadAllText(My.Application.Info.DirectoryPath & "\" & "sezione05.rtf") & Environment.NewLine
        ' The last section is appended with no form feed or header after it, so the report ends on
        ' the results page.
        IO.File.AppendAllText(fileSelected, strT, System.Text.Encoding.UTF8)

        Exit Sub

ErrorHandlerCommand:

        ' Chr(13) starts the message on a new line, and Str puts a leading space before a
        ' non-negative error number.
        MsgBox(Chr(13) & "Errore N." & Str(Err.Number) & " Descrizione: " & Err.Description & ".", MsgBoxStyle.Critical, "PEFS")

    End Sub

End Class
