Imports MireVel
Imports System.Data.SqlClient

Partial Class FuncoesVendas

End Class
