Imports System.Data.SqlClient
Partial Public Class FuncoesVendas

End Class
