' GwOffice model: a row of the table of the same name (property names are the database columns and JSON keys).
Namespace Models.JsonRetorno

    Public Class Retorno
        Public Property status As Integer
        Public Property msg As String
        Public Property gw_portaria_cadastro As List(Of GwOffice.Models.gw_portaria_cadastro)
    End Class

End Namespace
