' Main window of the program: its File menu starts, opens, saves and closes one project whose
' values live in shared variables declared outside this class, and its other menus and toolbar
' open the input forms, printing and help. Opening parses a comma-separated UTF-8 file row by row
' in a fixed order and then derives Kh and Kv; both save commands write the same rows in that
' order, so the reader and both writers must change together. Nuovo, Apri, Chiudi, Esci and
' closing the window first call SalvaFile, which offers to save only when some value is set.
' Nuovo, Chiudi and a failed open then call CancellaDati to restore defaults.
Option Strict Off
Option Explicit On
Friend Class frmMDI
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Loop counters shared by every method here; no method calls another from inside one of these
	''' loops, which matters because the callee would overwrite the caller's counter.
	''' </summary>
	Dim j, i, ii As Short
	
	''' <summary>
	''' Holds the text of the last section header row read by Apri; each header overwrites it, so
	''' after a full load it holds the external-loads header.
	''' </summary>
	Public commento As String
	


    Private Sub frmMDI_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing the window runs the full exit path, save prompt included; that path ends with
        ' End, so this handler never returns to the closing form.
        EsciToolStripMenuItem_Click(EsciToolStripMenuItem, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' The program starts with no project open, in the state File > Chiudi leaves.
    ''' </summary>
    Private Sub frmMDI_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Nuova = True
        CancellaDati()
    End Sub

    Private Sub NuovoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuovoToolStripMenuItem.Click
        ' Child forms are closed first, so the new project starts with only frmDatiProgetto open.
        frmDatiProgetto.Close()
        frmDatiPrincipali.Close()
        frmCircolare.Close()
        frmQualsiasi.Close()
        frmRisultatiCircolare.Close()
        frmRisultatiQualsiasi.Close()
        frmStratigrafia.Close()

        ' The save prompt must come before CancellaDati: once the values are cleared, SalvaFile
        ' finds nothing set and would skip the prompt.
        SalvaFile()
        Nuova = True
        CancellaDati()

        ' Results of any earlier calculation no longer match the data, so printing stays blocked
        ' until FaseCalcoloOK is set again.
        FaseCalcoloOK = False
        ' With no file name, a later Salva falls back to Salva con nome.
        NomeFileInput = ""

        Me.Text = "PEFS"
        frmDatiProgetto.Show()

    End Sub

    Private Sub ApriToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApriToolStripMenuItem.Click
        ' Any failure while reading, such as a short row or a missing line, jumps to errore,
        ' which clears the values already read and the file name.
        On Error GoTo errore


        ' The prompt comes before the dialog; if the dialog is then cancelled, the current project
        ' stays loaded, though FaseCalcoloOK is already cleared.
        SalvaFile()

        FaseCalcoloOK = False

        ' superficie is not stored in the file, so an opened project gets the same value
        ' CancellaDati gives it.
        superficie = 2
        OpenFileDialog.InitialDirectory = My.Application.Info.DirectoryPath & "\progetti"
        If (OpenFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            NomeFileInput = OpenFileDialog.FileName

            If NomeFileInput = "" Then Exit Sub
            Me.Text = "PEFS - " & NomeFileInput

            ' TextFieldParser strips the double quotes and turns doubled quotes back into one,
            ' matching how the save commands write text values.
            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(NomeFileInput, System.Text.Encoding.UTF8)

                MyReader.TextFieldType = FileIO.FieldType.Delimited
                MyReader.SetDelimiters(",")
                Dim currentRow As String() = Nothing

                ' leggo dati progetto a inizio file : comune,committente ecc

                For i = 0 To 5
                    ' In each of these label rows field 0 is only a label and is ignored; the
                    ' value is field 1.
                    currentRow = MyReader.ReadFields
                    datiGenerali(i) = currentRow(1)

                Next


                ' leggo Descrizione

                currentRow = MyReader.ReadFields
                descrizione = currentRow(1)

                ' leggo Zona sismica zona_sismica e assegno per calcolo azione sismica
                currentRow = MyReader.ReadFields
                ' Val reads the leading number and ignores surrounding spaces, so " 2" gives 2,
                ' while a non-numeric field gives 0 instead of an error.
                zona_sismica = Val(currentRow(1))
                currentRow = MyReader.ReadFields
                categoria_suolo = currentRow(1)

                currentRow = MyReader.ReadFields
                ag = Val(currentRow(1))

                currentRow = MyReader.ReadFields
                Fo = Val(currentRow(1))

                currentRow = MyReader.ReadFields
                S = Val(currentRow(1))

                currentRow = MyReader.ReadFields
                St = Val(currentRow(1))

                currentRow = MyReader.ReadFields
                cc = Val(currentRow(1))

                currentRow = MyReader.ReadFields
                Gamm = Val(currentRow(1))

                currentRow = MyReader.ReadFields
                Gammr = Val(currentRow(1))

                currentRow = MyReader.ReadFields
                metodo = Val(currentRow(1))

                ' leggo Numero Sezioni n
                currentRow = MyReader.ReadFields
                ' Section header rows hold one quoted field; it is kept in commento and otherwise
                ' unused.
                commento = currentRow(0)
                currentRow = MyReader.ReadFields
                ' n, MX and MZ each sit alone on a row and are read from field 0, since the
                ' writers put them there with a bare WriteLine.
                n = Val(currentRow(0))

                currentRow = MyReader.ReadFields
                MX = Val(currentRow(0))

                currentRow = MyReader.ReadFields
                MZ = Val(currentRow(0))

                ' leggo Geometria
                currentRow = MyReader.ReadFields
                commento = currentRow(0)

                ' With n = 3 this reads three profile rows, three stratigraphy rows further down
                ' and two load rows at the end.
                For j = 1 To n
                    currentRow = MyReader.ReadFields
                    ' ii takes the stored row number but is never compared with j, so rows are
                    ' placed by their order in the file, not by that number.
                    ii = Val(currentRow(0))

                    X(j) = Val(currentRow(1))
                    za(j) = Val(currentRow(2))
                    zb(j) = Val(currentRow(3))
                    zu(j) = Val(currentRow(4))
                Next

                ' leggo tabella terreni
                currentRow = MyReader.ReadFields
                commento = currentRow(0)

                ' The count of soil rows is strati, not a value from the file, so files must hold
                ' exactly that many rows.
                For j = 1 To strati
                    currentRow = MyReader.ReadFields
                    ii = Val(currentRow(0))
                    psp(j) = Val(currentRow(1))
                    aa(j) = Val(currentRow(2))
                    coes(j) = Val(currentRow(3))
                Next

                currentRow = MyReader.ReadFields
                commento = currentRow(0)
                For j = 1 To n
                    currentRow = MyReader.ReadFields
                    ii = Val(currentRow(0))
                    zs1(j) = Val(currentRow(1))
                    zs2(j) = Val(currentRow(2))
                    zs3(j) = Val(currentRow(3))
                    zs4(j) = Val(currentRow(4))
                    zs5(j) = Val(currentRow(5))
                    zs6(j) = Val(currentRow(6))
                Next


                currentRow = MyReader.ReadFields
                commento = currentRow(0)
                ' Loads are one fewer than sections: for n = 3 there are two rows.
                For j = 1 To n - 1
                    currentRow = MyReader.ReadFields
                    ii = Val(currentRow(0))
                    qq(j) = Val(currentRow(1))
                Next
            End Using


            ' definisci l'azione sismica orizzontale e verticale
            Nuova = False
            ' A demo build rejects projects with more than five sections by clearing everything
            ' read.
            If VersioneDemo = True And n > 5 Then
                MsgBox("Versione demo: il numero di sezioni non può essere maggiore di 5", MsgBoxStyle.Critical, "PEFS")
                Nuova = True
                CancellaDati()
            End If

            ' Example with the defaults S = 1, St = 1, cc = 0.5 and ag = 0.2: Am = 0.2, Ac =
            ' Round(0.1, 4) = 0.1, Kh = 0.1 and Kv = 0.05.
            Am = S * St * ag
            Ac = Math.Round(Am * cc, 4)
            Kh = Ac
            Kv = 0.5 * Kh
        End If


        Exit Sub
errore:
        MsgBox("Errore N." & Str(Err.Number) & " Descrizione: " & Err.Description & ".", MsgBoxStyle.Critical, "PEFS")
        ' A file read only in part leaves no project behind, as File > Chiudi.
        Nuova = True
        CancellaDati()
        ' Clearing the name keeps a later Salva from writing the empty project over the file that
        ' failed to load.
        NomeFileInput = ""
        Me.Text = "PEFS"


    End Sub

    Private Sub ChiudiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChiudiToolStripMenuItem.Click

        ' Same sequence as Nuovo, but no child form is closed or opened.
        SalvaFile()
        Nuova = True
        FaseCalcoloOK = False
        CancellaDati()
        NomeFileInput = ""
        Me.Text = "PEFS"
    End Sub

    Private Sub StampaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StampaToolStripMenuItem.Click
        ' Printing needs a completed calculation; otherwise only a message is shown.
        If FaseCalcoloOK = True Then
            frmStampa.ShowDialog()
        Else
            MsgBox("Fase di calcolo non avviata. Non è possibile stampare i dati.", MsgBoxStyle.Information, "PEFS")
        End If
    End Sub

    Private Sub SalvaConNomeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalvaConNomeToolStripMenuItem.Click
        On Error GoTo Errore

        ' Projects default to a progetti folder beside the executable.
        SaveFileDialog.InitialDirectory = My.Application.Info.DirectoryPath & "\progetti"
        If (SaveFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            NomeFileInput = SaveFileDialog.FileName
        Else
            ' Cancel writes nothing, not even over the project's own file.
            Exit Sub
        End If
        ' Once a name is chosen, it and the title point to that file even if writing then fails.
        If NomeFileInput = "" Then Exit Sub
        Me.Text = "PEFS - " & NomeFileInput


        ' apri file e scrivi dati progetto
        Using fw As New System.IO.StreamWriter(NomeFileInput, False, System.Text.Encoding.UTF8)

            ' Text values are wrapped in double quotes so that commas inside them don't split the
            ' field when the file is parsed; a quote inside them is doubled, as the parser reads it.
            fw.WriteLine("""Comune/Ubicazione:"" , """ & Replace(datiGenerali(0), """", """""") & """")
            fw.WriteLine("""Lavori:"" ,""" & Replace(datiGenerali(1), """", """""") & """")
            fw.WriteLine("""Committente:"" , """ & Replace(datiGenerali(2), """", """""") & """")
            fw.WriteLine("""Progettista:"" , """ & Replace(datiGenerali(3), """", """""") & """")
            fw.WriteLine("""Data:"" , """ & Replace(datiGenerali(4), """", """""") & """")
            fw.WriteLine("""Data Revisione:"" , """ & Replace(datiGenerali(5), """", """""") & """")


            '    scrivi descrizione
            fw.WriteLine("""RIFERIMENTI.:"" , """ & Replace(descrizione, """", """""") & """")

            '   scrivi _zona_sismica che spiega a che categoria appartiene
            fw.WriteLine("""zs(zona sismica):"" , " & zona_sismica)
            fw.WriteLine("""cs(tipologia suolo):"" , """ & Replace(categoria_suolo, """", """""") & """")
            ' Str always uses a point as decimal separator and puts a space before non-negative
            ' values, e.g. Str(1.5) = " 1.5"; Val reads that back whatever the system's regional
            ' settings.
            fw.WriteLine("""ag(accelerazione suolo A):"" , " & Str(ag))
            fw.WriteLine("""Fo(fattore amplificazione max suolo A):"" , " & Str(Fo))
            fw.WriteLine("""Ss(fattore stratigrafico):"" , " & Str(S))
            fw.WriteLine("""St(fattore topografico):"" , " & Str(St))
            ' The label differs from the one Salva writes; the loader reads only field 1 of this
            ' row, so only the row's position matters.
            fw.WriteLine("""ßs(Tab.7.11.I NTC) = "" , " & Str(cc))
            fw.WriteLine("""YM(coeff.sicurezza geotecnico):"" , " & Str(Gamm))
            fw.WriteLine("""YR(coeff.sicurezza alla resistenza (stabilità):"" , " & Str(Gammr))
            fw.WriteLine("""Metodo(1=Fellenius,2=Bishop,3=Janbu,4=Espinoza unificato):"" , " & metodo)

            '    scrivi NumeroSezioni
            fw.WriteLine("""DATI: n.sez., boxDX, boxDZ""")
            ' Header, then n, MX and MZ on separate lines, in the order the loader reads them.
            fw.WriteLine(n)

            ' scrivi DX e DZ
            fw.WriteLine(MX)
            fw.WriteLine(MZ)

            '   scrivi geometria
            fw.WriteLine("""PROFILI: sez.n., X, Za, Zb, Zu""")

            For j = 1 To n
                ' Each profile row starts with its number, e.g. " 1 ,  0 ,  ..." for the first;
                ' Str adds the leading spaces.
                fw.WriteLine(Str(j) & " , " & Str(X(j)) & " , " & Str(za(j)) & " , " & Str(zb(j)) & " , " & Str(zu(j)))
            Next
            '   scrivi terreni
            fw.WriteLine("""TERRENI: n, Y, ø'k, c'k""")
            ' Writes strati rows, the same count the loader expects.
            For j = 1 To strati
                fw.WriteLine(Str(j) & " , " & Str(psp(j)) & " , " & Str(aa(j)) & " , " & Str(coes(j)))
            Next
            '   scrivi stratigrafia
            fw.WriteLine("""STRATIGRAFIA: sez.n., pos.zs1, zs2, zs3, zs4, zs5, zs6""")
            For j = 1 To n
                fw.WriteLine(Str(j) & " , " & Str(zs1(j)) & " , " & Str(zs2(j)) & " , " & Str(zs3(j)) & " , " & Str(zs4(j)) & " , " & Str(zs5(j)) & " , " & Str(zs6(j)))
            Next
            '   scrivi carichi esterni
            fw.WriteLine("""CARICHI ESTERNI: concio n., q""")

            ' n - 1 load rows; with n = 0 or 1 the loop writes nothing.
            For j = 1 To n - 1
                fw.WriteLine(Str(j) & " , " & Str(qq(j)))
            Next

            fw.Close()
        End Using
        Exit Sub
Errore:
        ' Errors only show a message; no value is reset.
        MsgBox("Errore N." & Str(Err.Number) & " Descrizione: " & Err.Description & ".", MsgBoxStyle.Critical, "PEFS")


    End Sub

    Private Sub SalvaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalvaToolStripMenuItem.Click
        On Error GoTo Errore
        ' A project never saved has no name yet, so Salva acts as Salva con nome.
        If NomeFileInput = "" Then
            SalvaConNomeToolStripMenuItem_Click(SalvaConNomeToolStripMenuItem, New System.EventArgs())
            Exit Sub
        End If


        ' apri file e scrivi dati progetto
        Using fw As New System.IO.StreamWriter(NomeFileInput, False, System.Text.Encoding.UTF8)

            fw.WriteLine("""Comune/Ubicazione:"" , """ & Replace(datiGenerali(0), """", """""") & """")
            fw.WriteLine("""Lavori:"" ,""" & Replace(datiGenerali(1), """", """""") & """")
            fw.WriteLine("""Committente:"" , """ & Replace(datiGenerali(2), """", """""") & """")
            fw.WriteLine("""Progettista:"" , """ & Replace(datiGenerali(3), """", """""") & """")
            fw.WriteLine("""Data:"" , """ & Replace(datiGenerali(4), """", """""") & """")
            fw.WriteLine("""Data Revisione:"" , """ & Replace(datiGenerali(5), """", """""") & """")


            '    scrivi descrizione
            fw.WriteLine("""RIFERIMENTI.:"" , """ & Replace(descrizione, """", """""") & """")

            '   scrivi _zona_sismica che spiega a che categoria appartiene
            fw.WriteLine("""zs(zona sismica):"" , " & zona_sismica)
            fw.WriteLine("""cs(tipologia suolo):"" , """ & Replace(categoria_suolo, """", """""") & """")
            fw.WriteLine("""ag(accelerazione suolo A):"" , " & Str(ag))
            fw.WriteLine("""Fo(fattore amplificazione max suolo A):"" , " & Str(Fo))
            fw.WriteLine("""Ss(fattore stratigrafico):"" , " & Str(S))
            fw.WriteLine("""St(fattore topografico):"" , " & Str(St))
            fw.WriteLine("""ßs(coeff.riduttivo sismico):"" , " & Str(cc))
            fw.WriteLine("""YM(coeff.sicurezza geotecnico):"" , " & Str(Gamm))
            fw.WriteLine("""YR(coeff.sicurezza alla resistenza (stabilità):"" , " & Str(Gammr))
            fw.WriteLine("""Metodo(1=Fellenius,2=Bishop,3=Janbu,4=Espinoza unificato):"" , " & metodo)


            '    scrivi NumeroSezioni
            fw.WriteLine("""DATI: n.sez., boxDX, boxDZ""")
            fw.WriteLine(n)

            ' scrivi DX e DZ
            fw.WriteLine(MX)
            fw.WriteLine(MZ)

            '   scrivi geometria
            fw.WriteLine("""PROFILI: sez.n., X, Za, Zb, Zu""")

            For j = 1 To n
                fw.WriteLine(Str(j) & " , " & Str(X(j)) & " , " & Str(za(j)) & " , " & Str(zb(j)) & " , " & Str(zu(j)))
            Next
            '   scrivi terreni
            fw.WriteLine("""TERRENI: n, Y, ø'k, c'k""")
            For j = 1 To strati
                fw.WriteLine(Str(j) & " , " & Str(psp(j)) & " , " & Str(aa(j)) & " , " & Str(coes(j)))
            Next
            '   scrivi stratigrafia
            fw.WriteLine("""STRATIGRAFIA: sez.n., pos.zs1, zs2, zs3, zs4, zs5, zs6""")
            For j = 1 To n
                fw.WriteLine(Str(j) & " , " & Str(zs1(j)) & " , " & Str(zs2(j)) & " , " & Str(zs3(j)) & " , " & Str(zs4(j)) & " , " & Str(zs5(j)) & " , " & Str(zs6(j)))
            Next
            fw.WriteLine("""CARICHI ESTERNI: concio n., q""")
            For j = 1 To n - 1
                fw.WriteLine(Str(j) & " , " & Str(qq(j)))
            Next

            ' chiudi file
            fw.Close()
        End Using
        Exit Sub
Errore:
        MsgBox("Errore N." & Str(Err.Number) & " Descrizione: " & Err.Description & ".", MsgBoxStyle.Critical, "PEFS")


    End Sub

    Private Sub EsciToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EsciToolStripMenuItem.Click
        ' The save prompt comes first, while the data is still there.
        SalvaFile()
        frmDatiProgetto.Close()
        frmDatiPrincipali.Close()
        frmCircolare.Close()
        frmQualsiasi.Close()
        frmRisultatiCircolare.Close()
        frmRisultatiQualsiasi.Close()
        frmStratigrafia.Close()

        ' End stops the program at once, so nothing after it runs.
        frmSplash.Close()
        End
    End Sub

    Private Sub DatiProgettoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatiProgettoToolStripMenuItem.Click
        ' Shows the form for the project's general data, as after Nuovo.
        frmDatiProgetto.Show()
    End Sub

    Private Sub DatiPrincipaliToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatiPrincipaliToolStripMenuItem.Click
        frmDatiPrincipali.Show()
    End Sub

    Private Sub SommarioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SommarioToolStripMenuItem.Click
        ' Help files are looked up in the executable's own folder, so they must be installed
        ' beside it.
        Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "\PEFS_ipotesi&procedure.pdf", HelpNavigator.TableOfContents)
    End Sub

    Private Sub IndiceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndiceToolStripMenuItem.Click
        Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "\PEFS_manuale.pdf", HelpNavigator.Index)
    End Sub

    Private Sub TrovaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrovaToolStripMenuItem.Click
        Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "\PEFS_validazione&test.pdf", HelpNavigator.Find, "")
    End Sub

    Private Sub DiagrammaDiFlussoDellaProceduToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiagrammaDiFlussoDellaProceduToolStripMenuItem.Click
        Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "\PEFS_flusso.pdf", HelpNavigator.KeywordIndex, "Diagramma di flusso della procedura")
    End Sub

    Private Sub InformazioniSuPEFS2008ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmAbout.ShowDialog()
    End Sub

    Private Sub NuovoToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuovoToolStripButton.Click
        ' Toolbar buttons forward to the menu handlers, passing the menu item as sender, so both
        ' routes run the same code.
        NuovoToolStripMenuItem_Click(NuovoToolStripMenuItem, New System.EventArgs())

    End Sub

    Private Sub ApriToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApriToolStripButton.Click
        ApriToolStripMenuItem_Click(ApriToolStripMenuItem, New System.EventArgs())

    End Sub

    Private Sub SalvaToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalvaToolStripButton.Click
        SalvaToolStripMenuItem_Click(SalvaToolStripMenuItem, New System.EventArgs())

    End Sub

    Private Sub StampaToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StampaToolStripButton.Click
        StampaToolStripMenuItem_Click(StampaToolStripMenuItem, New System.EventArgs())

    End Sub

    Private Sub DatiProgetto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatiProgetto.Click
        DatiProgettoToolStripMenuItem_Click(DatiProgettoToolStripMenuItem, New System.EventArgs())

    End Sub

    Private Sub DatiPrincipali_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatiPrincipali.Click
        DatiPrincipaliToolStripMenuItem_Click(DatiPrincipaliToolStripMenuItem, New System.EventArgs())

    End Sub

    Private Sub ChiudiFinestre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChiudiFinestre.Click
        ' Closes the child windows only; the project data and the file name stay as they are.
        frmDatiProgetto.Close()
        frmDatiPrincipali.Close()
        frmCircolare.Close()
        frmQualsiasi.Close()
        frmRisultatiCircolare.Close()
        frmRisultatiQualsiasi.Close()
        frmStratigrafia.Close()

    End Sub

    Private Sub ToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SommarioToolStripMenuItem_Click(SommarioToolStripMenuItem, New System.EventArgs())

    End Sub

    ''' <summary>
    ''' Restores every shared project value to its default; it never asks to save, so callers run
    ''' SalvaFile first when data may be lost.
    ''' </summary>
    Private Sub CancellaDati()
        For i = 0 To 5
            datiGenerali(i) = ""

        Next

        ' The description starts as a template of fields for the user to fill in.
        descrizione = "Long.\Lat.\Vn=.\CL=.\VR=.\TR=.\ecc."
        zona_sismica = 1
        categoria_suolo = "A"
        S = 1
        St = 1
        ' With S = 1 and St = 1, Apri's formula gives Ac = ag × 0.5 when these defaults are left.
        cc = 0.5

        superficie = 2
        metodo = 1
        ' lp, dl, l1, l2 and the three reference values are not in the project file, so they are
        ' only reset here.
        lp = 0
        dl = 0
        l1 = 0
        l2 = 0

        PSrif = 0
        AArif = 0
        CErif = 0
        n = 0
        MX = 0
        MZ = 0
        ' Clears up to Nsezioni, not n, so a larger earlier project leaves no stale values: after
        ' n = 5, a new project with n = 3 still finds sections 4 and 5 at zero.
        For j = 1 To Nsezioni
            X(j) = 0
            za(j) = 0
            zb(j) = 0
            zu(j) = 0
            zs1(j) = 0
            zs2(j) = 0
            zs3(j) = 0
            zs4(j) = 0
            zs5(j) = 0
            zs6(j) = 0
        Next

        ' g, Fi and c are neither read nor written by the file code here; they are only reset.
        For j = 1 To Nsezioni - 1
            g(j) = 0
            Fi(j) = 0
            c(j) = 0
            qq(j) = 0
        Next

        ' Soil rows are cleared up to the fixed count strati.
        For j = 1 To strati
            psp(j) = 0
            aa(j) = 0
            coes(j) = 0
        Next
    End Sub

    ''' <summary>
    ''' Asks whether to save only if some general field is non-empty or some profile, g, Fi, c or qq
    ''' value is non-zero; otherwise it returns silently.
    ''' </summary>
    Private Sub SalvaFile()
        ' vede se vuole salvare

        Dim ris As Short

        For i = 0 To 5
            If datiGenerali(i) <> "" Then GoTo dimmichiedi
        Next
        ' With n = 0 both loops run zero times, so an empty project with blank general fields
        ' gives no prompt.
        For j = 1 To n
            If X(j) <> 0 Or za(j) <> 0 Or zb(j) <> 0 Or zu(j) <> 0 Then GoTo dimmichiedi
        Next
        For j = 1 To n - 1
            If g(j) <> 0 Or Fi(j) <> 0 Or c(j) <> 0 Or qq(j) <> 0 Then GoTo dimmichiedi
        Next

        Exit Sub

dimmichiedi:
        ' MsgBox returns a MsgBoxResult; Option Strict Off lets it be stored in a Short and
        ' compared with MsgBoxResult.Yes.
        ris = MsgBox("Vuoi salvare il file?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "PEFS")

        If ris = MsgBoxResult.Yes Then
            ' Yes always opens the Save As dialog, even when the project already has a file name.
            SalvaConNomeToolStripMenuItem_Click(SalvaConNomeToolStripMenuItem, New System.EventArgs())

        End If

    End Sub
End Class
