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
            Dim immagine As New Bitmap(printForm.Width, printForm.Height)
            printForm.DrawToBitmap(immagine, New Rectangle(Point.Empty, immagine.Size))
            If PrintAction = System.Drawing.Printing.PrintAction.PrintToPreview Then
                Using anteprima As New System.Windows.Forms.Form
                    anteprima.Text = printForm.Text
                    anteprima.ClientSize = immagine.Size
                    anteprima.Controls.Add(New PictureBox With {.Image = immagine, .Dock = DockStyle.Fill})
                    anteprima.ShowDialog(printForm)
                End Using
            End If
        End Sub
    End Class

End Namespace
