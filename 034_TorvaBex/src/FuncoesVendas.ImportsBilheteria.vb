Imports GwBilheteria
Imports System.Data.SqlClient
Imports GwEstoque
Imports GwEstoque.Funcoes


Partial Public Class FuncoesVendas

End Class
