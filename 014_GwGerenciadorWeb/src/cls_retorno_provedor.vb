''' <summary>
''' Nests a cls_retorno_padrao_provedor under retorno, which stays Nothing until something assigns
''' it.
''' </summary>
Public Class cls_retorno_provedor

    Public Property retorno As cls_retorno_padrao_provedor

End Class
