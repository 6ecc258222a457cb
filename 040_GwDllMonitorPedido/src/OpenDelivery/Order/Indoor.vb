' Holds indoor order details: mode, time, place and tab.
Namespace OpenDelivery.Order
Public Class Indoor
    Public Property mode As IndoorTypeEnum
    Public Property indoorDateTime As Date
    Public Property place As String
    Public Property tab As String
End Class
End Namespace
