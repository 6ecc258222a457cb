Partial Public Class FuncoesVendas

End Class
