''' <summary>
''' Shows a window whose only code closes it when its Close button is clicked.
''' </summary>
Friend Class frmHelpCarico

	Private Sub cmdChiudi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdChiudi.Click
		Me.Close()
	End Sub

End Class
