' GwOffice model: a row of the table of the same name (property names are the database columns and JSON keys).
Namespace Models

    ''' <summary>
    ''' String members have no default and start as Nothing; numeric members start at zero.
    ''' data_base and data_hora_exclusao are non-nullable Date, so an unset data_hora_exclusao holds
    ''' the minimum Date value rather than Nothing. A null check cannot tell whether it was filled.
    ''' </summary>
    Public Class gw_fidelidade
        Public Property id As Long
        Public Property idloja As Long
        Public Property numero_pedido As Long
        Public Property cpf_cnpj_cliente As String
        Public Property nome_fantasia As String
        Public Property razao_social As String
        Public Property codigo_cliente As Long
        Public Property nome_cliente As String
        Public Property sobrenome_cliente As String
        Public Property nome_completo_cliente As String
        Public Property ddd_cliente As String
        Public Property telefone_cliente As String
        Public Property data_base As Date
        Public Property codigo_atendente As Long
        Public Property nome_atendente As String
        Public Property codigo_gerente As Long
        Public Property nome_gerente As String
        Public Property envio_pendente As Integer
        Public Property valor_compra As Decimal
        Public Property data_hora_exclusao As Date
        Public Property motivo_exclusao As String
        Public Property saldo_venda As Decimal
        Public Property pontos_cashback_credito As Decimal
        Public Property numero_voucher As String
        ''' <summary>
        ''' excluido is Long here but Integer in gw_contatos_gerais and gw_motivo_cancelamento_prod,
        ''' so copying it toward those models is a narrowing conversion.
        ''' </summary>
        Public Property excluido As Long
    End Class

End Namespace
