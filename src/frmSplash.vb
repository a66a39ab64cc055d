Option Strict Off
Option Explicit On
''' <summary>
''' Splash screen that the application framework shows while frmMDI loads.
''' </summary>
Friend Class frmSplash
	Inherits System.Windows.Forms.Form

	Private Sub frmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		lblVersione.Text = "Versione " & My.Application.Info.Version.ToString()
	End Sub
End Class
