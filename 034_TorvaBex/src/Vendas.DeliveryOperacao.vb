' Delivery-order operations for the sales class, done as MySQL statements built from strings and
' run through utilitarios against gw_vendas, gw_clientes, gw_caixa_detalha, gw_vendas_ifood and
' gw_vendas_mapa, with sales queries filtered by the store id in licenca.Cliente(0). Most methods
' read the customer and order from the shared LancamentoDados fields instead of parameters, so
' callers must set CodigoCliente and NumeroPedido first. An order appears in the delivery listing
' only after DeliveryFinalizaPedido sets pedido_finalizado=1. That same method then collapses the
' payment totals onto one payment line, copies the note to the customer record and writes the
' preparation order. Most methods rethrow errors as a new Exception that carries only the message
' text.
Partial Public Class Vendas

#Region "Variaveis"
    '-> Uso interno
    '-> Uso externo
#End Region

#Region "Operacao Delivery"

#If DUPLICADO Then ' one copy is built: EscapaTextoSql(String) in Vendas.ComandasApp.vb
    ''' <summary>
    ''' Prepares text for a single-quoted MySQL literal by doubling backslashes and single quotes,
    ''' so O'Bri\en becomes O''Bri\\en; null or empty input is returned unchanged.
    ''' </summary>
    Private Function EscapaTextoSql(ByVal texto As String) As String
        If String.IsNullOrEmpty(texto) Then Return texto
        Return texto.Replace("\", "\\").Replace("'", "''")
    End Function
#End If

    ''' <summary>
    ''' Lists finalized, non-deleted DELIVERY sales of the current store, filtered by settlement
    ''' status and optionally by a search text, ordered by numero_controle_delivery ascending;
    ''' grouped mode returns one row per customer and order, ungrouped mode returns every item row
    ''' with all columns.
    ''' </summary>
    Public Function DeliveryCarregaPedidos(ByVal criterioProcura As String, Optional ByVal agrupado As Boolean = True, Optional ByVal statusPedido As StatusDeliveryEnum = StatusDeliveryEnum.PENDENTE) As DataTable
        Try
            Inicializar()
            Dim sSqlBaixa As String = ""
            Dim sSqlSelectCampos As String = " * "
            Dim sSqlGroup As String = " group by codigo_cliente,numero_pedido"

            '##Obtendo dados da licença
            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")

            ' BAIXADO keeps settled rows (baixa=1), PENDENTE keeps open rows (baixa=0), and any
            ' other status adds no filter, so both kinds are returned.
            Select Case statusPedido
                Case TorvaBex.StatusDeliveryEnum.BAIXADO
                    sSqlBaixa = " and baixa=1 "
                Case TorvaBex.StatusDeliveryEnum.PENDENTE
                    sSqlBaixa = " and baixa=0 "
                Case Else
                    sSqlBaixa = ""
            End Select

            'Para a versão nova agrupada
            If Not agrupado Then
                sSqlGroup = ""
            End If

            ' In grouped mode, money and quantity columns are wrapped in sum() so each order row
            ' totals its items, e.g. two rows with total 10 and 15 give total 25; the if() and
            ' concat() columns add display text such as baixa_texto 'SIM'/'NAO' and
            ' telefone_completo in the form (ddd)telefone.
            If agrupado Then
                sSqlSelectCampos = "id,idloja,fantasia,razao,codigo_operador,nome_operador,codigo_atendente," &
                                "nome_atendente,codigo_gerente,nome_gerente,setor_lancamento,modulo,periodo," &
                                "baixa,if(baixa=1,'SIM','NAO') as baixa_texto,pedido_finalizado,numero_caixa,numero_pedido,numero_abertura_caixa,numero_cupom_baixa,numero_item," &
                                "numero_terminal_lancamento,excluido,numero_mesa,senha_pedido,datahora_pedido,datahora_base_abertura," &
                                "data_base_abertura,datahora_exclusao,motivo_exclusao,codigo_produto,descricao_produto,observacao_pedido," &
                                "grupo,subgrupo,unidade_venda,unidade_compra,plano1,plano2,plano3,plano4,plano1_compra,plano2_compra,plano3_compra,plano4_compra,local_impressao," &
                                "ecf_tributo,ecf_aliquota,ecf_iat,ecf_iptt,grupo_fiscal,cfop," &
                                "origem_mercadoria,codigo_ncm,codigo_cest,texto_fiscal," &
                                "emissor_fiscal,emissor_numero_doc,emissor_datahora,emissor_data_base,valor_unitario,sum(quantidade) as quantidade," &
                                "sum(subtotal) as subtotal,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(total) as total," & _
                                "sum(desconto_automatico) as desconto_automatico,sum(acrescimo_automatico) as acrescimo_automatico," &
                                "sum(servico) as servico,sum(total_com_servico) as total_com_servico,obrigatorio_id," &
                                "adicionais_id,quantidade_texto,montagem_id,tipo_produto,principal_id,titulo_especial,sum(numero_pessoas) as numero_pessoas," &
                                "espera,espera_identificacao,espera_datahora,espera_codigo_operador," &
                                "espera_nome_operador,codigo_cliente,nome_cliente,sobrenome_cliente,nome_completo_cliente,endereco,endereco_numero," &
                                "bairro,cidade,obs_endereco,ddd,telefone,concat('(',ddd,')',telefone) as telefone_completo,cpf_cnpj,mesa,posicao,sum(custo) as custo," &
                                "sum(lucro_prejuizo) as lucro_prejuizo,setor_impressao,impressao,impressao_log,servico_percentual,sum(impressao_qtd) as impressao_qtd,produto_fracionado," &
                                "sum(desconto_manual) as desconto_manual,desconto_tipo,sum(desconto_valor_digitado) as desconto_valor_digitado,desconto_codigo_operador,desconto_nome_operador,desconto_codigo_gerente," &
                                "desconto_id_cadastro,desconto_acrescimo,desconto_nome_gerente,desconto_grupo,desconto_motivo,desconto_data_base," &
                                "desconto_datahora,fechada,fechada_datahora,fechada_operador,sms_enviado,sms_enviado_data," &
                                "sms_codigo_operador,sms_nome_operador,sms_qtd_envio,produto_tempo_preparo,produto_tempo_realizado," &
                                "produto_tempo_realizado_texto,fechada_codigo_operador,sem_servico,servico_esperado," &
                                "produto_transferido,produto_transferido_numero,produto_transferido_origem,produto_transferido_codigo_operador," &
                                "produto_transferido_nome_operador,produto_transferido_datahora,bloqueio,bloqueio_datahora,bloqueio_codigo_operador,bloqueio_nome_operador," &
                                "cliente_identificacao,cliente_identificacao_dependente,sequencia," &
                                "numero_controle_delivery,complemento_endereco,cliente_latitude,cliente_longitude,cliente_distancia,tempo_entrega," &
                                "previsao_entrega,retirada_balcao,delivery_expedido,if(delivery_expedido=1,'SIM','NAO') as delivery_expedido_texto,delivery_codigo_entregador,delivery_nome_entregador,delivery_data_saida," &
                                "if(delivery_expedido=1,DATE_FORMAT(delivery_data_saida,'%d/%m/%Y %H:%i'),'') as delivery_data_saida_texto,delivery_data_chegada,if(delivery_expedido=1,delivery_data_chegada,'') as delivery_data_chegada_texto,delivery_tempo_entrega," &
                                "concat(cep,'-',endereco,' Nº ',endereco_numero,' - ',complemento_endereco,' - ',bairro,' - ',cidade,' - ',uf) as endereco_completo," &
                                "integracao_idloja,integracao_fantasia,integracao_razao,integracao_guid,importado,importado_data,imprimir_cancelamento"
            End If

            ' The search text is normalized with a limit argument of 1000 and escaped before it is
            ' spliced into the quoted literals below, so escaping applies to the final text.
            criterioProcura = utilitarios.TrataTextoSemAcentuacaoComLimitador(criterioProcura, 1000)
            criterioProcura = EscapaTextoSql(criterioProcura)

            ' A non-empty text is tried at once as an exact order number, customer code or control
            ' number, and as a partial match on full name, address, phone or CPF/CNPJ; each OR
            ' branch repeats the store, status, module and finalized filters so no branch widens
            ' the scope.
            If criterioProcura <> "" Then
                Return utilitarios.RealizaConecaoMysqlDataTable("select " & sSqlSelectCampos & " from gw_vendas where excluido=0" & sSqlBaixa & " And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and modulo='DELIVERY' and pedido_finalizado=1 and numero_pedido='" & criterioProcura & "' or (excluido=0" & sSqlBaixa & " And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and modulo='DELIVERY' and pedido_finalizado=1 and codigo_cliente='" & criterioProcura & "') or (excluido=0" & sSqlBaixa & " And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and modulo='DELIVERY' and pedido_finalizado=1 and nome_completo_cliente like '%" & criterioProcura & "%') or (excluido=0" & sSqlBaixa & " And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and modulo='DELIVERY' and pedido_finalizado=1 and endereco like '%" & criterioProcura & "%') or (excluido=0" & sSqlBaixa & " And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and modulo='DELIVERY' and pedido_finalizado=1 and telefone like '%" & criterioProcura & "%') or (excluido=0" & sSqlBaixa & " And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and modulo='DELIVERY' and pedido_finalizado=1 and cpf_cnpj like '%" & criterioProcura & "%') or (excluido=0" & sSqlBaixa & " And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and modulo='DELIVERY' and pedido_finalizado=1 and numero_controle_delivery='" & criterioProcura & "')" & sSqlGroup & " order by numero_controle_delivery asc", CytaRio.TipoConexaoBancoDados.MYSQL, , "evrafen")
            Else
                ' With an empty search, every finalized delivery order of the store that passes
                ' the status filter is returned.
                Return utilitarios.RealizaConecaoMysqlDataTable("select " & sSqlSelectCampos & " from gw_vendas where excluido=0" & sSqlBaixa & " And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and modulo='DELIVERY' and pedido_finalizado=1 " & sSqlGroup & " order by numero_controle_delivery asc", CytaRio.TipoConexaoBancoDados.MYSQL, , "evrafen")
            End If

        Catch ex As Exception
            ' Rethrowing as a new Exception keeps the message but drops the original exception
            ' type and stack trace.
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Reports whether the order in LancamentoDados has been dispatched, looking only at rows whose
    ''' baixa matches baixaRealizada (False gives baixa=0); a missing order raises "Pedido não
    ''' encontrado!" instead of returning False.
    ''' </summary>
    Public Function DeliveryVerificaSeJaFoiExpedido(Optional ByVal baixaRealizada As Boolean = False) As Boolean
        Try
            Inicializar()
            Dim dtDados As New DataTable
            Dim sSqlBaixa As String = IIf(baixaRealizada = False, " and baixa=0 ", " and baixa=1 ")

            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            If LancamentoDados.CodigoCliente <= 0 Then Throw New Exception("Código do cliente não foi informado!")
            If LancamentoDados.NumeroPedido <= 0 Then Throw New Exception("Numero do pedido não foi informado!")

            dtDados = utilitarios.RealizaConecaoMysqlDataTable("select delivery_expedido from gw_vendas where excluido=0 " & sSqlBaixa & " and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_cliente='" & LancamentoDados.CodigoCliente & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "'", CytaRio.TipoConexaoBancoDados.MYSQL, , "evrafen")
            If dtDados.Rows.Count > 0 Then
                ' Only the first returned row is examined, so the flag is assumed to be the same
                ' on every item row of the order; 1 gives True and any other number gives False.
                If CInt(dtDados.Rows(0).Item("delivery_expedido")) = 1 Then
                    Return True
                Else
                    Return False
                End If
            Else
                Throw New Exception("Pedido não encontrado!")
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Switches the open order in LancamentoDados between delivery and counter pickup by writing
    ''' the same boolean to both sem_servico and retirada_balcao on every non-deleted, unsettled
    ''' row.
    ''' </summary>
    Public Function DeliveryAlteraModoEntregaDelivery(ByVal retiradaBalcao As Boolean) As Boolean
        Try
            Inicializar()

            '##Obtendo dados da licença
            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            If LancamentoDados.CodigoCliente <= 0 Then Throw New Exception("Código do cliente não foi informado!")
            If LancamentoDados.NumeroPedido <= 0 Then Throw New Exception("Numero do pedido não foi informado!")
            ' The Boolean is concatenated as the text True or False, which MySQL reads as the
            ' keywords TRUE and FALSE, i.e. 1 and 0.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set sem_servico=" & retiradaBalcao & ",retirada_balcao=" & retiradaBalcao & " where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_cliente='" & LancamentoDados.CodigoCliente & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "'", , , "evrafen")

            ' Always True on success, because failures reach the caller as exceptions.
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Closes the order in LancamentoDados in a fixed order: it marks all open rows finalized with
    ''' delivery time, forecast, pickup flag and note, then collapses payment totals onto the first
    ''' payment line, then saves the note on the customer and records the preparation order with
    ''' GravarKds.
    ''' </summary>
    Public Function DeliveryFinalizaPedido(ByVal tempoEntrega As Integer, ByVal retiradaBalcao As Boolean, ByVal previsaoEntrega As DateTime, Optional ByVal tipoApp As String = "") As Boolean
        Try
            Inicializar()
            Dim dtDados As New DataTable

            ' The license is loaded only when no client entry exists yet, unlike the listing
            ' methods, which reload it on every call.
            If licenca.Cliente.Count <= 0 Then licenca.ObterDadosLicenca()
            If LancamentoDados.CodigoCliente <= 0 Then Throw New Exception("Código do cliente não foi informado!")
            If LancamentoDados.NumeroPedido <= 0 Then Throw New Exception("Numero do pedido não foi informado!")

            ' The normalized note is written back into LancamentoDados.Anotacao, so the caller
            ' sees the shortened text; it is escaped separately at each SQL use.
            LancamentoDados.Anotacao = utilitarios.RemoveAcentuacao(LancamentoDados.Anotacao, False, True, 100, True, False, False, False, False)

            '##Atualiza finalização do pedido
            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set pedido_finalizado=1,tempo_entrega='" & tempoEntrega & "',previsao_entrega='" & utilitarios.FormataDataHoraMysql(previsaoEntrega) & "',retirada_balcao=" & retiradaBalcao & ",anotacao='" & EscapaTextoSql(LancamentoDados.Anotacao) & "' where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_cliente='" & LancamentoDados.CodigoCliente & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "'", , , "evrafen")

            '##Garante que os valores no fechamento seja apenas o valor do cliente
            DeliveryZeraDadosValoresPagamentoGravaValoresVendaPrimeiraLinha(, tipoApp)

            'Grava anotação no cadastro do cliente
            utilitarios.RealizaConecaoMysqlDataTable("update gw_clientes set referencia='" & EscapaTextoSql(LancamentoDados.Anotacao) & "' where id='" & LancamentoDados.CodigoCliente & "'", , , "evrafen")

            'Grava a ordem do preparo
            GravarKds(CLng(LancamentoDados.NumeroPedido))

            Try
            Catch ex As Exception
            End Try

            ' If a later step throws, the finalize update has already run and is not undone in
            ' this method.
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Saves a note into the referencia field of a customer; an id of zero or less returns silently
    ''' before Inicializar is called, and the note is normalized with limit argument 99 before it is
    ''' escaped.
    ''' </summary>
    Public Sub DeliveryGravaAnotacao(ByVal idCliente As Long, ByVal anotacao As String)
        Try
            If idCliente <= 0 Then Exit Sub

            Inicializar()
            utilitarios.RealizaConecaoMysqlDataTable("update gw_clientes set referencia='" & EscapaTextoSql(utilitarios.RemoveAcentuacao(anotacao, False, True, 99, False, False, False, False, False)) & "' where id='" & idCliente & "'", , , "evrafen")
        Catch ex As Exception
            ' Throw ex keeps the exception type but resets its stack trace to this point.
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Updates the customer's order history: increments the order count, stores the last order
    ''' number, and stamps the date and time of the last order.
    ''' </summary>
    Public Sub DeliveryGravaHistorico(ByVal idCliente As Long, ByVal numeroPedidoHistorico As Long)
        Try
            Inicializar()

            If idCliente <= 0 Then Exit Sub
            If numeroPedidoHistorico <= 0 Then Exit Sub

            '###Carrega dados do cliente
            cadastro.Cliente.CodigoCliente = idCliente
            ' Reads licenca.Cliente(0) without loading the license, so an entry must already be
            ' present; if the customer cannot be loaded into cadastro.Cliente, the method exits
            ' without writing anything.
            cadastro.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            If Not cadastro.Cliente.CarregaVariavelCliente Then Exit Sub
            ' Because + binds tighter than & in VB, QtdPedidos + 1 is computed first, so a loaded
            ' count of 4 is written as '5'.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_clientes set qtd_pedidos='" & cadastro.Cliente.QtdPedidos + 1 & "',numero_pedido='" & numeroPedidoHistorico & "',datahora_ultimo_pedido='" & utilitarios.ObterDataHoraPadraoMysql & "',data_ultimo_pedido='" & utilitarios.ObterDataAtualPadraoMysql & "' where id='" & idCliente & "'", , , "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites the DELIVERY payment lines of the current order so that the sale totals are counted
    ''' once: every line's sale fields are zeroed, and then the first line receives the totals from
    ''' LancamentoDados and the change from Recebimento.Troco, unless editarValoresPrimeiraLinha is
    ''' False.
    ''' </summary>
    Public Overloads Function DeliveryZeraDadosValoresPagamentoGravaValoresVendaPrimeiraLinha(Optional ByVal editarValoresPrimeiraLinha As Boolean = True, Optional ByVal tipoApp As String = "", Optional ByVal numeroComanda As Long = 0) As Boolean
        Try
            Inicializar()
            Dim dtDados As New DataTable

            If licenca.Cliente.Count <= 0 Then licenca.ObterDadosLicenca()
            ' A positive numeroComanda overwrites NumeroCaixa on the shared license data, and that
            ' value stays there for later calls.
            If numeroComanda > 0 Then
                licenca.Cliente(0).DadosFiscais.NumeroCaixa = numeroComanda
            End If
            If LancamentoDados.CodigoCliente <= 0 Then Throw New Exception("Código do cliente não foi informado!")
            If LancamentoDados.NumeroPedido <= 0 Then Throw New Exception("Numero do pedido não foi informado!")

            '##Carregando todos os pagamentos já efetuados
            dtDados = CarregaPagamentosLancados(ModuloSistema.DELIVERY, OrdenacaoProdutosVendidos.DESCRICAO_PRODUTO_ASC, False, False, False, False, "", False, 0, Nothing, "")

            '## Verifica se há algo a ser editrado
            If dtDados.Rows.Count <= 0 Then If tipoApp <> "CLUBE" Then Throw New Exception("Nenhuma forma de pagamento encontrada para edição!")

            '##Zerando todos os valores para sobrar apenas a primeira linha
            For indice As Integer = 0 To dtDados.Rows.Count - 1
                ' Worked example: a sale of 50 paid as 30 and 20 has two lines; both get
                ' total_venda 0, then the first gets 50, so summing the lines gives 50 rather than
                ' 100.
                utilitarios.RealizaConecaoMysqlDataTable("update gw_caixa_detalha set troco_diferenca=0,subtotal_venda=0,desconto_venda=0,acrescimo_venda=0,total_venda=0,servico_bruto=0,servico_liquido=0,servico_diferenca=0,total_com_servico=0 where id='" & dtDados.Rows(indice).Item("id") & "'", , , "evrafen")
            Next

            '##Editando primeira linha/ Colocando os valores do cliente
            If editarValoresPrimeiraLinha = True And dtDados.Rows.Count > 0 Then utilitarios.RealizaConecaoMysqlDataTable("update gw_caixa_detalha set troco_diferenca='" & utilitarios.FormataMoedaMysql(Recebimento.Troco, 2, True) & "',subtotal_venda='" & utilitarios.FormataMoedaMysql(LancamentoDados.SubTotal, 2, True) & "',desconto_venda='" & utilitarios.FormataMoedaMysql(LancamentoDados.Desconto, 2, True) & "',acrescimo_venda='" & utilitarios.FormataMoedaMysql(LancamentoDados.Acrescimo, 2, True) & "',total_venda='" & utilitarios.FormataMoedaMysql(LancamentoDados.Total, 2, True) & "',servico_bruto='" & utilitarios.FormataMoedaMysql(LancamentoDados.Servico, 2, True) & "',servico_liquido='" & utilitarios.FormataMoedaMysql(LancamentoDados.Servico, 2, True) & "',servico_diferenca=0,total_com_servico='" & utilitarios.FormataMoedaMysql(LancamentoDados.TotalComServico, 2, True) & "' where id='" & dtDados.Rows(0).Item("id") & "'", , , "evrafen")

            ' Also returns True when tipoApp is "CLUBE" and no payment line exists; the loop and
            ' the first-line update are then skipped and nothing is written.
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Synchronous wrapper that blocks on DeliveryGeraNumeroControleAsyncronica and returns its
    ''' Boolean; GetAwaiter().GetResult() rethrows the task's own exception, not an
    ''' AggregateException, before it is rewrapped below.
    ''' </summary>
    Public Function DeliveryGeraNumeroControle() As Boolean
        Try
            Inicializar()

            DeliveryGeraNumeroControle = DeliveryGeraNumeroControleAsyncronica().GetAwaiter.GetResult()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Tells whether an order already exists, so callers can avoid importing or creating it twice;
    ''' versao picks gw_pedidodelivery_local (ANTIGA) or gw_vendas (NOVO), and opcaoConsulta picks
    ''' the key.
    ''' </summary>
    Public Function DeliveryVerificaPedidoExistente(ByVal opcaoConsulta As OpcaoPesquisaProdutosVendidos, ByVal numeroPesquisa As String, Optional ByVal versao As VesaoSistemaEnum = VesaoSistemaEnum.NOVO, Optional ByVal player As String = "", Optional ByVal numeroPedidoPlayerVersaoAtinga As String = "", Optional ByVal sequencia As Long = 0, Optional ByVal tipoApp As String = "") As Boolean
        Try
            Inicializar()

            If licenca.Cliente.Count <= 0 Then licenca.ObterDadosLicenca()

            ' All three text inputs are escaped up front because each may be spliced into several
            ' queries below.
            numeroPesquisa = EscapaTextoSql(numeroPesquisa)
            numeroPedidoPlayerVersaoAtinga = EscapaTextoSql(numeroPedidoPlayerVersaoAtinga)
            player = EscapaTextoSql(player)

            Dim sSqlCampo As String = "id"
            Dim dtDados As New DataTable
            Dim tabela As String = ""

            '##Definindo em qual tabela irá pesquisar
            Select Case versao
                Case VesaoSistemaEnum.ANTIGA
                    tabela = "gw_pedidodelivery_local"
                Case VesaoSistemaEnum.NOVO
                    tabela = "gw_vendas"
            End Select

            '## Para versão atual é passado para o resgistro de consulta o GW_APP
            If player = "EVRAFEN" Then
                ' "EVRAFEN" overrides whatever search option the caller passed.
                opcaoConsulta = OpcaoPesquisaProdutosVendidos.EVRAFEN_APP
            End If
            ' EVRAFEN_APP with a sequencia of zero or less returns False at once; for "CLUBE",
            ' NOVO matches the guid among unsettled rows, while ANTIGA matches guid plus
            ' sequencia_app whatever the settlement state.
            Select Case opcaoConsulta
                Case OpcaoPesquisaProdutosVendidos.EVRAFEN_APP

                    If sequencia <= 0 Then Return False

                    Select Case tipoApp

                        Case "CLUBE"

                            If versao = VesaoSistemaEnum.NOVO Then
                                dtDados = utilitarios.RealizaConecaoMysqlDataTable("select " & sSqlCampo & " from " & tabela & " where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and integracao_guid='" & numeroPesquisa & "' and excluido=0 and baixa=0", , , "evrafen")
                            Else
                                dtDados = utilitarios.RealizaConecaoMysqlDataTable("select " & sSqlCampo & " from " & tabela & " where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and integracao_guid='" & numeroPesquisa & "' and excluido=0 and sequencia_app='" & sequencia & "' limit 0,1", , , "evrafen")
                            End If

                        ' For any app other than "CLUBE", no query runs and dtDados stays empty.
                        ' The final fallback is skipped for EVRAFEN_APP, so the result is
                        ' False.
                        Case Else

                    End Select
                ' Matches only finalized, unsettled orders, so a control number whose order is
                ' closed or still open for entry is reported as not existing.
                Case OpcaoPesquisaProdutosVendidos.NUMERO_CONTROLE
                    dtDados = utilitarios.RealizaConecaoMysqlDataTable("select " & sSqlCampo & " from " & tabela & " where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_controle_delivery='" & numeroPesquisa & "' and excluido=0 and pedido_finalizado=1 and baixa=0 limit 0,1", , , "evrafen")
                ' Matches only orders with pedido_finalizado=0, meaning orders still being
                ' entered.
                Case OpcaoPesquisaProdutosVendidos.NUMERO_PEDIDO
                    dtDados = utilitarios.RealizaConecaoMysqlDataTable("select " & sSqlCampo & " from " & tabela & " where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & numeroPesquisa & "' and excluido=0 and pedido_finalizado=0 limit 0,1", , , "evrafen")
                    If dtDados.Rows.Count <= 0 Then
                    End If
                ' Replace strips every "_2" from player before comparing, so ABC_2 and ABC match
                ' the same rows; each further lookup runs only while nothing was found.
                Case OpcaoPesquisaProdutosVendidos.NUMERO_PEDIDO_IFOOD
                    Select Case versao
                        Case VesaoSistemaEnum.ANTIGA
                            ' ANTIGA tries, in order: the guid in integracao_guid, the legacy
                            ' number in numero_pedido_app, the legacy number in integracao_guid,
                            ' and, for GW_MOBILE only, the guid among gw_vendas rows whose sector
                            ' is 'GW MOBILE' (written with a space).
                            dtDados = utilitarios.RealizaConecaoMysqlDataTable("select " & sSqlCampo & " from " & tabela & " where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and integracao_guid='" & numeroPesquisa & "' and excluido=0 and app_web='" & Replace(player, "_2", "") & "' limit 0,1", , , "evrafen")
                            If dtDados.Rows.Count <= 0 And numeroPedidoPlayerVersaoAtinga <> "" Then
                                dtDados = utilitarios.RealizaConecaoMysqlDataTable("select " & sSqlCampo & " from " & tabela & " where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido_app='" & numeroPedidoPlayerVersaoAtinga & "' and excluido=0 and app_web='" & Replace(player, "_2", "") & "' limit 0,1", , , "evrafen")
                            End If
                            'PEDIDO lançado manualmente coorelation id do iFood no campo integracao_guid
                            If dtDados.Rows.Count <= 0 And numeroPedidoPlayerVersaoAtinga <> "" Then
                                dtDados = utilitarios.RealizaConecaoMysqlDataTable("select " & sSqlCampo & " from " & tabela & " where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and integracao_guid='" & numeroPedidoPlayerVersaoAtinga & "' and excluido=0 and app_web='" & Replace(player, "_2", "") & "' limit 0,1", , , "evrafen")
                            End If
                            'PEDIDO lançado manualmente coorelation id do iFood no campo integracao_guid - GW_MOBILE
                            If dtDados.Rows.Count = 0 And player = "GW_MOBILE" Then
                                dtDados = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and integracao_guid='" & numeroPesquisa & "' and excluido=0 and setor_lancamento='GW MOBILE' limit 0,1", , , "evrafen")
                            End If

                        Case VesaoSistemaEnum.NOVO
                            ' NOVO always queries gw_vendas and compares the player against
                            ' setor_lancamento instead of app_web, trying the guid first and then
                            ' the legacy number.
                            dtDados = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and integracao_guid='" & numeroPesquisa & "' and excluido=0 and setor_lancamento='" & Replace(player, "_2", "") & "' limit 0,1", , , "evrafen")
                            If dtDados.Rows.Count <= 0 And numeroPedidoPlayerVersaoAtinga <> "" Then
                                dtDados = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and integracao_guid='" & numeroPedidoPlayerVersaoAtinga & "' and excluido=0 and setor_lancamento='" & Replace(player, "_2", "") & "' limit 0,1", , , "evrafen")
                            End If
                            If dtDados.Rows.Count = 0 And player = "GW_MOBILE" Then
                                dtDados = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and integracao_guid='" & numeroPesquisa & "' and excluido=0 and setor_lancamento='GW MOBILE' limit 0,1", , , "evrafen")
                            End If
                    End Select
            End Select


            If dtDados.Rows.Count <= 0 And Not String.IsNullOrEmpty(numeroPedidoPlayerVersaoAtinga) Then
                'Caso o pedido a aimportar possa ter passado e por algum motivo o pedido já existir na tabela (processamento ocorrido nas transações de horários de limpezas e horários de transações em paralelo por exemplo) aproveitamos para atualizar o gw_vendas_ifood também.
                If dtDados.Rows.Count <= 0 And Not numeroPedidoPlayerVersaoAtinga = "" Then
                    ' This extra check in the iFood import table is skipped for EVRAFEN_APP; it
                    ' compares the raw player, which still includes any "_2" suffix, and accepts
                    ' only imported rows matched by id_pedido or correlationId.
                    If opcaoConsulta <> OpcaoPesquisaProdutosVendidos.EVRAFEN_APP Then dtDados = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_vendas_ifood WHERE (idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND id_pedido='" & numeroPedidoPlayerVersaoAtinga & "' AND player='" & player & "' AND pedido_importado=1) OR (idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND correlationId='" & numeroPedidoPlayerVersaoAtinga & "' AND player='" & player & "' AND pedido_importado=1)", , , "evrafen")
                End If
            End If

            ' The order counts as existing when the last query that ran returned any row.
            If dtDados.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
#End Region

#Region "Operacao Delivery Mapa de Entrega"

    ''' <summary>
    ''' Marks a delivery-map record as deleted instead of removing it, and stamps it with the
    ''' operator of the current opening and the current date and time; the license is checked before
    ''' the id, and a non-positive id raises an error.
    ''' </summary>
    Public Function MesaMapaExclui(ByVal idExclusao As Integer) As Boolean
        Try
            Inicializar()
            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível selecionar os dados da licença!")
            If idExclusao <= 0 Then Throw New Exception("Id do registro inválido!")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_mapa set excluido=1,codigo_operador='" & Abertura.CodigoOperadorAbertura & "',nome_operador='" & EscapaTextoSql(Abertura.NomeCompletoOperadorAbertura) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "' where id='" & idExclusao & "'", , , "evrafen")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

#End Region


End Class
