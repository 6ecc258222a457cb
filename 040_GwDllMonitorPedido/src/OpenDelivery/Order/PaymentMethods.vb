' Describes one payment entry: a decimal value and currency, enum-typed kind, method and brand,
' free-text method details, and a changeFor amount.
Namespace OpenDelivery.Order
Public Class PaymentMethods
    Public Property value As Decimal
    Public Property currency As String
    Public Property type As PaymentMethodTypeEnum
    Public Property method As PaymentMethodEnum
    Public Property brand As PaymentBrandEnum
    Public Property methodInfo As String
    Public Property changeFor As Decimal
End Class
End Namespace
