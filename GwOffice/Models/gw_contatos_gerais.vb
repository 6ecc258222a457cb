' GwOffice model: a row of the table of the same name (property names are the database columns and JSON keys).
Namespace Models

    ''' <summary>
    ''' Unlike gw_abertura_caixa, no String member here has a default, so each starts as Nothing and
    ''' code that concatenates or compares them must allow for that. datahora is a non-nullable
    ''' Date, so an unset value is the type's minimum value rather than Nothing.
    ''' </summary>
    Public Class gw_contatos_gerais
        Public Property id As Long
        Public Property idloja As Long
        Public Property codigo_operador As Long
        Public Property nome_operador As String
        Public Property codigo_setor As Long
        Public Property descricao_setor As String
        Public Property conexao As String
        Public Property datahora As Date
        Public Property ddd As String
        Public Property telefone As String
        Public Property ramal As String
        Public Property email As String
        Public Property email_porta As String
        Public Property email_requer_autenticacao As String
        Public Property email_senha As String
        Public Property email_smtp As String
        ''' <summary>
        ''' excluido and pendente_exportacao are Integer here, while several other models hold
        ''' excluido as Long.
        ''' </summary>
        Public Property excluido As Integer
        Public Property nome_contato As String
        Public Property numero_caixa As Long
        Public Property pendente_exportacao As Integer
        Public Property rede_social As String
        Public Property setor_empresa As String
        Public Property tipo_contato As String
    End Class

End Namespace
