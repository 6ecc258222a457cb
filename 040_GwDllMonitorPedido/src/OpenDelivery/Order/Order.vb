' Root object for one order, tying together merchant, items with options, fees, discounts, totals,
' payments, customer, and delivery, takeout or indoor details.
Namespace OpenDelivery.Order
Public Class Order
    Public Property id As String
    Public Property type As OrderTypeEnum
    Public Property displayId As String
    Public Property sourceAppId As String
    ''' <summary>
    ''' Date is a value type, so unset dates read as Date.MinValue, never Nothing.
    ''' </summary>
    Public Property createdAt As Date
    Public Property lastEvent As EventTypeEnum
    Public Property orderTiming As OrderTimingEnum
    Public Property preparationStartDateTime As Date
    Public Property merchant As OrderMerchant
    ''' <summary>
    ''' Collection properties stay Nothing until assigned.
    ''' </summary>
    Public Property items As List(Of OrderItem)
    Public Property otherFees As List(Of Fees)
    Public Property discounts As List(Of Discount)
    Public Property total As Total
    Public Property payments As Payments
    Public Property customer As Customer
    Public Property schedule As Schedule
    Public Property delivery As Delivery
    Public Property takeout As Takeout
    Public Property indoor As Indoor
    Public Property sendDelivered As Boolean
    Public Property sendTracking As Boolean
    Public Property extraInfo As String
End Class
End Namespace
