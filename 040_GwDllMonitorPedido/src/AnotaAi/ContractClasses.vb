' Plain property classes for order data, laid out so Newtonsoft.Json can fill them by matching
' property names.
Imports Newtonsoft.Json
Namespace AnotaAi
Public Class EventInfo
    Public Property docs As List(Of Doc)
    Public Property count As Integer
    Public Property limit As Integer
    Public Property currentpage As Integer
    ''' <summary>
    ''' Nested class, so outside code refers to it as EventInfo.Doc.
    ''' </summary>
    Public Class Doc
        Public Property _id As String
        Public Property check As AnotaAiStatusPedido
        Public Property salesChannel As String
        Public Property schedule_order As Schedule
    End Class

End Class

Public Class Coordinates
    ''' <summary>
    ''' Latitude and longitude are kept as strings, so any numeric conversion happens wherever they
    ''' are read.
    ''' </summary>
    Public Property latitude As String
    Public Property longitude As String
End Class

Public Class Discount
    Public Property amount As Decimal
    Public Property tag As String
End Class

Public Class Fee
    Public Property amount As Decimal
    Public Property target As String
End Class

Public Class Item
    Public Property id As Integer
    Public Property name As String
    Public Property quantity As Double
    Public Property observation As String
    Public Property externalId As String
    Public Property price As Decimal
    Public Property total As Decimal
    ''' <summary>
    ''' This is a plain Integer, so a missing value stays 0.
    ''' </summary>
    Public Property id_parent As Integer
End Class

Public Class Payment
    Public Property name As String
    Public Property code As String
    Public Property value As Decimal
    Public Property cardSelected As String
    Public Property externalId As String
    ''' <summary>
    ''' Nullable, so an absent or null value stays Nothing instead of 0, unlike the other Decimal
    ''' amounts.
    ''' </summary>
    Public Property changeFor As Nullable(Of Decimal)
    Public Property prepaid As Boolean
End Class

End Namespace
