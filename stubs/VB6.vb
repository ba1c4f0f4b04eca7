' Stand-in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility.VB6), which no
' package serves and Mono lacks: only the members that Tiles Calculator calls.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    ''' <summary>
    ''' Buttons grouped under one name, each with an index; a click on any of them raises Click
    ''' with that button as sender.
    ''' </summary>
    Public Class ButtonArray
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly indici As New Dictionary(Of Button, Short)

        Public Event Click As EventHandler

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub SetIndex(ByVal button As Button, ByVal index As Short)
            If Not indici.ContainsKey(button) Then AddHandler button.Click, AddressOf button_Click
            indici(button) = index
        End Sub

        Public Function GetIndex(ByVal button As Button) As Short
            Return indici(button)
        End Function

        Public ReadOnly Property Item(ByVal index As Short) As Button
            Get
                Return indici.First(Function(coppia) coppia.Value = index).Key
            End Get
        End Property

        Private Sub button_Click(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent Click(sender, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Module Support

        ''' <summary>
        ''' Writes text at index of the list: an index at the end adds it, one below replaces the
        ''' entry there.
        ''' </summary>
        Public Sub SetItemString(ByVal list As ComboBox, ByVal index As Integer, ByVal text As String)
            If index = list.Items.Count Then
                list.Items.Add(text)
            Else
                list.Items(index) = text
            End If
        End Sub

        Public Function Format(ByVal expression As Object, ByVal style As String) As String
            Return Strings.Format(expression, style)
        End Function
    End Module

End Namespace
