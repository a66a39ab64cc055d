''' <summary>ModuloMain's key filters, which every numeric field of the forms uses.</summary>
Public Class FilterTests

    ''' <summary>
    ''' Each character's code goes through the filter; a filter refuses a key by returning 0, so
    ''' those are dropped and the result is the text a field would keep.
    ''' </summary>
    Private Shared Function Keys(ByVal filter As Func(Of Short, Short), ByVal typed As String) As String
        Return String.Concat(typed.Select(Function(ch) ChrW(filter(AscW(ch)))).Where(Function(ch) ch <> ChrW(0)))
    End Function

    <Fact>
    Public Sub EachFilterLetsThroughOnlyItsKeys()
        ' The typed mix holds a digit, a letter, both separators, a minus, backspace (8) and tab
        ' (9); the two control keys pass every filter.
        Dim typed = "7a.,-" & ChrW(8) & ChrW(9)
        ' Decimals: digits and both separators, the dot becoming a comma.
        Assert.Equal("7,," & ChrW(8) & ChrW(9), Keys(Function(k) PEFS2018.FiltroNumeriDecimali(k), typed))
        ' Integer filters refuse both separators; only the signed one also lets the minus through.
        Assert.Equal("7" & ChrW(8) & ChrW(9), Keys(Function(k) PEFS2018.FiltroNumeriInteri(k), typed))
        Assert.Equal("7-" & ChrW(8) & ChrW(9), Keys(Function(k) PEFS2018.FiltroNumeriInteriConSegno(k), typed))
    End Sub

    <Fact>
    Public Sub AFieldDropsTheKeysItsFilterRefuses()
        Flow.NewProject()
        Dim text = Ui.Run(Function()
                              With Ui.Forms.frmDatiPrincipali
                                  .Show()
                                  .txtAg.Text = ""
                                  For Each ch In "0.2x5"
                                      Dim press As New KeyPressEventArgs(ch)
                                      ' OnKeyPress is invoked by reflection so txtAg's own
                                      ' KeyPress handling runs; an unhandled key is appended as
                                      ' typing would, using KeyChar as the handler left it. From
                                      ' "0.2x5" the dot becomes a comma and the x is dropped,
                                      ' giving "0,25".
                                      .txtAg.GetType().GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(.txtAg, {press})
                                      If Not press.Handled Then .txtAg.AppendText(press.KeyChar)
                                  Next
                                  Return .txtAg.Text
                              End With
                          End Function)
        Assert.Equal("0,25", text)
    End Sub
End Class
