Namespace My
    Partial Friend Class MyApplication
        ' Module1 writes to the default instance of tilescalculator, so the window that runs is it.
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Tilescalculator.tilescalculator
        End Sub
    End Class
End Namespace
