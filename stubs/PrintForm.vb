' Stand-in for PowerPacks' PrintForm and the printer, which no package serves: Print draws the form
' as it looks now into an image and, for PrintToPreview, shows that image in a preview window. No
' printer is driven.

Namespace Microsoft.VisualBasic.PowerPacks.Printing

    Public Class PrintForm
        Inherits Component

        Public Property Form As System.Windows.Forms.Form
        Public Property PrintAction As System.Drawing.Printing.PrintAction
        Public Property PrinterSettings As System.Drawing.Printing.PrinterSettings
        Public Property PrintFileName As String

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub Print(ByVal printForm As System.Windows.Forms.Form, ByVal printFormOption As Integer)
            If PrintAction = System.Drawing.Printing.PrintAction.PrintToPreview Then
                Dim immagine As New Bitmap(printForm.Width, printForm.Height)
                Disegna(printForm, immagine, Point.Empty)
                Using anteprima As New System.Windows.Forms.Form
                    anteprima.Text = printForm.Text
                    anteprima.ClientSize = immagine.Size
                    anteprima.Controls.Add(New PictureBox With {.Image = immagine, .Dock = DockStyle.Fill})
                    anteprima.ShowDialog(printForm)
                End Using
            End If
        End Sub

        ' Mono's DrawToBitmap paints a control without its children, so each child is drawn after it.
        Private Shared Sub Disegna(ByVal controllo As Control, ByVal immagine As Bitmap, ByVal posizione As Point)
            Using parte As New Bitmap(controllo.Width, controllo.Height), disegno = Graphics.FromImage(immagine)
                controllo.DrawToBitmap(parte, New Rectangle(Point.Empty, parte.Size))
                disegno.DrawImage(parte, posizione)
            End Using
            For Each figlio In controllo.Controls.Cast(Of Control).Reverse().Where(Function(c) c.Visible)
                Disegna(figlio, immagine, posizione + New Size(figlio.Location))
            Next
        End Sub
    End Class

End Namespace
