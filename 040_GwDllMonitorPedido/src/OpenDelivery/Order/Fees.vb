' Describes one extra fee on an order: its name, kind, receiver, document and price.
Namespace OpenDelivery.Order
Public Class Fees
    Public Property name As String
    Public Property type As FeeTypeEnum
    Public Property receivedBy As ReceiveTypeEnum
    Public Property receiverDocument As String
    Public Property price As Price
    Public Property observation As String
End Class
End Namespace
