''' <summary>
''' Dialog form whose only handled event, its OK click, closes it.
''' </summary>
Friend Class Info
	Inherits System.Windows.Forms.Form

	Private Sub OK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OK.Click
		Me.Close()
	End Sub
End Class
