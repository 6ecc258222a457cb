' Data class for one polled event: its id and type, the order it concerns, that order's URL, its
' creation time and its source app.
Imports Newtonsoft.Json

Namespace OpenDelivery.Event
Public Class Polling

    Public Property eventId As String
    Public Property eventType As EventTypeEnum
    Public Property orderId As String
    Public Property orderURL As String
    Public Property createdAt As Date
    Public Property sourceAppId As String

End Class
End Namespace
