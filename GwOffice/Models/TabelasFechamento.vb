' Rows of the tables that a cash closing carries (FechamentoModel): the provider sends and receives them as JSON, and
' ImportaFechamentoProvedor (034) inserts each through MontaQueryInsercao. Each class holds its table's columns as 043 makes
' them; a field the JSON leaves out keeps the column's default.
Namespace Models

    ''' <summary>
    ''' Card grouping history. The first columns record the grouping, and the *_desagrupado columns
    ''' record the ungrouping. Until those are given values they keep their defaults: 0 for
    ''' codigo_operador_desagrupado, empty text for nome_operador_desagrupado and Nothing for
    ''' datahora_desagrupado. Like every class in this file, it has id and idloja as Long.
    ''' </summary>
    Public Class gw_cartaoagrupado_historico
        Public Property id As Long
        Public Property agrupado_recebimento As Long
        Public Property desagrupado_recebimento As Long
        Public Property exportado As Long
        ''' <summary>
        ''' cartao is a Decimal, not a Long like numero and numero_pedido. It keeps any fraction the
        ''' JSON sends and must be converted before a comparison with a Long.
        ''' </summary>
        Public Property cartao As Decimal
        Public Property codigo_operador As Long
        Public Property codigo_operador_desagrupado As Long
        ''' <summary>
        ''' data_base and datahora are nullable and independent: either may be Nothing while the
        ''' other is set. Nothing means no value was given, not a zero date, so code reading these
        ''' columns has to allow for it.
        ''' </summary>
        Public Property data_base As Date?
        Public Property datahora As Date?
        Public Property datahora_desagrupado As Date?
        Public Property idloja As Long
        ''' <summary>
        ''' Every String property in this file starts as "", except pendente_gerenciador and
        ''' exportado in gw_vendas_gerente. A row built in code, or from JSON that lacks the key,
        ''' therefore gives empty text rather than Nothing.
        ''' </summary>
        Public Property nome_operador As String = ""
        Public Property nome_operador_desagrupado As String = ""
        Public Property numero As Long
        Public Property numero_fechamento As Long
        Public Property numero_pedido As Long
    End Class

    ''' <summary>
    ''' Repique entry tied to one till (numero_caixa), one opening (numero_abertura) and one order.
    ''' It records the attendant apart from the operator, and the store both as idloja and as the
    ''' fantasia and razao texts. cheque and valor are separate Decimals, kept as sent.
    ''' </summary>
    Public Class gw_controle_repique
        Public Property id As Long
        Public Property cheque As Decimal
        Public Property codigo_atendente As Long
        Public Property codigo_operador As Long
        Public Property data_base As Date?
        Public Property datahora As Date?
        ''' <summary>
        ''' excluido, fechado, impresso, manual and pago are Long columns that start at 0 when the
        ''' JSON leaves them out.
        ''' </summary>
        Public Property excluido As Long
        Public Property fantasia As String = ""
        Public Property fechado As Long
        Public Property idloja As Long
        Public Property impresso As Long
        Public Property manual As Long
        Public Property nome_atendente As String = ""
        Public Property nome_operador As String = ""
        Public Property numero_abertura As Long
        Public Property numero_caixa As Long
        Public Property numero_pedido As Long
        Public Property pago As Long
        ''' <summary>
        ''' periodo is a Long here and in gw_cortesia and gw_desconto_produto. It is a String in
        ''' gw_estoque_perdas, gw_penduras, gw_preconciliacao, gw_trans_mesas and
        ''' gw_vendas_acumulado. Copying it between these rows needs a conversion, and non-numeric
        ''' text cannot go into the Long ones.
        ''' </summary>
        Public Property periodo As Long
        Public Property razao As String = ""
        Public Property valor As Decimal
    End Class

    ''' <summary>
    ''' Courtesy on an order. The manager (codigo_gerente, nome_gerente) is recorded apart from the
    ''' operator, and the customer both by codigo_cliente and by the identificacao, nome and
    ''' sobrenome texts. subtotal, servico, desconto, total and valor_cortesia are kept as given;
    ''' the class does not derive one from another.
    ''' </summary>
    Public Class gw_cortesia
        Public Property id As Long
        Public Property codigo_cliente As Long
        Public Property codigo_gerente As Long
        Public Property codigo_operador As Long
        Public Property data_base As Date?
        Public Property datahora As Date?
        Public Property desconto As Decimal
        Public Property excluido As Long
        Public Property identificacao As String = ""
        Public Property idloja As Long
        Public Property mesa As Long
        Public Property modulo As String = ""
        Public Property nome As String = ""
        Public Property nome_gerente As String = ""
        Public Property nome_operador As String = ""
        Public Property numero_caixa As Long
        Public Property numero_cupom As Long
        Public Property numero_fechamento As Long
        Public Property numero_pedido As Long
        Public Property periodo As Long
        Public Property servico As Decimal
        Public Property sobrenome As String = ""
        Public Property subtotal As Decimal
        Public Property total As Decimal
        Public Property valor_cortesia As Decimal
    End Class

    ''' <summary>
    ''' Discount or surcharge on an order. desconto_acrescimo and tipo are free text, so which kind
    ''' an entry is, and how valor is read, depends on the text stored there. iddesconto_cadastro
    ''' points to a registered discount, and descricaodesconto_cadastro keeps its description as
    ''' text.
    ''' </summary>
    Public Class gw_desconto_produto
        Public Property id As Long
        Public Property cod_gerente As Long
        Public Property codigo_cliente As Long
        Public Property codigo_operador As Long
        Public Property data_base As Date?
        Public Property datahora As Date?
        Public Property desconto_acrescimo As String = ""
        Public Property descricaodesconto_cadastro As String = ""
        ''' <summary>
        ''' digitado is a String, so what was typed is kept as text beside the Decimal valor.
        ''' </summary>
        Public Property digitado As String = ""
        Public Property excluido As Long
        Public Property fechado As Long
        Public Property gravando As Long
        Public Property iddesconto_cadastro As Long
        Public Property idloja As Long
        Public Property mesa As Long
        Public Property modulo As String = ""
        Public Property nome_gerente As String = ""
        Public Property nome_operador As String = ""
        Public Property numero_abertura As Long
        Public Property numero_caixa As Long
        Public Property numero_pedido As Long
        Public Property periodo As Long
        Public Property tipo As String = ""
        Public Property valor As Decimal
    End Class

    ''' <summary>
    ''' Stock loss entry. The quantity is recorded in the purchase unit (fator_compra, und_compra)
    ''' and in the sale unit (fator_venda, und_venda). Each unit also carries the stock factor
    ''' before and after (estoque_fator_*_anterior and _atual), giving four independent Decimals.
    ''' </summary>
    Public Class gw_estoque_perdas
        Public Property id As Long
        Public Property guid As String = ""
        Public Property numero_fechamento As Long
        Public Property codigo_operador As Long
        Public Property codigo_produto As Long
        Public Property data_base As Date?
        Public Property datahora As Date?
        Public Property descricao As String = ""
        Public Property estoque_fator_compra_anterior As Decimal
        Public Property estoque_fator_compra_atual As Decimal
        Public Property estoque_fator_venda_anterior As Decimal
        Public Property estoque_fator_venda_atual As Decimal
        Public Property excluido As Long
        Public Property fator_compra As Decimal
        Public Property fator_venda As Decimal
        Public Property finalizado As Long
        Public Property grupo As String = ""
        Public Property idloja As Long
        Public Property idsetor_estoque As Long
        Public Property motivo As String = ""
        Public Property nome_operador As String = ""
        Public Property numero_caixa As Long
        Public Property numero_operacao As Long
        Public Property periodo As String = ""
        Public Property preco_compra As Decimal
        Public Property preco_venda As Decimal
        ''' <summary>
        ''' The typed quantities are kept as text beside the Decimal factors, so calculations use
        ''' the Decimal columns. guid is a plain String with no format enforced by this class.
        ''' </summary>
        Public Property qtdinformada_fator_compra As String = ""
        Public Property qtdinformada_fator_venda As String = ""
        Public Property setor_estoque As String = ""
        Public Property setor_operacao As String = ""
        Public Property subgrupo As String = ""
        Public Property und_compra As String = ""
        Public Property und_venda As String = ""
    End Class

    ''' <summary>
    ''' Till payment. It carries an expense plan and a revenue plan, each as a code/description text
    ''' pair, plus debit and credit account numbers held as Decimal. datahora_excluido stays Nothing
    ''' until set, independently of excluido, which defaults to 0.
    ''' </summary>
    Public Class gw_pagamento_caixa
        Public Property id As Long
        ''' <summary>
        ''' financeiro_fechamentos is a Long here but a String in gw_preconciliacao, so values moved
        ''' between the two need converting.
        ''' </summary>
        Public Property financeiro_fechamentos As Long
        Public Property guid As String = ""
        Public Property banco As String = ""
        Public Property plano_despesas_codigo As String = ""
        Public Property plano_despesas_descricao As String = ""
        Public Property plano_receitas_codigo As String = ""
        Public Property plano_receitas_descricao As String = ""
        Public Property numero_conta_debito As Decimal
        Public Property numero_conta_credito As Decimal
        Public Property cod_gerente As Long
        Public Property codigo_operador As Long
        Public Property data_base As Date?
        Public Property datahora As Date?
        Public Property datahora_excluido As Date?
        Public Property descricao As String = ""
        Public Property excluido As Long
        Public Property fechado As Long
        Public Property forma_pagamento As String = ""
        Public Property idloja As Long
        Public Property nome_gerente As String = ""
        Public Property nome_operador As String = ""
        Public Property numero_abertura As Long
        Public Property numero_caixa As Long
        Public Property setor As String = ""
        Public Property tipo As String = ""
        Public Property tipo_pagamento As String = ""
        Public Property valor As Decimal
    End Class

    ''' <summary>
    ''' Pendura row with three sides. The opening side uses datahora, data_base and numero_abertura;
    ''' the payment side uses datahora_pag, database_pag and numero_abertura_pag; the deletion side
    ''' uses the excluido_* columns. Every date on each side is nullable and stays Nothing until
    ''' given a value. A partner company appears by id_empresa_convenio and razao_empresa_convenio,
    ''' and a group by grupo_pendura_empresa with its Decimal limite_grupo_pendura.
    ''' </summary>
    Public Class gw_penduras
        Public Property id As Long
        Public Property grupo_pendura_empresa As String = ""
        Public Property limite_grupo_pendura As Decimal
        ''' <summary>
        ''' cod_cliente is a String here, while gw_cortesia and gw_desconto_produto hold
        ''' codigo_cliente as a Long.
        ''' </summary>
        Public Property cod_cliente As String = ""
        Public Property codigo_operador As Long
        Public Property cupom As Long
        Public Property data_base As Date?
        ''' <summary>
        ''' database_pag is spelled as it stands. With no name attributes on these properties, a
        ''' JSON serializer binds each to the key of the same name. Renaming it to match data_base
        ''' would change the key it reads and writes.
        ''' </summary>
        Public Property database_pag As Date?
        Public Property datahora As Date?
        Public Property datahora_pag As Date?
        Public Property desconto As Decimal
        Public Property excluido As Long
        ''' <summary>
        ''' excluido_codigo_operador is a String, unlike the Long codigo_operador of the same row.
        ''' </summary>
        Public Property excluido_codigo_operador As String = ""
        Public Property excluido_datahora As Date?
        Public Property excluido_nome_operador As String = ""
        Public Property fechado As Long
        Public Property id_empresa_convenio As Long
        Public Property idloja As Long
        Public Property liquido As Decimal
        Public Property liquido_pendura As Decimal
        Public Property modo_selecao As String = ""
        Public Property modulo As String = ""
        Public Property motivo As String = ""
        Public Property nome_cliente As String = ""
        Public Property nome_operador As String = ""
        Public Property numero_abertura As Long
        Public Property numero_abertura_pag As Long
        Public Property numero_caixa As Long
        Public Property numero_pedido As Long
        Public Property pago As Long
        Public Property periodo As String = ""
        Public Property razao_empresa_convenio As String = ""
        Public Property saldo As Decimal
        Public Property saldo_anterior As Decimal
        Public Property servico As Decimal
        Public Property telefone As String = ""
        Public Property tipo_operacao As String = ""
        Public Property total_produto As Decimal
        Public Property valor_pago As Decimal
        Public Property valor_pendura As Decimal
    End Class

    ''' <summary>
    ''' Pre-reconciliation line of one till opening. It holds one payment type (id_pag,
    ''' descricao_pag, tipo_pag) with its valor beside total_sistema. Three change amounts, troco,
    ''' troco_cx and troco_proximo, are kept as given. data_abertura and data_fechamento are
    ''' nullable and independent.
    ''' </summary>
    Public Class gw_preconciliacao
        Public Property id As Long
        Public Property financeiro_fechamentos As String = ""
        Public Property guid As String = ""
        Public Property descricao_pag As String = ""
        Public Property tipo_pag As String = ""
        Public Property codigo_gerente As Long
        Public Property codigo_operador As Long
        Public Property data_abertura As Date?
        Public Property data_base As Date?
        Public Property data_fechamento As Date?
        Public Property id_pag As Long
        Public Property idloja As Long
        Public Property nome_gerente As String = ""
        Public Property nome_operador As String = ""
        Public Property numero_abertura As Long
        Public Property numero_caixa As Long
        Public Property periodo As String = ""
        Public Property sequencia_cx As Long
        Public Property total_sistema As Decimal
        Public Property troco As Decimal
        Public Property troco_cx As Decimal
        Public Property troco_proximo As Decimal
        Public Property valor As Decimal
    End Class

    ''' <summary>
    ''' The smallest row here: one payment type's valor for one closing (numero_fechamento) of one
    ''' till. It has no date column, so only the closing number places it in time.
    ''' </summary>
    Public Class gw_prefechamento
        Public Property id As Long
        Public Property codigo_operador As Long
        Public Property descricao_pag As String = ""
        Public Property id_pag As Long
        Public Property idloja As Long
        Public Property nome_operador As String = ""
        Public Property numero_caixa As Long
        Public Property numero_fechamento As Long
        Public Property tipo_pag As String = ""
        Public Property valor As Decimal
    End Class

    ''' <summary>
    ''' Quantity change of a product on an order. qtd_anterior and qtd_alterada are both stored, so
    ''' the change can be worked out from the row itself. und is the unit as text, and
    ''' motivo_alteracao holds the reason as entered.
    ''' </summary>
    Public Class gw_produto_alteracao
        Public Property id As Long
        Public Property motivo_alteracao As String = ""
        Public Property modulo As String = ""
        Public Property codigo_gerente As Long
        Public Property codigo_operador As Long
        Public Property codigo_produto As Long
        Public Property data_base As Date?
        Public Property datahora As Date?
        Public Property descricao As String = ""
        Public Property idloja As Long
        Public Property mesa As Long
        Public Property nome_gerente As String = ""
        Public Property nome_operador As String = ""
        Public Property numero_caixa As Long
        Public Property numero_fechamento As Long
        Public Property numero_pedido As Long
        Public Property qtd_alterada As Decimal
        Public Property qtd_anterior As Decimal
        Public Property und As String = ""
    End Class

    ''' <summary>
    ''' Product line moved between tables. Here mesa_origem and mesa_destino are Strings, while mesa
    ''' in the other classes is a Long. numero_pedido_origem sits beside numero_pedido, so the row
    ''' keeps both orders. principal_id, obrigatorio_id, adicionais_id and montagem_id are the same
    ''' Long columns as in gw_vendas_acumulado and can be copied across unchanged.
    ''' </summary>
    Public Class gw_trans_mesas
        Public Property id As Long
        Public Property numero_pedido_origem As Long
        Public Property local_impressao As String = ""
        Public Property acrescimo As Decimal
        Public Property adicionais_id As Long
        Public Property cod_gerente As Long
        Public Property codigo_operador As Long
        Public Property codigo_produto As Long
        Public Property data_base As Date?
        Public Property datahora As Date?
        Public Property desconto As Decimal
        Public Property descricao_produto As String = ""
        Public Property fantasia As String = ""
        Public Property finalizado As Long
        Public Property gravando As Long
        Public Property idloja As Long
        Public Property impressa As Long
        Public Property mesa_destino As String = ""
        Public Property mesa_origem As String = ""
        Public Property montagem_id As Long
        Public Property nome_gerente As String = ""
        Public Property nome_operador As String = ""
        Public Property numero_abertura As Long
        Public Property numero_caixa As Long
        Public Property numero_pedido As Long
        Public Property numero_terminal_lancamento As Long
        Public Property numero_trans As Long
        Public Property obrigatorio_id As Long
        Public Property periodo As String = ""
        Public Property principal_id As Long
        Public Property qtd As Decimal
        Public Property razao As String = ""
        Public Property servico As Decimal
        Public Property setor_lancamento As String = ""
        Public Property subtotal As Decimal
        Public Property total As Decimal
        Public Property total_com_servico As Decimal
        Public Property unitario As Decimal
    End Class

    ''' <summary>
    ''' Extra change put into a till. The manager is cod_gerente, as in gw_desconto_produto,
    ''' gw_pagamento_caixa and gw_trans_mesas. gw_cortesia, gw_preconciliacao, gw_produto_alteracao
    ''' and gw_vendas_acumulado use codigo_gerente instead. Each spelling is its own key, so they
    ''' cannot be unified without changing what binds.
    ''' </summary>
    Public Class gw_troco_extra
        Public Property id As Long
        Public Property cod_gerente As Long
        Public Property codigo_operador As Long
        Public Property data_base As Date?
        Public Property datahora As Date?
        Public Property excluido As Long
        Public Property fechado As Long
        Public Property idloja As Long
        Public Property nome_operador As String = ""
        Public Property numero_abertura As Long
        Public Property numero_caixa As Long
        Public Property setor As String = ""
        Public Property valor As Decimal
        Public Property nome_gerente As String = ""
    End Class

    ''' <summary>
    ''' One sold item line, with its store, people, product, fiscal, unit, customer, address,
    ''' delivery, printing, kds and app data copied into the row. Most of its dates are plain Date
    ''' with a fixed literal default, so they can never be Nothing. Only the kds_*_datahora,
    ''' impressao_datahora, datahora_pag_app, data_pag_app, checkout_datahora, painel_datahora and
    ''' datahora_preparo columns are nullable.
    ''' </summary>
    Public Class gw_vendas_acumulado
        Public Property id As Long
        Public Property idloja As Long
        Public Property fantasia As String = ""
        Public Property razao As String = ""
        Public Property codigo_operador As Long
        Public Property nome_operador As String = ""
        Public Property codigo_atendente As Long
        Public Property nome_atendente As String = ""
        Public Property codigo_gerente As Long
        Public Property nome_gerente As String = ""
        Public Property setor_lancamento As String = ""
        Public Property modulo As String = ""
        Public Property periodo As String = ""
        Public Property baixa As Long
        Public Property pedido_finalizado As Long
        Public Property numero_caixa As Long
        Public Property numero_pedido As Long
        ''' <summary>
        ''' The opening is numero_abertura_caixa here and in gw_vendas_gerente, but numero_abertura
        ''' in the other classes, so copying it across needs the name mapped.
        ''' </summary>
        Public Property numero_abertura_caixa As Long
        Public Property numero_cupom_baixa As Long
        Public Property numero_item As Long
        Public Property numero_terminal_lancamento As Long
        Public Property excluido As Long
        Public Property numero_mesa As Long
        Public Property senha_pedido As Long
        ''' <summary>
        ''' Every non-nullable time column uses the same literal, and every date-only one
        ''' (data_base_abertura, emissor_data_base, desconto_data_base) uses its date part. To tell
        ''' an unset date from a real one, compare with that literal, not with Nothing or
        ''' Date.MinValue.
        ''' </summary>
        Public Property datahora_pedido As Date = #1/1/2011 01:01:01#
        Public Property datahora_base_abertura As Date = #1/1/2011 01:01:01#
        Public Property data_base_abertura As Date = #1/1/2011#
        Public Property datahora_exclusao As Date = #1/1/2011 01:01:01#
        Public Property motivo_exclusao As String = ""
        Public Property codigo_produto As Long
        Public Property descricao_produto As String = ""
        Public Property observacao_pedido As String = ""
        Public Property grupo As String = ""
        Public Property subgrupo As String = ""
        Public Property unidade_venda As String = ""
        Public Property unidade_compra As String = ""
        Public Property plano1 As String = ""
        Public Property plano2 As String = ""
        Public Property plano3 As String = ""
        Public Property plano4 As String = ""
        Public Property plano1_compra As String = ""
        Public Property plano2_compra As String = ""
        Public Property plano3_compra As String = ""
        Public Property plano4_compra As String = ""
        Public Property local_impressao As String = ""
        Public Property ecf_tributo As String = ""
        ''' <summary>
        ''' ecf_aliquota is the only Decimal among the ecf_* columns; ecf_tributo, ecf_iat and
        ''' ecf_iptt are text.
        ''' </summary>
        Public Property ecf_aliquota As Decimal
        Public Property ecf_iat As String = ""
        Public Property ecf_iptt As String = ""
        Public Property grupo_fiscal As String = ""
        Public Property cfop As String = ""
        Public Property origem_mercadoria As String = ""
        Public Property codigo_ncm As String = ""
        Public Property codigo_cest As String = ""
        Public Property texto_fiscal As String = ""
        Public Property emissor_fiscal As String = ""
        Public Property emissor_numero_doc As String = ""
        Public Property emissor_datahora As Date = #1/1/2011 01:01:01#
        Public Property emissor_data_base As Date = #1/1/2011#
        Public Property valor_unitario As Decimal
        Public Property quantidade As Decimal
        Public Property subtotal As Decimal
        Public Property desconto As Decimal
        Public Property acrescimo As Decimal
        Public Property total As Decimal
        Public Property desconto_automatico As Decimal
        Public Property acrescimo_automatico As Decimal
        Public Property servico As Decimal
        Public Property total_com_servico As Decimal
        Public Property obrigatorio_id As Long
        Public Property adicionais_id As Long
        ''' <summary>
        ''' quantidade_texto is a text column apart from the Decimal quantidade, so calculations use
        ''' quantidade.
        ''' </summary>
        Public Property quantidade_texto As String = ""
        Public Property montagem_id As Long
        Public Property tipo_produto As String = ""
        Public Property principal_id As Long
        Public Property titulo_especial As String = ""
        Public Property numero_pessoas As Long
        ''' <summary>
        ''' espera and its identificacao, datahora, operator code and name form one group. Until
        ''' set, they hold 0, empty text, the date literal, 0 and empty text.
        ''' </summary>
        Public Property espera As Long
        Public Property espera_identificacao As String = ""
        Public Property espera_datahora As Date = #1/1/2011 01:01:01#
        Public Property espera_codigo_operador As Long
        Public Property espera_nome_operador As String = ""
        Public Property codigo_cliente As Long
        Public Property nome_cliente As String = ""
        Public Property sobrenome_cliente As String = ""
        Public Property nome_completo_cliente As String = ""
        Public Property endereco As String = ""
        Public Property endereco_numero As String = ""
        Public Property bairro As String = ""
        Public Property cidade As String = ""
        Public Property obs_endereco As String = ""
        Public Property ddd As String = ""
        Public Property telefone As String = ""
        Public Property cpf_cnpj As String = ""
        Public Property mesa As Long
        Public Property posicao As Long
        Public Property custo As Decimal
        Public Property lucro_prejuizo As Decimal
        Public Property setor_impressao As String = ""
        Public Property impressao As Long
        Public Property impressao_log As String = ""
        Public Property servico_percentual As Decimal
        Public Property impressao_qtd As Long
        Public Property produto_fracionado As Long
        ''' <summary>
        ''' The desconto_* columns describe a manual discount on this line. They are separate from
        ''' desconto and desconto_automatico, and their dates default to the literal like the rest.
        ''' </summary>
        Public Property desconto_manual As Decimal
        Public Property desconto_tipo As String = ""
        Public Property desconto_valor_digitado As Decimal
        Public Property desconto_codigo_operador As Long
        Public Property desconto_nome_operador As String = ""
        Public Property desconto_codigo_gerente As Long
        Public Property desconto_id_cadastro As Long
        Public Property desconto_acrescimo As String = ""
        Public Property desconto_nome_gerente As String = ""
        Public Property desconto_grupo As String = ""
        Public Property desconto_motivo As String = ""
        Public Property desconto_data_base As Date = #1/1/2011#
        Public Property desconto_datahora As Date = #1/1/2011 01:01:01#
        Public Property fechada As Long
        Public Property fechada_datahora As Date = #1/1/2011 01:01:01#
        Public Property fechada_operador As String = ""
        Public Property sms_enviado As Long
        Public Property sms_enviado_data As Date = #1/1/2011 01:01:01#
        Public Property sms_codigo_operador As Long
        Public Property sms_nome_operador As String = ""
        Public Property sms_qtd_envio As Long
        Public Property produto_tempo_preparo As Long
        Public Property produto_tempo_realizado As Long
        Public Property produto_tempo_realizado_texto As String = ""
        Public Property fechada_codigo_operador As Long
        Public Property sem_servico As Long
        Public Property servico_esperado As Decimal
        ''' <summary>
        ''' produto_transferido and its number, origin, operator and datahora record a transfer of
        ''' this line. A line never transferred keeps 0, empty text and the literal date.
        ''' </summary>
        Public Property produto_transferido As Long
        Public Property produto_transferido_numero As Long
        Public Property produto_transferido_origem As Long
        Public Property produto_transferido_codigo_operador As Long
        Public Property produto_transferido_nome_operador As String = ""
        Public Property produto_transferido_datahora As Date = #1/1/2011 01:01:01#
        Public Property bloqueio As Long
        Public Property bloqueio_datahora As Date = #1/1/2011 01:01:01#
        Public Property bloqueio_codigo_operador As Long
        Public Property bloqueio_nome_operador As String = ""
        Public Property cliente_identificacao As String = ""
        Public Property cliente_identificacao_dependente As String = ""
        Public Property sequencia As Long
        Public Property numero_controle_delivery As Long
        Public Property complemento_endereco As String = ""
        Public Property cliente_latitude As String = ""
        Public Property cliente_longitude As String = ""
        Public Property cliente_distancia As Decimal
        Public Property tempo_entrega As Long
        Public Property previsao_entrega As Date = #1/1/2011 01:01:01#
        Public Property retirada_balcao As Long
        Public Property delivery_expedido As Long
        Public Property delivery_codigo_entregador As Long
        Public Property delivery_nome_entregador As String = ""
        Public Property delivery_data_saida As Date = #1/1/2011 01:01:01#
        Public Property delivery_data_chegada As Date = #1/1/2011 01:01:01#
        Public Property delivery_tempo_entrega As String = ""
        Public Property cep As String = ""
        Public Property uf As String = ""
        Public Property integracao_idloja As Long
        Public Property integracao_fantasia As String = ""
        Public Property integracao_razao As String = ""
        Public Property integracao_guid As String = ""
        Public Property importado As Long
        Public Property importado_data As Date = #1/1/2011 01:01:01#
        Public Property imprimir_cancelamento As Long
        Public Property codigo_operador_exclusao As Long
        Public Property nome_operador_exclusao As String = ""
        Public Property codigo_gerente_exclusao As Long
        Public Property nome_gerente_exclusao As String = ""
        ''' <summary>
        ''' numero_terminal_exclusao is a String, while numero_terminal_lancamento is a Long.
        ''' </summary>
        Public Property numero_terminal_exclusao As String = ""
        Public Property produto_balanca As Long
        ''' <summary>
        ''' observacao is a Long column, separate from the observacao_pedido text.
        ''' </summary>
        Public Property observacao As Long
        Public Property integracao_localizador As String = ""
        ''' <summary>
        ''' kds_pendente starts at 1, while kds_pronto and kds_entregue start at 0. A line whose
        ''' JSON lacks these keys therefore has only the first stage set. Each stage has its own
        ''' nullable datahora and its own operator code and name.
        ''' </summary>
        Public Property kds_pendente As Long = 1
        Public Property kds_pendente_datahora As Date?
        Public Property kds_pendente_codigo_operador As Long
        Public Property kds_pendente_nome_operador As String = ""
        Public Property kds_pronto As Long
        Public Property kds_pronto_datahora As Date?
        Public Property kds_pronto_codigo_operador As Long
        Public Property kds_pronto_nome_operador As String = ""
        Public Property kds_entregue As Long
        Public Property kds_entregue_datahora As Date?
        Public Property kds_entregue_codigo_operador As Long
        Public Property kds_entregue_nome_operador As String = ""
        ''' <summary>
        ''' imprimir_pedido also defaults to 1, unlike the other Long columns, so a missing key
        ''' gives 1 here, not 0.
        ''' </summary>
        Public Property imprimir_pedido As Long = 1
        Public Property local_pedido As String = ""
        Public Property impressao_datahora As Date?
        Public Property tipo_app As String = ""
        Public Property datahora_pag_app As Date?
        Public Property data_pag_app As Date?
        Public Property integracao_id As Long
        Public Property integracao_numero_pedido As String = ""
        Public Property cliente_email As String = ""
        Public Property checkout As Long
        Public Property checkout_codigo_operador As Long
        Public Property checkout_nome_operador As String = ""
        Public Property checkout_datahora As Date?
        Public Property anotacao As String = ""
        Public Property painel_pronto As Long
        Public Property painel_datahora As Date?
        Public Property painel_codigo_operador As Long
        Public Property painel_nome_operador As String = ""
        Public Property painel_novo As Long
        Public Property agendado As Long
        Public Property datahora_preparo As Date?
        Public Property mesa_agrupamento As String = ""
        Public Property mesa_agrupamento_numero_pedido As String = ""
        Public Property cliente_foto As String = ""
        Public Property setor_estoque As String = ""
        Public Property guid_tablet As String = ""
        Public Property delivery_zona As String = ""
        Public Property impressao_individual As Long
        Public Property token_cliente As String = ""
        Public Property impressao_excluido_caixa As Long
        Public Property codigo_barras As String = ""
        Public Property integracao_codigo_coleta As String = ""
        Public Property produto_servico As Long
        Public Property estacionamento_ticket_placa As String = ""
        Public Property numero_pedido_fast As Long
        Public Property pendente_exportacao As Long
        Public Property conv As String = ""
    End Class

    ''' <summary>
    ''' Order summary row. status, enviado, ocorrencia and monitora are text, and mesa_agrupamento
    ''' and numero_pedido_agrupamento are also Strings. numero_pedido_origem is a Long beside
    ''' numero_pedido.
    ''' </summary>
    Public Class gw_vendas_gerente
        Public Property id As Long
        Public Property modulo As String = ""
        Public Property idloja As Long
        Public Property fantasia As String = ""
        Public Property razao As String = ""
        Public Property numero_abertura_caixa As Long
        Public Property numero_pedido As Long
        Public Property numero_controle As Long
        Public Property mesa As Long
        Public Property status As String = ""
        Public Property data_base As Date?
        Public Property datahora As Date?
        Public Property subtotal As Decimal
        Public Property desconto As Decimal
        Public Property acrescimo As Decimal
        Public Property servico As Decimal
        Public Property total_com_servico As Decimal
        Public Property qtd_pessoas As Long
        Public Property enviado As String = ""
        Public Property codigo_operador As Long
        Public Property nome_operador As String = ""
        Public Property datahora_envio As Date?
        Public Property ocorrencia As String = ""
        Public Property monitora As String = ""
        Public Property mesa_agrupamento As String = ""
        Public Property numero_pedido_agrupamento As String = ""
        ''' <summary>
        ''' pendente_gerenciador and exportado are Strings whose defaults are the digit texts "1"
        ''' and "0", so they must be compared as strings. exportado in gw_cartaoagrupado_historico
        ''' is a Long instead.
        ''' </summary>
        Public Property pendente_gerenciador As String = "1"
        Public Property exportado As String = "0"
        Public Property numero_pedido_origem As Long
        Public Property total As Decimal
    End Class

    ''' <summary>
    ''' Pending sales totals for one closing of one till, with valor_mesa and valor_delivery kept
    ''' beside total as given. The store names are fantasia_empresa and razao_empresa here, not the
    ''' fantasia and razao of gw_controle_repique, gw_trans_mesas, gw_vendas_acumulado and
    ''' gw_vendas_gerente.
    ''' </summary>
    Public Class gw_vendas_movimento_pendente
        Public Property id As Long
        Public Property balcao_pendente As Long
        Public Property codigo_operador As Long
        Public Property data_base As Date?
        Public Property datahora As Date?
        Public Property fantasia_empresa As String = ""
        Public Property idloja As Long
        Public Property nome_operador As String = ""
        Public Property numero_caixa As Long
        Public Property numero_fechamento As Long
        Public Property razao_empresa As String = ""
        Public Property total As Decimal
        Public Property valor_delivery As Decimal
        Public Property valor_mesa As Decimal
    End Class

End Namespace
