Imports Newtonsoft.Json

Namespace AnotaAi

''' <summary>
''' The answers of the order listing (ping/list) and of one order (ping/get/{id}), with the loja, cliente and
''' endereço objects that the order carries. Property names are the JSON fields.
''' </summary>
Public Class Pedidos
    Public Property success As Boolean
    Public Property info As EventInfo
End Class

Public Class PedidoDetalhes
    Public Property success As Boolean
    Public Property info As PedidoInfo
End Class

Public Class Merchant
    Public Property id As String
    Public Property name As String
End Class

Public Class Customer
    Public Property id As String
    Public Property name As String
    Public Property phone As String
    Public Property taxPayerIdentificationNumber As String
End Class

Public Class Address
    Public Property neighborhood As String
    Public Property streetName As String
    Public Property streetNumber As String
    Public Property postalCode As String
    Public Property city As String
    Public Property state As String
    Public Property complement As String
    Public Property reference As String
    Public Property formattedAddress As String
    Public Property coordinates As Coordinates
End Class

End Namespace
