''' <summary>
''' Holds a Long status and a String msg as plain properties without behavior.
''' </summary>
Public Class cls_retorno_padrao_provedor

    Public Property status As Long
    Public Property msg As String

End Class
