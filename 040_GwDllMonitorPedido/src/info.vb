''' <summary>
''' Holds a list of Doc entries alongside count, limit and currentpage integers.
''' </summary>
Public Class Info
    Public Property docs As List(Of GwDllMonitorPedido.Doc)
    Public Property count As Integer
    Public Property limit As Integer
    Public Property currentpage As Integer
End Class
