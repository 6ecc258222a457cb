Imports GwEstoque
Imports GwEstoque.Funcoes
Imports System.Data.SqlClient


Partial Public Class FuncoesVendas

End Class
