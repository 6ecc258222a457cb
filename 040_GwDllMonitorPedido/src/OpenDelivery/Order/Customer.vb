' Plain property holders with no logic of their own, so every value is set and read by outside
' code.
Namespace OpenDelivery.Order
''' <summary>The order's store, customer and delivery address as the OpenDelivery order carries them.</summary>
Public Class OrderMerchant
    Public Property id As String
    Public Property name As String
End Class

Public Class Customer
    Public Property id As String
    Public Property name As String
    Public Property documentNumber As String
    Public Property email As String
    ''' <summary>
    ''' phone holds a Phone object, not text.
    ''' </summary>
    Public Property phone As Phone
End Class

Public Class Address
    Public Property country As String
    Public Property state As String
    Public Property city As String
    Public Property district As String
    Public Property street As String
    Public Property number As String
    Public Property complement As String
    Public Property reference As String
    ''' <summary>
    ''' formattedAddress sits beside the separate address parts, and nothing here keeps them in
    ''' step.
    ''' </summary>
    Public Property formattedAddress As String
    Public Property postalCode As String
    ''' <summary>
    ''' Uses the AnotaAi Coordinates type, so changing that type changes this shape too.
    ''' </summary>
    Public Property coordinates As AnotaAi.Coordinates
End Class
End Namespace
