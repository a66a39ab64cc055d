''' <summary>
''' Help form with no logic beyond its close button, which closes the form; loading it runs no code.
''' </summary>
Friend Class frmHelpCs
	Inherits System.Windows.Forms.Form

  Private Sub cmdChiudi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdChiudi.Click
    Me.Close()
  End Sub

  Private Sub frmHelpCs_Load(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) Handles MyBase.Load

  End Sub
End Class
