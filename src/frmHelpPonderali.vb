''' <summary>
''' Form whose only shown behaviour is closing itself when cmdChiudi is clicked.
''' </summary>
Friend Class frmHelpPonderali
	
	
	Private Sub cmdChiudi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdChiudi.Click
		Me.Close()
	End Sub
	
End Class
