''' <summary>frmStratigrafia: the soil layers.</summary>
Public Class StratigrafiaTests

    <Fact>
    Public Sub LayersAreSavedAndOkOpensTheResultsOfTheChosenSurface()
        Flow.NewProject()
        Flow.MainData(2, 1)
        Flow.AnySurface(5, 1000, 1000)
        Flow.Layers({"0,0018", "30", "0,1"}, {"0,002", "35", "0"})
        ' The arrays are indexed from 1, so Skip(1) drops index 0. The third weight stays 0
        ' because only two layers were entered.
        Assert.Equal({0.0018F, 0.002F, 0.0F}, PEFS2018.psp.Skip(1).Take(3))
        Assert.Equal({30.0F, 35.0F}, PEFS2018.aa.Skip(1).Take(2))
        Assert.Equal(0.1F, PEFS2018.coes(1))
        ' OK on the last layer opens frmRisultatiQualsiasi, the results form for the surface
        ' chosen with AnySurface.
        Assert.True(Ui.Run(Function() Ui.Forms.frmRisultatiQualsiasi.Visible))
        ' Going back shows layer 1 again.
        Assert.Equal("0,0018", Ui.Run(Function()
                                          ' indietro from the last layer shows layer 1's weight,
                                          ' written back as "0,0018".
                                          Ui.Forms.frmStratigrafia.indietro.PerformClick()
                                          Return Ui.Forms.frmStratigrafia.txtPesoSp.Text
                                      End Function))
    End Sub

    <Fact>
    Public Sub ALayerWithWeightButNoStrengthIsRefused()
        Flow.NewProject()
        Flow.MainData(2, 1)
        Flow.AnySurface(5, 1000, 1000)
        Ui.Expect(Ui.Press(DialogResult.OK))
        Dim layer = Ui.Run(Function()
                               With Ui.Forms.frmStratigrafia
                                   .txtPesoSp.Text = "0,002"
                                   .txtAngoloCar.Text = ""
                                   .txtCoesione.Text = ""
                                   ' A weight with neither friction angle nor cohesion is refused.
                                   ' The form stays on layer 1 and psp(1) keeps 0.
                                   .avanti.PerformClick()
                                   Return .lblStrato.Text
                               End With
                           End Function)
        Assert.Equal({"Attenzione, dati mancanti."}, Ui.Messages)
        Assert.Equal("1", layer)
        Assert.Equal(0.0F, PEFS2018.psp(1))
    End Sub

    <Fact>
    Public Sub AValueOverItsLimitIsNotSaved()
        Flow.NewProject()
        Flow.MainData(2, 1)
        Flow.AnySurface(5, 1000, 1000)
        ' Two message boxes open in turn, each answered OK.
        Ui.Expect(Ui.Press(DialogResult.OK))
        Ui.Expect(Ui.Press(DialogResult.OK))
        Dim layer = Ui.Run(Function()
                               With Ui.Forms.frmStratigrafia
                                   Flow.Type(.txtPesoSp, "2")
                                   .txtAngoloCar.Text = "30"
                                   .avanti.PerformClick()
                                   Return .lblStrato.Text
                               End With
                           End Function)
        ' A weight of 2 gives "troppo elevato" first, then the general limit message. The form
        ' stays on layer 1, and nothing is saved.
        Assert.Equal({"Attenzione, Peso specifico troppo elevato", "Attenzione, valori oltre i limiti ammessi."}, Ui.Messages)
        Assert.Equal("1", layer)
        Assert.Equal(0.0F, PEFS2018.psp(1))
    End Sub
End Class
