' One test a job of the program, through its own window; the names set the order they run in.
<TestCaseOrderer("TilescalculatorTests.PerNome", "Tilescalculator.Tests")>
Public Class Lavori

    ' The report that menu03 and menu04 give for 3 m x 2 m, 30 x 30 cm tiles and a 2 mm joint at +0%.
    Private Shared ReadOnly Resoconto As String = String.Join(vbTab & vbCr, {"TILE Calculator", "",
        "Lunghezza area:     3m", "Larghezza area:     2m", "Larghezza piastrella:     30cm",
        "Lunghezza piastrella:     30cm", "Spessore stucco:     2mm", "", "Risultati del calcolo: (+0%)", "",
        "Piastrelle nell'area:     66n.", "Piastrelle nell'area:     6.02m2",
        "Piastrelle nel perimetro:     34n.", "Piastrelle nel perimetro:     3.1m2", ""})

    ''' <summary>
    ''' Returns the list's entries in order as strings; an entry that is not a String makes Cast
    ''' throw, and that fails the test.
    ''' </summary>
    Private Shared Function Voci(ByVal lista As ComboBox) As String()
        Return lista.Items.Cast(Of String).ToArray()
    End Function

    ''' <summary>
    ''' Tile sizes that the metric system lists, shared by the start's test and the switch back from
    ''' imperial; "2,5" keeps the comma the lists show.
    ''' </summary>
    Private Shared ReadOnly PiastrelleMetriche As String() = {"2", "2,5", "5", "10", "13", "15", "20", "25", "30", "33", "35", "40", "45", "50", "60", "80", "120", "150"}

    ''' <summary>
    ''' Named first, so PerNome's ordinal order runs it before any test changes the window, and it
    ''' checks the state the start leaves.
    ''' </summary>
    <Fact>
    Public Sub Job01_StartOpensTheWindowInItalianWithTheMetricSystem()
        Ui(Sub()
               Dim f = Finestra()
               Assert.True(f.Visible)
               ' _calcolo_1's tooltip ties index 1 of calcolo to +5%, between index 0's +0% and
               ' index 2's +10% seen in the calculation tests.
               Assert.Equal({"Opzioni", "Esporta in clipboard", "Lunghezza area:", "Risultati del calcolo:", "Calcola +5%"},
                            {f.menu0.Text, f.menu03.Text, f.Label2.Text, f.Label1.Text, f.ToolTip1.GetToolTip(f._calcolo_1)})
               ' The area fields start at "0,00", the same text that rejected or reset input falls
               ' back to in later tests.
               Assert.Equal({"m", "m", "mm", "cm", "cm", "m2", "m2", "0,00", "0,00"},
                            {f.Label5.Text, f.Label6.Text, f.Label7.Text, f.Label9.Text, f.Label11.Text, f.Label18.Text, f.Label22.Text, f.lunghezzaarea.Text, f.larghezzaarea.Text})
               Assert.Equal({"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"}, Voci(f.spessorefuga))
               Assert.Equal(PiastrelleMetriche, Voci(f.lunghezzatiles))
               Assert.Equal(PiastrelleMetriche, Voci(f.larghezzatiles))
               ' Each default is one of the entries of its own list.
               Assert.Equal({"1", "20", "20"}, {f.spessorefuga.Text, f.lunghezzatiles.Text, f.larghezzatiles.Text})
               ' menu080 is Italian and menu0100 the metric system, as the language and switch
               ' tests show.
               Assert.True(f.menu080.Checked And f.menu0100.Checked)
           End Sub)
    End Sub

    <Fact>
    Public Sub Job02_CalculateMetricAtZeroPercent()
        ' Calcola returns the results with commas turned to points, so "6.02" matches whichever
        ' separator the window shows.
        Assert.Equal({"66", "6.02", "34", "3.1"}, Calcola("3", "2", "30", "30", "2", 0))
        ' Label1 names the margin of the button clicked: index 0 gives +0%.
        Assert.Equal("Risultati del calcolo: (+0%)", Ui(Function() Finestra.Label1.Text))
    End Sub

    <Fact>
    Public Sub Job02_CalculateNonSquareTilesAtTenPercentGivesBothBorderFiguresTheirMargin()
        ' With 30 by 20 tiles, both border figures come as two values split by "/", where square
        ' tiles give one.
        Assert.Equal({"109", "6.65", "37/55", "2.26/3.36"}, Calcola("3", "2", "30", "20", "2", 2))
        Assert.Equal("Risultati del calcolo: (+10%)", Ui(Function() Finestra.Label1.Text))
    End Sub

    <Fact>
    Public Sub Job02_CalculateReadsCommaAndPointAsDecimalSeparatorInAnyCulture()
        ' The same inputs must give the same figures whether the culture's separator is "," or
        ' "."; en-US comes last and leaves the culture the start set for later tests.
        For Each cultura In {"it-IT", "en-US"}
            Ui(Sub() Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(cultura))
            ' Leading zeros are missing in ".75" and ".8/.1", so the strings are compared exactly
            ' as the window writes them.
            Assert.Equal({"144", ".75", "154/20", ".8/.1"}, Calcola("1,5", "0,5", "2,5", "20", "1", 0))
        Next
        ' The field keeps "0,5" as typed even under en-US, so input is not rewritten to the
        ' culture.
        Assert.Equal("0,5", Ui(Function() Finestra.larghezzaarea.Text))
    End Sub

    <Fact>
    Public Sub Job03_SwitchUnitSystemChangesUnitsListsAndDefaults()
        Ui(Sub()
               Dim f = Finestra()
               ' A value typed before the switch is dropped: after it the field shows imperial's
               ' "0.0".
               f.lunghezzaarea.Text = "3"
               f.menu0101.PerformClick()
               Assert.Equal({"ft.in", "ft.in", "in", "in", "in", "sqft", "sqft", "0.0", "0.0"},
                            {f.Label5.Text, f.Label6.Text, f.Label7.Text, f.Label9.Text, f.Label11.Text, f.Label18.Text, f.Label22.Text, f.lunghezzaarea.Text, f.larghezzaarea.Text})
               ' Imperial joint entries keep two decimals, "0.20" and "0.40" included.
               Assert.Equal({"0", "0.04", "0.08", "0.12", "0.16", "0.20", "0.24", "0.28", "0.32", "0.36", "0.40"}, Voci(f.spessorefuga))
               Assert.Equal({"0.8", "1", "2", "4", "5", "6", "8", "10", "12", "13", "14", "16", "18", "20", "24", "32", "50", "60"}, Voci(f.larghezzatiles))
               Assert.Equal(Voci(f.larghezzatiles), Voci(f.lunghezzatiles))
               Assert.Equal({"0.04", "8", "8"}, {f.spessorefuga.Text, f.lunghezzatiles.Text, f.larghezzatiles.Text})
               Assert.True(f.menu0101.Checked And Not f.menu0100.Checked)
               ' Switching back must restore the metric labels, lists and defaults, which every
               ' later metric test relies on.
               f.menu0100.PerformClick()
               Assert.Equal({"m", "mm", "cm", "m2", "0,00"}, {f.Label5.Text, f.Label7.Text, f.Label9.Text, f.Label18.Text, f.lunghezzaarea.Text})
               Assert.Equal(PiastrelleMetriche, Voci(f.lunghezzatiles))
               Assert.Equal({"1", "20", "20"}, {f.spessorefuga.Text, f.lunghezzatiles.Text, f.larghezzatiles.Text})
               Assert.True(f.menu0100.Checked And Not f.menu0101.Checked)
           End Sub)
    End Sub

    <Fact>
    Public Sub Job03_CalculateImperialInSquareFeetWithThePointJointUnderItalianCulture()
        Ui(Sub()
               Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("it-IT")
               ' The switch follows the culture change on the window's thread, so imperial is
               ' tested under Italian, whose separator is the comma.
               Finestra.menu0101.PerformClick()
           End Sub)
        Try
            ' Area sizes are typed as ft.in with a point even though the culture's separator is
            ' the comma.
            Assert.Equal({"84", "84.56", "37", "37.25"}, Calcola("10.6", "8", "12", "12", "0.04", 0))
            ' A part left empty on either side of the point counts as 0 feet or 0 inches.
            Assert.Equal({"4", "4.03", "17", "17.11"}, Calcola("8.", ".6", "12", "12", "0.04", 0))
        Finally
            ' Restores en-US and metric in Finally, so a failed assert here does not leave later
            ' tests in imperial.
            Ui(Sub()
                   Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
                   Finestra.menu0100.PerformClick()
               End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub Job04_ZeroSizeShowsTheMessageAndResetsBothFields()
        ' The click opens a modal message; ConDialogo starts it with BeginInvoke so the wait for
        ' the dialog can go on.
        ConDialogo(Sub()
                       Finestra.lunghezzaarea.Text = "3"
                       Finestra.larghezzaarea.Text = "0,00"
                       Finestra._calcolo_0.PerformClick()
                   End Sub,
                   Sub(messaggio)
                       ' Reads every non-public instance field of the dialog and keeps what each
                       ' holds as a String (others become Nothing), so the shown text is found
                       ' without a public property for it.
                       Dim testiMostrati = messaggio.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Select(Function(campo) TryCast(campo.GetValue(messaggio), String))
                       ' testi(20) comes from the program's own table, so the check holds in
                       ' whatever language is current.
                       Assert.Contains(testi(20), testiMostrati)
                   End Sub)
        ' After the message both fields hold "0,00": the length of 3 is reset too, not only the
        ' zero one.
        Assert.Equal({"0,00", "0,00"}, Ui(Function() {Finestra.lunghezzaarea.Text, Finestra.larghezzaarea.Text}))
    End Sub

    <Fact>
    Public Sub Job05_AreaFieldsRejectOtherCharactersAndValuesOutOfRangeAndChangesClearTheResults()
        ' Only the reference is taken here; every read and write of its controls goes through Ui,
        ' on the window's thread.
        Dim f = Finestra()
        Dim risultati = Function() {f.surfacetilesnumber.Text, f.surfacetilesmq.Text, f.bordertilesnumber.Text, f.bordertilesnumbermq.Text}
        Ui(Sub()
               ' A letter rejects the whole text, not just the letter: "3a" becomes "0,00", not
               ' "3".
               f.lunghezzaarea.Text = "3a"
               Assert.Equal("0,00", f.lunghezzaarea.Text)
               f.lunghezzaarea.Text = "0,5"
               Assert.Equal("0,5", f.lunghezzaarea.Text)
               ' 1000,5 is refused as out of range, and the field falls back to "0,00".
               f.larghezzaarea.Text = "1000,5"
               Assert.Equal("0,00", f.larghezzaarea.Text)
           End Sub)
        ' Results are filled first, so that the next change clearing them can be seen.
        Calcola("3", "2", "30", "30", "2", 0)
        Ui(Sub() f.larghezzaarea.Text = "2,5")
        Assert.Equal({"0", "0", "0", "0"}, Ui(risultati))
        ' Recalculated so that the joint change is checked on its own against full results.
        Calcola("3", "2", "30", "30", "2", 0)
        Ui(Sub() f.spessorefuga.SelectedIndex = 3)
        Assert.Equal({"0", "0", "0", "0"}, Ui(risultati))
    End Sub

    <Fact>
    Public Sub Job06_SwitchLanguageChangesTextsTooltipsAndTheCheckedItem()
        Ui(Sub()
               Dim f = Finestra()
               Dim lingue = {f.menu080, f.menu081, f.menu082, f.menu083, f.menu084, f.menu085}
               ' menu081 gives French texts; Label12 and Label16 carry the same words.
               f.menu081.PerformClick()
               Assert.Equal({"Options", "Système de mesure", "Sortie", "Longueur zone:", "Carreaux dans la zone:", "Carreaux dans la zone:", "Calcule +10%"},
                            {f.menu0.Text, f.menu01.Text, f.menu011.Text, f.Label2.Text, f.Label12.Text, f.Label16.Text, f.ToolTip1.GetToolTip(f._calcolo_2)})
               ' Exactly one language item stays checked, the one just clicked.
               Assert.Equal({False, True, False, False, False, False}, lingue.Select(Function(voce) voce.Checked))
               ' Back to Italian, which Resoconto and later tests expect.
               f.menu080.PerformClick()
               Assert.Equal({"Opzioni", "Lunghezza area:", "Calcola +10%"}, {f.menu0.Text, f.Label2.Text, f.ToolTip1.GetToolTip(f._calcolo_2)})
               Assert.Equal({True, False, False, False, False, False}, lingue.Select(Function(voce) voce.Checked))
           End Sub)
    End Sub

    <Fact>
    Public Sub Job07_ExportPutsTheReportOnTheClipboard()
        ' Calcola fills the results first, since the report carries the inputs and results of the
        ' last calculation.
        Calcola("3", "2", "30", "30", "2", 0)
        Assert.Equal(Resoconto, Ui(Function()
                                       ' Runs on the window's STA thread, which the clipboard
                                       ' needs.
                                       Finestra.menu03.PerformClick()
                                       Return Clipboard.GetText()
                                   End Function))
    End Sub

    <Fact>
    Public Sub Job08_SaveWritesTheReportToATxtFile()
        ' A fresh random folder, so the single file found can only be the one saved.
        Dim cartella = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(cartella)
        Calcola("3", "2", "30", "30", "2", 0)
        ConDialogo(Sub() Finestra.menu04.PerformClick(),
                   Sub(dialogo)
                       ' The file name box is the combo left empty; ".doc" is typed on purpose, to
                       ' show that the save turns the name into report.txt.
                       dialogo.Controls.OfType(Of ComboBox).First(Function(nome) nome.Text = "").Text = IO.Path.Combine(cartella, "report.doc")
                       ' The button is found by its "Save" text, so the dialog must show English
                       ' labels.
                       dialogo.Controls.OfType(Of Button).First(Function(pulsante) pulsante.Text = "Save").PerformClick()
                   End Sub)
        Assert.Equal({"report.txt"}, IO.Directory.GetFiles(cartella).Select(Function(file) IO.Path.GetFileName(file)))
        ' The file holds the clipboard report plus one trailing CrLf.
        Assert.Equal(Resoconto & vbCrLf, IO.File.ReadAllText(IO.Path.Combine(cartella, "report.txt")))
    End Sub

    <Fact>
    Public Sub Job09_PrintShowsAPreviewOfTheWindow()
        ConDialogo(Sub() Finestra.menu06.PerformClick(),
                   Sub(anteprima)
                       ' The preview holds a single PictureBox, whose image the print stub made
                       ' from the window.
                       Dim immagine As Bitmap = anteprima.Controls.OfType(Of PictureBox).Single().Image
                       Dim risultato = Finestra.surfacetilesnumber
                       ' Same size as the window, since the stub's bitmap takes the form's Width
                       ' and Height.
                       Assert.Equal(Finestra.Size, immagine.Size)
                       ' Sampling 5 pixels inside the result box, halfway down, checks that child
                       ' controls are drawn at their own location on the image, not only the form
                       ' behind them.
                       Assert.Equal(risultato.BackColor.ToArgb(), immagine.GetPixel(risultato.Left + 5, risultato.Top + risultato.Height \ 2).ToArgb())
                   End Sub)
    End Sub

    <Fact>
    Public Sub Job10_CopyrightShowsTheInfoDialog()
        ConDialogo(Sub() Finestra.menu09.PerformClick(),
                   Sub(dialogo)
                       ' The dialog must be an Info; any other form fails the cast.
                       Dim finestraInfo As Tilescalculator.Info = dialogo
                       Assert.Equal("Tiles Calculator - TORTADOR DATA", finestraInfo.Label1.Text)
                       ' OK closes the dialog itself, so ConDialogo finds nothing left to close.
                       finestraInfo.OK.PerformClick()
                   End Sub)
    End Sub

    <Fact>
    Public Sub Job11_ExitThanksTheUserInTheCurrentLanguage()
        ' menu082 gives the English texts checked below.
        Ui(Sub() Finestra.menu082.PerformClick())
        Try
            ConDialogo(Sub() Finestra.menu011.PerformClick(),
                       Sub(dialogo)
                           ' Its OK button ends the program, and with it this test run: the dialog is closed.
                           Dim finestraUscita As Tilescalculator.uscita = dialogo
                           Assert.Equal("Thank you for having used software freeware", finestraUscita.Label1.Text)
                       End Sub)
        Finally
            ' Back to Italian, even if the assertion fails.
            Ui(Sub() Finestra.menu080.PerformClick())
        End Try
    End Sub

    <Fact>
    Public Sub Job12_DragWithTheLeftButtonMovesTheWindow()
        Ui(Sub()
               Dim f = Finestra()
               ' OnMouseDown and OnMouseMove are protected, so reflection calls them on the window
               ' with a made-up MouseEventArgs of one click.
               Dim evento = Sub(nome As String, pulsante As MouseButtons, x As Integer, y As Integer) GetType(Control).GetMethod(nome, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {New MouseEventArgs(pulsante, 1, x, y, 0)})
               Dim prima = f.Location
               evento("OnMouseDown", MouseButtons.Left, 10, 10)
               ' A move with no button held must not move the window.
               evento("OnMouseMove", MouseButtons.None, 50, 50)
               Assert.Equal(prima, f.Location)
               evento("OnMouseMove", MouseButtons.Left, 25, 40)
               ' Moving from (10,10) to (25,40) with the left button shifts the window by (15,30),
               ' the distance from the press point.
               Assert.Equal(New Point(prima.X + 15, prima.Y + 30), f.Location)
           End Sub)
    End Sub
End Class
