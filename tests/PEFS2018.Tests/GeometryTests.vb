''' <summary>frmCircolare and frmQualsiasi: the geometry they prepare and the limits of their fields.</summary>
Public Class GeometryTests

    <Fact>
    Public Sub CircolarePreparesTheLayersAndOpensStratigrafia()
        Flow.NewProject()
        Flow.MainData(1, 1)
        ' L 600, H 300, 7 sections, b1 and b2 200, box 1000 by 1000 cm.
        Flow.CircularSurface("600", "300", "7", "200", "200", "1000", "1000")
        ' n is a Short, so it is converted to compare in the same Single array.
        Assert.Equal({600.0F, 300.0F, 7.0F, 200.0F, 200.0F}, {PEFS2018.lp, PEFS2018.dl, CSng(PEFS2018.n), PEFS2018.l1, PEFS2018.l2})
        ' Each boundary is a fixed share of the box height: 65 % to 90 %, the water 95 %.
        Assert.Equal({650.0F, 700.0F, 750.0F, 800.0F, 850.0F, 900.0F, 950.0F}, {PEFS2018.zs1(7), PEFS2018.zs2(7), PEFS2018.zs3(7), PEFS2018.zs4(7), PEFS2018.zs5(7), PEFS2018.zs6(7), PEFS2018.zu(7)})
        Assert.True(Ui.Run(Function() Ui.Forms.frmStratigrafia.Visible))
    End Sub

    <Fact>
    Public Sub QualsiasiGeneratesTheSections()
        Flow.NewProject()
        Flow.MainData(2, 1)
        Flow.AnySurface(5, 1000, 1000)
        ' Five sections across a box 1000 wide step by 1000 / 4 = 250 from 0. The arrays are read
        ' from index 1, so Skip(1) drops slot 0.
        Assert.Equal({0.0F, 250.0F, 500.0F, 750.0F, 1000.0F}, PEFS2018.X.Skip(1).Take(5))
        ' za climbs 40 a section up to 200, a fifth of the box height; zb climbs 60 a section up
        ' to 300.
        Assert.Equal({40.0F, 80.0F, 120.0F, 160.0F, 200.0F}, PEFS2018.za.Skip(1).Take(5))
        Assert.Equal({60.0F, 120.0F, 180.0F, 240.0F, 300.0F}, PEFS2018.zb.Skip(1).Take(5))
        Assert.True(Ui.Run(Function() Ui.Forms.frmStratigrafia.Visible))
    End Sub

    <Fact>
    Public Sub SectionCountAndBoxLimitsAreRefused()
        Flow.NewProject()
        Flow.MainData(2, 1)
        ' A refused field takes the focus back, so leaving it again repeats its message.
        For Each answer In Enumerable.Range(1, 6)
            ' More OK answers are queued than refusals are expected, so a repeated message never
            ' goes unanswered; Distinct below counts each text once.
            Ui.Expect(Ui.Press(DialogResult.OK))
        Next
        Dim enabled = Ui.Run(Function()
                                 With Ui.Forms.frmQualsiasi
                                     ' 4 is below the minimum of 5, 301 above the maximum of 300,
                                     ' and 1600 above the 1500 cm limit of the X box side.
                                     Flow.Type(.txtNsezioni, "4")
                                     Flow.Type(.txtNsezioni, "301")
                                     Flow.Type(.txtBoxDX, "1600")
                                     Return .cmdOK.Enabled
                                 End With
                             End Function)
        Assert.Equal({"Attenzione, il numero minimo di sezioni di calcolo è pari a 5.",
                      "Attenzione, il numero massimo di sezioni di calcolo è pari a 300.",
                      "Attenzione, la dimensione del box d'inquadramento lungo l'asse X non può essere maggiore di 1500 cm (15m)"}, Ui.Messages.Distinct())
        ' No refused count is stored: n keeps the 0 of the new project.
        Assert.Equal(0S, PEFS2018.n)
        Assert.False(enabled)

        ' The circular form's field takes a box height up to 100000 cm; its check then refuses more than 1500.
        Flow.NewProject()
        Flow.MainData(1, 1)
        For Each answer In Enumerable.Range(1, 6)
            Ui.Expect(Ui.Press(DialogResult.OK))
        Next
        enabled = Ui.Run(Function()
                             With Ui.Forms.frmCircolare
                                 ' The circular form's fields are filled in order with valid
                                 ' values except the box height, 1600, above the 1500 cm limit.
                                 For Each pair In {(.txtLunghezza, "600"), (.txtDislivello, "300"), (.txtNsezioni, "7"), (.txtTestaPendio, "200"), (.txtBasePendio, "200"), (.txtBoxDX, "1000"), (.txtBoxDZ, "1600")}
                                     Flow.Type(pair.Item1, pair.Item2)
                                 Next
                                 Return .cmdOK.Enabled
                             End With
                         End Function)
        Assert.Equal({"Attenzione, la dimensione del box d'inquadramento lungo l'asse Z non può essere maggiore di 1500 cm (15m)"}, Ui.Messages.Distinct())
        Assert.False(enabled)
    End Sub

    ''' <summary>A refused value leaves OK disabled, and OK re-checks the fields before the layers open.</summary>
    <Fact>
    Public Sub ARefusedValueKeepsTheLayersClosed()
        Flow.NewProject()
        Flow.MainData(2, 1)
        For Each answer In Enumerable.Range(1, 6)
            Ui.Expect(Ui.Press(DialogResult.OK))
        Next
        Dim enabled = Ui.Run(Function()
                                 With Ui.Forms.frmQualsiasi
                                     ' With all three fields valid the first recorded state is
                                     ' True; a count of 400 then disables OK.
                                     Flow.Type(.txtNsezioni, "10")
                                     Flow.Type(.txtBoxDX, "1000")
                                     Flow.Type(.txtBoxDZ, "1000")
                                     Dim states As New List(Of Boolean) From {.cmdOK.Enabled}
                                     Flow.Type(.txtNsezioni, "400")
                                     states.Add(.cmdOK.Enabled)
                                     .cmdOK.PerformClick()
                                     ' Going through 99999 and back to 10 makes the count valid
                                     ' again, yet the refused box height keeps OK disabled, the
                                     ' third state.
                                     Flow.Type(.txtNsezioni, "99999")
                                     Flow.Type(.txtNsezioni, "10")
                                     Flow.Type(.txtBoxDZ, "1600")
                                     states.Add(.cmdOK.Enabled)
                                     ' A height typed but not yet validated is checked by OK itself.
                                     Flow.Type(.txtBoxDZ, "1000")
                                     ' The valid height of 1000 is validated first and then
                                     ' replaced with 1600 without leaving the field, so only OK's
                                     ' own check can refuse it.
                                     .txtBoxDZ.Text = "1600"
                                     .cmdOK.PerformClick()
                                     Return states
                                 End With
                             End Function)
        Assert.Equal({True, False, False}, enabled)
        ' n holds the last validated count, 10; the refused height keeps frmStratigrafia from
        ' opening.
        Assert.Equal(10S, PEFS2018.n)
        Assert.False(Ui.Run(Function() Ui.Forms.frmStratigrafia.Visible))

        Flow.NewProject()
        Flow.MainData(1, 1)
        For Each answer In Enumerable.Range(1, 6)
            Ui.Expect(Ui.Press(DialogResult.OK))
        Next
        enabled = Ui.Run(Function()
                             With Ui.Forms.frmCircolare
                                 ' The circular form goes through the same steps; its last
                                 ' validated count is 7.
                                 For Each pair In {(.txtLunghezza, "600"), (.txtDislivello, "300"), (.txtNsezioni, "7"), (.txtTestaPendio, "200"), (.txtBasePendio, "200"), (.txtBoxDX, "1000"), (.txtBoxDZ, "1000")}
                                     Flow.Type(pair.Item1, pair.Item2)
                                 Next
                                 Dim states As New List(Of Boolean) From {.cmdOK.Enabled}
                                 Flow.Type(.txtNsezioni, "400")
                                 states.Add(.cmdOK.Enabled)
                                 .cmdOK.PerformClick()
                                 Flow.Type(.txtNsezioni, "99999")
                                 Flow.Type(.txtNsezioni, "7")
                                 Flow.Type(.txtBoxDZ, "1600")
                                 states.Add(.cmdOK.Enabled)
                                 Flow.Type(.txtBoxDZ, "1000")
                                 .txtBoxDZ.Text = "1600"
                                 .cmdOK.PerformClick()
                                 Return states
                             End With
                         End Function)
        Assert.Equal({True, False, False}, enabled)
        Assert.Equal(7S, PEFS2018.n)
        Assert.False(Ui.Run(Function() Ui.Forms.frmStratigrafia.Visible))
    End Sub
End Class
