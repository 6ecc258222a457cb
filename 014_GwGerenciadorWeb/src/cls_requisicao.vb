''' <summary>
''' Holds a single Long value, idloja, as a plain mutable property with no logic.
''' </summary>
Public Class cls_requisicao
    Public Property idloja As Long

End Class
