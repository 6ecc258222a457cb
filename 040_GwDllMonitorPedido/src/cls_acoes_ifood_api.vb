''' <summary>
''' The base of the iFood API classes (cls_funcoes_ifood_merchant_api_v1_0 inherits it).
''' </summary>
Public MustInherit Class cls_acoes_ifood_api
End Class
