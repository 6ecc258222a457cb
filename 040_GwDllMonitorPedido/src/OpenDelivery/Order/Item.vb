' Product line data used both for order items and for their options, through OrderItem inheritance
' and its options list.
Namespace OpenDelivery.Order
Public Class Item
    Public Property id As Integer
    Public Property index As Integer
    Public Property name As String
    Public Property externalCode As String
    Public Property unit As ProductUnitEnum
    Public Property ean As String
    ''' <summary>
    ''' Double, so fractional quantities are allowed.
    ''' </summary>
    Public Property quantity As Double
    Public Property specialInstructions As String
    Public Property unitPrice As Price
    Public Property totalPrice As Price
    Public Property tipoProduto As String
End Class
End Namespace
