''' <summary>
''' A Windows form that closes itself when its close button is clicked.
''' </summary>
Friend Class frmHelpFattSis
	Inherits System.Windows.Forms.Form
	
	Private Sub cmdChiudi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdChiudi.Click
		
		Me.Close()
	End Sub
	
    
End Class
