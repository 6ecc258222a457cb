' GwOffice model: a row of the table of the same name (property names are the database columns and JSON keys).
Namespace Models

    Public Class gw_perfil_novo
        Public Property id As Long
        Public Property idloja As Long
        Public Property fantasia As String
        Public Property razao As String
        Public Property descricao_perfil As String
        Public Property grupo_perfil As String
        Public Property nome_perfil As String
        Public Property visualizar As Integer
        Public Property gravar As Integer
        Public Property editar As Integer
        Public Property excluir As Integer
        Public Property codigo_operador As Long
        Public Property nome_operador As String
        Public Property perfil_master As Integer
        Public Property perfil_enum As String
        Public Property pendente_exportacao As Integer
    End Class

End Namespace
