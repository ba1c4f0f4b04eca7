<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Starts the program once as its own start does (My.MyApplication.Main, on an STA thread of its
' own) and runs the tests' code on the thread of its window.
Friend Module Programma
    Private finestraAvviata As Tilescalculator.tilescalculator

    Friend Function Finestra() As Tilescalculator.tilescalculator
        If finestraAvviata Is Nothing Then
            Dim pronta As New ManualResetEvent(False)
            Dim aperta As EventHandler = Nothing
            aperta = Sub()
                         RemoveHandler Application.Idle, aperta
                         finestraAvviata = Application.OpenForms.OfType(Of Tilescalculator.tilescalculator).First()
                         pronta.Set()
                     End Sub
            Dim avvio As New Thread(
                Sub()
                    ' Figures are formatted with the culture's separator: the tests read them in en-US.
                    Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
                    AddHandler Application.Idle, aperta
                    Tilescalculator.My.MyApplication.Main(New String() {})
                End Sub)
            avvio.SetApartmentState(ApartmentState.STA)
            avvio.IsBackground = True
            avvio.Start()
            Assert.True(pronta.WaitOne(30000), "the window did not open")
        End If
        Return finestraAvviata
    End Function

    ''' <summary>
    ''' Runs azione on the window's thread. A dialog that the test did not expect blocks it: that
    ''' dialog is closed and the test fails.
    ''' </summary>
    Friend Function Ui(Of T)(ByVal azione As Func(Of T)) As T
        Dim esito = Finestra.BeginInvoke(azione)
        If Not esito.AsyncWaitHandle.WaitOne(10000) Then
            Finestra.Invoke(Sub() Dialoghi().ForEach(Sub(dialogo) dialogo.Close()))
            Assert.Fail("a dialog blocked the window")
        End If
        Return Finestra.EndInvoke(esito)
    End Function

    Friend Sub Ui(ByVal azione As Action)
        Ui(Function()
               azione()
               Return True
           End Function)
    End Sub

    ' The forms shown besides the window; read on the window's thread.
    Private Function Dialoghi() As List(Of Form)
        Return Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot finestraAvviata AndAlso f.Visible).ToList()
    End Function

    ''' <summary>
    ''' Runs azione, which opens a modal dialog, on the window's thread; hands that dialog to
    ''' rispondi there, closes it if it is still open, and waits for azione to end.
    ''' </summary>
    Friend Sub ConDialogo(ByVal azione As Action, ByVal rispondi As Action(Of Form))
        Dim esito = Finestra.BeginInvoke(azione)
        Dim dialogo As Form = Nothing
        For prova = 1 To 200
            Thread.Sleep(50)
            dialogo = Ui(Function() Dialoghi().FirstOrDefault())
            If dialogo IsNot Nothing Then Exit For
        Next
        Assert.NotNull(dialogo)
        Try
            Ui(Sub() rispondi(dialogo))
        Finally
            Ui(Sub() Dialoghi().ForEach(Sub(aperto) aperto.Close()))
            Finestra.EndInvoke(esito)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the inputs as a user does, clicks the calcolo button of that index and gives the four
    ''' results (surface tiles, their area, border tiles, their area) with a point as decimal separator.
    ''' </summary>
    Friend Function Calcola(ByVal lunghezza As String, ByVal larghezza As String, ByVal piastrellaLunghezza As String,
                            ByVal piastrellaLarghezza As String, ByVal fuga As String, ByVal indice As Short) As String()
        Return Ui(Function()
                      Dim f = Finestra()
                      f.lunghezzaarea.Text = lunghezza
                      f.larghezzaarea.Text = larghezza
                      f.lunghezzatiles.Text = piastrellaLunghezza
                      f.larghezzatiles.Text = piastrellaLarghezza
                      f.spessorefuga.Text = fuga
                      f.calcolo.Item(indice).PerformClick()
                      Return {f.surfacetilesnumber, f.surfacetilesmq, f.bordertilesnumber, f.bordertilesnumbermq}.Select(Function(risultato) risultato.Text.Replace(",", ".")).ToArray()
                  End Function)
    End Function
End Module

''' <summary>
''' Runs the tests in the order of their names, so that the start's test, named first, sees the
''' window as the program's start leaves it.
''' </summary>
Public Class PerNome
    Implements Xunit.Sdk.ITestCaseOrderer

    Public Function OrderTestCases(Of TTestCase As Xunit.Abstractions.ITestCase)(ByVal testCases As IEnumerable(Of TTestCase)) As IEnumerable(Of TTestCase) Implements Xunit.Sdk.ITestCaseOrderer.OrderTestCases
        Return testCases.OrderBy(Function(caso) caso.TestMethod.Method.Name, StringComparer.Ordinal)
    End Function
End Class
