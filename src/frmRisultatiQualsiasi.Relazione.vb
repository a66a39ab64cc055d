' Writes the report for a slope stability analysis as separate text files in the application
' folder, one per chapter: a cover page with an index, the standards and seismic and stratigraphic
' data, the description of the chosen calculation method, and the table of the critical slip
' surface. Each Sub opens its own StreamWriter on a fixed file name, overwrites it, and writes
' literal Italian text mixed with values read from the form's shared fields. The files carry an
' .rtf extension, but only plain lines with no RTF markup are written. None of the Subs calls
' another. sezione01 is the only one that changes shared state: it zeroes the zs2 to zs6 arrays
' for layers with no unit weight.
Imports System.IO

Partial Class frmRisultatiQualsiasi

    Inherits System.Windows.Forms.Form


#Region "PRIMAPAGINA"

    ''' <summary>
    ''' Writes the cover page: program title, the project data from datiGenerali, the input file
    ''' name and the chapter index. datiGenerali must hold at least six entries, at indices 0 to 5,
    ''' or indexing it fails before the file is complete.
    ''' </summary>
    Private Sub primapagina()

        Dim NomeFile As String

        ' The file name is built by appending a backslash and a fixed name to the application
        ' directory. Each call therefore targets the same file, and the False argument below makes
        ' it overwrite any previous content instead of appending.
        NomeFile = My.Application.Info.DirectoryPath & "\primapagina.rtf"

        ' The Using block disposes the writer even if a write throws. Encoding.UTF8 makes
        ' StreamWriter emit a byte order mark, so accented letters such as "à" and "ø" survive in
        ' the output.
        Using utfFile As StreamWriter = New StreamWriter(NomeFile, False, System.Text.Encoding.UTF8)

            utfFile.WriteLine("")
            utfFile.WriteLine("")
            utfFile.WriteLine("PEFS/VER.3.0/2019/PENDII E FRONTI DI SCAVO IN ZONA SISMICA")
            utfFile.WriteLine("")
            utfFile.WriteLine("-------------------------------------------------------------------------")
            utfFile.WriteLine("")
            ' Each datiGenerali entry is concatenated with the & operator, which turns it into
            ' text through its default string conversion. An empty entry leaves only the label.
            utfFile.WriteLine("COMUNE\UBICAZIONE: " & datiGenerali(0))
            utfFile.WriteLine("LAVORI: " & datiGenerali(1))
            utfFile.WriteLine("COMMITTENTE: " & datiGenerali(2))
            utfFile.WriteLine("PROGETTISTA: " & datiGenerali(3))
            utfFile.WriteLine("DATA: " & datiGenerali(4))
            utfFile.WriteLine("DATA REVISIONE:" & datiGenerali(5))
            ' GetFileName drops the folder part so only the bare name is shown, e.g.
            ' "C:\dati\pendio.dat" becomes "pendio.dat".
            utfFile.WriteLine("FILE: " & IO.Path.GetFileName(NomeFileInput))
            utfFile.WriteLine("")
            utfFile.WriteLine("-------------------------------------------------------------------------")
            utfFile.WriteLine("")

            utfFile.WriteLine("")
            ' The index entries are fixed text. They correspond to the chapter headings written by
            ' sezione01, sezione02 and sezione03, so renaming a chapter means editing both places.
            utfFile.WriteLine("INDICE")
            utfFile.WriteLine("")
            utfFile.WriteLine("1.   Norme ed unità di misura")
            utfFile.WriteLine("1.1  Approcci di calcolo, Combinazioni, Coefficienti di sicurezza")
            utfFile.WriteLine("2.   Dati sismici")
            utfFile.WriteLine("2.1  Verifiche eseguite")
            utfFile.WriteLine("2.2  Coefficienti di sicurezza parziali assunti")
            utfFile.WriteLine("3.   Dati geometrici e stratigrafici")
            utfFile.WriteLine("4.   Ipotesi, Metodi, Codici di calcolo")
            utfFile.WriteLine("5.   Superficie di scorrimento critica")
            utfFile.WriteLine("6.   Risultati dell'analisi")

            ' Close flushes the buffered lines to disk. The disposal at End Using then has nothing
            ' further to do.
            utfFile.Close()

        End Using

    End Sub

#End Region

#Region "SEZIONE N.01"

    ''' <summary>
    ''' Writes chapters 1 to 3: the applicable standards and units, the fixed tables of partial
    ''' coefficients, the seismic parameters, the load combination actually used, the layer
    ''' properties and the layer elevations at each section. It reads many shared fields and also
    ''' zeroes unused layer elevation arrays in place.
    ''' </summary>
    Private Sub sezione01()

        Dim NomeFile As String

        NomeFile = My.Application.Info.DirectoryPath & "\sezione01.rtf"

        Using utfFile As StreamWriter = New StreamWriter(NomeFile, False, System.Text.Encoding.UTF8)

            utfFile.WriteLine("")
            utfFile.WriteLine("")

            utfFile.WriteLine("1.  NORME ED UNITA' DI MISURA")
            utfFile.WriteLine("")

            ' Everything from here to the table of resistance coefficients is literal text. The
            ' printed coefficient values are not taken from Gamm or Gammr, so changing those
            ' fields does not change these tables.
            utfFile.WriteLine("I calcoli vengono eseguiti in osservanza alle vigenti Leggi ed in particolare")
            utfFile.WriteLine("del D.M. 17 Gennaio 2018 (Norme Tecniche per le Costruzioni) e Circ.MM.LL.7/2019")
            utfFile.WriteLine("Si usano in modo congruente le seguenti unita' di misura del S.I.:")
            utfFile.WriteLine("Forze [daN] - Lunghezze [cm] - Pressioni [daN/cm^2-bar]")
            utfFile.WriteLine("")

            utfFile.WriteLine("1.1 APPROCCI DI CALCOLO")
            utfFile.WriteLine("")
            utfFile.WriteLine("Le verifiche di stabilità vengono eseguite tenendo conto che le spinte sui conci del")
            utfFile.WriteLine("terreno sono azioni permanenti, e considerando le più gravose tra le combinazioni: ")
            utfFile.WriteLine("")
            utfFile.WriteLine("Combinazione a): Approccio 1 - Comb.2 (A2 + M2 + R2) ")
            utfFile.WriteLine("Combinazione b): Sismica( A2* + M2* + R2 +- Sisma)")
            utfFile.WriteLine(" ")
            utfFile.WriteLine("con i coeff. di sicurezza parziali sotto indicati:")
            utfFile.WriteLine(" ")
            utfFile.WriteLine("- Coeff. Parziali moltiplicativi delle azioni o degli l'effetti delle azioni (YF)")
            utfFile.WriteLine("CARICHI     EFFETTO               COEFF.PARZIALE   A2(GEO)   A2*   ")
            utfFile.WriteLine("Permanenti  Favorevoli                YG1           1,0     1,0   ")
            utfFile.WriteLine("Permanenti  Sfavorevoli               YG1           1,0     1,0   ")
            utfFile.WriteLine("Permanenti  non strutt.  Favorevoli   YG2           0,8     0,8   ")
            utfFile.WriteLine("Permanenti  non strutt.  Sfavorevoli  YG2           1,3     1,0   ")
            utfFile.WriteLine("Variabili   Favorevoli                YQi           0,0     0,0   ")
            utfFile.WriteLine("Variabili   Sfavorevoli               YQi           1,3     1,0   ")
            utfFile.WriteLine(" ")
            utfFile.WriteLine(" ")
            utfFile.WriteLine("- Coeff. Parziali riduttivi dei parametri geotecnici del terreno (YM)")
            utfFile.WriteLine("PARAMETRO          GRANDEZZA A CUI APPLICARE I COEFF.PARZIALI    M2     M2*(Comb.Sismica)")
            utfFile.WriteLine("Tang.Angolo attrito                tang ø'                      1,25   1.00")
            utfFile.WriteLine("Coesione                             c'                         1,25   1.00")
            utfFile.WriteLine("Coesione non drenata                 cu                         1,40   1.00")
            utfFile.WriteLine("Peso / Volume                         Y                         1,00   1.00")
            utfFile.WriteLine(" ")
            utfFile.WriteLine("- Coeff. Parziali per le resistenze Caso Pendii Naturali(YR - Par.6.3.4 NTC)")
            utfFile.WriteLine("VERIFICA DI STABILITA'        R2         R2*(comb.sismica)")
            utfFile.WriteLine("(secondo il progettista)  >= 1,00    >= 1,00")
            utfFile.WriteLine(" ")
            utfFile.WriteLine("- Coeff. Parziali per le resistenze Caso Pendii Artificiali(YR - Par.6.8.2 NTC)")
            utfFile.WriteLine("VERIFICA DI STABILITA'        R2         R2*(comb.sismica)")
            utfFile.WriteLine("                             1,10       1,20")
            utfFile.WriteLine("")

            utfFile.WriteLine("2.  DATI SISMICI")
            utfFile.WriteLine("")
            ' Numeric fields joined with & are converted using the current culture, so the decimal
            ' separator follows system settings, e.g. 0.25 can appear as "0,25". Only Am, Kh and
            ' Kv are rounded explicitly.
            utfFile.WriteLine("Riferimenti: " & descrizione)
            utfFile.WriteLine("Zona sismica ......................................  " & zona_sismica)
            utfFile.WriteLine("Categoria del suolo ...............................  " & categoria_suolo)

            ' ag is printed as typed with a "g" suffix, i.e. as a fraction of gravity.
            utfFile.WriteLine("Accelerazione orizzontale sismica su suolo A, ag ..  " & ag & "g")
            utfFile.WriteLine("Fattore amplificazione massima su suolo A, Fo .....  " & Fo)
            ' Only the line whose letter matches categoria_suolo exactly is written, and the label
            ' shows the Ss formula for that soil class. The comparison is case-sensitive, so "b",
            ' an empty value or any class other than A to E prints no stratigraphic factor line at
            ' all. S is printed as stored; the formula is not evaluated here.
            If categoria_suolo = "A" Then utfFile.WriteLine("Fattore stratigrafico, Ss= ........................  " & S)
            If categoria_suolo = "B" Then utfFile.WriteLine("Fattore stratigrafico, 1<Ss=1,4-0,4Fo*ag/g<1,2 ....  " & S)
            If categoria_suolo = "C" Then utfFile.WriteLine("Fattore stratigrafico, 1<Ss=1,7-0,6Fo*ag/g<1,5 ....  " & S)
            If categoria_suolo = "D" Then utfFile.WriteLine("Fattore stratigrafico, 0,9<Ss=2,4-1,5Fo*ag/g<1,8 ..  " & S)
            If categoria_suolo = "E" Then utfFile.WriteLine("Fattore stratigrafico, 1<Ss=2-1,1Fo*ag/g<1,6 ......  " & S)
            utfFile.WriteLine("Fattore di amplificazione topografico, St .........  " & St)
            ' FormatNumber rounds to three decimals, e.g. Am = 0.24567 prints as "0.246" (or
            ' "0,246" with a comma locale).
            utfFile.WriteLine("Accelerazione sismica massima, amax = ag*Ss*St ....  " & FormatNumber(Am, 3))

            utfFile.WriteLine("")
            utfFile.WriteLine("2.1  VERIFICHE ESEGUITE")
            utfFile.WriteLine("")

            ' Either a zero coefficient or a zero horizontal acceleration selects the non-seismic
            ' heading. With cc = 0.38 and Kh = 0, the text says non-seismic even though cc is
            ' non-zero. Or evaluates both sides, which is harmless for these numeric comparisons.
            If cc = 0 Or Kh = 0 Then
                utfFile.WriteLine("Le verifiche che seguono vengono eseguite in Combinazione Fondamentale Non Sismica:")
            Else
                utfFile.WriteLine("Le verifiche che seguono vengono eseguite in Combinazione Sismica:")
            End If
            utfFile.WriteLine("")
            ' The three lines below are written for both headings. In the non-seismic case they
            ' simply show the zero values.
            utfFile.WriteLine("ßs (Tab.7.11.I NTC) ...............................  " & cc)
            utfFile.WriteLine("Accelerazione sismica di calcolo, Kh = ßs*amax ....  " & FormatNumber(Kh, 3))
            utfFile.WriteLine("Accelerazione sismica verticale,  Kv = Kh/2 .......  " & FormatNumber(Kv, 3))
            utfFile.WriteLine("")
            utfFile.WriteLine("2.2 COEFFICIENTI DI SICUREZZA PARZIALI ASSUNTI")
            utfFile.WriteLine("")
            ' The partial factors are printed as stored, with no rounding.
            utfFile.WriteLine("Ai parametri geotecnici, YM = " & Gamm)
            utfFile.WriteLine("Alla resistenza (stabilità), YR = " & Gammr)
            utfFile.WriteLine("")

            utfFile.WriteLine("3.  D A T I   G E O M E T R I C I   E   S T R A T I G R A F I C I")
            utfFile.WriteLine("")
            utfFile.WriteLine("Yt   = peso specifico del terreno (daN/cm^3)")
            utfFile.WriteLine("ø'k  = angolo di attrito efficace caratteristico del terreno (gradi)")
            utfFile.WriteLine("c'k  = coesione caratteristica del terreno (daN/cm^2-bar)")
            utfFile.WriteLine("")

            ' Riga holds one formatted row at a time and is reused by both tables below.
            Dim Riga As String
            utfFile.WriteLine("Strato n.     Yt         ø'k        c'k")
            ' Layers are 1-based. A layer whose psp is zero or negative counts as absent and is
            ' skipped, but the row keeps its original number. With strati = 3 and psp(2) = 0, rows
            ' "1" and "3" appear with no row 2.
            For i = 1 To strati
                If psp(i) > 0 Then
                    ' The unit weight gets six decimals because values in daN/cm^3 are small, e.g.
                    ' psp = 0.0019 prints as "  0.001900". The widths right-align the columns, and
                    ' a value wider than its field pushes later columns to the right.
                    Riga = String.Format("{0,9:##0}{1,10:#0.000000}{2,10:##0.00}{3,10:##0.00}", i, psp(i), aa(i), coes(i))
                    utfFile.WriteLine(Riga)
                End If
            Next


            utfFile.WriteLine("")
            utfFile.WriteLine("Posizione degli strati")
            utfFile.WriteLine("Sez.     X    Zs1    Zs2    Zs3    Zs4    Zs5    Zs6")
            utfFile.WriteLine(" n.     cm     cm     cm     cm     cm     cm     cm")
            ' One row per section, 1 to n. psp is read at indices 2 to 6 whatever strati is, so it
            ' must be indexable up to 6.
            For i = 1 To n
                ' Elevations of layers 2 to 6 with zero unit weight are overwritten with 0 in the
                ' shared arrays, not just in the printout. Any later code reading zs2 to zs6 sees
                ' these zeros. Layer 1 is never cleared.
                If psp(2) = 0 Then zs2(i) = 0
                If psp(3) = 0 Then zs3(i) = 0
                If psp(4) = 0 Then zs4(i) = 0
                If psp(5) = 0 Then zs5(i) = 0
                If psp(6) = 0 Then zs6(i) = 0
                ' "#####0" rounds each value to a whole centimetre, e.g. X = 1234.6 prints as "
                ' 1235" in a 7-character column. The section number takes 3 characters.
                Riga = String.Format("{0,3:###0}{1,7:#####0}{2,7:#####0}{3,7:#####0}{4,7:#####0}{5,7:#####0}{6,7:#####0}{7,7:#####0}", i, X(i), zs1(i), zs2(i), zs3(i), zs4(i), zs5(i), zs6(i))
                utfFile.WriteLine(Riga)
            Next

            ' Flushes the two tables before End Using disposes the writer.
            utfFile.Close()

        End Using

    End Sub

#End Region

#Region "SEZIONE N.02"

    ''' <summary>
    ''' Writes chapter 4, describing the calculation method selected by metodo: 1 Fellenius, 2
    ''' Bishop, 3 Janbu, 4 Espinoza unificato. Any other value produces only the chapter heading.
    ''' </summary>
    Private Sub sezione02()

        Dim NomeFile As String

        NomeFile = My.Application.Info.DirectoryPath & "\sezione02.rtf"

        Using utfFile As StreamWriter = New StreamWriter(NomeFile, False, System.Text.Encoding.UTF8)

            utfFile.WriteLine("")
            utfFile.WriteLine("")

            utfFile.WriteLine("4.  I P O T E S I,  M E T O D I,  C O D I C I  D I  C A L C O L O")
            utfFile.WriteLine("")
            utfFile.WriteLine("")


            ' Methods 1 and 2 share a circular slip surface block. The nested tests on metodo swap
            ' in only the method-specific hypotheses and formulas.
            If (metodo = 1 Or metodo = 2) Then

                utfFile.WriteLine("La procedura di calcolo fa riferimento al metodo:")
                If metodo = 1 Then
                    utfFile.WriteLine("Fellenius (metodo delle strisce o metodo del circolo Svedese).")
                Else
                    utfFile.WriteLine("Bishop.")
                End If
                utfFile.WriteLine("")
                utfFile.WriteLine("Le ipotesi del calcolo considerano essenzialmente:")
                utfFile.WriteLine("")
                utfFile.WriteLine("- che l'instabilita' per slittamento possa avvenire secondo una superficie")
                utfFile.WriteLine("  cilindrica a generatrici orizzontali;")
                ' The hypotheses decide how the normal force N on each slice base is obtained. For
                ' metodo 1 it comes from equilibrium normal to the base; otherwise it comes from
                ' vertical equilibrium, with interslice forces horizontal.
                If metodo = 1 Then
                    utfFile.WriteLine("- che la risultante delle forze d'interconcio sia parallela al segmento di base")
                    utfFile.WriteLine("  dei conci;")
                    utfFile.WriteLine("- che la forza normale alla base dei conci non dipenda sostanzialmente dalle")
                    utfFile.WriteLine("  forze d'interconcio.")
                    utfFile.WriteLine("")
                    utfFile.WriteLine("Le equazioni d'equilibrio utilizzate si riferiscono alle forze normali alla")
                    utfFile.WriteLine("base dei conci per il calcolo di N, ed all'equilibrio globale dei momenti.")
                Else
                    utfFile.WriteLine("- che la risultante delle forze d'interconcio sia orizzontale;")
                    utfFile.WriteLine("- che la forza normale alla base dei conci dipenda dalle forze d'interconcio")
                    utfFile.WriteLine("")
                    utfFile.WriteLine("Le equazioni d'equilibrio utilizzate si riferiscono alle forze verticali")
                    utfFile.WriteLine("per il calcolo di N, ed all'equilibrio globale dei momenti.")
                End If
                utfFile.WriteLine("")
                utfFile.WriteLine("Il programma può valutare la stabilità della scarpata o del pendio in ")
                utfFile.WriteLine("presenza di filtrazione o semisommerso in condizioni drenate o non drenate.")
                utfFile.WriteLine("In condizioni non drenate si considera solo il contributo coesivo a breve")
                utfFile.WriteLine("termine c=cu, essendo ininfluenti eventuali falde d'acqua. In tal caso le")
                utfFile.WriteLine("azioni tangenti sulla base dei conci, saranno indipendenti dallo sforzo normale,")
                utfFile.WriteLine("per cui essendo il problema isostatico non sono necessarie le ipotesi poste")
                utfFile.WriteLine("per le azioni mutue sui lati verticali.")
                ' Only Bishop is described as iterative, because its N formula contains YR itself.
                If metodo = 2 Then utfFile.WriteLine("Il procedimento è iterativo fino alla convergenza.")
                utfFile.WriteLine("")
                utfFile.WriteLine("Il calcolo si riferisce a conci di spessore 1 cm.")
                utfFile.WriteLine("")
                utfFile.WriteLine("Il coefficiente di resistenza si esprime dunque, in termini di forze, con il rapporto")
                utfFile.WriteLine("tra quelle resistenti disponibili e quelle attive mobilitate:")
                utfFile.WriteLine("")
                utfFile.WriteLine("                             YR = Rd / Ed")
                utfFile.WriteLine("avendo per ogni concio:")
                utfFile.WriteLine("")
                ' The two formula blocks print the same Rd and Ed lines and differ only in the
                ' expression for N.
                If metodo = 1 Then
                    utfFile.WriteLine("N   = (W+Sa)*cos(ß) - SS*sin(ß)")
                    utfFile.WriteLine("")
                    utfFile.WriteLine("si ottiene:")
                    utfFile.WriteLine("")
                    utfFile.WriteLine("Rd  = sum{[(N-U]*tan(ø') + c'*L}")
                    utfFile.WriteLine("Ed  = sum[(W+Sa)*sen(ß)] + sum[SS*cos(ß)]")
                End If
                If metodo = 2 Then
                    utfFile.WriteLine("N   = W+Sa -[c'*L*sen(ß)+U*tan(ø')*sen(ß)]/YR / {cos(ß) + [sen(ß)*tan(ø')]/YR}")
                    utfFile.WriteLine("")
                    utfFile.WriteLine("si ottiene:")
                    utfFile.WriteLine("")
                    utfFile.WriteLine("Rd  = sum{[(N-U]*tan(ø') + c'*L}")
                    utfFile.WriteLine("Ed  = sum[(W+Sa)*sen(ß)] + sum[SS*cos(ß)]")
                End If
                utfFile.WriteLine("")
                utfFile.WriteLine("Le sommatorie sono estese a tutti gli <n> conci.")
                utfFile.WriteLine("")
                ' This symbol legend is repeated almost word for word in the metodo 3 and 4 block
                ' below. A change to one copy does not reach the other.
                utfFile.WriteLine("In ogni caso si assume:")
                utfFile.WriteLine("")
                utfFile.WriteLine("YR   = coefficiente di sicurezza parziale di resistenza")
                utfFile.WriteLine("YM   = coefficiente di sicurezza parziale geotecnico")
                utfFile.WriteLine("YF   = coefficiente di sicurezza parziale per le azioni")
                utfFile.WriteLine("ß    = angolo di pendenza della base del concio")
                utfFile.WriteLine("L    = lunghezza della base del concio")
                utfFile.WriteLine("h    = altezza del concio di terreno di scorrimento")
                utfFile.WriteLine("hw   = altezza colonna d'acqua sopra il pendio (scarpate sommerse)")
                utfFile.WriteLine("u    = altezza di terreno immerso dalla base del concio")
                utfFile.WriteLine("dx   = L/cos(ß),lunghezza orizzontale del concio")
                utfFile.WriteLine("c'k  = coesione caratt. alla base del concio (cu-per ver. a breve termine)")
                utfFile.WriteLine("c'   = c'k/YM, coesione di calcolo")
                utfFile.WriteLine("ø'k  = angolo di attrito interno effettivo, caratt. alla base del concio")
                utfFile.WriteLine("ø'   = Atn(ø'k/YM), angolo di attrito di calcolo")
                utfFile.WriteLine("Yt   = peso/volume saturo terreno del concio")
                utfFile.WriteLine("Ya   = peso/volume acqua (0.001 daN/cm^3)")
                utfFile.WriteLine("q    = carico esterno verticale/superficie sul concio")
                utfFile.WriteLine("W    = (Yt*h+q)dx, peso agente sulla base del concio ")
                utfFile.WriteLine("Sa   = (Ya*hw)dx, sovraccarico colonna acqua sopra il pendio (scarpate sommerse)")
                utfFile.WriteLine("U    = (u+hw)Ya*L, forza interstiziale dell'acqua alla base del concio")
                utfFile.WriteLine("SS   = W*Kh, forza orizzontale sismica su ogni concio")

            End If

            ' Methods 3 and 4 assume a slip surface of any shape. Both are described as iterative,
            ' and their resistance terms include cos(ß) or the factor m.
            If (metodo = 3 Or metodo = 4) Then

                utfFile.WriteLine("La procedura di calcolo fa riferimento al metodo:")
                If metodo = 3 Then
                    utfFile.WriteLine("Janbu")
                Else
                    utfFile.WriteLine("Espinoza unificato")
                End If
                utfFile.WriteLine("")
                utfFile.WriteLine("Le ipotesi di calcolo considerano essenzialmente:")
                utfFile.WriteLine("")
                utfFile.WriteLine("- che l'instabilità per slittamento possa avvenire secondo una superficie")
                utfFile.WriteLine("  qualsiasi, con generatrici orizzontali;")
                ' Janbu keeps interslice forces horizontal and uses vertical and horizontal force
                ' equilibrium. The Else branch, reached here only for metodo 4, also uses moment
                ' equilibrium and the If interslice function.
                If metodo = 3 Then
                    utfFile.WriteLine("- che le forze d'interconcio siano orizzontali;")
                    utfFile.WriteLine("- che la forza normale alla base dei conci dipenda dalle forze d'interconcio;")
                    utfFile.WriteLine("- che prudenzialmente per vibrazioni sismiche sia nulla la variazione delle")
                    utfFile.WriteLine("  forze verticali d'interconcio.")
                    utfFile.WriteLine("")
                    utfFile.WriteLine("Le equazioni d'equilibrio utilizzate si riferiscono alle forze verticali")
                    utfFile.WriteLine("per il calcolo di N, ed alle forze orizzontali.")
                Else
                    utfFile.WriteLine("- che sia nulla la variazione delle forze verticali d'interconcio, o almeno sia nullo")
                    utfFile.WriteLine("  il valore della funzione <If> di seguito indicata.")
                    utfFile.WriteLine("- che prudenzialmente per vibrazioni sismiche sia nulla la variazione delle")
                    utfFile.WriteLine("  forze verticali d'interconcio.")
                    utfFile.WriteLine("Le equazioni d'equilibrio utilizzate si riferiscono alle forze verticali")
                    utfFile.WriteLine("ed orizzontali per il calcolo di N, ed ai momenti.")
                End If
                utfFile.WriteLine("")
                utfFile.WriteLine("Il programma può valutare la stabilità della scarpata o del pendio in ")
                utfFile.WriteLine("presenza di filtrazione o semisommerso in condizioni drenate o non drenate.")
                utfFile.WriteLine("In condizioni non drenate si considera solo il contributo coesivo a breve")
                utfFile.WriteLine("termine c=cu, essendo ininfluenti eventuali falde d'acqua. In tal caso le")
                utfFile.WriteLine("azioni tangenti sulla base dei conci, saranno indipendenti dallo sforzo normale,")
                utfFile.WriteLine("per cui essendo il problema isostatico non sono necessarie le ipotesi poste")
                utfFile.WriteLine("per le azioni mutue sui lati verticali.")
                utfFile.WriteLine("")
                utfFile.WriteLine("Il calcolo si riferisce a conci di spessore 1 cm.")
                utfFile.WriteLine("Il procedimento è iterativo fino alla convergenza.")
                utfFile.WriteLine("")
                utfFile.WriteLine("Il coefficiente di resistenza si esprime dunque, in termini di forze, con il rapporto")
                utfFile.WriteLine("tra quelle resistenti disponibili e quelle attive mobilitate:")
                utfFile.WriteLine("")
                utfFile.WriteLine("                               YR = Rd / Ed")
                utfFile.WriteLine("")

                ' Janbu prints N and then sums its terms. Espinoza instead prints Rd and Ed
                ' directly through the slice factor m and the If sum, which is set to zero.
                If metodo = 3 Then
                    utfFile.WriteLine("avendo per ogni concio:")
                    utfFile.WriteLine("")
                    utfFile.WriteLine("N = {W+Sa -[c'*L*sen(ß)+U*tan(ø')*sen(ß)]/YR / {cos(ß) + [sen(ß)*tan(ø')]/YR}")
                    utfFile.WriteLine("")
                    utfFile.WriteLine("si ottiene:")
                    utfFile.WriteLine("")
                    utfFile.WriteLine("Rd = sum [(N+U)*tan(ø')*cos(ß) + c'*L*cos(ß)]")
                    utfFile.WriteLine("Ed = sum [N*sen(ß)] + sum(SS)")
                Else
                    utfFile.WriteLine("dove:")
                    utfFile.WriteLine("")
                    utfFile.WriteLine("Rd = sum {[(W+Sa)*cos(ß)-U]*tan(ø') + c'*L}*m")
                    utfFile.WriteLine("Ed = sum [(W+Sa)*sen(ß)*m] + sum(SS) + If")
                    utfFile.WriteLine("")
                    utfFile.WriteLine("con:")
                    utfFile.WriteLine("m  = 1/cos(ß)*[1 + tan(ø')*tan(ß)/YR]")
                    utfFile.WriteLine("If = sum [DV*tan(ø'/YR -ß)] = 0")
                End If
                utfFile.WriteLine("")
                utfFile.WriteLine("Le sommatorie sono estese a tutti gli <n> conci.")
                utfFile.WriteLine("")
                utfFile.WriteLine("In ogni caso si assume:")
                utfFile.WriteLine("")
                utfFile.WriteLine("YR   = coefficiente di sicurezza parziale di resistenza")
                utfFile.WriteLine("YM   = coefficiente di sicurezza parziale geotecnico")
                utfFile.WriteLine("YF   = coefficiente di sicurezza parziale per le azioni")
                utfFile.WriteLine("ß    = angolo di pendenza della base del concio")
                utfFile.WriteLine("L    = lunghezza della base del concio")
                utfFile.WriteLine("h    = altezza del concio di terreno di scorrimento")
                utfFile.WriteLine("hw   = altezza colonna d'acqua sopra il pendio (scarpate sommerse)")
                utfFile.WriteLine("u    = altezza di terreno immerso dalla base del concio")
                utfFile.WriteLine("dx   = L/cos(ß),lunghezza orizzontale del concio")
                utfFile.WriteLine("c'k  = coesione caratt. alla base del concio (cu-per ver. a breve termine)")
                utfFile.WriteLine("c'   = c'k/YM, coesione di calcolo")
                utfFile.WriteLine("ø'k  = angolo di attrito interno effettivo, caratt. alla base del concio")
                utfFile.WriteLine("ø'   = Atn(ø'k/YM), angolo di attrito di calcolo")
                utfFile.WriteLine("Yt   = peso/volume saturo terreno del concio")
                utfFile.WriteLine("Ya   = peso/volume acqua (0,001 daN/cm^3)")
                utfFile.WriteLine("q    = carico esterno verticale/superficie sul concio")
                utfFile.WriteLine("W    = (Yt*h+q)dx, peso agente sulla base del concio ")
                utfFile.WriteLine("Sa   = (Ya*hw)dx, sovraccarico colonna acqua sopra il pendio (scarpate sommerse)")
                utfFile.WriteLine("U    = (u+hw)Ya*L, forza interstiziale dell'acqua alla base del concio")
                utfFile.WriteLine("SS   = W*Kh, forza orizzontale sismica su ogni concio")
                ' DV appears only in the Espinoza formulas, so its legend line is written only for
                ' metodo 4.
                If metodo = 4 Then utfFile.WriteLine("DV    = differenza degli sforzi tangenziali verticali interconcio")

            End If

            ' Flushes the method text before End Using disposes the writer.
            utfFile.Close()
        End Using

    End Sub

#End Region

#Region "SEZIONE N.03"

    ''' <summary>
    ''' Writes the table of the critical slip surface: for each section 1 to n, its abscissa, the
    ''' ground elevation, the slip surface base elevation and, where present, the water table
    ''' elevation. It reads the shared X, za, zb and zu arrays without changing them.
    ''' </summary>
    Private Sub sezione03()

        Dim NomeFile As String

        NomeFile = My.Application.Info.DirectoryPath & "\sezione03.rtf"

        Using utfFile As StreamWriter = New StreamWriter(NomeFile, False, System.Text.Encoding.UTF8)

            utfFile.WriteLine("")
            utfFile.WriteLine("")

            utfFile.WriteLine("5.1  S U P E R F I C I E   D I   S C O R R I M E N T O   C R I T I C A")
            utfFile.WriteLine("")
            utfFile.WriteLine("")
            utfFile.WriteLine("Si trova la seguente superficie critica di scorrimento:")
            utfFile.WriteLine("")
            ' The legend defines the four column symbols used in the table header below.
            utfFile.WriteLine("x     = posizione della sezione nel sistema di riferimento prescelto X-Z")
            utfFile.WriteLine("za    = quota del pendio nel sistema di riferimento X-Z")
            utfFile.WriteLine("zb    = quota base sezione scorrimento")
            utfFile.WriteLine("zu    = quota falda d'acqua")
            utfFile.WriteLine("")

            Dim Riga As String
            utfFile.WriteLine("Sezione n.    x(cm)    za(cm)    zb(cm)    zu(cm)")
            utfFile.WriteLine("")
            For i = 1 To n
                ' A water table elevation of 10000 or more is treated as no water table at that
                ' section, and the row is written without the zu column. zu = 350 gives five
                ' columns; zu = 99999 gives four. The threshold compares the raw value in the same
                ' units as the other elevations.
                If zu(i) < 10000 Then
                    ' Every coordinate is rounded to a whole centimetre in a 10-character
                    ' right-aligned column, e.g. za = 845.4 prints as "       845".
                    Riga = String.Format("{0,9:##0}{1,10:#####0}{2,10:#####0}{3,10:#####0}{4,10:#####0}", i, X(i), za(i), zb(i), zu(i))
                    utfFile.WriteLine(Riga)
                Else
                    Riga = String.Format("{0,9:##0}{1,10:#####0}{2,10:#####0}{3,10:#####0}", i, X(i), za(i), zb(i))
                    utfFile.WriteLine(Riga)
                End If
            Next

            ' Flushes the table before End Using disposes the writer.
            utfFile.Close()
        End Using


    End Sub

#End Region


End Class
