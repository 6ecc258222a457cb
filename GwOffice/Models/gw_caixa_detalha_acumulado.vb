' GwOffice model: a row of the table of the same name (property names are the database columns and JSON keys).
Namespace Models

    ''' <summary>
    ''' Plain auto-properties with no logic. Decimal and Long members start at zero, the Date?
    ''' members at Nothing, and every String member starts as an empty string except tef_parcelado.
    ''' A freshly built instance therefore holds no Nothing strings for serialization or insertion.
    ''' </summary>
    Public Class gw_caixa_detalha_acumulado
        Public Property id As Long
        Public Property integracao_codigo_pagamento As String = ""
        Public Property pago_online As String = ""
        Public Property texto_pagamento As String = ""
        Public Property fintech As String = ""
        Public Property fintech_autorizacao As String = ""
        Public Property fintech_status As String = ""
        Public Property fintech_qrcode As String = ""
        Public Property fintech_nome As String = ""
        Public Property fintech_referencia As String = ""
        Public Property fintech_cancelamento_id As String = ""
        Public Property importado As String = ""
        Public Property emissor_chave As String = ""
        Public Property emissor_chave_canc As String = ""
        Public Property id_pagamento_parcial As Long
        Public Property token_cliente As String = ""
        ''' <summary>
        ''' pendura_credito is a String here, while gw_abertura_caixa has a member of the same name
        ''' typed Decimal. Moving a value between the two needs an explicit parse or conversion.
        ''' </summary>
        Public Property pendura_credito As String = ""
        Public Property codigo_gerente As Long
        Public Property nome_gerente As String = ""
        Public Property numero_voucher As String = ""
        ''' <summary>
        ''' tef_parcelado is the one String that does not start empty: a new instance reports "1",
        ''' and a caller that never assigns it keeps that value when the row is written.
        ''' </summary>
        Public Property tef_parcelado As String = "1"
        Public Property tef_tipo_parcelamento As String = ""
        Public Property numero_pedido_fast As Long
        Public Property acrescimo As Decimal
        Public Property acrescimo_venda As Decimal
        Public Property baixa As Long
        Public Property codigo_cliente As Long
        Public Property codigo_forma As String = ""
        Public Property codigo_operador As Long
        Public Property cpf As String = ""
        ''' <summary>
        ''' data_base, datahora and emissor_cancelado_datahora are nullable, so a missing value
        ''' stays Nothing instead of becoming the Date type's minimum value. Check HasValue before
        ''' reading .Value.
        ''' </summary>
        Public Property data_base As Date?
        Public Property datahora As Date?
        Public Property desconto As Decimal
        Public Property desconto_venda As Decimal
        Public Property descricao As String = ""
        Public Property emissor As String = ""
        Public Property emissor_cancelado As String = ""
        ''' <summary>
        ''' emissor_cancelado_codigo_operador is a String, while codigo_operador is Long. Comparing
        ''' or copying between them needs a conversion, and an empty string will not parse as a
        ''' number.
        ''' </summary>
        Public Property emissor_cancelado_codigo_operador As String = ""
        Public Property emissor_cancelado_cupom As String = ""
        Public Property emissor_cancelado_datahora As Date?
        Public Property emissor_cancelado_motivo As String = ""
        Public Property emissor_cancelado_nome_operador As String = ""
        Public Property emissor_cancelado_serie As String = ""
        Public Property emissor_cupom As String = ""
        Public Property emissor_cupom_serie As String = ""
        Public Property emissor_serie_equipamento As String = ""
        Public Property excluido As Long
        Public Property fechado As Long
        Public Property gravando As Long
        Public Property idloja As Long
        Public Property mesa As Long
        Public Property mesa_agrupamento As String = ""
        Public Property mesa_agrupamento_numero_pedido As String = ""
        Public Property modulo As String = ""
        Public Property nome_cliente As String = ""
        Public Property nome_empresa As String = ""
        Public Property nome_operador As String = ""
        Public Property numero_abertura_caixa As Long
        Public Property numero_caixa As Long
        Public Property numero_cupom_promocao As Long
        Public Property numero_fechamento As Long
        Public Property numero_pedido As Long
        Public Property numero_pedido_base As Long
        Public Property numero_pessoas As Long
        Public Property periodo As String = ""
        Public Property plano1 As String = ""
        Public Property plano2 As String = ""
        Public Property plano3 As String = ""
        Public Property plano4 As String = ""
        ''' <summary>
        ''' repique_total is stored independently of repique_automatico and repique_manual; nothing
        ''' here sums them. Assigning 2.00 and 1.50 to those leaves repique_total at 0 until a
        ''' caller sets it.
        ''' </summary>
        Public Property repique_automatico As Decimal
        Public Property repique_manual As Decimal
        Public Property repique_total As Decimal
        Public Property saldo As Decimal
        Public Property sat_numero_cupom As String = ""
        Public Property sat_numero_serie As String = ""
        ''' <summary>
        ''' servico_bruto, servico_diferenca and servico_liquido are likewise three separate stored
        ''' amounts. None is computed from the others, so whichever a caller updates, it must keep
        ''' the rest consistent itself.
        ''' </summary>
        Public Property servico_bruto As Decimal
        Public Property servico_diferenca As Decimal
        Public Property servico_liquido As Decimal
        Public Property subtotal_venda As Decimal
        ''' <summary>
        ''' tef is Long, but every tef_* detail below is a String, including time stamps such as
        ''' tef_datahoratransacaohost and amounts such as tef_desconto. These are kept as text, so
        ''' any date or number parsing happens in calling code.
        ''' </summary>
        Public Property tef As Long
        Public Property tef_codigoautorizacaotransacao As String = ""
        Public Property tef_codigoredeautorizada As String = ""
        Public Property tef_datahoratransacaocomprovante As String = ""
        Public Property tef_datahoratransacaohost As String = ""
        Public Property tef_datahoratransacaolocal As String = ""
        Public Property tef_debito As String = ""
        Public Property tef_desconto As String = ""
        Public Property tef_documentovinculado As String = ""
        Public Property tef_finalizacao As String = ""
        Public Property tef_nomeadministradora As String = ""
        Public Property tef_nsu As String = ""
        Public Property tef_rede As String = ""
        Public Property telefone As String = ""
        Public Property tipo As String = ""
        Public Property todos As Long
        ''' <summary>
        ''' total_com_servico and total_venda, like subtotal_venda and saldo, are plain stored
        ''' Decimals that start at zero. No relation among them is enforced.
        ''' </summary>
        Public Property total_com_servico As Decimal
        Public Property total_venda As Decimal
        Public Property troco_diferenca As Decimal
        Public Property valor As Decimal
        Public Property valor_bruto As Decimal
    End Class

End Namespace
