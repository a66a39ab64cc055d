''' <summary>File > Salva, Salva con nome and Apri: the .pef project file.</summary>
Public Class ProjectFileTests
    ''' <summary>
    ''' A project file in the program's folder, created and rewritten by the save test.
    ''' </summary>
    Private ReadOnly pef As String = Path.Combine(Flow.Folder, "pefs-test.pef")

    <Fact>
    Public Sub SaveThenOpenGivesBackTheSameValues()
        Ui.Clear()
        Ui.Run(Sub()
                   ' Quotes inside the text check that the project file keeps them on a save and
                   ' reopen.
                   PEFS2018.datiGenerali(0) = "Torino, via ""Roma"""
                   PEFS2018.descrizione = "prova"
                   PEFS2018.zona_sismica = 3
                   PEFS2018.categoria_suolo = "B"
                   PEFS2018.ag = 0.25 : PEFS2018.Fo = 2.5 : PEFS2018.S = 1.2 : PEFS2018.St = 1 : PEFS2018.cc = 0.38
                   PEFS2018.Gamm = 1 : PEFS2018.Gammr = 1.1 : PEFS2018.metodo = 2
                   PEFS2018.n = 5 : PEFS2018.MX = 1000 : PEFS2018.MZ = 600
                   For j = 1 To 5
                       PEFS2018.X(j) = (j - 1) * 250 : PEFS2018.za(j) = 10 * j : PEFS2018.zb(j) = 100 + j : PEFS2018.zu(j) = 500 : PEFS2018.zs1(j) = 390
                   Next
                   PEFS2018.psp(1) = 0.0018 : PEFS2018.aa(1) = 30 : PEFS2018.coes(1) = 0.1
                   PEFS2018.qq(2) = 0.5
               End Sub)
        ' Deleting the file first makes File.Exists prove that Salva con nome wrote it.
        File.Delete(pef)
        Ui.Expect(Ui.ChooseFile(pef))
        Ui.Run(Sub() Ui.Forms.frmMDI.SalvaConNomeToolStripMenuItem.PerformClick())
        Assert.True(File.Exists(pef))

        ' Cleared values come back from the file; the save prompt that Apri shows is answered No.
        Ui.Run(Sub()
                   ' One value is cleared from each part of the data, so each must come back from
                   ' the file.
                   PEFS2018.datiGenerali(0) = "" : PEFS2018.ag = 0 : PEFS2018.X(5) = 0 : PEFS2018.qq(2) = 0 : PEFS2018.aa(1) = 0
               End Sub)
        ' The No for Apri's save question is queued before the file choice, in the order the two
        ' dialogs appear.
        Ui.Expect(Ui.Press(DialogResult.No))
        Ui.Expect(Ui.ChooseFile(pef))
        Ui.Run(Sub() Ui.Forms.frmMDI.ApriToolStripMenuItem.PerformClick())

        Assert.Equal("Torino, via ""Roma""", PEFS2018.datiGenerali(0))
        Assert.Equal("B", PEFS2018.categoria_suolo)
        Assert.Equal(0.25F, PEFS2018.ag)
        Assert.Equal(2S, PEFS2018.metodo)
        Assert.Equal(5S, PEFS2018.n)
        Assert.Equal(1000.0F, PEFS2018.X(5))
        Assert.Equal(30.0F, PEFS2018.aa(1))
        Assert.Equal(0.5F, PEFS2018.qq(2))
        ' Apri computes the seismic action: Am = 1.2 * 1 * 0.25 = 0.3, Kh = 0.114, Kv = 0.057.
        Assert.Equal(0.114F, PEFS2018.Kh, 4)
        Assert.Equal(0.057F, PEFS2018.Kv, 4)
        Assert.Equal({"Vuoi salvare il file?"}, Ui.Messages)

        ' File > Salva writes to the file just opened, with no dialog.
        Ui.Run(Sub()
                   PEFS2018.ag = 0.3
                   Ui.Forms.frmMDI.SalvaToolStripMenuItem.PerformClick()
               End Sub)
        ' The pattern accepts 0.3 or .3 after the quoted ag label and the comma, with either line
        ' ending.
        Assert.Matches("""ag\(accelerazione suolo A\):"" , +0?\.3\r?\n", File.ReadAllText(pef))

        ' Salva con nome, cancelled, leaves the file as it was.
        Ui.Expect(Ui.Press(DialogResult.Cancel))
        Ui.Run(Sub()
                   ' ag becomes 0.4 in memory, but the cancelled dialog writes nothing, so the
                   ' file still holds 0.3.
                   PEFS2018.ag = 0.4
                   Ui.Forms.frmMDI.SalvaConNomeToolStripMenuItem.PerformClick()
               End Sub)
        Assert.Matches("""ag\(accelerazione suolo A\):"" , +0?\.3\r?\n", File.ReadAllText(pef))
    End Sub

    <Fact>
    Public Sub TheExampleOpensAndGivesItsSafetyFactor()
        Flow.NewProject()
        Ui.Expect(Ui.ChooseFile(Path.Combine(Flow.Folder, "progetti", "esempio.pef")))
        Ui.Run(Sub() Ui.Forms.frmMDI.ApriToolStripButton.PerformClick())
        ' The example holds 11 sections and a load of 0.5 at index 3.
        Assert.Equal(11S, PEFS2018.n)
        Assert.Equal(0.5F, PEFS2018.qq(3))

        ' Dati principali, the surface and the layers keep the loaded values on OK.
        Ui.Run(Sub()
                   ' OK is pressed on each data form without changing a field, so the loaded
                   ' values pass through to the calculation.
                   Ui.Forms.frmMDI.DatiPrincipali.PerformClick()
                   Ui.Forms.frmDatiPrincipali.cmdOK.PerformClick()
                   Ui.Forms.frmQualsiasi.cmdOK.PerformClick()
               End Sub)
        ' One OK answers the message shown by frmStratigrafia's OK.
        Ui.Expect(Ui.Press(DialogResult.OK))
        Ui.Run(Sub() Ui.Forms.frmStratigrafia.cmdOK.PerformClick())
        Flow.Calculate()
        ' The safety factor is shown with a comma decimal separator.
        Assert.Equal("5,024", Flow.SafetyFactor())
        ' The cover page written by the calculation names the opened file.
        Assert.Contains("FILE: esempio.pef", Flow.Page("primapagina"))
    End Sub
End Class
