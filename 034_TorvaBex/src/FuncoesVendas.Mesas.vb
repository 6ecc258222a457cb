Imports System.Data.SqlClient

Partial Public Class FuncoesVendas
    Partial Public Class Mesas

    End Class
End Class
