' Produces the report of the critical slip surface check. RicalcolaConci derives each slice's base
' inclination, heights, water heights, g, Fi and c from section elevations. sezione04 and
' sezione05 write fixed-width tables to sezione04.rtf and sezione05.rtf in the application folder.
' cmdSalva_Click joins those files, with primapagina.rtf and sezione01–03, into one chosen file.
' Slice i lies between sections i and i+1, for i from 1 to n−1. sezione04 sets the shared total
' sviluppoL that sezione05 divides by, so sezione04 must run first; data moves through class-level
' arrays and fields rather than parameters.
Option Strict Off
Option Explicit On
Imports System.IO

Partial Friend Class frmRisultatiQualsiasi
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rewrites sezione04.rtf, replacing any earlier copy because append is False. It prints one
    ''' row per slice with W(i) &gt; 0 and sums l(i) of those same rows into sviluppoL; slices with
    ''' W(i) ≤ 0 are left out of both the table and the length.
    ''' </summary>
    Private Sub sezione04()
        Dim r As String
        Dim ang As Single

        ' ##################################################
        ' Scrittura sulla sezione4 del file di output
        ' ##################################################

        Using outStr As StreamWriter = New StreamWriter(My.Application.Info.DirectoryPath & "\sezione04.rtf", False, System.Text.Encoding.UTF8)

            outStr.WriteLine("")
            outStr.WriteLine("")
            outStr.WriteLine("5.2  S U P E R F I C I E   D I   S C O R R I M E N T O   C R I T I C A")
            outStr.WriteLine("")
            outStr.WriteLine("")
            outStr.WriteLine("Si considerano i seguenti valori in asse dei conci:")
            outStr.WriteLine("")
            outStr.WriteLine("dx   = lunghezza orizzontale del concio")
            outStr.WriteLine("L    = dx/cos(ß), lunghezza della base del concio")
            outStr.WriteLine("h    = altezza del concio")
            outStr.WriteLine("hw   = altezza sovraccarico colonna d'acqua sopra il pendio (scarpate sommerse)")
            outStr.WriteLine("u    = altezza d'acqua dalla base del concio (u=0=assenza di falda d'acqua)")
            outStr.WriteLine("ø'   = angolo di attrito di calcolo sulla base del concio")
            outStr.WriteLine("ß    = angolo di inclinazione della base del concio")
            outStr.WriteLine("c'   = coesione di calcolo sulla base del concio")
            outStr.WriteLine("q    = carico esterno sulla sup. del pendio (Somma perm.YG2*G2 + var.YQ*Q)")
            outStr.WriteLine("")
            outStr.WriteLine("Concio   sez.     dx     L     h    hw     u    ø'     ß       c'       q")
            outStr.WriteLine("  n.   i  -  j    cm    cm    cm    cm    cm  gradi  gradi  daN/cm^2  daN/cm^2")
            outStr.WriteLine("")
            ' Reset here because sviluppoL is a field; without it a second call would add to the
            ' previous total. If no slice has W > 0 it stays 0 when sezione05 uses it.
            sviluppoL = 0.0
            ' The counter i is not declared in this method, so the loop changes a variable shared
            ' with other code.
            For i = 1 To n - 1
                If W(i) > 0 Then
                    sviluppoL = sviluppoL + l(i)
                    ' teta is in radians; dividing by 0.01745 (about π/180) converts to degrees,
                    ' and 0.001 is added. For example teta 0.1745 gives 10.001, printed as 10.00.
                    ang = 0.001 + teta(i) / 0.01745
                    ' Column 1 is the slice number and columns 2–3 are its bounding sections i and
                    ' i+1. The field widths line up with the header written above, so changing a
                    ' width means realigning that header too.
                    r = String.Format("{0,3:##0}{1,5:##0}{2,6:##0}{3,6:###0}{4,6:###0}{5,6:###0}{6,6:###0}{7,6:###0}{8,7:##0.00}{9,7:##0.00}{10,8:##0.00}{11,9:###0.00}", i, i, i + 1,
                                     dx(i), l(i), hm(i), hw(i), u(i), fcal(i), ang, ccal(i), qq(i))
                    outStr.WriteLine(r)
                End If

            Next
            outStr.Close()
        End Using

    End Sub


    ''' <summary>
    ''' Writes sezione05.rtf: per-slice forces, the totals NUM (Rd) and DEN (Ed), mean stresses over
    ''' sviluppoL, and the ratio CS checked against Gammr. It relies on sviluppoL from sezione04,
    ''' and on NUM, DEN and the force arrays already being filled.
    ''' </summary>
    Private Sub sezione05()
        Dim r As String

        ' ##################################################
        ' Scrittura sulla sezione5 del file di output
        ' ##################################################

        Using outStr As StreamWriter = New StreamWriter(My.Application.Info.DirectoryPath & "\sezione05.rtf", False, System.Text.Encoding.UTF8)

            outStr.WriteLine("")
            outStr.WriteLine("")
            outStr.WriteLine("6.  R I S U L T A T I   D E L L'  A N A L I S I")
            outStr.WriteLine("")
            outStr.WriteLine("")
            outStr.WriteLine("Indicando con:")
            outStr.WriteLine("")
            ' Methods 1 and 2 describe Rd and Ed on the slip surface; any other metodo gets the
            ' generic wording.
            If metodo = 1 Or metodo = 2 Then
                outStr.WriteLine("Rd  = forze resistenti disponibili sulla sup. di scorrimento")
                outStr.WriteLine("Ed  = forze motrici mobilitate sulla sup. di scorrimento")
            Else
                outStr.WriteLine("Rd  = forze resistenti disponibili")
                outStr.WriteLine("Ed  = forze motrici mobilitate ")
            End If

            outStr.WriteLine("L    = lunghezza base del concio")
            outStr.WriteLine("c'*L = contributo resistente coesivo")
            outStr.WriteLine("W    = (Yt*h+q)dx, peso agente sulla base del concio ")
            outStr.WriteLine("Sa   = (Ya*hw)dx, sovraccarico colonna acqua sopra il pendio (scarpate sommerse)")
            outStr.WriteLine("U    = (u+hw)Ya*L, forza interstiziale dell'acqua alla base del concio")
            outStr.WriteLine("SS   = W*Kh, forza orizzontale sismica su ogni concio")
            outStr.WriteLine("")
            ' Methods 1–3 print seven value columns. Any other metodo adds ma(i) as column m, with
            ' narrower Rdi and Edi fields.
            If metodo = 1 Or metodo = 2 Or metodo = 3 Then
                outStr.WriteLine("Si ottengono i seguenti risultati, per conci di spessore sy = 1 cm:")
                outStr.WriteLine("")
                outStr.WriteLine("Concio     W      Sa       U     c'*L     SS       Rdi       Edi")
                outStr.WriteLine("  n.     daN     daN     daN     daN     daN       daN       daN")
                outStr.WriteLine("")
                For i = 1 To n - 1
                    If W(i) > 0 Then
                        r = String.Format("{0,3:##0}{1,9:###0.00}{2,8:###0.00}{3,8:###0.00}{4,8:###0.00}{5,8:###0.00}{6,10:####0.00}{7,10:####0.00}", i, W(i), SA(i),
                                         UU(i), TC(i), SS(i), fr(i), fs(i))
                        outStr.WriteLine(r)
                    End If
                Next
            Else
                outStr.WriteLine("ed applicando il procedimento iterativo indicato")
                outStr.WriteLine("si ottengono i seguenti risultati, per conci di spessore sy = 1 cm:")
                outStr.WriteLine("")
                outStr.WriteLine("Concio     W      Sa       U     c'*L     SS      m      Rdi      Edi")
                outStr.WriteLine("  n.     daN     daN     daN     daN     daN             daN      daN")
                outStr.WriteLine("")
                For i = 1 To n - 1
                    If W(i) > 0 Then
                        r = String.Format("{0,3:##0}{1,9:###0.00}{2,8:###0.00}{3,8:###0.00}{4,8:###0.00}{5,8:###0.00}{6,7:##0.00}{7,9:####0.00}{8,9:####0.00}", i, W(i), SA(i),
                                          UU(i), TC(i), SS(i), ma(i), fr(i), fs(i))
                        outStr.WriteLine(r)
                    End If
                Next
            End If

            outStr.WriteLine("")
            outStr.WriteLine("Sommando, si ha globalmente:")
            outStr.WriteLine("")
            r = String.Format("Sviluppo lunghezza della superficie di scorrimento, L  {0:#####0} cm", sviluppoL)
            outStr.WriteLine(r)
            outStr.WriteLine("")
            r = String.Format("Forza resistente, tot. Rd ............................ {0:#####0.00} daN", NUM)
            outStr.WriteLine(r)
            ' Each mean divides a total on the 1 cm strip by the slip length in cm, giving
            ' daN/cm². For example NUM 1200 over 600 cm gives 2.000.
            r = String.Format("Tensione media tangenziale resistente, tauR = Rd / L). {0:#####0.000} daN/cm^2-bar", NUM / sviluppoL)
            outStr.WriteLine(r)
            outStr.WriteLine("")
            r = String.Format("Forza attiva motrice, tot. Ed ........................ {0:#####0.00} daN", DEN)
            outStr.WriteLine(r)
            r = String.Format("Tensione media tangenziale motrice, tauE = Ed / L .... {0:#####0.000} daN/cm^2-bar", DEN / sviluppoL)
            outStr.WriteLine(r)
            outStr.WriteLine("")
            r = String.Format("Rd - Ed = {0:#####0.00} daN", NUM - DEN)
            outStr.WriteLine(r)
            outStr.WriteLine("")
            ' Totals refer to a 1 cm strip, so multiplying by 100 converts them to a 1 m strip: Rd
            ' − Ed of 200 daN becomes 20000.
            r = String.Format("(per spessore sy = 1 m): Rd - Ed = {0:#######} daN", (NUM - DEN) * 100.0F)
            outStr.WriteLine(r)
            outStr.WriteLine("")
            outStr.WriteLine("pertanto risulta:")
            outStr.WriteLine("")
            ' CS is a field, so the ratio stays available after this method. For example NUM 1200
            ' and DEN 1000 give 1.200, which with Gammr 1.1 prints the verified line.
            CS = NUM / DEN
            r = String.Format("COEFF. DI SICUREZZA ALLA RESISTENZA: YR = Rd / Ed = TauR/TauE = {0:#0.000}", CS)
            outStr.WriteLine(r)
            outStr.WriteLine("")
            ' The two tests are complementary, so for ordinary numbers exactly one verdict line is
            ' written.
            If CS >= Gammr Then
                outStr.WriteLine("Risulta Verificato: YR >= " & Gammr)
            End If
            If CS < Gammr Then
                outStr.WriteLine("Non Risulta Verificato: YR < " & Gammr)
            End If
            outStr.Close()
        End Using

    End Sub


    ''' <summary>
    ''' Asks for a destination, then builds the report by joining primapagina.rtf and
    ''' sezione01–05.rtf from the application folder, in that order.
    ''' </summary>
    Private Sub cmdSalva_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSalva.Click
        Dim FilePEFS As String
        Dim strT As String

        FilePEFS = ""

        ' Any exception below, such as a missing section file, jumps to gestioneerrore; parts
        ' already written remain in the output file.
        On Error GoTo gestioneerrore

        ' If the dialog is cancelled FilePEFS stays empty, and the method returns before touching
        ' any file.
        SaveFileDialog.InitialDirectory = My.Application.Info.DirectoryPath & "\progetti"
        If SaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then _
         FilePEFS = SaveFileDialog.FileName

        If FilePEFS = "" Then
            Exit Sub
        End If

        Dim strSource As String = File.ReadAllText(My.Application.Info.DirectoryPath & "\primapagina.rtf")
        Dim strReplacement As String = strSource & Environment.NewLine
        ' WriteAllText replaces an existing file, so only this first part truncates; every later
        ' part is appended. After each part except the last, a form-feed character and a header
        ' line naming NomeFileInput are added.
        File.WriteAllText(FilePEFS, strReplacement, System.Text.Encoding.UTF8)
        File.AppendAllText(FilePEFS, vbFormFeed, System.Text.Encoding.UTF8)
        File.AppendAllText(FilePEFS, "PEFS VERS.3.0/2019/FILE: " & NomeFileInput & Environment.NewLine & Environment.NewLine, System.Text.Encoding.UTF8)
        '------------------------------------------------------------------------------------------------------------------------------

        strT = File.ReadAllText(My.Application.Info.DirectoryPath & "\sezione01.rtf")
        strReplacement = strT & Environment.NewLine
        File.AppendAllText(FilePEFS, strReplacement, System.Text.Encoding.UTF8)
        File.AppendAllText(FilePEFS, vbFormFeed, System.Text.Encoding.UTF8)
        File.AppendAllText(FilePEFS, "PEFS VERS.3.0/2019/FILE: " & NomeFileInput & Environment.NewLine & Environment.NewLine, System.Text.Encoding.UTF8)
        '------------------------------------------------------------------------------------------------------------------------------

        strT = File.ReadAllText(My.Application.Info.DirectoryPath & "\sezione02.rtf")
        strReplacement = strT & Environment.NewLine
        File.AppendAllText(FilePEFS, strReplacement, System.Text.Encoding.UTF8)
        File.AppendAllText(FilePEFS, vbFormFeed, System.Text.Encoding.UTF8)
        File.AppendAllText(FilePEFS, "PEFS VERS.3.0/2019/FILE: " & NomeFileInput & Environment.NewLine & Environment.NewLine, System.Text.Encoding.UTF8)
        '------------------------------------------------------------------------------------------------------------------------------

        strT = File.ReadAllText(My.Application.Info.DirectoryPath & "\sezione03.rtf")
        strReplacement = strT & Environment.NewLine
        File.AppendAllText(FilePEFS, strReplacement, System.Text.Encoding.UTF8)
        File.AppendAllText(FilePEFS, vbFormFeed, System.Text.Encoding.UTF8)
        File.AppendAllText(FilePEFS, "PEFS VERS.3.0/2019/FILE: " & NomeFileInput & Environment.NewLine & Environment.NewLine, System.Text.Encoding.UTF8)
        '------------------------------------------------------------------------------------------------------------------------------

        strT = File.ReadAllText(My.Application.Info.DirectoryPath & "\sezione04.rtf")
        strReplacement = strT & Environment.NewLine
        File.AppendAllText(FilePEFS, strReplacement, System.Text.Encoding.UTF8)
        File.AppendAllText(FilePEFS, vbFormFeed, System.Text.Encoding.UTF8)
        File.AppendAllText(FilePEFS, "PEFS VERS.3.0/2019/FILE: " & NomeFileInput & Environment.NewLine & Environment.NewLine, System.Text.Encoding.UTF8)
        '------------------------------------------------------------------------------------------------------------------------------

        strT = File.ReadAllText(My.Application.Info.DirectoryPath & "\sezione05.rtf")
        strReplacement = strT & Environment.NewLine
        File.AppendAllText(FilePEFS, strReplacement, System.Text.Encoding.UTF8)

        ' Skips the handler on success; without this line the error message would follow every
        ' save.
        Exit Sub

gestioneerrore:
        ' Shows the error number and description; the partly written file is not removed.
        MsgBox("Errore N." & Str(Err.Number) & " Descrizione: " & Err.Description & ".", MsgBoxStyle.Critical, "PEFS")

    End Sub

    ''' <summary>
    ''' Ricalcola i valori dei conci della superficie
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RicalcolaConci()
        Dim zq, h1 As Single
        Dim k As Short
        Dim a3, h11, za1, zb1 As Single

        ' ##################################################
        ' Ricalcolo dei valori dei conci della superficie
        ' ##################################################

        ' Calcolo pendenza di ogni concio
        For i = 1 To n - 1
            ' Base inclination comes from the slope of zb between the two sections. For example zb
            ' 300 to 320 over X 0 to 100 gives atan(0.2), about 0.197 rad.
            teta(i) = Math.Atan((zb(i + 1) - zb(i)) / (X(i + 1) - X(i)))
        Next

        ' Calcolo altezza falda, altezza media e forze acqua, per ogni concio
        For i = 1 To n - 1
            ' Calcolo altezza media del concio
            ' This is the mean of zb − za over the two sections, positive only where zb exceeds
            ' za. For example, za 100 and 110 with zb 300 and 320 give 205.
            hm(i) = ((zb(i + 1) + zb(i) - za(i + 1)) - za(i)) / 2.0
            ' hm is rounded to whole units and copied to h1, which is the divisor for g(i) below.
            hm(i) = Math.Round(hm(i))
            h1 = hm(i)
            za1 = Int((za(i + 1) + za(i)) / 2.0F) ' Quota media piano campagna
            zb1 = Int((zb(i + 1) + zb(i)) / 2.0F) ' Quota media piano di fondazione
            'Calcolo altezza colonna d'acqua sopra la base del concio
            u(i) = ((zb(i + 1) + zb(i)) - zu(i + 1)) - zu(i)
            u(i) = u(i) / 2.0
            ' Se l'altezza della falda è negativa metto a 0 altrimenti metto l'altezza del concio
            If u(i) < 0 Then u(i) = 0
            If u(i) > hm(i) Then u(i) = hm(i)
            'Calcolo sovraccarico colonna acqua sopra il pendio, hw
            hw(i) = ((za(i + 1) + za(i)) - zu(i + 1)) - zu(i)
            hw(i) = hw(i) / 2.0
            If hw(i) < 0 Then hw(i) = 0                 ' Se hw negativo lo metto a 0
            '-------------------------------------------------------
            '------------------------------------------------------------------------
            ' Modifica effettuata con la gestione della variabilità dell'altezza
            ' dei conci della superficie nella ricerca delle coeeficienti Coes e FI
            ' Se non ci sono variazioni nella coess e nel FI vengono
            ' restituiti dei valori conformi al caso senza analisi Boz dello strato
            '------------------------------------------------------------------------
            zq = 0
            ' a3 is the upper limit of the integer scan below, so levels past Int(zb1) are never
            ' sampled.
            a3 = Int(zb1)
            'Salvo nella zs(k) la quota media relativa dell'inizio dello strato k-esimo in asse al concio)
            zs(1) = (zs1(i + 1) + zs1(i)) / 2.0
            zs(2) = (zs2(i + 1) + zs2(i)) / 2.0
            zs(3) = (zs3(i + 1) + zs3(i)) / 2.0
            zs(4) = (zs4(i + 1) + zs4(i)) / 2.0
            zs(5) = (zs5(i + 1) + zs5(i)) / 2.0
            zs(6) = (zs6(i + 1) + zs6(i)) / 2.0

            ' Each integer level j lying both in [za1, zb1] and in layer k's band [zs(k−1), zs(k)]
            ' adds psp(k) to zq, so zq sums psp over unit steps of the slice height. Both band
            ' limits are inclusive, so a level exactly on a boundary counts for both adjacent
            ' layers. Layers with psp(k) = 0 are skipped through a317.
            For k = 1 To strati
                If psp(k) = 0 Then GoTo a317
                For j = 0 To a3 Step 1
                    h11 = j
                    If h11 >= za1 And h11 <= zb1 Then
                        If h11 >= zs(k - 1) And h11 <= zs(k) Then zq = zq + psp(k)
                    End If
                Next j
a317:
            Next k

            ' Example: za1 105 and zb1 310 inside one band with psp 0.002 give 206 levels,
            ' counting both ends, so zq is 0.412. With h1 205, g(i) becomes 0.00201. When h1 ≤ 0,
            ' g(i) is set to 0 instead of dividing.
            If h1 <= 0 Then
                g(i) = 0
            Else
                'Trovo quota media in asse
                g(i) = zq / h1
                g(i) = Math.Round(g(i), 5)
            End If

            'Ricavo l'angolo Fi ed il c della base
            For k = 1 To strati
                If psp(k) = 0 Then GoTo a339
                ' h1 è l'altezza del concio
                If (zs(k) >= zb1) And (zs(k - 1) <= zb1) Then
                    Fi(i) = aa(k)
                    c(i) = coes(k)
                End If
a339:
            Next k

        Next i

    End Sub

    ''' <summary>
    ''' The Load handler has an empty body, so loading the form computes and writes nothing by
    ''' itself.
    ''' </summary>
    Private Sub frmRisultatiQualsiasi_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
