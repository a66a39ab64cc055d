''' <summary>frmRisultatiCircolare: radius search, a typed radius, and the pages frmVisualizza and the report show.</summary>
Public Class RisultatiCircolareTests

    ''' <summary>
    ''' Builds a fresh project with one layer on a circular surface. The tests that use it read
    ''' frmRisultatiCircolare's results without pressing anything first.
    ''' </summary>
    Private Shared Sub CircularSlope()
        Flow.NewProject()
        Flow.MainData(1, 2)
        Flow.CircularSurface("600", "300", "11", "200", "200", "1000", "1000")
        Flow.Layers({"0,0018", "30", "0,1"})
    End Sub

    ''' <summary>
    ''' The radius text and the factor label are read in one UI-thread call, so both come from the
    ''' same state. Callers index the radius as 0 and the factor as 1.
    ''' </summary>
    Private Shared Function Shown() As String()
        Return Ui.Run(Function() {Ui.Forms.frmRisultatiCircolare.txtRaggio.Text, Ui.Forms.frmRisultatiCircolare.lblCoefficienteStabilità.Text})
    End Function

    <Fact>
    Public Sub EveryCalculationWritesItsPages()
        CircularSlope()
        ' The radius search ran when the form opened.
        Dim found = Shown()
        ' Matching by substring ties the page files to the form's own text: the shown radius must
        ' appear as "r = <radius>cm" in sezione03, and the shown factor in sezione05.
        Assert.Contains("r = " & found(0) & "cm", Flow.Page("sezione03"))
        Assert.Contains("TauR/TauE = " & found(1), Flow.Page("sezione05"))

        Ui.Run(Sub()
                   With Ui.Forms.frmRisultatiCircolare
                       ' The typed radius is the found one plus 100 cm; for example, "450" becomes
                       ' "550". CInt needs the shown radius to be whole-number text.
                       .txtRaggio.Text = CStr(CInt(found(0)) + 100)
                       .cmdCalcolaCoefficiente.PerformClick()
                   End With
               End Sub)
        ' Reading the form again after CALCOLA shows that both pages were rewritten for the typed
        ' radius and not left as the search wrote them.
        Dim typed = Shown()
        Assert.Contains("r = " & typed(0) & "cm", Flow.Page("sezione03"))
        Assert.Contains("TauR/TauE = " & typed(1), Flow.Page("sezione05"))
        ' Neither the search nor the typed calculation opened a message box.
        Assert.Empty(Ui.Messages)
    End Sub

    ''' <summary>L 800, H 400, three layers (tops at 0, 520 and 560 cm, the last ending at 600 cm) that hold every circle tried.</summary>
    Private Shared Sub LayeredSlope()
        Flow.NewProject()
        Flow.MainData(1, 2)
        Flow.CircularSurface("800", "400", "12", "100", "100", "1200", "800")
        Flow.Layers({"0,0019", "30", "0,1"}, {"0,002", "35", "0,05"}, {"0,0021", "25", "0,2"})
    End Sub

    ''' <summary>Types the radius, presses CALCOLA and reads the factor shown.</summary>
    Private Shared Function CalculateAt(ByVal radius As String) As String
        ' Typing, the click and the read all run in one UI call, so the label that comes back is
        ' the one this CALCOLA left.
        Return Ui.Run(Function()
                          With Ui.Forms.frmRisultatiCircolare
                              .txtRaggio.Text = radius
                              .cmdCalcolaCoefficiente.PerformClick()
                              Return .lblCoefficienteStabilità.Text
                          End With
                      End Function)
    End Function

    <Fact>
    Public Sub SearchShowsTheFactorOfTheRadiusItShows()
        LayeredSlope()
        Dim found = Shown()
        Assert.Contains("TauR/TauE = " & found(1), Flow.Page("sezione05"))
        ' Pressing CALCOLA at the radius the search shows must give the same factor text the
        ' search shows.
        Assert.Equal(found(1), CalculateAt(found(0)))
        Assert.Empty(Ui.Messages)
    End Sub

    <Fact>
    Public Sub CalculationTakesTheSlicesOfTheTypedCircle()
        LayeredSlope()
        ' The same 590 cm circle is calculated before and after avanti. Equal factors show that
        ' avanti does not change the slices the next CALCOLA uses.
        Dim before = CalculateAt("590")
        Ui.Run(Sub() Ui.Forms.frmRisultatiCircolare.avanti.PerformClick())
        Assert.Equal(before, CalculateAt("590"))
        Assert.Empty(Ui.Messages)
    End Sub

    <Fact>
    Public Sub RadiusBelowTheMinimumIsRefusedAndWritesNoPage()
        CircularSlope()
        ' The page is deleted first, so the File.Exists checks below prove that a refused radius
        ' writes no sezione03.
        File.Delete(Path.Combine(Flow.Folder, "sezione03.rtf"))
        ' The answer is queued before the click because the message box opens during it, and Ui's
        ' timer hands each modal window the next queued answer.
        Ui.Expect(Ui.Press(DialogResult.OK))
        Ui.Run(Sub()
                   With Ui.Forms.frmRisultatiCircolare
                       .txtRaggio.Text = "10"
                       .cmdCalcolaCoefficiente.PerformClick()
                   End With
               End Sub)
        Assert.StartsWith("Attenzione, il raggio scelto è minore del raggio minimo rm=", Assert.Single(Ui.Messages))
        Assert.False(File.Exists(Path.Combine(Flow.Folder, "sezione03.rtf")))

        ' Pasted text that is not a number is refused by CALCOLA's message.
        Ui.Clear()
        Ui.Expect(Ui.Press(DialogResult.OK))
        Ui.Run(Sub()
                   With Ui.Forms.frmRisultatiCircolare
                       .txtRaggio.Text = "abc"
                       .cmdCalcolaCoefficiente.PerformClick()
                   End With
               End Sub)
        ' Text that is not a number gives an "Errore N." message instead of the minimum-radius
        ' warning, and it still leaves no page.
        Assert.StartsWith("Errore N.", Assert.Single(Ui.Messages))
        Assert.False(File.Exists(Path.Combine(Flow.Folder, "sezione03.rtf")))
    End Sub

    <Fact>
    Public Sub ComingBackToTheFormKeepsItsResults()
        CircularSlope()
        Dim found = Shown()
        ' Only the factor comes back from CalculateAt; the radius typed is the found one plus 100.
        Dim typed = CalculateAt(CStr(CInt(found(0)) + 100))
        Ui.Run(Sub()
                   With Ui.Forms.frmRisultatiCircolare
                       .avanti.PerformClick()
                       ' Activating another form and then this one again, as a user switching
                       ' windows does, must leave the section at 2 after the single avanti.
                       Ui.Forms.frmStratigrafia.Activate()
                       .Activate()
                       Assert.Equal("2", .lblSezione.Text)
                   End With
               End Sub)
        ' After reactivation, both the typed radius and its factor are still shown, not the
        ' search's.
        Assert.Equal({CStr(CInt(found(0)) + 100), typed}, Shown())
    End Sub

    <Fact>
    Public Sub VisualizzaShowsEachPage()
        CircularSlope()
        Dim shown As New List(Of String)
        ' The viewer opens modally, so its checks run inside the queued answer. The answer presses
        ' the five section buttons in order, records each page's rich text, then closes the
        ' viewer.
        Ui.Expect(Sub(f)
                      Dim view = DirectCast(f, PEFS2018.frmVisualizza)
                      For Each button In {view._cmdSezione_0, view._cmdSezione_1, view._cmdSezione_2, view._cmdSezione_3, view._cmdSezione_4}
                          button.PerformClick()
                          shown.Add(view.RichTextBox.Text)
                      Next
                      view.cmdChiudi.PerformClick()
                  End Sub)
        Ui.Run(Sub() Ui.Forms.frmRisultatiCircolare.cmdVisualizzaRisultati.PerformClick())
        ' Both sides are normalised the same way: the byte-order mark is dropped, CRLF becomes LF,
        ' and trailing whitespace is trimmed. Button i must then show sezione0(i+1).
        Dim pages = {"sezione01", "sezione02", "sezione03", "sezione04", "sezione05"}.Select(Function(p) Flow.Page(p).TrimStart(ChrW(&HFEFF)).Replace(vbCrLf, vbLf).TrimEnd()).ToList()
        Assert.Equal(pages, shown.Select(Function(s) s.Replace(vbCrLf, vbLf).TrimEnd()).ToList())
    End Sub

    <Fact>
    Public Sub VisualizzaOpensOnTheGeneralPageEachTime()
        CircularSlope()
        Dim general = Flow.Page("primapagina").TrimStart(ChrW(&HFEFF)).Replace(vbCrLf, vbLf).TrimEnd()
        ' The viewer is opened twice. The first opening leaves section 4 shown, so an equal second
        ' reading proves that each opening starts again at the general page.
        For Each opening In {1, 2}
            Dim shown As String = Nothing
            Ui.Expect(Sub(f)
                          Dim view = DirectCast(f, PEFS2018.frmVisualizza)
                          ' The title and text are recorded as the viewer opens, before any
                          ' section button is pressed.
                          shown = view.Text.Trim() & vbLf & view.RichTextBox.Text.Replace(vbCrLf, vbLf).TrimEnd()
                          view._cmdSezione_4.PerformClick()
                          view.cmdChiudi.PerformClick()
                      End Sub)
            Ui.Run(Sub() Ui.Forms.frmRisultatiCircolare.cmdVisualizzaRisultati.PerformClick())
            Assert.Equal("Dati generali e indice delle varie sezioni." & vbLf & general, shown)
        Next

        ' With the general page gone, the viewer shows the error and closes.
        File.Delete(Path.Combine(Flow.Folder, "primapagina.rtf"))
        ' The two answers go to modal windows in the order they open, Cancel then OK. Only one of
        ' those windows adds to Messages, the error.
        Ui.Expect(Ui.Press(DialogResult.Cancel))
        Ui.Expect(Ui.Press(DialogResult.OK))
        Ui.Run(Sub() Ui.Forms.frmRisultatiCircolare.cmdVisualizzaRisultati.PerformClick())
        Assert.StartsWith("Errore N.", Assert.Single(Ui.Messages))
    End Sub

    <Fact>
    Public Sub ReportSaveWritesAllPages()
        CircularSlope()
        ' The report is deleted first, so ReadAllText can only read what this save wrote.
        Dim report = Path.Combine(Flow.Folder, "pefs-report.txt")
        File.Delete(report)
        Ui.Expect(Ui.ChooseFile(report))
        Ui.Run(Sub() Ui.Forms.frmRisultatiCircolare.cmdSalva.PerformClick())
        Dim text = File.ReadAllText(report)
        For Each name In {"primapagina", "sezione01", "sezione02", "sezione03", "sezione04", "sezione05"}
            ' Each of the six pages, with the byte-order mark and outer whitespace trimmed, must
            ' appear somewhere in the saved report.
            Assert.Contains(Flow.Page(name).TrimStart(ChrW(&HFEFF)).Trim(), text)
        Next
    End Sub
End Class
