' Plain data holder with public fields: a Boolean status, an Integer mode and a table string.
Namespace AnotaAi
Public Class PDV
    Public status As Boolean
    Public mode As Integer
    Public table As String
End Class
End Namespace
