''' <summary>Progetto > Dati principali and the windows its buttons open.</summary>
Public Class DatiPrincipaliTests

    ''' <summary>
    ''' Runs once per surface choice: Flow.MainData checks optCircolare when superficie is 1 and
    ''' optQualsiasi when it is 2, so each case expects the matching surface window to be visible
    ''' after OK.
    ''' </summary>
    <Theory>
    <InlineData(1, "frmCircolare")>
    <InlineData(2, "frmQualsiasi")>
    Public Sub OkStoresTheDataComputesTheSeismicActionAndOpensTheSurfaceForm(ByVal superficie As Integer, ByVal form As String)
        Flow.NewProject()
        ' Passing 3 selects cboMetodo index 2, so metodo must read back as 3; the other asserts
        ' check that MainData's texts ("B", "0,25", "1,1") were parsed into the shared values.
        Flow.MainData(superficie, 3)
        Assert.Equal("B", PEFS2018.categoria_suolo)
        Assert.Equal(0.25F, PEFS2018.ag)
        Assert.Equal(1.1F, PEFS2018.Gammr)
        Assert.Equal(3S, PEFS2018.metodo)
        Assert.Equal(CShort(superficie), PEFS2018.superficie)
        ' Am = Ss * St * ag = 0,3; Kh = Ac = round(Am * ßs, 4) = 0,114; Kv = Kh / 2.
        Assert.Equal(0.114F, PEFS2018.Kh, 4)
        ' Kv is half of Kh, 0.114 / 2 = 0.057, compared to four decimal places like Kh.
        Assert.Equal(0.057F, PEFS2018.Kv, 4)
        Assert.True(Ui.Run(Function() Application.OpenForms.Cast(Of Form)().Any(Function(f) f.Name = form AndAlso f.Visible)))
    End Sub

    <Fact>
    Public Sub AnEmptyFieldKeepsOkFromGoingOn()
        Flow.NewProject()
        ' With txtAg emptied, OK has no number for ag; the result is the error text the form's
        ' ErrorProvider attaches to that field.
        Dim errorText = Ui.Run(Function()
                                   With Ui.Forms.frmDatiPrincipali
                                       .Show()
                                       .txtAg.Text = ""
                                       .cmdOK.PerformClick()
                                       Return .ErrorProvider.GetError(.txtAg)
                                   End With
                               End Function)
        Assert.Equal("inserire un valore numerico corretto nel campo", errorText)
        ' Neither surface window may be visible, showing that OK stopped before opening the next
        ' step.
        Assert.False(Ui.Run(Function() Application.OpenForms.Cast(Of Form)().Any(Function(f) (f.Name = "frmQualsiasi" OrElse f.Name = "frmCircolare") AndAlso f.Visible)))
    End Sub

    ''' <summary>
    ''' Skips the grid's blank new-row placeholder and takes the text of column 1, the column that
    ''' holds the municipality names the assertions below compare.
    ''' </summary>
    Private Shared Function Rows(ByVal view As PEFS2018.frmCercaComune) As String()
        Return view.ComuniDataGridView.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(1).Value)).ToArray()
    End Function

    <Fact>
    Public Sub CercaComuneListsAndSearchesTheMunicipalities()
        Flow.NewProject()
        Dim all, found, none As String()
        Dim zone As Object = Nothing
        ' The handler is set up before the click that opens frmCercaComune, and it drives the
        ' whole window: full list, two searches, then Chiudi.
        Ui.Expect(Sub(f)
                      Dim view = DirectCast(f, PEFS2018.frmCercaComune)
                      all = Rows(view)
                      zone = view.ComuniDataGridView.Rows(0).Cells(4).Value
                      ' "na" matches Bologna, Messina and Napoli, the last with a capital N, so
                      ' the search ignores case.
                      view.ToolStripTextBox1.Text = "na"
                      view.ToolStripButton1.PerformClick()
                      found = Rows(view)
                      ' A text matching nothing must leave the grid empty rather than show the
                      ' full list again.
                      view.ToolStripTextBox1.Text = "xyz"
                      view.ToolStripButton1.PerformClick()
                      none = Rows(view)
                      view.cmdChiudi.PerformClick()
                  End Sub)
        Ui.Run(Sub()
                   Ui.Forms.frmDatiPrincipali.Show()
                   Ui.Forms.frmDatiPrincipali.cmdCercaComune.PerformClick()
               End Sub)
        Assert.Equal(8, all.Length)
        Assert.Contains("Reggio di Calabria", all)
        Assert.Equal({"Bologna", "Messina", "Napoli"}, found.OrderBy(Function(s) s).ToArray())
        Assert.Empty(none)
        ' No message box appeared while the window was listed, searched and closed.
        Assert.Empty(Ui.Messages)
    End Sub

    ''' <summary>frmHelpElenco0's Continua, answered with the given button, with or without the spreadsheet.</summary>
    Private Shared Function Continua(ByVal answer As DialogResult, ByVal spreadsheet As Boolean) As Boolean
        ' The spreadsheet is written empty or deleted, so what differs between runs is only
        ' whether the file is there.
        Dim xls = Path.Combine(Flow.Folder, "Spettri-NTC.xls")
        If spreadsheet Then File.WriteAllText(xls, "") Else File.Delete(xls)
        Dim stillOpen As Boolean
        Ui.Clear()
        ' Three handlers are queued in order: the help window (Chiudi pressed, its visibility
        ' recorded, then closed), the question answered with the given button, and an OK for any
        ' message that follows.
        Ui.Expect(Sub(f)
                      DirectCast(f, PEFS2018.frmHelpElenco0).cmdChiudi.PerformClick()
                      stillOpen = f.Visible
                      f.Close()
                  End Sub)
        Ui.Expect(Ui.Press(answer))
        Ui.Expect(Ui.Press(DialogResult.OK))
        Ui.Run(Sub()
                   Ui.Forms.frmDatiPrincipali.Show()
                   Ui.Forms.frmDatiPrincipali.cmdHelpAg.PerformClick()
               End Sub)
        File.Delete(xls)
        Return stillOpen
    End Function

    <Fact>
    Public Sub HelpElenco0OpensTheSpreadsheetOnlyWhenItIsThere()
        Flow.NewProject()
        ' Yes without the spreadsheet gives two messages, the second of them the file-not-found
        ' error.
        Continua(DialogResult.Yes, False)
        Assert.Equal(2, Ui.Messages.Count)
        Assert.Equal("ERRORE: n. 2 - File non trovato", Ui.Messages(1))

        ' Yes with the spreadsheet present gives only the question, with no error after it.
        Continua(DialogResult.Yes, True)
        Assert.Equal(1, Ui.Messages.Count)

        ' Answering No hides the help window and still shows just the one message.
        Assert.False(Continua(DialogResult.No, True))
        Assert.Equal(1, Ui.Messages.Count)
    End Sub
End Class
