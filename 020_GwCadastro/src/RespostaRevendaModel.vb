''' <summary>
''' The answer of the provider's GetClientesRevenda call: the reseller's customers to import.
''' </summary>
Public Class RespostaRevendaModel

    Public Property clientes As List(Of GwOffice.Models.gw_clientes)

End Class
