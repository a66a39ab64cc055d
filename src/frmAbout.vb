Option Strict Off
Option Explicit On
''' <summary>
''' About box: program name, version and an OK button.
''' </summary>
Friend Class frmAbout
	Inherits System.Windows.Forms.Form

	Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		lblVersione.Text = "Versione " & My.Application.Info.Version.ToString()
	End Sub

	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		Me.Close()
	End Sub
End Class
