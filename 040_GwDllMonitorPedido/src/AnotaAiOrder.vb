''' <summary>
''' The answers that AnotaAiMetodos reads: the listing of orders in analysis and one order with its details.
''' </summary>
Public Class cls_anotaAiListOrders
    Public Property success As Boolean
    Public Property info As Info
End Class

Public Class AnotaAiOrder
    Public Property success As Boolean
    Public Property info As InfoAnotaAi
End Class
