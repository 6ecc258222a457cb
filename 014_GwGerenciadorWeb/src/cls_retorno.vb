''' <summary>
''' Pairs two String properties, retorno and msgerror, as a plain data holder.
''' </summary>
Public Class cls_retorno
    Public Property retorno As String
    Public Property msgerror As String
End Class
