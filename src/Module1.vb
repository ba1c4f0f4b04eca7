' Shared state and helpers for the tile calculator form: Win32 declarations, configuration
' globals, the translated string table testi, and routines that rewrite the form's controls.
' cambialingua fills testi for a language index and then copies those strings into the menus,
' labels and tooltips of tilescalculator. cambiasistema switches unit labels and the preset combo
' box lists between metric and imperial. The preset lists use either decimal separator, so
' LeggiNumero reads both. Both relabelling routines write directly to controls of tilescalculator.
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Module Module1

    '------------------------------- API GDI32 -------------------------------

    ' get internal info about device (PrintQuality ...)
    Public Declare Function GetDeviceCaps Lib "gdi32" (ByVal hdc As Integer, ByVal nIndex As Integer) As Integer

    ''' <summary>
    ''' Because the ANSI alias fills a caller-supplied String, lpFileName must already hold nSize
    ''' characters (for example from Space) before the call. The return value is the number of
    ''' characters copied, and the caller cuts the buffer to that length.
    ''' </summary>
    Public Declare Function GetModuleFileName Lib "kernel32" Alias "GetModuleFileNameA" (ByVal hModule As Integer, ByVal lpFileName As String, ByVal nSize As Integer) As Integer

    '----------------------------- API Ini File Access ------------------------------
    Public Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    ' write line on ini file

    Public Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer

    '--------------------------- variabili Config File -----------------------------------
    Public lingua As Short
    Public nomefileweb As String
    Public nomefile As String
    ''' <summary>
    ''' 0 means metric and any other value means imperial, matching the single test in
    ''' cambiasistema. That routine's parameter has the same name and shadows this field, so the
    ''' field only takes effect when it is passed in.
    ''' </summary>
    Public sistema As Short
    Public XPos As Long, YPos As Long
    ' api for get windows directory
    Public Declare Function GetWindowsDirectory Lib "kernel32" Alias "GetWindowsDirectoryA" (ByVal lpBuffer As String, ByVal nSize As Integer) As Integer
    ' start .exe or internet browser
    Public Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer

    ''' <summary>
    ''' Bounds 0 to 100 give 101 slots, but cambialingua writes only 1–12, 20, 21 and 30–35; the
    ''' rest stay Nothing. The index is the link between each translation and its control, so a new
    ''' string needs the same index in every language block and in the copy at the end of
    ''' cambialingua.
    ''' </summary>
    Public testi(100) As String

    ''' <summary>
    ''' A device context obtained here is the hdc that GetDeviceCaps takes; each one is handed back
    ''' with ReleaseDC using the same hwnd.
    ''' </summary>
    Public Declare Function GetDC Lib "user32" (ByVal hwnd As Integer) As Integer
    Public Declare Function ReleaseDC Lib "user32" (ByVal hwnd As Integer, ByVal hdc As Integer) As Integer
    '---------------- Legge un numero con "," o "." come separatore decimale, in ogni lingua
    Function LeggiNumero(ByVal testo As String) As Double
        ' Val accepts only a point as decimal separator whatever the culture, so commas are turned
        ' into points first: "2,5" becomes "2.5" and reads 2.5. Val stops at the first character
        ' it cannot use, so "" or "abc" give 0 instead of an error. "1.234,5" becomes "1.234.5"
        ' and reads 1.234.
        LeggiNumero = Val(Replace(testo, ",", "."))
    End Function

    '---------------- Cambia sistema di misura attraverso flag
    Sub cambiasistema(ByRef sistema As Short)
        ' Only 0 selects metric; every other value, including negatives, takes the imperial
        ' branch, so there is no invalid case. The parameter is ByRef but never assigned, so the
        ' caller's variable is left as it was.
        If sistema = 0 Then
            tilescalculator.Label5.Text = "m"
            tilescalculator.Label6.Text = "m"
            tilescalculator.Label7.Text = "mm"
            tilescalculator.Label9.Text = "cm"
            tilescalculator.Label11.Text = "cm"
            tilescalculator.Label18.Text = "m2"
            tilescalculator.Label22.Text = "m2"
            ' The area entries are reset to zero in the decimal style of the chosen system: a
            ' comma here, a point in the imperial branch.
            tilescalculator.lunghezzaarea.Text = "0,00"
            tilescalculator.larghezzaarea.Text = "0,00"
            ' Each list is cleared before being rebuilt, so switching systems repeatedly does not
            ' stack old entries; the new ones are written at indices 0 upward without gaps.
            tilescalculator.spessorefuga.Items.Clear()
            ' Metric values are written with a comma as decimal separator ("0,00", "2,5") while
            ' the imperial ones use a point, so the calculation reads either as the separator.
            VB6.SetItemString(tilescalculator.spessorefuga, 0, "0")
            VB6.SetItemString(tilescalculator.spessorefuga, 1, "1")
            VB6.SetItemString(tilescalculator.spessorefuga, 2, "2")
            VB6.SetItemString(tilescalculator.spessorefuga, 3, "3")
            VB6.SetItemString(tilescalculator.spessorefuga, 4, "4")
            VB6.SetItemString(tilescalculator.spessorefuga, 5, "5")
            VB6.SetItemString(tilescalculator.spessorefuga, 6, "6")
            VB6.SetItemString(tilescalculator.spessorefuga, 7, "7")
            VB6.SetItemString(tilescalculator.spessorefuga, 8, "8")
            VB6.SetItemString(tilescalculator.spessorefuga, 9, "9")
            VB6.SetItemString(tilescalculator.spessorefuga, 10, "10")
            ' The visible text is set after the list is filled; the default of 1 mm is one of the
            ' listed entries.
            tilescalculator.spessorefuga.Text = "1"
            ' Tile lengths in centimetres, 18 entries at indices 0–17; the imperial branch fills
            ' the same 18 indices with roughly equivalent inch values.
            tilescalculator.lunghezzatiles.Items.Clear()
            VB6.SetItemString(tilescalculator.lunghezzatiles, 0, "2")
            VB6.SetItemString(tilescalculator.lunghezzatiles, 1, "2,5")
            VB6.SetItemString(tilescalculator.lunghezzatiles, 2, "5")
            VB6.SetItemString(tilescalculator.lunghezzatiles, 3, "10")
            VB6.SetItemString(tilescalculator.lunghezzatiles, 4, "13")
            VB6.SetItemString(tilescalculator.lunghezzatiles, 5, "15")
            VB6.SetItemString(tilescalculator.lunghezzatiles, 6, "20")
            VB6.SetItemString(tilescalculator.lunghezzatiles, 7, "25")
            VB6.SetItemString(tilescalculator.lunghezzatiles, 8, "30")
            VB6.SetItemString(tilescalculator.lunghezzatiles, 9, "33")
            VB6.SetItemString(tilescalculator.lunghezzatiles, 10, "35")
            VB6.SetItemString(tilescalculator.lunghezzatiles, 11, "40")
            VB6.SetItemString(tilescalculator.lunghezzatiles, 12, "45")
            VB6.SetItemString(tilescalculator.lunghezzatiles, 13, "50")
            VB6.SetItemString(tilescalculator.lunghezzatiles, 14, "60")
            VB6.SetItemString(tilescalculator.lunghezzatiles, 15, "80")
            VB6.SetItemString(tilescalculator.lunghezzatiles, 16, "120")
            VB6.SetItemString(tilescalculator.lunghezzatiles, 17, "150")
            ' The default tile is 20 cm, which the imperial branch mirrors with 8 in.
            tilescalculator.lunghezzatiles.Text = "20"
            tilescalculator.larghezzatiles.Items.Clear()
            VB6.SetItemString(tilescalculator.larghezzatiles, 0, "2")
            VB6.SetItemString(tilescalculator.larghezzatiles, 1, "2,5")
            VB6.SetItemString(tilescalculator.larghezzatiles, 2, "5")
            VB6.SetItemString(tilescalculator.larghezzatiles, 3, "10")
            VB6.SetItemString(tilescalculator.larghezzatiles, 4, "13")
            VB6.SetItemString(tilescalculator.larghezzatiles, 5, "15")
            VB6.SetItemString(tilescalculator.larghezzatiles, 6, "20")
            VB6.SetItemString(tilescalculator.larghezzatiles, 7, "25")
            VB6.SetItemString(tilescalculator.larghezzatiles, 8, "30")
            VB6.SetItemString(tilescalculator.larghezzatiles, 9, "33")
            VB6.SetItemString(tilescalculator.larghezzatiles, 10, "35")
            VB6.SetItemString(tilescalculator.larghezzatiles, 11, "40")
            VB6.SetItemString(tilescalculator.larghezzatiles, 12, "45")
            VB6.SetItemString(tilescalculator.larghezzatiles, 13, "50")
            VB6.SetItemString(tilescalculator.larghezzatiles, 14, "60")
            VB6.SetItemString(tilescalculator.larghezzatiles, 15, "80")
            VB6.SetItemString(tilescalculator.larghezzatiles, 16, "120")
            VB6.SetItemString(tilescalculator.larghezzatiles, 17, "150")
            tilescalculator.larghezzatiles.Text = "20"
        Else
            ' Area dimensions are labelled ft.in here, but the defaults written below use a plain
            ' decimal point.
            tilescalculator.Label5.Text = "ft.in"
            tilescalculator.Label6.Text = "ft.in"
            tilescalculator.Label7.Text = "in"
            tilescalculator.Label9.Text = "in"
            tilescalculator.Label11.Text = "in"
            tilescalculator.Label18.Text = "sqft"
            tilescalculator.Label22.Text = "sqft"
            tilescalculator.lunghezzaarea.Text = "0.0"
            tilescalculator.larghezzaarea.Text = "0.0"
            tilescalculator.spessorefuga.Items.Clear()
            VB6.SetItemString(tilescalculator.spessorefuga, 0, "0")
            ' The steps are 0.04 in, about 1 mm each, so index i here roughly matches i mm in the
            ' metric list: index 10 is 0.40 in, close to 10 mm.
            VB6.SetItemString(tilescalculator.spessorefuga, 1, "0.04")
            VB6.SetItemString(tilescalculator.spessorefuga, 2, "0.08")
            VB6.SetItemString(tilescalculator.spessorefuga, 3, "0.12")
            VB6.SetItemString(tilescalculator.spessorefuga, 4, "0.16")
            VB6.SetItemString(tilescalculator.spessorefuga, 5, "0.20")
            VB6.SetItemString(tilescalculator.spessorefuga, 6, "0.24")
            VB6.SetItemString(tilescalculator.spessorefuga, 7, "0.28")
            VB6.SetItemString(tilescalculator.spessorefuga, 8, "0.32")
            VB6.SetItemString(tilescalculator.spessorefuga, 9, "0.36")
            VB6.SetItemString(tilescalculator.spessorefuga, 10, "0.40")
            ' 0.04 in is the imperial counterpart of the metric default of 1 mm.
            tilescalculator.spessorefuga.Text = "0.04"
            tilescalculator.lunghezzatiles.Items.Clear()
            ' Each entry approximates the metric one at the same index: 2.5 cm is about 1 in, 20
            ' cm about 8 in, and 150 cm about 59 in, listed as 60. Index 0 is 0.8 in, about 2 cm.
            VB6.SetItemString(tilescalculator.lunghezzatiles, 0, "0.8")
            VB6.SetItemString(tilescalculator.lunghezzatiles, 1, "1")
            VB6.SetItemString(tilescalculator.lunghezzatiles, 2, "2")
            VB6.SetItemString(tilescalculator.lunghezzatiles, 3, "4")
            VB6.SetItemString(tilescalculator.lunghezzatiles, 4, "5")
            VB6.SetItemString(tilescalculator.lunghezzatiles, 5, "6")
            VB6.SetItemString(tilescalculator.lunghezzatiles, 6, "8")
            VB6.SetItemString(tilescalculator.lunghezzatiles, 7, "10")
            VB6.SetItemString(tilescalculator.lunghezzatiles, 8, "12")
            VB6.SetItemString(tilescalculator.lunghezzatiles, 9, "13")
            VB6.SetItemString(tilescalculator.lunghezzatiles, 10, "14")
            VB6.SetItemString(tilescalculator.lunghezzatiles, 11, "16")
            VB6.SetItemString(tilescalculator.lunghezzatiles, 12, "18")
            VB6.SetItemString(tilescalculator.lunghezzatiles, 13, "20")
            VB6.SetItemString(tilescalculator.lunghezzatiles, 14, "24")
            VB6.SetItemString(tilescalculator.lunghezzatiles, 15, "32")
            VB6.SetItemString(tilescalculator.lunghezzatiles, 16, "50")
            VB6.SetItemString(tilescalculator.lunghezzatiles, 17, "60")
            ' 8 in is about 20.3 cm, the imperial counterpart of the metric default of 20.
            tilescalculator.lunghezzatiles.Text = "8"
            tilescalculator.larghezzatiles.Items.Clear()
            VB6.SetItemString(tilescalculator.larghezzatiles, 0, "0.8")
            VB6.SetItemString(tilescalculator.larghezzatiles, 1, "1")
            VB6.SetItemString(tilescalculator.larghezzatiles, 2, "2")
            VB6.SetItemString(tilescalculator.larghezzatiles, 3, "4")
            VB6.SetItemString(tilescalculator.larghezzatiles, 4, "5")
            VB6.SetItemString(tilescalculator.larghezzatiles, 5, "6")
            VB6.SetItemString(tilescalculator.larghezzatiles, 6, "8")
            VB6.SetItemString(tilescalculator.larghezzatiles, 7, "10")
            VB6.SetItemString(tilescalculator.larghezzatiles, 8, "12")
            VB6.SetItemString(tilescalculator.larghezzatiles, 9, "13")
            VB6.SetItemString(tilescalculator.larghezzatiles, 10, "14")
            VB6.SetItemString(tilescalculator.larghezzatiles, 11, "16")
            VB6.SetItemString(tilescalculator.larghezzatiles, 12, "18")
            VB6.SetItemString(tilescalculator.larghezzatiles, 13, "20")
            VB6.SetItemString(tilescalculator.larghezzatiles, 14, "24")
            VB6.SetItemString(tilescalculator.larghezzatiles, 15, "32")
            VB6.SetItemString(tilescalculator.larghezzatiles, 16, "50")
            VB6.SetItemString(tilescalculator.larghezzatiles, 17, "60")
            tilescalculator.larghezzatiles.Text = "8"
        End If
    End Sub

    '------------------------- Lancia Url o file exe -----------------------------------
    Function LanciaUrl(ByRef Indirizzo As String, ByRef Finestra As System.Windows.Forms.Form) As Integer
        ' ShellExecute runs the default action of whatever Indirizzo names, so a URL opens in the
        ' associated browser and an executable is started. Show command 3 is SW_SHOWMAXIMIZED. The
        ' result is passed back unchanged: values above 32 mean success and lower values are error
        ' codes the caller must test.
        Dim finestrah As Integer
        Dim sOperation As String
        Dim sParameters As String
        Dim sDefaultDir As String
        Dim lResult As Integer

        ' The form's handle is narrowed to Integer to match the Declare; it serves as the owner
        ' window for any message ShellExecute displays.
        finestrah = Finestra.Handle.ToInt32()
        ' vbNullString passes a null pointer rather than an empty string, which is what asks
        ' ShellExecute for the default verb and for no command-line parameters.
        sOperation = vbNullString
        sParameters = vbNullString
        ' The launched program starts with c:\ as its working directory, whatever the current
        ' directory of this application is.
        sDefaultDir = "c:\"
        lResult = ShellExecute(finestrah, sOperation, Indirizzo, sParameters, sDefaultDir, 3)
        LanciaUrl = lResult
    End Function


    '---------------- Cambia lingua in base al puntatore lingua

    Sub cambialingua(ByRef lingua As Short)
        ' Each language is a separate If on lingua: 0 Italian, 1 French, 2 English, 3 German, 4
        ' Spanish, 5 Portuguese. A value outside 0–5 matches no block, so testi keeps whatever a
        ' previous call left, or Nothing on the first call. The copy to the controls at the end
        ' still runs in that case.
        If lingua = 0 Then

            testi(1) = "Sistema di Misura"
            testi(2) = "Metrico (m)"
            testi(3) = "Anglosassone (ft)"
            testi(4) = "Lunghezza area:"
            testi(5) = "Larghezza area:"
            testi(6) = "Spessore stucco:"
            testi(7) = "Lunghezza piastrella:"
            testi(8) = "Larghezza piastrella:"
            testi(9) = "Calcola"
            testi(10) = "Risultati del calcolo:"
            testi(11) = "Piastrelle nell'area:"
            testi(12) = "Piastrelle nel perimetro:"
            ' Slots 20 and 21 are only stored in testi; none of the control assignments at the end
            ' of this routine reads them.
            testi(20) = "Non è stata definita la geometria di calcolo !"
            testi(21) = "Grazie per avere utilizzato software freeware"

            testi(30) = "Opzioni"
            testi(31) = "Esporta in clipboard"
            testi(32) = "Memorizza file .TXT"
            testi(33) = "Stampa"
            testi(34) = "Lingue"
            testi(35) = "Uscita"
        End If
        If lingua = 1 Then

            testi(1) = "Système de mesure"
            testi(2) = "Métrique (m)"
            testi(3) = "Anglo-saxon (ft)"
            testi(4) = "Longueur zone:"
            testi(5) = "Largeur zone:"
            testi(6) = "Épaisseur mastic:"
            testi(7) = "Longueur carreau:"
            testi(8) = "Largeur carreau:"
            testi(9) = "Calcule"
            testi(10) = "Résulté du calcul:"
            testi(11) = "Carreaux dans la zone:"
            testi(12) = "Carreaux dans le périmètre:"
            testi(20) = "La géométrie de calcul n'a pas été définie !"
            testi(21) = "Merci pour avoir utilisé software freeware"

            testi(30) = "Options"
            testi(31) = "Exporte en clipboard"
            testi(32) = "Mémorise file .TXT"
            testi(33) = "Imprimer"
            testi(34) = "Langues"
            testi(35) = "Sortie"
        End If
        If lingua = 2 Then
            testi(1) = "Select Unit System"
            testi(2) = "Metric (m)"
            testi(3) = "Anglosasson (ft)"
            testi(4) = "Surface Length:"
            testi(5) = "Surface Width:"
            testi(6) = "Joint Width:"
            testi(7) = "Surface Tile Length:"
            testi(8) = "Surface tile Width:"
            testi(9) = "Calcolate"
            testi(10) = "Calculator Results:"
            testi(11) = "Surface Tiles:"
            testi(12) = "Border Tiles:"
            testi(20) = "The geometrical calculation has not been defined !"
            testi(21) = "Thank you for having used software freeware"

            testi(30) = "Options"
            testi(31) = "Exports in clipboard"
            testi(32) = "Save file .TXT"
            testi(33) = "Print"
            testi(34) = "Languages"
            testi(35) = "Exit"
        End If

        If lingua = 3 Then

            testi(1) = "System von Maß"
            testi(2) = "Internationales Meß (m)"
            testi(3) = "Angelsächsisch (ft)"
            testi(4) = "Länge Fläche:"
            testi(5) = "Breite Fläche:"
            testi(6) = "überdrüssige Stuck:"
            testi(7) = "Länge Fliese:"
            testi(8) = "Breite Fliese:"
            testi(9) = "Berechnen"
            testi(10) = "Entsteht der Berechnung:"
            testi(11) = "Fliesen in die Fläche:"
            testi(12) = "Fliesen in der Umfang:"
            testi(20) = "Die Berechnungsgeometrie wurde nicht bestimmt !"
            testi(21) = "Danke um Software freeware benutzt zu haben"

            testi(30) = "Optionen"
            testi(31) = "Führt in clipboard aus"
            testi(32) = "Prägt sich Datei ein .TXT"
            testi(33) = "Druck"
            testi(34) = "Sprachen"
            testi(35) = "Ausgang"
        End If

        If lingua = 4 Then

            testi(1) = "Sistema de Medida"
            testi(2) = "Métrico (m)"
            testi(3) = "Anglosajón (ft)"
            testi(4) = "Largo área:"
            testi(5) = "Ancho área:"
            testi(6) = "Espesor mastique:"
            testi(7) = "Largo azulejo:"
            testi(8) = "Ancho azulejo:"
            testi(9) = "Calcular"
            testi(10) = "Resultados cálculo:"
            testi(11) = "Azulejos en el área:"
            testi(12) = "Azulejos en el perímetro:"
            testi(20) = "No se ha definido la geometría de cálculo."
            testi(21) = "Gracias para haber utilizado software freeware"

            testi(30) = "Opciones"
            testi(31) = "Exporta en clipboard"
            testi(32) = "Memoriza file .TXT"
            testi(33) = "Imprenta"
            testi(34) = "Idiomas"
            testi(35) = "Salida"
        End If
        If lingua = 5 Then

            testi(1) = "Sistema de Unidade"
            testi(2) = "Métrico (m)"
            testi(3) = "Anglosasson (ft)"

            testi(4) = "Comprimento de Superfície:"
            testi(5) = "Largura de Superfície:"
            testi(6) = "Largura Junta:"
            testi(7) = "Comprimento de azulejo:"
            testi(8) = "Largura de azulejo:"
            testi(9) = "Calcolate"
            testi(10) = "Calculadora Resulta: "
            testi(11) = "Azulejos de Superfície:"
            testi(12) = "Azulejos de Borda:"
            testi(20) = "O cálculo geométrico não esteve definido!"
            testi(21) = "Obrigado por ter usado de software freeware"
            testi(30) = "Opções"
            testi(31) = "Exportações em clipboard"
            testi(32) = "Salvar arquivo. TXT"
            testi(33) = "Impressão"
            testi(34) = "Idiomas"
            testi(35) = "Saída"
        End If


        ' This copy runs for every lingua value, after the table is filled, so the controls always
        ' show the current contents of testi.
        tilescalculator.menu01.Text = testi(1)
        tilescalculator.menu0100.Text = testi(2)
        tilescalculator.menu0101.Text = testi(3)
        tilescalculator.menu0.Text = testi(30)
        tilescalculator.menu03.Text = testi(31)
        tilescalculator.menu04.Text = testi(32)
        tilescalculator.menu06.Text = testi(33)
        tilescalculator.menu08.Text = testi(34)
        tilescalculator.menu011.Text = testi(35)
        tilescalculator.Label2.Text = testi(4)
        tilescalculator.Label3.Text = testi(5)
        tilescalculator.Label4.Text = testi(6)
        tilescalculator.Label8.Text = testi(7)
        tilescalculator.Label10.Text = testi(8)
        ' The three calcolo buttons share the caption testi(9) in their tooltips and differ only
        ' by the suffix, 0%, 5% or 10%.
        tilescalculator.ToolTip1.SetToolTip(tilescalculator.calcolo.Item(0), testi(9) & " +0%")
        tilescalculator.ToolTip1.SetToolTip(tilescalculator.calcolo.Item(1), testi(9) & " +5%")
        tilescalculator.ToolTip1.SetToolTip(tilescalculator.calcolo.Item(2), testi(9) & " +10%")
        tilescalculator.Label1.Text = testi(10)
        ' testi(11) and, below, testi(12) are each shown on two labels, so changing one string
        ' updates both places.
        tilescalculator.Label16.Text = testi(11)
        tilescalculator.Label12.Text = testi(11)
        tilescalculator.Label13.Text = testi(12)
        tilescalculator.Label20.Text = testi(12)
    End Sub

End Module
