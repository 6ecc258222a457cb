' Holds a phone number and its extension, both kept as text.
Namespace OpenDelivery.Order
Public Class Phone
    Public Property number As String
    Public Property extension As String
End Class
End Namespace
