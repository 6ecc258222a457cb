' Holds the start and end DateTime bounds of a scheduled window.
Namespace OpenDelivery.Order
Public Class Schedule
    Public Property scheduleDateTimeStart As DateTime
    Public Property scheduleDateTimeEnd As DateTime
End Class
End Namespace
