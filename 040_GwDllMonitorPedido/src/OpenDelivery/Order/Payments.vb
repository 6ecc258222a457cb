' Groups prepaid and pending decimal amounts with a list of PaymentMethods entries.
Namespace OpenDelivery.Order
Public Class Payments
    Public Property prepaid As Decimal
    Public Property pending As Decimal
    Public Property methods As List(Of PaymentMethods)
End Class
End Namespace
