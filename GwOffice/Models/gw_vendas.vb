' GwOffice model: a row of the table of the same name (property names are the database columns and JSON keys).
Namespace Models

    ''' <summary>
    ''' Holds one sale line of an order as a plain data row: store, order number, product code and
    ''' description, quantity both as Decimal and as text with its sale unit, unit value, subtotal
    ''' and total, plus status, ticket_placa, customer and store names and the order time.
    ''' Surcharge, discount and service fields (percent, charged, expected and total with service)
    ''' sit beside the operator, till opening, table and module. It has no logic; VendasModel
    ''' carries a list of these with a RetornoModel.
    ''' </summary>
    Public Class gw_vendas
        Public Property id As Long
        Public Property idloja As Long
        Public Property numero_pedido As Long
        Public Property sem_servico As Integer
        Public Property codigo_produto As Long
        Public Property descricao_produto As String
        Public Property quantidade As Decimal
        Public Property quantidade_texto As String
        Public Property unidade_venda As String
        Public Property valor_unitario As Decimal
        Public Property subtotal As Decimal
        Public Property total As Decimal
        Public Property status As String
        Public Property ticket_placa As String
        Public Property integracao_localizador As String
        Public Property fantasia As String
        Public Property razao As String
        Public Property datahora_pedido As Date
        Public Property nome_cliente As String
        Public Property tipo_produto As String
        Public Property principal_id As String
        Public Property produto_fracionado As String
        Public Property acrescimo As Decimal
        Public Property desconto As Decimal
        Public Property servico_percentual As Decimal
        Public Property servico As Decimal
        Public Property servico_esperado As Decimal
        Public Property total_com_servico As Decimal
        Public Property codigo_operador As Long
        Public Property nome_operador As String
        Public Property numero_abertura_caixa As String
        Public Property mesa As String
        Public Property modulo As String
        Public Property pedido_finalizado As Integer
    End Class

End Namespace
