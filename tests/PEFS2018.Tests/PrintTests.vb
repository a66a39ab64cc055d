''' <summary>File > Stampa after a calculation: the report sections and the slope drawing go to the printer (cups-pdf here).</summary>
Public Class PrintTests
    ''' <summary>
    ''' The folder where the cups-pdf printer writes its PDF files, PDF under the user's home.
    ''' </summary>
    Private Shared ReadOnly Printed As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")

    ''' <summary>Waits for the printer to write its PDF files and gives their text.</summary>
    Private Shared Function PrintedText(ByVal count As Integer) As String
        ' Polls up to 60 times, 500 ms apart (about 30 s), until the folder holds at least count
        ' PDFs. A last 500 ms pause lets the newest file finish, then each file is passed to
        ' pdftotext with its output on stdout, and all the texts are joined.
        Dim files As String() = {}
        For wait = 1 To 60
            files = If(Directory.Exists(Printed), Directory.GetFiles(Printed, "*.pdf"), {})
            If files.Length >= count Then Exit For
            Threading.Thread.Sleep(500)
        Next
        Threading.Thread.Sleep(500)
        Return String.Concat(files.Select(Function(f) Process.Start(New ProcessStartInfo("pdftotext", """" & f & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}).StandardOutput.ReadToEnd()))
    End Function

    <Fact>
    Public Sub TheCoverPageASectionAndTheDrawingPrint()
        Flow.InfiniteSlope(1)
        Flow.Calculate()
        ' The folder is removed first, so only this test's files are counted.
        If Directory.Exists(Printed) Then Directory.Delete(Printed, True)

        Ui.Expect(Sub(f)
                      Dim form = DirectCast(f, PEFS2018.frmStampa)
                      form.primapagina.Checked = True
                      ' The cover page and only section index 4 are printed, plus the drawing from
                      ' cmdStampaPendio: three PDFs in all.
                      For k = 0 To 4
                          form.Check(k).Checked = (k = 4)
                      Next
                      form.cmdStampa.PerformClick()
                      form.cmdStampaPendio.PerformClick()
                      form.cmdChiudi.PerformClick()
                  End Sub)
        ' One OK is queued for a message the print steps show before the drawing's preview opens.
        Ui.Expect(Ui.Press(DialogResult.OK))
        ' The preview of the drawing: its print button, the first of its ToolBar, clicked.
        Ui.Expect(Sub(f)
                      Dim bar = f.Controls.OfType(Of ToolBar)().First()
                      GetType(ToolBar).GetMethod("OnButtonClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(bar, {New ToolBarButtonClickEventArgs(bar.Buttons(0))})
                  End Sub)
        Ui.Run(Sub() Ui.Forms.frmMDI.StampaToolStripMenuItem.PerformClick())
        Assert.Empty(Ui.Messages)

        Dim text = PrintedText(3)
        Assert.Contains("PEFS/VER.3.0/2019/PENDII E FRONTI DI SCAVO", text)
        Assert.Contains("R I S U L T A T I", text)
        ' On the infinite slope with no cohesion, TauR/TauE = tan 30° / tan ß = 0,577 / 0,5 =
        ' 1,155.
        Assert.Contains("TauR/TauE = 1,155", text)
        Assert.Contains("Valori di calcolo", text)
        ' Exactly three files: the cover, the section and the drawing.
        Assert.Equal(3, Directory.GetFiles(Printed, "*.pdf").Length)
    End Sub
End Class
