''' <summary>The program as its users start it: a process of its own, driven with xdotool.</summary>
Public Class StartTests

    Private Shared Function Xdotool(ByVal args As String) As String
        Using p = Process.Start(New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
            Dim output = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output.Trim()
        End Using
    End Function

    ''' <summary>Waits for a window whose name matches and gives its id, or "" after 30 s.</summary>
    Private Shared Function WaitForWindow(ByVal name As String) As String
        For wait = 1 To 300
            Dim found = Xdotool("search --name """ & name & """")
            If found <> "" Then Return found.Split(CChar(vbLf))(0)
            Threading.Thread.Sleep(100)
        Next
        Return ""
    End Function

    <Fact>
    Public Sub StartShowsTheSplashThenTheMainWindowAndEsciEnds()
        Using program = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(Flow.Folder, "PEFS2018.exe") & """") With {.UseShellExecute = False, .WorkingDirectory = Flow.Folder})
            ' The splash's version label, then the MDI window's title.
            Assert.NotEqual("", WaitForWindow("^Versione "))
            Dim main = WaitForWindow("PENDII E FRONTI DI SCAVO IN ZONA SISMICA")
            Assert.NotEqual("", main)
            Threading.Thread.Sleep(3000)

            ' File, then Esci, the last item of its menu.
            Xdotool("mousemove --window " & main & " 30 14 click 1")
            Threading.Thread.Sleep(1000)
            Xdotool("mousemove --window " & main & " 63 191 click 1")
            Assert.True(program.WaitForExit(20000))
            Assert.Equal(0, program.ExitCode)
        End Using
    End Sub
End Class
