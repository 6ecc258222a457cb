' Holds one order as a tree of plain properties: merchant, customer, payments, items, fees,
' discounts, delivery address and a PDV record. The check status is typed by the
' AnotaAiStatusPedido enum, and no member carries logic or validation.
Imports Newtonsoft.Json
Imports GwEnum.AnotaAiEnum

Namespace AnotaAi

Public Class PedidoInfo
    Public Property menu_version As Integer
    Public Property _id As String
    Public Property check As AnotaAiStatusPedido
    Public Property shortReference As Integer
    Public Property createdAt As DateTime
    Public Property type As String
    Public Property time_max As DateTime
    Public Property merchant As Merchant
    Public Property payments As List(Of Payment)
    Public Property customer As Customer
    Public Property items As List(Of PedidoItem)
    ''' <summary>
    ''' total and deliveryFee use Decimal, so sums of these amounts avoid binary floating-point
    ''' rounding.
    ''' </summary>
    Public Property total As Decimal
    Public Property deliveryFee As Decimal
    Public Property additionalFees As List(Of Fee)
    Public Property salesChannel As String
    Public Property deliveryAddress As Address
    Public Property discounts As List(Of Discount)
    Public Property pdv As PDV
End Class

End Namespace
