''' <summary>The main window's File and Progetto menus and toolbar.</summary>
Public Class MdiTests

    ''' <summary>
    ''' True when a form with that name is open and visible; it is read through Ui.Run like every
    ''' other form access here.
    ''' </summary>
    Private Shared Function Visible(ByVal name As String) As Boolean
        Return Ui.Run(Function() Application.OpenForms.Cast(Of Form)().Any(Function(f) f.Name = name AndAlso f.Visible))
    End Function

    <Fact>
    Public Sub NuovoAsksToSaveClearsTheProjectAndOpensDatiProgetto()
        Flow.NewProject()
        Flow.MainData(2, 1)
        ' A filled general field makes the project count as not empty, so Nuovo asks to save; the
        ' queued No answers it.
        Ui.Run(Sub() PEFS2018.datiGenerali(1) = "lavori")
        Ui.Expect(Ui.Press(DialogResult.No))
        Ui.Run(Sub() Ui.Forms.frmMDI.NuovoToolStripButton.PerformClick())
        Assert.Equal({"Vuoi salvare il file?"}, Ui.Messages)
        Assert.Equal("", PEFS2018.datiGenerali(1))
        Assert.Equal(0S, PEFS2018.n)
        ' MainData had set cc to 0,38; after Nuovo it is back to 0.5.
        Assert.Equal(0.5F, PEFS2018.cc)
        Assert.True(Visible("frmDatiProgetto"))
        Assert.False(Visible("frmQualsiasi"))
    End Sub

    <Fact>
    Public Sub TheStartHoldsANewProject()
        ' An opened project fills the shared data, then the main window is made again and shown,
        ' as the program's start shows it.
        Flow.NewProject()
        ' The example project is chosen in the file dialog that Apri opens.
        Ui.Expect(Ui.ChooseFile(Path.Combine(Flow.Folder, "progetti", "esempio.pef")))
        Ui.Run(Sub() Ui.Forms.frmMDI.ApriToolStripMenuItem.PerformClick())
        Ui.Run(Sub()
                   Ui.Forms.frmMDI.ChiudiFinestre.PerformClick()
                   Ui.Forms.frmMDI = Nothing
                   Ui.Forms.frmMDI.Show()
                   Ui.Forms.frmMDI.DatiPrincipaliToolStripMenuItem.PerformClick()
               End Sub)
        Ui.Run(Sub()
                   With Ui.Forms.frmDatiPrincipali
                       ' The reopened main window shows the loaded example in Dati principali:
                       ' zone 1, category A, method 1 and the any-shape surface.
                       Assert.Equal({"1", "A", "1 - Fellenius"}, {.txtZonaSismica.Text, .cboCategoria.Text, .cboMetodo.Text})
                       Assert.True(.optQualsiasi.Checked)
                   End With
               End Sub)
        ' frmQualsiasi generates the slope of a new project: the last section's za is a fifth of the box.
        Flow.MainData(2, 1)
        Flow.AnySurface(10, 1000, 1000)
        ' 10 sections in a box 1000 high put the last za at 1000 / 5 = 200.
        Assert.Equal(200.0F, PEFS2018.za(10))
    End Sub

    <Fact>
    Public Sub DatiProgettoStoresTheSixFields()
        Flow.NewProject()
        Ui.Run(Sub()
                   Ui.Forms.frmMDI.DatiProgetto.PerformClick()
                   With Ui.Forms.frmDatiProgetto
                       ' The six fields are filled in order, and their texts must land in
                       ' datiGenerali(0) to datiGenerali(5).
                       Dim fields = {.txtDato0, .txtDato1, .txtDato2, .txtDato3, .txtDato4, .txtDato5}
                       For k = 0 To 5
                           fields(k).Text = "dato " & k
                       Next
                       .cmdOK.PerformClick()
                   End With
               End Sub)
        Assert.Equal({"dato 0", "dato 1", "dato 2", "dato 3", "dato 4", "dato 5"}, PEFS2018.datiGenerali)
        Assert.False(Visible("frmDatiProgetto"))
    End Sub

    <Fact>
    Public Sub ChiudiAsksToSaveAndClearsTheProject()
        Flow.NewProject()
        Ui.Run(Sub() PEFS2018.datiGenerali(0) = "Bologna")
        ' The No answers Chiudi's save question; the project is then cleared and the caption goes
        ' back to "PEFS".
        Ui.Expect(Ui.Press(DialogResult.No))
        Ui.Run(Sub() Ui.Forms.frmMDI.ChiudiToolStripMenuItem.PerformClick())
        Assert.Equal({"Vuoi salvare il file?"}, Ui.Messages)
        Assert.Equal("", PEFS2018.datiGenerali(0))
        Assert.Equal("PEFS", Ui.Run(Function() Ui.Forms.frmMDI.Text))
    End Sub

    <Fact>
    Public Sub ChiudiFinestreClosesTheDataWindows()
        Flow.NewProject()
        Flow.MainData(2, 1)
        Flow.AnySurface(5, 1000, 1000)
        Assert.True(Visible("frmStratigrafia"))
        Ui.Run(Sub() Ui.Forms.frmMDI.ChiudiFinestre.PerformClick())
        ' None of the four data windows may stay visible; each name goes through the Visible
        ' helper.
        Assert.False({"frmDatiProgetto", "frmDatiPrincipali", "frmQualsiasi", "frmStratigrafia"}.Any(AddressOf Visible))
    End Sub

    <Fact>
    Public Sub StampaIsRefusedBeforeACalculation()
        Flow.NewProject()
        ' The OK answers the message that refuses printing, the only message expected.
        Ui.Expect(Ui.Press(DialogResult.OK))
        Ui.Run(Sub() Ui.Forms.frmMDI.StampaToolStripButton.PerformClick())
        Assert.Equal({"Fase di calcolo non avviata. Non è possibile stampare i dati."}, Ui.Messages)
    End Sub

    <Fact>
    Public Sub TheManualsMenuRunsWithoutError()
        ' Help.ShowHelp opens the PDF manuals on Windows and does nothing under Mono.
        Ui.Clear()
        Ui.Run(Sub()
                   With Ui.Forms.frmMDI
                       .SommarioToolStripMenuItem.PerformClick()
                       .IndiceToolStripMenuItem.PerformClick()
                       .TrovaToolStripMenuItem.PerformClick()
                       .DiagrammaDiFlussoDellaProceduToolStripMenuItem.PerformClick()
                   End With
               End Sub)
        ' No message box appeared for any of the four manual items.
        Assert.Empty(Ui.Messages)
    End Sub
End Class
