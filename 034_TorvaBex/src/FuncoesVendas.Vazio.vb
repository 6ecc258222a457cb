Partial Class FuncoesVendas

End Class
