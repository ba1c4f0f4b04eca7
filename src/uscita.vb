Friend Class uscita
	Inherits System.Windows.Forms.Form

	Private Sub uscita_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' testi(21) is the thanks in the current language; nothing else shows it.
		Label1.Text = testi(21)
	End Sub

	Private Sub OK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OK.Click
		' The main window has no control box, so this is the only way out of the program.
		End
	End Sub
End Class
