' Shows text pages from files in the program's own folder in one RichTextBox, with a button array
' to switch between them. When the form is shown it loads the general page, and each cmdSezione
' button loads one section file and sets the caption to that section's title. A failed load jumps
' to errore, which shows the error number and description in a message box.
Option Strict Off
Option Explicit On
Friend Class frmVisualizza
	Inherits System.Windows.Forms.Form
	
	Private Sub cmdChiudi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdChiudi.Click
		Close()
	End Sub
	
	
	''' <summary>
	''' Shown fires each time the form opens, so it opens on the general page and caption; coming
	''' back to the form keeps the section on screen. A failed load shows its message.
	''' </summary>
	Private Sub frmVisualizza_Shown(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Shown
		On Error GoTo errore
		' The caption is set only after LoadFile returns, so if the file is missing the old
		' caption stays and control jumps to errore.
		RichTextBox.LoadFile(My.Application.Info.DirectoryPath & "\primapagina.rtf", RichTextBoxStreamType.PlainText)
		Me.Text = "   Dati generali e indice delle varie sezioni."
		Exit Sub
errore:
		MsgBox("Errore N." & Str(Err.Number) & " Descrizione: " & Err.Description & ".", MsgBoxStyle.Critical, "PEFS")
	End Sub

	Private Sub cmdSezione_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSezione.Click
		' GetIndex gives the clicked button's position in the cmdSezione array. For example, index
		' 2 loads sezione03.rtf.
		Dim Index As Short = cmdSezione.GetIndex(eventSender)

On Error GoTo errore:

		' Indices 0 to 4 map to sezione01 through sezione05. Any other index matches no Case, so
		' the text and caption stay as they are.
		Select Case Index
			
			Case 0
				RichTextBox.LoadFile(My.Application.Info.DirectoryPath & "\sezione01.rtf", RichTextBoxStreamType.PlainText)
				Me.Text = "   Norme, unità di misura e dati particolari di calcolo."
				
			Case 1
				RichTextBox.LoadFile(My.Application.Info.DirectoryPath & "\sezione02.rtf", RichTextBoxStreamType.PlainText)
				Me.Text = "   Metodo ed ipotesi di calcolo."
				
			Case 2
				RichTextBox.LoadFile(My.Application.Info.DirectoryPath & "\sezione03.rtf", RichTextBoxStreamType.PlainText)
				Me.Text = "   Superficie di scorrimento critica (1)."
				
			Case 3
				RichTextBox.LoadFile(My.Application.Info.DirectoryPath & "\sezione04.rtf", RichTextBoxStreamType.PlainText)
				Me.Text = "   Superficie di scorrimento critica (2)."
				
			Case 4
				RichTextBox.LoadFile(My.Application.Info.DirectoryPath & "\sezione05.rtf", RichTextBoxStreamType.PlainText)
				Me.Text = "   Risultati dell'analisi."
				
		End Select
		
		Exit Sub
' Each section is loaded and titled the same way as in Shown. A failure leaves the page that was
' already showing.
errore: 
		MsgBox("Errore N." & Str(Err.Number) & " Descrizione: " & Err.Description & ".", MsgBoxStyle.Critical, "PEFS")
	End Sub
End Class
