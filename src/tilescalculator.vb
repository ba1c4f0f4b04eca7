' Works out how many tiles cover a rectangular floor area and how many are needed for its border,
' plus the surface those tiles make, from the area's length and width, the tile's two sides and
' the joint width. Every edit to an input blanks the four result fields to "0", so figures appear
' again only after one of the calcolo buttons reruns the calculation. The shared values sistema
' (metric when 0, imperial otherwise) and lingua choose units and language, and cambiasistema and
' cambialingua apply them to the form. Inputs and results can be copied to the clipboard, saved to
' a .txt file or printed, and the form can be dragged by its client area.
Imports Microsoft.VisualBasic.Compatibility

Friend Class tilescalculator
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Three buttons share this handler. Each count is the ceiling of the raw figure times the
	''' allowance rid, and each area is that whole count times one tile's footprint including the
	''' joint.
	''' </summary>
	Private Sub calcolo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles calcolo.Click
		' Index 0, 1 or 2 selects an allowance of +0%, +5% or +10% below. With any other index rid
		' stays 0 and every count comes out 0.
		Dim Index As Short = calcolo.GetIndex(eventSender)
		Dim p, g As Double
		Dim a, da, dp, d As Double
		Dim rid, ris As Double
		Label1.Text = testi(10)
		' Both area sides must read as non-zero. Otherwise both fields are reset together to the
		' zero text of the current unit system and no result is written.
		If LeggiNumero(lunghezzaarea.Text) = 0 Or LeggiNumero(larghezzaarea.Text) = 0 Then
			Beep()
			MsgBox(testi(20), MsgBoxStyle.Critical, "Tiles Calculator")
			If sistema = 0 Then
				lunghezzaarea.Text = "0,00"
				larghezzaarea.Text = "0,00"
			Else
				lunghezzaarea.Text = "0.0"
				larghezzaarea.Text = "0.0"
			End If
		Else
			Select Case Index
				Case 0
					rid = 1
					Label1.Text = Label1.Text & " (+0%)"
				Case 1
					rid = 1.05
					Label1.Text = Label1.Text & " (+5%)"
				Case 2
					rid = 1.1
					Label1.Text = Label1.Text & " (+10%)"
			End Select
			
			If sistema = 0 Then
				' Metric input: the area sides are in metres and the tile sides in centimetres,
				' both converted to millimetres. The joint is added to each tile side as
				' millimetres, with no scaling.
				d = LeggiNumero(lunghezzaarea.Text) * 1000
				p = LeggiNumero(larghezzaarea.Text) * 1000
				a = d * p
				da = LeggiNumero(lunghezzatiles.Text) * 10 + LeggiNumero(spessorefuga.Text)
				dp = LeggiNumero(larghezzatiles.Text) * 10 + LeggiNumero(spessorefuga.Text)
				g = da * dp
				' Ceiling without a library call: keep an exact whole number, else round down and
				' add 1. Example: a 3 × 2 m area with 30 × 30 cm tiles and a 2 mm joint gives
				' 6,000,000 / (302 × 302) = 65.79; ×1.05 = 69.08, so 70 tiles.
				If Int(a / g * rid) = a / g * rid Then
					surfacetilesnumber.Text = Int(a / g * rid)
				Else
					surfacetilesnumber.Text = Int(a / g * rid) + 1
				End If
				' The count is read back from the text just written, so the surface matches the
				' rounded count. In the example, 70 × 91204 / 10^6 = 6.38 m².
				surfacetilesmq.Text = VB6.Format(CDbl(surfacetilesnumber.Text) * g / 10 ^ 6, "######.##")
				' The perimeter in millimetres. It is divided by one tile side plus the joint to
				' count border tiles along the da side. In the example, 10000 / 302 × 1.05 =
				' 34.77, so 35.
				ris = (d + p) * 2
				If Int(ris / da * rid) = ris / da * rid Then
					bordertilesnumber.Text = Int(ris / da * rid)
				Else
					bordertilesnumber.Text = Int(ris / da * rid) + 1
				End If
				bordertilesnumbermq.Text = VB6.Format(CDbl(bordertilesnumber.Text) * g / 10 ^ 6, "######.##")
				' For a non-square tile a second figure is appended after "/". It counts the
				' border laid along the tile's other side, with the same rid.
				If da <> dp Then '<> rettangolare
					If Int(ris / dp * rid) = ris / dp * rid Then
						bordertilesnumber.Text = bordertilesnumber.Text & "/" & Int(ris / dp * rid)
						bordertilesnumbermq.Text = bordertilesnumbermq.Text & "/" & VB6.Format(Int(ris / dp * rid) * g / 10 ^ 6, "######.##")
					Else
						' Because + binds tighter than &, the rounded-up count is added before it
						' is joined to the text.
						bordertilesnumber.Text = bordertilesnumber.Text & "/" & Int(ris / dp * rid) + 1
						bordertilesnumbermq.Text = bordertilesnumbermq.Text & "/" & VB6.Format((Int(ris / dp * rid) + 1) * g / 10 ^ 6, "######.##")
					End If
				Else 'rettangolare
					
				End If
				
			Else
				
				' Imperial entry is read as feet.inches, not as a decimal: the part before "." is
				' whole feet (×304.8 mm) and the part after is whole inches (×25.4 mm). For
				' example, "10.6" gives 10×304.8 + 6×25.4 = 3200.4 mm. Int drops any fraction of
				' either part, and an empty part counts as 0.
				If InStr(lunghezzaarea.Text, ".") Then
					' The feet part comes from the text before the first "." and the inches part
					' from everything after it, so "12.5" is 12 ft 5 in and not 12.5 ft.
					d = Int(LeggiNumero(Mid(lunghezzaarea.Text, 1, InStr(lunghezzaarea.Text, ".") - 1))) * 304.8
					d = d + Int(LeggiNumero(Mid(lunghezzaarea.Text, InStr(lunghezzaarea.Text, ".") + 1, (Len(lunghezzaarea.Text) - InStr(lunghezzaarea.Text, "."))))) * 25.4
				Else
					d = Int(LeggiNumero(lunghezzaarea.Text)) * 304.8
				End If
				If InStr(larghezzaarea.Text, ".") Then
					p = Int(LeggiNumero(Mid(larghezzaarea.Text, 1, InStr(larghezzaarea.Text, ".") - 1))) * 304.8
					p = p + Int(LeggiNumero(Mid(larghezzaarea.Text, InStr(larghezzaarea.Text, ".") + 1, (Len(larghezzaarea.Text) - InStr(larghezzaarea.Text, "."))))) * 25.4
				Else
					p = Int(LeggiNumero(larghezzaarea.Text)) * 304.8
				End If
				a = d * p
				' Imperial tile sides and the joint are both entered in inches and converted to
				' millimetres, so the joint is scaled here, unlike in the metric branch.
				da = LeggiNumero(lunghezzatiles.Text) * 25.4 + LeggiNumero(spessorefuga.Text) * 25.4
				dp = LeggiNumero(larghezzatiles.Text) * 25.4 + LeggiNumero(spessorefuga.Text) * 25.4
				g = da * dp
				If Int(a / g * rid) = a / g * rid Then
					surfacetilesnumber.Text = Int(a / g * rid)
				Else
					surfacetilesnumber.Text = Int(a / g * rid) + 1
				End If
				' 92903.04 is 304.8 × 304.8, the number of square millimetres in a square foot, so
				' the surface is shown in square feet.
				surfacetilesmq.Text = VB6.Format(CDbl(surfacetilesnumber.Text) * g / 92903.04, "######.##")
				ris = (d + p) * 2
				If Int(ris / da * rid) = ris / da * rid Then
					bordertilesnumber.Text = Int(ris / da * rid)
				Else
					bordertilesnumber.Text = Int(ris / da * rid) + 1
				End If
				bordertilesnumbermq.Text = VB6.Format(CDbl(bordertilesnumber.Text) * g / 92903.04, "######.##")
				If da <> dp Then '<> rettangolare
					
					If Int(ris / dp * rid) = ris / dp * rid Then
						bordertilesnumber.Text = bordertilesnumber.Text & "/" & Int(ris / dp * rid)
						bordertilesnumbermq.Text = bordertilesnumbermq.Text & "/" & VB6.Format(Int(ris / dp * rid) * g / 92903.04, "######.##")
					Else
						bordertilesnumber.Text = bordertilesnumber.Text & "/" & Int(ris / dp * rid) + 1
						bordertilesnumbermq.Text = bordertilesnumbermq.Text & "/" & VB6.Format((Int(ris / dp * rid) + 1) * g / 92903.04, "######.##")
					End If
				Else 'rettangolare
				End If
			End If
		End If
	End Sub

	Private Sub tilescalculator_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		lingua = 0
		cambialingua(lingua)
		sistema = 0
		cambiasistema(sistema)
	End Sub
	
	Private Sub Label24_Click()
		nomefileweb = "www.SYNOREL.it"
		Cursor.Current = Cursors.WaitCursor
		LanciaUrl(nomefileweb, Me)
	End Sub

	''' <summary>
	''' Only digits, "," and "." are accepted. The first other character resets the whole field to
	''' the unit system's zero text and stops the scan.
	''' </summary>
	Private Sub larghezzaarea_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles larghezzaarea.TextChanged
		Dim i As Object
		Dim Flag As Object
		Flag = 0
		If Len(larghezzaarea.Text) <> 0 Then
			For i = 1 To Len(larghezzaarea.Text)
				If Asc(Mid(larghezzaarea.Text, i, 1)) <> 44 And Asc(Mid(larghezzaarea.Text, i, 1)) <> 46 Then
					If Asc(Mid(larghezzaarea.Text, i, 1)) < 48 Or Asc(Mid(larghezzaarea.Text, i, 1)) > 57 Then
						If sistema = 0 Then
							larghezzaarea.Text = "0,00"
						Else
							larghezzaarea.Text = "0.0"
						End If
						Flag = 0
						Exit For
					End If
				End If
			Next 
			If Flag = 0 Then
				' Values outside the range above 0 and up to 1000, read with "," or "." as the
				' decimal separator, also reset the field.
				If LeggiNumero(larghezzaarea.Text) <= 0 Or LeggiNumero(larghezzaarea.Text) > 1000 Then
					If sistema = 0 Then
						larghezzaarea.Text = "0,00"
					Else
						larghezzaarea.Text = "0.0"
					End If
				End If
			End If
		End If
		' Results are cleared on every edit, including edits that were reset, so no figure is left
		' showing for inputs it was not computed from.
		surfacetilesnumber.Text = "0"
		surfacetilesmq.Text = "0"
		bordertilesnumber.Text = "0"
		bordertilesnumbermq.Text = "0"
	End Sub

	''' <summary>
	''' Changing a tile side or the joint leaves the old results invalid, so they are blanked the
	''' same way as after an area edit.
	''' </summary>
	Private Sub larghezzatiles_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles larghezzatiles.SelectedIndexChanged
		surfacetilesnumber.Text = "0"
		surfacetilesmq.Text = "0"
		bordertilesnumber.Text = "0"
		bordertilesnumbermq.Text = "0"
	End Sub

	''' <summary>
	''' Same rules as the width handler: digits, "," and "." only, and a value above 0 and up to
	''' 1000. Any other value resets the field.
	''' </summary>
	Private Sub lunghezzaarea_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lunghezzaarea.TextChanged
		Dim i As Object
		Dim Flag As Object
		Flag = 0
		If Len(lunghezzaarea.Text) <> 0 Then
			For i = 1 To Len(lunghezzaarea.Text)
				If Asc(Mid(lunghezzaarea.Text, i, 1)) <> 44 And Asc(Mid(lunghezzaarea.Text, i, 1)) <> 46 Then
					If Asc(Mid(lunghezzaarea.Text, i, 1)) < 48 Or Asc(Mid(lunghezzaarea.Text, i, 1)) > 57 Then
						If sistema = 0 Then
							lunghezzaarea.Text = "0,00"
						Else
							lunghezzaarea.Text = "0.0"
						End If
						Flag = 0
						Exit For
					End If
				End If
			Next 
			If Flag = 0 Then
				If LeggiNumero(lunghezzaarea.Text) <= 0 Or LeggiNumero(lunghezzaarea.Text) > 1000 Then
					If sistema = 0 Then
						lunghezzaarea.Text = "0,00"
					Else
						lunghezzaarea.Text = "0.0"
					End If
				End If
			End If
		End If
		surfacetilesnumber.Text = "0"
		surfacetilesmq.Text = "0"
		bordertilesnumber.Text = "0"
		bordertilesnumbermq.Text = "0"
	End Sub

	Private Sub lunghezzatiles_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lunghezzatiles.SelectedIndexChanged
		surfacetilesnumber.Text = "0"
		surfacetilesmq.Text = "0"
		bordertilesnumber.Text = "0"
		bordertilesnumbermq.Text = "0"
	End Sub

	Private Sub spessorefuga_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles spessorefuga.SelectedIndexChanged
		surfacetilesnumber.Text = "0"
		surfacetilesmq.Text = "0"
		bordertilesnumber.Text = "0"
		bordertilesnumbermq.Text = "0"
	End Sub


	''' <summary>
	''' Stores the press point in form coordinates. MouseMove uses it as the anchor for dragging.
	''' </summary>
	Private Sub tilescalculator_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
		XPos = e.X
		YPos = e.Y
	End Sub


	''' <summary>
	''' While the left button is held, the form moves by the pointer's offset from the stored press
	''' point, so the grabbed spot stays under the cursor. Pressing at X = 50 and moving to X = 60
	''' moves Left by 10.
	''' </summary>
	Private Sub tilescalculator_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
		If e.Button = MouseButtons.Left Then
			Me.Left = Me.Left - (XPos - e.X) '- Pour déplacer le formulaire dans la direction X
			Me.Top = Me.Top - (YPos - e.Y) '- Pour déplacer le formulaire dans la direction Y
		End If
	End Sub

    ''' <summary>
    ''' The two unit menu items are kept mutually exclusive. sistema is set before cambiasistema so
    ''' that the change is applied with the new value.
    ''' </summary>
    Private Sub menu0100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu0100.Click
        sistema = 0
        cambiasistema(sistema)
        menu0100.Checked = True
        menu0101.Checked = False
    End Sub

    ''' <summary>
    ''' Any non-zero sistema takes the imperial branches in calcolo_Click and the "0.0" reset text
    ''' in the input handlers.
    ''' </summary>
    Private Sub menu0101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu0101.Click
        sistema = 2
        cambiasistema(sistema)
        menu0100.Checked = False
        menu0101.Checked = True
    End Sub

    ''' <summary>
    ''' Builds a text report of labels, inputs and results, puts it on the clipboard, then tries to
    ''' open the clipboard viewer.
    ''' </summary>
    Private Sub menu03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu03.Click

        Dim visualizzatore, A As Object
        Dim Y As Object
        ' Each line ends with a tab and a CR only. The layout is the same as the text written by
        ' menu04_Click, so keep the two in step.
        A = "TILE Calculator" & vbTab & Chr(13)
        A = A + vbTab + Chr(13)

        A += Label2.Text + Space(5) + lunghezzaarea.Text + Label5.Text + vbTab + Chr(13)
        A += Label3.Text + Space(5) + larghezzaarea.Text + Label6.Text + vbTab + Chr(13)
        A += Label10.Text + Space(5) + larghezzatiles.Text + Label11.Text + vbTab + Chr(13)
        A += Label8.Text + Space(5) + lunghezzatiles.Text + Label9.Text + vbTab + Chr(13)
        A += Label4.Text + Space(5) + spessorefuga.Text + Label7.Text + vbTab + Chr(13)
        A += vbTab + Chr(13)
        A = A + Label1.Text + vbTab + Chr(13)
        A = A + vbTab + Chr(13)
        A += Label12.Text + Space(5) + surfacetilesnumber.Text + Label17.Text + vbTab + Chr(13)
        A += Label16.Text + Space(5) + surfacetilesmq.Text + Label18.Text + vbTab + Chr(13)
        A += Label13.Text + Space(5) + bordertilesnumber.Text + Label21.Text + vbTab + Chr(13)
        A += Label20.Text + Space(5) + bordertilesnumbermq.Text + Label22.Text + vbTab + Chr(13)
        My.Computer.Clipboard.Clear()
        My.Computer.Clipboard.SetText(A)
        'Lancia clipbrd.exe viewer
        On Error GoTo errore
        visualizzatore = "clipbrd.exe"
        Y = Shell(visualizzatore, AppWinStyle.NormalFocus)
        ' Keeps the UI responsive with DoEvents for as long as GetModuleFileName, given the Shell
        ' result, returns a positive length.
        Do While GetModuleFileName(Y, visualizzatore, 1000) > 0
            System.Windows.Forms.Application.DoEvents()
        Loop

        '-----------
        Exit Sub
errore:
3000:   Resume 3010
3010:   On Error GoTo 0

    End Sub

    ''' <summary>
    ''' Saves the same report as menu03_Click to a text file the user chooses. A cancelled dialog
    ''' writes nothing.
    ''' </summary>
    Private Sub menu04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu04.Click
        Dim a As Object
        On Error GoTo Err

        CmDialog1Save.Title = "Tile Calculator"
        CmDialog1Save.Filter = "File (*.txt)|*.txt"
        CmDialog1Save.DefaultExt = ""
        CmDialog1Save.FileName = ""
        CmDialog1Save.Title = testi(32)
        If CmDialog1Save.ShowDialog() = Windows.Forms.DialogResult.OK Then
            nomefile = CmDialog1Save.FileName
            ' The file always ends up with a .txt extension: a name without one gets ".txt", and
            ' ChangeExtension then swaps any other extension, so "report.csv" becomes
            ' "report.txt".
            If System.IO.Path.GetExtension(nomefile) = "" Then nomefile += ".txt"
            nomefile = System.IO.Path.ChangeExtension(nomefile, "txt")

            ' From here on, file errors are no longer sent to Err and go to the caller instead.
            On Error GoTo 0
            FileOpen(1, nomefile, OpenMode.Output, , , 230)

            a = "TILE Calculator" & vbTab & Chr(13)
            a = a + vbTab + Chr(13)
            a += Label2.Text + Space(5) + lunghezzaarea.Text + Label5.Text + vbTab + Chr(13)
            a += Label3.Text + Space(5) + larghezzaarea.Text + Label6.Text + vbTab + Chr(13)
            a += Label10.Text + Space(5) + larghezzatiles.Text + Label11.Text + vbTab + Chr(13)
            a += Label8.Text + Space(5) + lunghezzatiles.Text + Label9.Text + vbTab + Chr(13)
            a += Label4.Text + Space(5) + spessorefuga.Text + Label7.Text + vbTab + Chr(13)
            a += vbTab + Chr(13)
            a = a + Label1.Text + vbTab + Chr(13)
            a = a + vbTab + Chr(13)
            a += Label12.Text + Space(5) + surfacetilesnumber.Text + Label17.Text + vbTab + Chr(13)
            a += Label16.Text + Space(5) + surfacetilesmq.Text + Label18.Text + vbTab + Chr(13)
            a += Label13.Text + Space(5) + bordertilesnumber.Text + Label21.Text + vbTab + Chr(13)
            a += Label20.Text + Space(5) + bordertilesnumbermq.Text + Label22.Text + vbTab + Chr(13)

            ' PrintLine adds a line terminator after the report's own tab and CR line endings.
            PrintLine(1, a)
        End If

        '------------------------------
        GoTo 2112
Err:
2400:   Resume 2112
2112:
        '------------------------------
        On Error GoTo 0
        ' Reached after a save, after a cancel and after a dialog error, so file number 1 is
        ' closed on each of these paths.
        FileClose(1)
    End Sub

    Private Sub menu06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu06.Click
        On Error GoTo Err

        ' A print failure shows a message, and Resume Next then continues to Exit Sub.
        PrintForm1.Print(Me, 0)

        Exit Sub
Err:
        MsgBox("Error in print...", MsgBoxStyle.Critical, "Tiles Calculator")
        Resume Next
1100:
    End Sub

    Private Sub menu09_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu09.Click
        ' Shown modally, so the form waits until that dialog closes.
        Info.ShowDialog()
    End Sub


    Private Sub menu011_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu011.Click
        uscita.ShowDialog()
    End Sub

    ''' <summary>
    ''' Each language item sets lingua to its own value from 0 to 5, applies it and checks only
    ''' itself, so exactly one of the six stays checked.
    ''' </summary>
    Private Sub menu080_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu080.Click
        lingua = 0
        cambialingua(lingua)
        menu080.Checked = True
        menu081.Checked = False
        menu082.Checked = False
        menu083.Checked = False
        menu084.Checked = False
        menu085.Checked = False

    End Sub

    Private Sub menu081_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu081.Click
        lingua = 1
        cambialingua(lingua)
        menu080.Checked = False
        menu081.Checked = True
        menu082.Checked = False
        menu083.Checked = False
        menu084.Checked = False
        menu085.Checked = False
    End Sub

    Private Sub menu082_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu082.Click
        lingua = 2
        cambialingua(lingua)
        menu080.Checked = False
        menu081.Checked = False
        menu082.Checked = True
        menu083.Checked = False
        menu084.Checked = False
        menu085.Checked = False
    End Sub

    Private Sub menu083_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu083.Click
        lingua = 3
        cambialingua(lingua)
        menu080.Checked = False
        menu081.Checked = False
        menu082.Checked = False
        menu083.Checked = True
        menu084.Checked = False
        menu085.Checked = False
    End Sub

    Private Sub menu084_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu084.Click
        lingua = 4
        cambialingua(lingua)
        menu080.Checked = False
        menu081.Checked = False
        menu082.Checked = False
        menu083.Checked = False
        menu084.Checked = True
        menu085.Checked = False
    End Sub

    ''' <summary>
    ''' Last of the six language items. It follows the same pattern, with lingua set to 5.
    ''' </summary>
    Private Sub menu085_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu085.Click
        lingua = 5
        cambialingua(lingua)
        menu080.Checked = False
        menu081.Checked = False
        menu082.Checked = False
        menu083.Checked = False
        menu084.Checked = False
        menu085.Checked = True
    End Sub
End Class
