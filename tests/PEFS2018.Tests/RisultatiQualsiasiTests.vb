''' <summary>frmRisultatiQualsiasi: section editing, Calcola and its report pages, and the rules of the calculation.</summary>
Public Class RisultatiQualsiasiTests

    ''' <summary>
    ''' Each method number is paired with the name sezione02 must contain; for example, 2 must write
    ''' "Bishop." with its full stop.
    ''' </summary>
    <Theory>
    <InlineData(1, "Fellenius")>
    <InlineData(2, "Bishop.")>
    <InlineData(3, "Janbu")>
    <InlineData(4, "Espinoza unificato")>
    Public Sub CalcolaGivesTheSafetyFactorAndWritesTheReportOfEachMethod(ByVal metodo As Integer, ByVal name As String)
        Flow.InfiniteSlope(metodo)
        Flow.Calculate()

        Dim factor = Flow.SafetyFactor()
        ' The factor must be digits, a comma and exactly three decimals, as the it-IT culture of
        ' the UI thread writes it, for example "1,155".
        Assert.Matches("^\d+,\d{3}$", factor)
        ' FaseCalcoloOK and the enabled state of the button are read together on the UI thread,
        ' after the calculation.
        Assert.True(Ui.Run(Function() PEFS2018.FaseCalcoloOK AndAlso Ui.Forms.frmRisultatiQualsiasi.cmdVisualizzaRisultati.Enabled))
        Assert.Contains(name, Flow.Page("sezione02"))
        ' sezione05 must carry the same three-decimal text as the form, after its fixed prefix.
        Assert.Contains("YR = Rd / Ed = TauR/TauE = " & factor, Flow.Page("sezione05"))
        Assert.Empty(Ui.Messages)
    End Sub

    <Fact>
    Public Sub ComingBackToTheFormKeepsItsResults()
        Flow.InfiniteSlope(1)
        Ui.Run(Sub()
                   With Ui.Forms.frmRisultatiQualsiasi
                       ' Calcola is pressed while section 2 is shown. The check below shows that
                       ' the section and the enabled viewer button both survive a switch of forms.
                       .avanti.PerformClick()
                       .cmdCalcola.PerformClick()
                       Ui.Forms.frmStratigrafia.Activate()
                       .Activate()
                       Assert.Equal("2", .lblSezione.Text)
                       Assert.True(.cmdVisualizzaRisultati.Enabled)
                   End With
               End Sub)
        Assert.True(PEFS2018.FaseCalcoloOK)
    End Sub

    <Fact>
    Public Sub BishopConvergesToTheInfiniteSlopeFactor()
        ' With no cohesion, water or earthquake every slice gives F = tan ø / tan ß = 0,57735 / 0,5,
        ' which the iteration reaches from its start at 1.
        Flow.InfiniteSlope(2)
        Flow.Calculate()
        ' The tolerance of 3 decimal places accepts CS within 0,0005 of 1,1547, so the iteration
        ' need not stop on the exact quotient.
        Assert.Equal(1.1547, Ui.Run(Function() PEFS2018.CS), 3)
    End Sub

    <Fact>
    Public Sub TextAndArrowsEditTheSections()
        Flow.InfiniteSlope(1)
        Ui.Run(Sub()
                   With Ui.Forms.frmRisultatiQualsiasi
                       Assert.Equal("1", .lblSezione.Text)
                       .avanti.PerformClick()
                       ' The values typed for section 2 must be stored when avanti leaves it,
                       ' since going back with indietro shows 120 again.
                       .txtZu.Text = "120"
                       .txtCarico.Text = "0,5"
                       .avanti.PerformClick()
                       Assert.Equal("3", .lblSezione.Text)
                       .indietro.PerformClick()
                       Assert.Equal("2", .lblSezione.Text)
                       Assert.Equal("120", .txtZu.Text)
                   End With
               End Sub)
        ' zu and qq are indexed by section number from 1. "0,5" is read as 0.5 under it-IT.
        Assert.Equal(120.0F, PEFS2018.zu(2))
        Assert.Equal(0.5F, PEFS2018.qq(2))
    End Sub

    <Fact>
    Public Sub WaterAndLoadEnterTheirSlice()
        Flow.InfiniteSlope(1)
        ' A load of 0,5 daN/cm^2 on slice 1, and water 50 cm below the ground over slice 2.
        Ui.Run(Sub()
                   With Ui.Forms.frmRisultatiQualsiasi
                       .txtCarico.Text = "0,5"
                       .avanti.PerformClick()
                       .txtZu.Text = "100"
                       .avanti.PerformClick()
                       .txtZu.Text = "150"
                       .avanti.PerformClick()
                   End With
               End Sub)
        Flow.Calculate()
        ' Only the table rows for slices 1 and 2 are kept, in page order, so rows(0) is slice 1.
        Dim rows = Flow.Page("sezione05").Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries).Where(Function(r) r.StartsWith("  1 ") OrElse r.StartsWith("  2 ")).ToArray()
        ' Slice 1: W = (h * Y + q) dx = (100 * 0,002 + 0,5) * 100, no water.
        Assert.Matches("^\s+1\s+70,00\s+0,00\s+0,00\s", rows(0))
        ' Slice 2: W = 100 * 0,002 * 100; U = 0,001 * u * L = 0,001 * 50 * 111.
        Assert.Matches("^\s+2\s+20,00\s+0,00\s+5,55\s", rows(1))
    End Sub

    <Fact>
    Public Sub CalcolaRefusesDecreasingXAndSlicesWithoutStrength()
        Flow.InfiniteSlope(1)
        Ui.Expect(Ui.Press(DialogResult.OK))
        Ui.Run(Sub()
                   With Ui.Forms.frmRisultatiQualsiasi
                       .avanti.PerformClick()
                       ' An x of 500 for section 2 breaks the increasing order. The check runs
                       ' when Calcola is pressed, not when the section is left.
                       .txtX.Text = "500"
                       .indietro.PerformClick()
                       .cmdCalcola.PerformClick()
                   End With
               End Sub)
        Assert.Equal({"Attenzione, le coordinate x delle varie sezione non sono in ordine crescente"}, Ui.Messages)

        ' A fresh slope, so the bad x from the first case does not carry over.
        Flow.InfiniteSlope(1)
        Ui.Expect(Ui.Press(DialogResult.OK))
        Ui.Run(Sub()
                   ' With a friction angle of 0 and no cohesion, layer 1 has no strength. Calcola
                   ' must refuse it and leave FaseCalcoloOK false.
                   PEFS2018.aa(1) = 0
                   Ui.Forms.frmRisultatiQualsiasi.cmdCalcola.PerformClick()
               End Sub)
        Assert.Equal({"Attenzione, l'angolo di attrito e la coesione non possono essere contemporaneamente nulli"}, Ui.Messages)
        Assert.False(PEFS2018.FaseCalcoloOK)
    End Sub

    <Fact>
    Public Sub DraggingThePendioMovesTheGroundOfTheNearestSection()
        Flow.InfiniteSlope(1)
        Ui.Run(Sub()
                   With Ui.Forms.frmRisultatiQualsiasi
                       ' With optPendio checked, dragging in Grafico moves the ground.
                       .optPendio.Checked = True
                       ' The drawing shows the 1000 x 1000 box with a margin of 20 on each side.
                       Dim scale = If(.Grafico.Width / .Grafico.Height > 1, 1040 / .Grafico.Height, 1040 / .Grafico.Width)
                       Dim mouse = Sub(name As String, x As Integer, z As Integer)
                                       Dim args As New MouseEventArgs(MouseButtons.Left, 1, CInt((x + 20) / scale), CInt((z + 20) / scale), 0)
                                       ' OnMouseDown, OnMouseMove and OnMouseUp are protected on
                                       ' Control, so reflection calls them on Grafico to raise its
                                       ' mouse events as a real drag would.
                                       GetType(Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(.Grafico, {args})
                                   End Sub
                       ' The water typed for section 1 is kept when section 3 is picked in the drawing.
                       .txtZu.Text = "120"
                       mouse("OnMouseDown", 205, 100)
                       mouse("OnMouseMove", 205, 60)
                       mouse("OnMouseUp", 205, 60)
                       Assert.Equal("3", .lblSezione.Text)
                   End With
               End Sub)
        ' The range allows for pixel rounding around the dragged 60. za(4) keeps 150 because only
        ' section 3, the one picked, moves.
        Assert.InRange(PEFS2018.za(3), 57.0F, 63.0F)
        Assert.Equal(150.0F, PEFS2018.za(4))
        Assert.Equal(120.0F, PEFS2018.zu(1))
    End Sub
End Class
