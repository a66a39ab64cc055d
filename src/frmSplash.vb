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

	''' <summary>
	''' Mono's application framework shows the main window at the same time; the splash comes back
	''' above it.
	''' </summary>
	Private Sub tmrPrimoPiano_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrPrimoPiano.Tick
		Me.BringToFront()
	End Sub
End Class
