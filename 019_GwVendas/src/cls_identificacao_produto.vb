''' <summary>
''' Declares an empty class with no members, fields or behavior.
''' </summary>
Public Class cls_identificacao_produto

End Class
