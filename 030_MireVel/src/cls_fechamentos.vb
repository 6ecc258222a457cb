''' <summary>
''' Carries a single Boolean option, ImprimirProdutosVendidos, and has no behavior.
''' </summary>
Public Class cls_fechamentos

    Public Property ImprimirProdutosVendidos As Boolean

End Class
