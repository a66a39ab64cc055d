' Loads the Comuni table into the form's dataset, lets the user filter it with the toolstrip text,
' and lets them reload the full list or close the form.
Option Strict Off
Option Explicit On
Friend Class frmCercaComune
	Inherits System.Windows.Forms.Form

	Private Sub frmCercaComune_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Me.ComuniTableAdapter.Fill(Me.ComuniDataSet.Comuni)

	End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Try
            ' Wraps the typed text in % on both sides before the query, so "ro" becomes "%ro%";
            ' any exception is shown in a message box.
            ComuniTableAdapter.TrovaComune(Me.ComuniDataSet.Comuni, "%" & ToolStripTextBox1.Text & "%")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ToolStripButton2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ' Refills the table with all rows, discarding the search filter.
        Me.ComuniTableAdapter.Fill(Me.ComuniDataSet.Comuni)
    End Sub

    Private Sub cmdChiudi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdChiudi.Click

        Me.Close()

    End Sub
End Class
