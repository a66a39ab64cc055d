''' <summary>
''' Help form whose close button first asks whether to open the Spettri-NTC.xls workbook. No closes
''' the form. Yes hands the workbook to the Windows shell, to open with its associated program, and
''' reports a message if that fails. The form stays open after a Yes.
''' </summary>
Friend Class frmHelpElenco0
	Inherits System.Windows.Forms.Form

  Dim nomefile As String

  Private Sub frmHelpElenco0_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

  End Sub


  Private Sub cmdChiudi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdChiudi.Click
    Dim Risposta As Short '=6 premuto Yes =7 premuto NO
    Risposta = MsgBox("Vuoi Aprire SPETTRI-NTC.xls ? (Se la pagina.xls non è visibile, ridurre ad icona PEFS)", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "PEFS")
    If Risposta = MsgBoxResult.No Then
      Me.Close()
      Exit Sub
    End If
    ApriZonizzazioneSismica()

  End Sub

  Private Sub ApriZonizzazioneSismica()
    nomefile = "Spettri-NTC.xls"
    Dim Retval As Integer
    Dim Hwnd As Integer
    Hwnd = GetDesktopWindow()
    ' The path and the working directory both come from the executable's folder, so the workbook
    ' must sit beside the program.
    Retval = Shellexecute(Hwnd, "Open", My.Application.Info.DirectoryPath & "\" & nomefile, "", My.Application.Info.DirectoryPath & "\", SW_SHOWNORMAL)
    ' ShellExecute returns a value above 32 on success. A value of 32 or below is an error code,
    ' which is mapped to a message.
    If Retval <= 32 Then
      Dim msg As String
      Select Case Retval
        Case 2 : msg = "File non trovato"
        Case 3 : msg = "Percorso non trovato"
        Case 5 : msg = "Accesso negato"
        Case 8 : msg = "Out of memory"
        Case 32 : msg = "DLL non trovata"
        Case 26 : msg = "A sharing violation occurred"
        Case 27 : msg = "Incompleta o invalida associazione file"
        Case 28 : msg = "DDE time out"
        Case 29 : msg = "DDE transaction failed"
        Case 30 : msg = "DDE busy"
        Case SE_ERR_NOASSOC : msg = "No association for file extension"
        Case 11 : msg = "Invalid EXE file or error in EXE image"
        Case Else : msg = "Errore sconosciuto"
      End Select
      ' A missing file association is taken to mean Excel is absent, and it gets its own warning
      ' instead of the numbered error.
      If Retval = SE_ERR_NOASSOC Then
        MsgBox("ATTENZIONE: in questo sistema non è installato Excel, Apertura annullata ")
      Else
        MsgBox("ERRORE: n. " & CStr(Retval) & " - " & msg, MsgBoxStyle.Critical, "ApriXLS")
      End If
    End If
    Exit Sub
  End Sub

  Private Sub RichTextBox1_TextChanged(ByVal sender As System.Object, _
                                       ByVal e As System.EventArgs)

  End Sub
End Class
