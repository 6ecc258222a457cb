' GwOffice model: a row of the table of the same name (property names are the database columns and JSON keys).
Namespace Models

    ''' <summary>
    ''' Holds plain auto-properties with no constructor, validation or calculation, so every figure
    ''' is kept exactly as assigned. Numeric members start at zero, string members at an empty
    ''' string and the Date? members at Nothing until set.
    ''' </summary>
    Public Class gw_abertura_caixa
        Public Property id As Long
        Public Property troco_abertura As Decimal
        Public Property troco_fechamento As Decimal
        Public Property troco_diferenca As Decimal
        Public Property venda_bruta As Decimal
        Public Property venda_desconto As Decimal
        ''' <summary>
        ''' venda_liquida is not derived here from venda_bruta and venda_desconto. A caller that
        ''' changes either of those must also set this value itself, or the row will not agree with
        ''' its parts.
        ''' </summary>
        Public Property venda_liquida As Decimal
        Public Property pendura_credito As Decimal
        Public Property servico As Decimal
        Public Property taxa_entrega As Decimal
        Public Property servico_total As Decimal
        Public Property repique As Decimal
        Public Property repique_manual As Decimal
        ''' <summary>
        ''' repique_total, like servico_total, faturamento_liquido and resultado below, is a stored
        ''' value like the rest. Nothing in the class keeps it in step with repique and
        ''' repique_manual: assigning 2.00 and 1.50 to those leaves repique_total at 0 until it is
        ''' set.
        ''' </summary>
        Public Property repique_total As Decimal
        Public Property vendas_outras_resultado As Decimal
        Public Property faturamento_bruto As Decimal
        Public Property pagamentos As Decimal
        Public Property retiradas As Decimal
        Public Property pendura_debito As Decimal
        Public Property cortesia As Decimal
        Public Property faturamento_liquido As Decimal
        Public Property bordero As Decimal
        Public Property resultado As Decimal
        Public Property financeiro_liquido As Decimal
        Public Property faturamento_pagamento_retiradas As Decimal
        Public Property resultado_financeiro As Decimal
        ''' <summary>
        ''' codigo_operador_financeiro is typed Decimal, while codigo_gerente, codigo_operador and
        ''' codigo_operador_reimpressao are Long. Copying between them needs an explicit conversion
        ''' under Option Strict.
        ''' </summary>
        Public Property codigo_operador_financeiro As Decimal
        Public Property nome_operador_financeiro As String = ""
        ''' <summary>
        ''' The Date? members tell "not set" (Nothing) apart from a real moment. Reading .Value
        ''' while one is Nothing throws InvalidOperationException, so check HasValue first.
        ''' </summary>
        Public Property financeiro_datahora As Date?
        Public Property conciliado As Long
        Public Property conciliado_data As Date?
        Public Property financeiro_fechamentos As String = ""
        Public Property financeiro_fechamentos_numero_caixa As Long
        Public Property idloja_destino As Decimal
        Public Property fantasia_destino As String = ""
        Public Property razao_destino As String = ""
        Public Property pendente_mesa As Decimal
        Public Property pendente_delivery As Decimal
        Public Property pendente_balcao As Decimal
        Public Property pendente_total As Decimal
        ''' <summary>
        ''' baixa_estoque, exportado, ftp1 to ftp3 and fechado are Long, not Boolean, and the class
        ''' places no limit on them, so any number the source holds is carried through unchanged.
        ''' </summary>
        Public Property baixa_estoque As Long
        Public Property financeiro_bruto As Decimal
        Public Property exportado As Long
        Public Property ftp1 As Long
        Public Property ftp2 As Long
        Public Property ftp3 As Long
        Public Property codigo_gerente As Long
        Public Property codigo_operador As Long
        Public Property codigo_operador_reimpressao As Long
        Public Property data_base As Date?
        Public Property data_movimento As Date?
        Public Property datahora_reimpressao As Date?
        Public Property datahoraabertura As Date?
        Public Property datahorafechamento As Date?
        Public Property fechado As Long
        Public Property idloja As Long
        Public Property integracao As String = ""
        Public Property nome_gerente As String = ""
        Public Property nome_operador As String = ""
        Public Property nome_operador_reimpressao As String = ""
        Public Property numero_caixa As Long
        Public Property numero_fechamento As Long
        Public Property periodo As String = ""
        Public Property qtd_reimpressao As Decimal
        Public Property sequencia_cx As Long
        Public Property troco As Decimal
    End Class

End Namespace
