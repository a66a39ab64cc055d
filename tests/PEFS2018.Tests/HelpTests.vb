''' <summary>The help buttons of the data and results forms open their help windows.</summary>
Public Class HelpTests

    ''' <summary>
    ''' Queues a handler that records the name of the window that opens and presses its cmdChiudi,
    ''' then runs the button action; the result stays Nothing if no window opened.
    ''' </summary>
    Private Shared Function Opens(ByVal press As Action) As String
        Dim name As String = Nothing
        Ui.Expect(Sub(f)
                      name = f.Name
                      f.Controls.OfType(Of Button)().First(Function(b) b.Name = "cmdChiudi").PerformClick()
                  End Sub)
        Ui.Run(press)
        Return name
    End Function

    <Fact>
    Public Sub EachHelpButtonOpensItsWindow()
        Flow.NewProject()
        ' frmDatiPrincipali is shown directly, without filling it, so its help buttons can be
        ' pressed.
        Ui.Run(Sub() Ui.Forms.frmDatiPrincipali.Show())
        Assert.Equal("frmHelpCs", Opens(Sub() Ui.Forms.frmDatiPrincipali.cmdHelpSs.PerformClick()))
        Assert.Equal("frmHelpFattSis", Opens(Sub() Ui.Forms.frmDatiPrincipali.cmdHelpBetas.PerformClick()))
        ' The any-shape surface with five sections leads to frmStratigrafia, and Flow.Layers then
        ' leads to frmRisultatiQualsiasi, so their help buttons can be reached in turn.
        Flow.MainData(2, 1)
        Flow.AnySurface(5, 1000, 1000)
        Assert.Equal("frmHelpPS", Opens(Sub() Ui.Forms.frmStratigrafia.cmdHelpPesoSpecifico.PerformClick()))
        Assert.Equal("frmHelpPonderali", Opens(Sub() Ui.Forms.frmStratigrafia.cmdHelpAngolo.PerformClick()))
        ' The angle and cohesion buttons open the same window, frmHelpPonderali.
        Assert.Equal("frmHelpPonderali", Opens(Sub() Ui.Forms.frmStratigrafia.cmdHelpCoesione.PerformClick()))
        Flow.Layers({"0,002", "30", "0"})
        Assert.Equal("frmHelpCarico", Opens(Sub() Ui.Forms.frmRisultatiQualsiasi.cmdHelpCarico.PerformClick()))
        Assert.Equal("frmHelpPonderali", Opens(Sub() Ui.Forms.frmRisultatiQualsiasi.cmdHelpPonderali.PerformClick()))
    End Sub
End Class
