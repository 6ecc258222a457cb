''' <summary>
''' Pairs a merchant identifier with a display name, both held as String.
''' </summary>
Public Class cls_merchant_model

    Public Property MerchantId As String
    Public Property MerchantNome As String

End Class
