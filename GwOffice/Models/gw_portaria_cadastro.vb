' GwOffice model: a row of the table of the same name (property names are the database columns and JSON keys).
Namespace Models

    Public Class gw_portaria_cadastro
        Public Property id As Long
        Public Property idloja As Long
        Public Property numero_cartao As Long
        Public Property codigo_cliente As Long
        Public Property nome As String
        Public Property nome_completo As String
        Public Property cpf As String
        Public Property ddd As String
        Public Property telefone As String
        Public Property email As String
        Public Property data_aniversario As String
        Public Property mesa_vinculacao As Long
        Public Property cartao_master As Long
    End Class

End Namespace
