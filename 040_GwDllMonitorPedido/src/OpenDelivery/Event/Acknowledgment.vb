' Data class that points to an event by id, order and event type.
Imports Newtonsoft.Json

Namespace OpenDelivery.Event
Public Class Acknowledgment

    Public Property id As String
    Public Property orderId As String
    Public Property eventType As EventTypeEnum

End Class
End Namespace
