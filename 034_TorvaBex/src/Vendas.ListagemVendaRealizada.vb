' Loads the items of the current sale, described by the shared LancamentoDados state, from the
' local MySQL database and recomputes its totals. A WHERE clause is built from the optional flags,
' and then one query is run per module: balcão, mesa or cartão, delivery, comanda or orçamento.
' The first row's table, order and password are copied back into LancamentoDados. Unless told to
' skip, the totals are then zeroed and summed row by row, and the components of combo and pizza
' products are fetched and folded into their parent row. Finally the totals are formatted, service
' is adjusted for delivery pickup, and the listing is cached in _dtVendaRealizada and returned.
Imports GwCadastro
Imports GwLicenca
Imports CytaRio
Imports MireVel

Imports System.Xml.Serialization
Imports TorvaBex.Cls
Imports System.Windows.Forms
Partial Public Class Vendas

    ''' <summary>
    ''' Each optional parameter adds, removes or swaps one SQL fragment. The module, order number,
    ''' client code, password and table number come from LancamentoDados rather than from
    ''' parameters, so that state must be set before calling. The totals in LancamentoDados are
    ''' overwritten on most paths.
    ''' </summary>
    Public Function CarregaVendaRealizadaListagemAsyncrona(Optional baixaRealizada As Boolean = False, Optional comItensExcluidos As Boolean = False, Optional ordenacao As OrdenacaoProdutosVendidos = OrdenacaoProdutosVendidos.ID_DESC, Optional totalizadorProduto As Boolean = False, Optional eParaCarregarProdutosEspecias As Boolean = False, Optional somenteProdutosTotalMaiorZero As Boolean = True, Optional naoRealizarCalculoProdutoEspecial As Boolean = False, Optional comNumeroPedido As Boolean = False, Optional somenteItemExcluidoManualmente As Boolean = False, Optional agrupamento As opcaoAgrupamentoProdutosVendidos = opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPAMENTO, Optional somenteComClienteVinculado As Boolean = False, Optional pelaSenhaPedido As Boolean = False, Optional somenteDesteCaixa As Boolean = True, Optional opcaoSms As OpcaoSmsProdutoVendidos = OpcaoSmsProdutoVendidos.TODOS, Optional numeroPedidosAgrupados As String = "", Optional ignorarRetiradaBalcao As Boolean = False, Optional opcaoTabela As OpcaoTabelaProdutosVendidosEnum = OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, Optional condicaoSQLExtra As String = "", Optional selecionarPeloModulo As Boolean = True, Optional ByVal somentePedidoNaoFinalizado As Boolean = False, Optional numeroCaixa As Int64 = 0, Optional obterNumeroPedido As Boolean = True, Optional ByVal porCodigoCliente As Boolean = True) As DataTable

        Try
            Inicializar()
            Dim eSemServicoVar As Boolean = False
            Dim dtProduto As New DataTable
            Dim dtListagem As New DataTable
            Dim dtProdutoEspecial As New DataTable
            ' The default selects every column plus a formatted phone. For example, ddd 11 and
            ' telefone 99999-0000 produce "(11) 99999-0000" in telefone_completo.
            Dim campos As String = " *,concat('(',ddd,') ',telefone) as telefone_completo "
            ' Each default fragment starts with its own " And" and is only joined with AND
            ' conditions. This lets the fragments be concatenated after the idloja test in any
            ' order. An empty string removes the filter.
            Dim baixa As String = " And baixa=0 "
            Dim excluido As String = " And excluido=0 "
            Dim ordenarPor As String = ""
            ' With the three ids at zero, only main items are listed. Rows attached to a parent as
            ' mandatory, additional or assembly parts are left out unless
            ' eParaCarregarProdutosEspecias is set.
            Dim produtosEpesciais As String = " And obrigatorio_id=0 And adicionais_id=0 And montagem_id=0 "
            Dim totalComServico As String = " And total_com_servico>0 "
            ' Built from the current order number. It is cleared below unless comNumeroPedido is
            ' set, and only the balcão queries use it.
            Dim numeroPedido As String = " And numero_pedido='" & LancamentoDados.NumeroPedido & "' "
            Dim itemExcluidoManualmente As String = ""
            Dim totalizadorGroup As String = "codigo_produto "
            Dim clienteComCodigo As String = ""
            ' Prefixing "" converts a Nothing password into an empty string before Replace is
            ' called. Backslashes and quotes are doubled so the value stays inside its SQL quotes.
            Dim senhaPedido As String = " and senha_pedido='" & ("" & LancamentoDados.SenhaPedido).Replace("\", "\\").Replace("'", "''") & "' "
            Dim numeroCaixaVar As String = ""
            Dim enviadoSMS As String = " and sms_enviado=1 "
            Dim montagemSQL() As String
            Dim montagemSQLCaixa As String = ""
            Dim montagemSQL_2() As String
            Dim moduloSQLCaixa As String = ""
            Dim vlUnitarioMapeamento As Decimal = 0
            ' This fragment is used only when mesa or cartão tables are expanded from
            ' MesaMontaSqlMesaCartao. The explicit order-number list path does not use it.
            Dim somentePedidoNaoFinalizadoSql As String = " and pedido_finalizado=0 "
            Dim porCodigoClienteSql As String = ""

            ' The pending-order filter is kept only when somentePedidoNaoFinalizado is True.
            If somentePedidoNaoFinalizado = False Then
                somentePedidoNaoFinalizadoSql = ""
            End If

            ' License data is loaded on demand. Cliente(0) supplies the store id and cashier
            ' number for every query below.
            If licenca.Cliente.Count <= 0 Then
                licenca.ObterDadosLicenca()
            End If


            ' A positive numeroCaixa is written into the shared license object. It stays in effect
            ' for later calls and for any other code that reads NumeroCaixa.
            If numeroCaixa > 0 Then
                licenca.Cliente(0).DadosFiscais.NumeroCaixa = numeroCaixa
            End If

            ' Built after the override above, so it uses the number just stored.
            numeroCaixaVar = " and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' "

            ' Table and card sales must carry a table or card number above zero before any query
            ' runs.
            If LancamentoDados.Modulo = ModuloSistema.MESA Or LancamentoDados.Modulo = ModuloSistema.CARTAO Then
                If LancamentoDados.MesaCartao <= 0 Then
                    Throw New Exception("Mesa\Cartão não informado!")
                End If
            End If


            Select Case opcaoSms
                Case OpcaoSmsProdutoVendidos.ENVIADO
                    enviadoSMS = " and sms_enviado=1 "
                Case OpcaoSmsProdutoVendidos.PENDENTE
                    enviadoSMS = " and sms_enviado=0 "
                Case OpcaoSmsProdutoVendidos.TODOS
                    enviadoSMS = ""
            End Select

            ' porCodigoCliente defaults to True, but this fragment is used only by the default
            ' delivery query. The other delivery queries always filter by client code.
            If porCodigoCliente Then
                porCodigoClienteSql = " and codigo_cliente='" & LancamentoDados.CodigoCliente & "'"
            End If

            If somenteDesteCaixa = False Then
                numeroCaixaVar = ""
            End If

            If pelaSenhaPedido = False Then
                senhaPedido = ""
            End If

            If somenteComClienteVinculado Then
                clienteComCodigo = " and codigo_cliente>0 "
            End If

            ' Any grouping not listed, including the default CODIGO_PRODUTO_AGRUPAMENTO, keeps
            ' codigo_produto. totalizadorGroup is read only by the balcão totalizer query.
            Select Case agrupamento
                Case opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_RECIBO
                    totalizadorGroup = "codigo_produto "
                Case opcaoAgrupamentoProdutosVendidos.NUMERO_PEDIDO
                    totalizadorGroup = "numero_pedido "
                Case opcaoAgrupamentoProdutosVendidos.ATENDENTE_AGRUPAMENTO
                    totalizadorGroup = "codigo_atendente "
                Case opcaoAgrupamentoProdutosVendidos.MESA
                    totalizadorGroup = "mesa "
            End Select

            ' Including deleted items removes the excluido=0 filter, so deleted rows are listed.
            ' The totals loop below still skips them.
            If comItensExcluidos = True Then
                excluido = ""
            End If

            ' By default only unposted items (baixa=0) are read. This switches to posted ones.
            If baixaRealizada Then
                baixa = " and baixa=1 "
            End If

            ' Manual-deletion mode runs after the posting switch, so it forces baixa=0 even when
            ' baixaRealizada is True. It lists only deleted rows whose reason differs from the
            ' fixed text for deletion at product entry.
            If somenteItemExcluidoManualmente = True Then
                baixa = " and baixa=0 "
                excluido = ""
                itemExcluidoManualmente = " and excluido=1 and motivo_exclusao<>'EXCLUSÃO NO LANÇAMENTO DO PRODUTO' "
            End If

            If comNumeroPedido = False Then
                numeroPedido = ""
            End If

            ' Case Else makes newest-first the fallback for any unlisted ordering value.
            Select Case ordenacao
                Case OrdenacaoProdutosVendidos.DESCRICAO_PRODUTO_ASC
                    ordenarPor = " order by descricao_produto asc"
                Case OrdenacaoProdutosVendidos.DESCRICAO_PRODUTO_DESC
                    ordenarPor = " order by descricao_produto desc"
                Case OrdenacaoProdutosVendidos.ID_ASC
                    ordenarPor = " order by id asc"
                Case OrdenacaoProdutosVendidos.ID_DESC
                    ordenarPor = " order by id desc"
                Case Else
                    ordenarPor = " order by id desc"
            End Select

            ' Cleared on every call, so no query below filters on total_com_servico. Zero-total
            ' rows are listed whatever somenteProdutosTotalMaiorZero is.
            totalComServico = ""

            If somenteProdutosTotalMaiorZero = False Then
                totalComServico = ""
            End If

            If eParaCarregarProdutosEspecias Then
                produtosEpesciais = ""
            End If

            ' Totalizer mode swaps * for an explicit column list whose quantities and amounts are
            ' wrapped in sum(). This suits the GROUP BY queries in the balcão and mesa paths.
            ' Non-aggregated columns keep a single value per group.
            If totalizadorProduto = True Then
                campos = "id,idloja,fantasia,razao,codigo_operador,nome_operador,codigo_atendente,nome_atendente,codigo_gerente,nome_gerente,setor_lancamento,modulo,periodo,baixa,pedido_finalizado,numero_caixa,numero_pedido,numero_abertura_caixa,numero_cupom_baixa,numero_item,numero_terminal_lancamento,excluido,numero_mesa,senha_pedido,datahora_pedido,datahora_base_abertura,data_base_abertura,datahora_exclusao,motivo_exclusao,codigo_produto,descricao_produto,observacao_pedido,grupo,subgrupo,unidade_venda,unidade_compra,plano1,plano2,plano3,plano4,plano1_compra,plano2_compra,plano3_compra,plano4_compra,local_impressao,ecf_tributo,ecf_aliquota,ecf_iat,ecf_iptt,grupo_fiscal,cfop,origem_mercadoria,codigo_ncm,codigo_cest,texto_fiscal,emissor_fiscal,emissor_numero_doc,emissor_datahora,emissor_data_base,valor_unitario,sum(quantidade) as quantidade,sum(subtotal) as subtotal,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(total) as total,sum(desconto_automatico) as desconto_automatico,sum(acrescimo_automatico) as acrescimo_automatico,sum(servico) as servico,sum(total_com_servico) as total_com_servico,obrigatorio_id,adicionais_id,quantidade_texto,montagem_id,tipo_produto,principal_id,titulo_especial,sum(numero_pessoas) as numero_pessoas,espera,espera_identificacao,espera_datahora,espera_codigo_operador,espera_nome_operador,codigo_cliente,nome_cliente,sobrenome_cliente,nome_completo_cliente,endereco,endereco_numero,bairro,cidade,obs_endereco,ddd,telefone,concat('(',ddd,') ',telefone) as telefone_completo,cpf_cnpj,mesa,posicao,custo,lucro_prejuizo,setor_impressao,impressao,impressao_log,sum(servico_percentual) as servico_percentual,sum(impressao_qtd) as impressao_qtd,produto_fracionado,sum(desconto_manual) as desconto_manual,desconto_tipo,sum(desconto_valor_digitado) as desconto_valor_digitado,desconto_codigo_operador,desconto_nome_operador,desconto_codigo_gerente,desconto_id_cadastro,desconto_acrescimo,desconto_nome_gerente,desconto_grupo,desconto_motivo,desconto_data_base,desconto_datahora,fechada,fechada_datahora,fechada_operador,sms_enviado,sms_enviado_data,sms_codigo_operador,sms_nome_operador,sum(sms_qtd_envio) as sms_qtd_envio,sum(produto_tempo_preparo) as produto_tempo_preparo,sum(produto_tempo_realizado) as produto_tempo_realizado,delivery_codigo_entregador,delivery_nome_entregador,CAST(concat(produto_tempo_preparo,' min') as char) as produto_tempo_preparo_texto,produto_tempo_realizado_texto,sum(servico_esperado) as servico_esperado,bloqueio,codigo_barras,estacionamento_ticket_placa, integracao_numero_pedido, sem_servico"
            End If

            ' Balcão filters by the module text from ObtemModuloTexto only when
            ' selecionarPeloModulo is set, so other modules can be read into a balcão listing.
            If LancamentoDados.Modulo = ModuloSistema.BALCAO Then

                If selecionarPeloModulo Then
                    moduloSQLCaixa = " and modulo='" & LancamentoDados.ObtemModuloTexto() & "'"
                Else
                    moduloSQLCaixa = ""
                End If


                ' The grouped balcão query omits the special-product filter, so component rows are
                ' summed into the groups. The ungrouped query below keeps that filter.
                If totalizadorProduto Then
                    dtListagem = utilitarios.RealizaConecaoMysqlDataTable("select " & campos & " from " & opcaoTabela.ToString() & "  where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'" & numeroCaixaVar & moduloSQLCaixa & totalComServico & excluido & itemExcluidoManualmente & baixa & numeroPedido & clienteComCodigo & senhaPedido & enviadoSMS & " group by " & totalizadorGroup & ordenarPor, TipoConexaoBancoDados.LOCAL, "", "evrafen")
                Else
                    dtListagem = utilitarios.RealizaConecaoMysqlDataTable("select " & campos & " from " & opcaoTabela.ToString() & " where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'" & numeroCaixaVar & moduloSQLCaixa & totalComServico & produtosEpesciais & excluido & itemExcluidoManualmente & baixa & numeroPedido & clienteComCodigo & senhaPedido & enviadoSMS & ordenarPor, TipoConexaoBancoDados.LOCAL, "", "evrafen")
                    Dim vSqlBalcao As String = "select " & campos & " from " & opcaoTabela.ToString() & " where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'" & numeroCaixaVar & moduloSQLCaixa & totalComServico & produtosEpesciais & excluido & itemExcluidoManualmente & baixa & numeroPedido & clienteComCodigo & senhaPedido & enviadoSMS & ordenarPor
                End If

            ElseIf LancamentoDados.Modulo = ModuloSistema.BILHETERIA Then
            ElseIf LancamentoDados.Modulo = ModuloSistema.MESA Or LancamentoDados.Modulo = ModuloSistema.CARTAO Then


                ' An explicit comma list of order numbers takes priority over the tables of the
                ' current launch. Each number becomes one full condition, and all are joined with
                ' OR. With "10,12" the clause is "idloja=... and numero_pedido='10' or (idloja=...
                ' and numero_pedido='12')". This works because AND binds tighter than OR. Pieces
                ' are used as split, without trimming.
                If numeroPedidosAgrupados <> "" Then
                    montagemSQL = Split(numeroPedidosAgrupados, ",")
                    If montagemSQL.Length <= 0 Then
                        Throw New Exception("Numeros de pedidos inválidos!")
                    End If
                    For i As Integer = 0 To montagemSQL.Length - 1
                        If montagemSQLCaixa = "" Then
                            montagemSQLCaixa = "idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'" & totalComServico & produtosEpesciais & excluido & itemExcluidoManualmente & baixa & clienteComCodigo & senhaPedido & enviadoSMS & " and numero_pedido='" & montagemSQL(i).Replace("\", "\\").Replace("'", "''") & "'"
                        Else
                            montagemSQLCaixa += " or (idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'" & totalComServico & produtosEpesciais & excluido & itemExcluidoManualmente & baixa & clienteComCodigo & senhaPedido & enviadoSMS & " and numero_pedido='" & montagemSQL(i).Replace("\", "\\").Replace("'", "''") & "')"
                        End If
                    Next
                Else
                    ' Without an order list, the tables come from the comma-separated string
                    ' returned by MesaMontaSqlMesaCartao. Each table is matched against the mesa
                    ' column, and the pending-order filter is added.
                    montagemSQL_2 = Split(MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.SOMENTE_AGRUPADOS_POR_VIRGULA, False, True, False, "", 0), ",")

                    For i As Integer = 0 To montagemSQL_2.Length - 1
                        If montagemSQLCaixa = "" Then
                            montagemSQLCaixa = "idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'" & totalComServico & produtosEpesciais & excluido & itemExcluidoManualmente & baixa & clienteComCodigo & senhaPedido & enviadoSMS & somentePedidoNaoFinalizadoSql & " and mesa='" & montagemSQL_2(i).Replace("\", "\\").Replace("'", "''") & "'"
                        Else
                            montagemSQLCaixa += " or (idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'" & totalComServico & produtosEpesciais & excluido & itemExcluidoManualmente & baixa & clienteComCodigo & senhaPedido & enviadoSMS & somentePedidoNaoFinalizadoSql & " and mesa='" & montagemSQL_2(i).Replace("\", "\\").Replace("'", "''") & "')"
                        End If
                    Next
                End If

                ' The whole OR chain is parenthesized before the extra condition is appended, so
                ' it applies to every table or order. The text must bring its own connector, such
                ' as " and ...".
                If condicaoSQLExtra <> "" Then
                    montagemSQLCaixa = "(" & montagemSQLCaixa & ") " & condicaoSQLExtra & " "
                End If

                If montagemSQLCaixa = "" Then
                    Throw New Exception("Não foi possível gerar o sql de montagem!")
                End If


                ' The receipt grouping always groups by product here, even when totalizadorProduto
                ' is False and campos is still *. Every other grouping returns ungrouped rows.
                If agrupamento = opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_RECIBO Then

                    Dim vlSql = ("select " & campos & " from " & opcaoTabela.ToString() & " where " & montagemSQLCaixa & " group by codigo_produto " & ordenarPor)

                    dtListagem = utilitarios.RealizaConecaoMysqlDataTable("select " & campos & " from " & opcaoTabela.ToString() & " where " & montagemSQLCaixa & " group by codigo_produto " & ordenarPor, TipoConexaoBancoDados.LOCAL, "", "evrafen")
                Else
                    Dim xsql = "select " & campos & " from " & opcaoTabela.ToString() & " where " & montagemSQLCaixa & ordenarPor
                    dtListagem = utilitarios.RealizaConecaoMysqlDataTable("select " & campos & " from " & opcaoTabela.ToString() & " where " & montagemSQLCaixa & ordenarPor, TipoConexaoBancoDados.LOCAL, "", "evrafen")
                End If

                Dim vSql = "select " & campos & " from " & opcaoTabela.ToString() & " where " & montagemSQLCaixa & ordenarPor

            ElseIf LancamentoDados.Modulo = ModuloSistema.DELIVERY Then


                ' Delivery reads a single order and needs both the order number and the client
                ' code above zero.
                If LancamentoDados.NumeroPedido <= 0 Then
                    Throw New Exception("Nº do pedido não foi informado!")
                End If

                If LancamentoDados.CodigoCliente <= 0 Then
                    Throw New Exception("Código do cliente não foi informado!")
                End If

                If selecionarPeloModulo Then
                    moduloSQLCaixa = " and modulo='DELIVERY'"
                Else
                    moduloSQLCaixa = ""
                End If

                ' The receipt grouping sums by product. The courier grouping returns one row per
                ' delivery_codigo_entregador with select *. Both always filter by client code. The
                ' default query applies the client filter only when porCodigoCliente is set.
                If agrupamento = opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_RECIBO Then
                    dtListagem = utilitarios.RealizaConecaoMysqlDataTable("select " & campos & " from " & opcaoTabela.ToString() & " where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'" & moduloSQLCaixa & baixa & " and numero_pedido='" & LancamentoDados.NumeroPedido & "' and codigo_cliente='" & LancamentoDados.CodigoCliente & "'" & totalComServico & produtosEpesciais & excluido & itemExcluidoManualmente & clienteComCodigo & senhaPedido & enviadoSMS & " group by codigo_produto " & ordenarPor, TipoConexaoBancoDados.LOCAL, "", "evrafen")
                ElseIf agrupamento = opcaoAgrupamentoProdutosVendidos.CODIGO_ENTREGADOR Then
                    dtListagem = utilitarios.RealizaConecaoMysqlDataTable("select * from " & opcaoTabela.ToString() & " where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'" & moduloSQLCaixa & baixa & " and numero_pedido='" & LancamentoDados.NumeroPedido & "' and codigo_cliente='" & LancamentoDados.CodigoCliente & "'" & totalComServico & produtosEpesciais & excluido & itemExcluidoManualmente & clienteComCodigo & senhaPedido & enviadoSMS & " group by delivery_codigo_entregador " & ordenarPor, TipoConexaoBancoDados.LOCAL, "", "evrafen")
                Else
                    Dim vLsql As String = "select * from " & opcaoTabela.ToString() & " where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'" & moduloSQLCaixa & baixa & " and numero_pedido='" & LancamentoDados.NumeroPedido & "'" & porCodigoClienteSql & totalComServico & produtosEpesciais & excluido & itemExcluidoManualmente & clienteComCodigo & senhaPedido & enviadoSMS & ordenarPor

                    dtListagem = utilitarios.RealizaConecaoMysqlDataTable(vLsql, TipoConexaoBancoDados.LOCAL, "", "evrafen")
                End If
            ElseIf LancamentoDados.Modulo = ModuloSistema.COMANDA Then

                ' Comanda expands tables the same way as mesa, but without the special-product
                ' filter, the pending-order filter and condicaoSQLExtra. Components are therefore
                ' listed as their own rows.
                montagemSQL_2 = Split(MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.SOMENTE_AGRUPADOS_POR_VIRGULA, False, True, False, "", 0), ",")

                For i As Integer = 0 To montagemSQL_2.Length - 1

                    If montagemSQLCaixa = "" Then
                        montagemSQLCaixa = "idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'" & totalComServico & excluido & itemExcluidoManualmente & baixa & clienteComCodigo & senhaPedido & enviadoSMS & " and mesa='" & montagemSQL_2(i).Replace("\", "\\").Replace("'", "''") & "'"
                    Else
                        montagemSQLCaixa += " or (idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'" & totalComServico & excluido & itemExcluidoManualmente & baixa & clienteComCodigo & senhaPedido & enviadoSMS & " and mesa='" & montagemSQL_2(i).Replace("\", "\\").Replace("'", "''") & "')"
                    End If
                Next

                If montagemSQLCaixa = "" Then
                    Throw New Exception("Não foi possível gerar o sql de montagem!")
                End If

                ' Grouping by the unique id keeps one row per item, so each sum equals the row's
                ' own value. tipo_pizza is 'fracao' for a PIZZA row with quantity below 1, such as
                ' 0.5, and 'inteira' otherwise.
                dtListagem = utilitarios.RealizaConecaoMysqlDataTable("Select id as ID,idloja,codigo_operador,nome_operador,codigo_atendente,nome_atendente,setor_lancamento,modulo,numero_pedido,numero_item,numero_terminal_lancamento,excluido,numero_mesa,senha_pedido,datahora_pedido,codigo_produto,descricao_produto,observacao_pedido,grupo,subgrupo,unidade_venda,local_impressao,valor_unitario,sum(quantidade) as quantidade,sum(subtotal) as subtotal,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(total) as total,sum(desconto_automatico) as desconto_automatico,sum(acrescimo_automatico) as acrescimo_automatico,sum(servico) as servico,sum(total_com_servico) as total_com_servico,obrigatorio_id,adicionais_id,quantidade_texto,montagem_id,tipo_produto,principal_id,titulo_especial,sum(numero_pessoas) as numero_pessoas,espera,espera_identificacao,espera_datahora,espera_codigo_operador,espera_nome_operador,codigo_cliente,nome_cliente,sobrenome_cliente,nome_completo_cliente,endereco,endereco_numero,bairro,cidade,obs_endereco,ddd,telefone,cpf_cnpj,mesa,posicao,custo,lucro_prejuizo,setor_impressao,impressao,impressao_log,sum(servico_percentual) as servico_percentual,sum(impressao_qtd) as impressao_qtd,produto_fracionado,sum(desconto_manual) as desconto_manual,desconto_tipo,sum(desconto_valor_digitado) as desconto_valor_digitado,desconto_codigo_operador,desconto_nome_operador,desconto_codigo_gerente,desconto_id_cadastro,desconto_acrescimo,desconto_nome_gerente,desconto_grupo,desconto_motivo,desconto_data_base,desconto_datahora,fechada,fechada_datahora,fechada_operador,sms_enviado,sms_enviado_data,sms_codigo_operador,sms_nome_operador,sum(sms_qtd_envio) as sms_qtd_envio,sum(produto_tempo_preparo) as produto_tempo_preparo,sum(produto_tempo_realizado) as produto_tempo_realizado,CAST(concat(produto_tempo_preparo,' min') as char) as produto_tempo_preparo_texto,produto_tempo_realizado_texto,sum(servico_esperado) as servico_esperado,bloqueio, If(tipo_produto = 'PIZZA' AND quantidade < 1, 'fracao', 'inteira') As tipo_pizza from " & opcaoTabela.ToString() & " where " & montagemSQLCaixa & " GROUP BY id " & ordenarPor, TipoConexaoBancoDados.LOCAL, "", "evrafen")

            ElseIf LancamentoDados.Modulo = ModuloSistema.ORCAMENTO Then

                If LancamentoDados.NumeroPedido <= 0 Then
                    Throw New Exception("Nº do pedido não foi informado!")
                End If

                If LancamentoDados.CodigoCliente <= 0 Then
                    Throw New Exception("Código do cliente não foi informado!")
                End If

                ' Unlike the mesa path, the extra condition here gets its own AND, so the caller
                ' passes only the expression.
                condicaoSQLExtra = IIf(String.IsNullOrEmpty(condicaoSQLExtra), "", $" AND {condicaoSQLExtra} ")

                ' Orçamento always reads gw_vendas, whatever opcaoTabela is. It lists only open,
                ' non-deleted rows, and most flag fragments are not applied.
                dtListagem = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND modulo='ORCAMENTO' AND numero_pedido='" & LancamentoDados.NumeroPedido & "' AND codigo_cliente='" & LancamentoDados.CodigoCliente & "' AND pedido_finalizado=0 AND excluido=0" & condicaoSQLExtra & ordenarPor, TipoConexaoBancoDados.LOCAL, "", "evrafen")

            Else
                ' Any module without a branch throws. Bilhetaria has an empty branch, so it passes
                ' with an empty listing.
                Throw New Exception("Módulo não homologado!")
            End If


            ' A first row whose first column is DBNull is treated as no data. A new empty table is
            ' returned before any LancamentoDados field or the cache is touched.
            If dtListagem.Rows.Count > 0 Then
                If Information.IsDBNull(dtListagem.Rows(0).Item(dtListagem.Columns(0).ColumnName)) Then
                    Return New DataTable
                End If
            End If

            ' The table, order number (when obterNumeroPedido is set) and password are copied into
            ' shared state. Later calls read them back through the order and password filters.
            If dtListagem.Rows.Count > 0 Then
                LancamentoDados.NumeroMesa = dtListagem.Rows(0)("mesa")
                If obterNumeroPedido Then
                    LancamentoDados.NumeroPedido = dtListagem.Rows(0)("numero_pedido")
                End If
                LancamentoDados.SenhaPedido = dtListagem.Rows(0)("senha_pedido")
            End If

            ' Returning here skips the total reset, so LancamentoDados keeps its previous totals
            ' and _dtVendaRealizada is not replaced. Comanda returns the same way on the next
            ' line.
            If naoRealizarCalculoProdutoEspecial Then
                Return dtListagem
            End If

            If LancamentoDados.Modulo = ModuloSistema.COMANDA Then Return dtListagem

            ' The totals are zeroed before accumulation. ServicoDiferenca is not reset here
            ' because it is recomputed from the final values at the end.
            LancamentoDados.SubTotal = 0
            LancamentoDados.Desconto = 0
            LancamentoDados.DescontoAutiomatico = 0
            LancamentoDados.Acrescimo = 0
            LancamentoDados.AcrescimoAutomatico = 0
            LancamentoDados.Total = 0
            LancamentoDados.TotalComServico = 0
            LancamentoDados.Servico = 0
            LancamentoDados.ServicoLiquido = 0
            LancamentoDados.ServicoEsperado = 0

            ' The table and order number are read from row 0 on every pass, while the password is
            ' read from row i. After the loop, SenhaPedido holds the last row's value.
            For i As Integer = 0 To dtListagem.Rows.Count - 1

                LancamentoDados.NumeroMesa = dtListagem.Rows(0)("mesa")
                If obterNumeroPedido Then
                    LancamentoDados.NumeroPedido = dtListagem.Rows(0)("numero_pedido")
                End If

                LancamentoDados.SenhaPedido = dtListagem.Rows(i)("senha_pedido")

                Select Case LancamentoDados.Modulo
                    Case ModuloSistema.BALCAO, ModuloSistema.DELIVERY
                        Try
                            eSemServicoVar = dtListagem.Rows(i)("sem_servico")
                        Catch ex As Exception

                        End Try

                End Select

                ' Only non-deleted rows feed the totals. Deleted rows stay in the returned table
                ' unchanged.
                If dtListagem.Rows(i)("excluido") = 0 Then

                    LancamentoDados.SubTotal += dtListagem.Rows(i)("subtotal")
                    LancamentoDados.Desconto += dtListagem.Rows(i)("desconto")
                    LancamentoDados.DescontoAutiomatico += dtListagem.Rows(i)("desconto_automatico")
                    LancamentoDados.Acrescimo += dtListagem.Rows(i)("acrescimo")
                    LancamentoDados.AcrescimoAutomatico += dtListagem.Rows(i)("acrescimo_automatico")
                    LancamentoDados.Total += dtListagem.Rows(i)("total")

                    ' A row flagged sem_servico adds its plain total and no service. For a row
                    ' with total 20, total_com_servico 22 and servico 2, TotalComServico gains 20
                    ' and Servico gains 0.
                    If dtListagem.Rows(i)("sem_servico") = False Then
                        LancamentoDados.TotalComServico += dtListagem.Rows(i)("total_com_servico")
                        LancamentoDados.Servico += dtListagem.Rows(i)("servico")
                    Else
                        LancamentoDados.TotalComServico += dtListagem.Rows(i)("total")
                        LancamentoDados.Servico += 0
                    End If

                    LancamentoDados.ServicoEsperado += dtListagem.Rows(i)("servico_esperado")


                    ' A positive principal_id marks a parent of components. The accumulators below
                    ' are not declared in this method and are zeroed for each parent, so no amount
                    ' carries over between parents.
                    If dtListagem.Rows(i)("principal_id") > 0 Then

                        textoProdutoEspecial = ""
                        subTotalSoma = 0
                        acrescimoSoma = 0
                        acrescimoSomaAutomatico = 0
                        descontoSoma = 0
                        descontoAutomaticoSoma = 0
                        totalSoma = 0
                        servicoSoma = 0
                        totalComServicoSoma = 0

                        If LancamentoDados.Modulo <> ModuloSistema.COMANDA Then
                            ' Components are matched by montagem_id, obrigatorio_id or
                            ' adicionais_id equal to the parent's principal_id, in id order. Each
                            ' OR term repeats the excluido and idloja tests because AND binds
                            ' tighter. The query always reads gw_vendas and does not filter by
                            ' order, table or module.
                            dtProdutoEspecial = utilitarios.RealizaConecaoMysqlDataTable("select observacao_pedido,quantidade_texto,descricao_produto,subtotal,acrescimo,acrescimo_automatico,desconto,desconto_automatico,total,total_com_servico,sem_servico,servico,servico_esperado,montagem_id,obrigatorio_id,adicionais_id from gw_vendas where  excluido=0 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and montagem_id='" & dtListagem.Rows(i)("principal_id") & "' or (excluido=0 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and obrigatorio_id='" & dtListagem.Rows(i)("principal_id") & "') or (excluido=0 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and adicionais_id='" & dtListagem.Rows(i)("principal_id") & "') order by id asc", TipoConexaoBancoDados.LOCAL, "", "evrafen")

                            For j As Integer = 0 To dtProdutoEspecial.Rows.Count - 1

                                ' Builds one line per component as "quantity description", with
                                ' the lines separated by line breaks.
                                If textoProdutoEspecial = "" Then
                                    textoProdutoEspecial = dtProdutoEspecial.Rows(j)("quantidade_texto") & " " & dtProdutoEspecial.Rows(j)("descricao_produto")
                                Else
                                    textoProdutoEspecial += vbNewLine & dtProdutoEspecial.Rows(j)("quantidade_texto") & " " & dtProdutoEspecial.Rows(j)("descricao_produto")
                                End If

                                ' A mandatory or additional part with a positive total gets its
                                ' price appended, for example " (+ " followed by the formatted
                                ' 5.00 and " )".
                                If dtProdutoEspecial.Rows(j)("obrigatorio_id") > 0 Or dtProdutoEspecial.Rows(j)("adicionais_id") > 0 Then
                                    If dtProdutoEspecial.Rows(j)("total") > 0 Then
                                        textoProdutoEspecial += " (+ " & utilitarios.FormataMoedaBrasil(dtProdutoEspecial.Rows(j)("total"), True, 2) & " )"
                                    End If
                                End If

                                ' The component's note goes on its own line, prefixed with ">>".
                                If dtProdutoEspecial.Rows(j)("observacao_pedido") <> "" Then
                                    textoProdutoEspecial += vbNewLine & ">>" & dtProdutoEspecial.Rows(j)("observacao_pedido")
                                End If

                                ' For COMBO and PIZZA, only assembly parts (montagem_id > 0) add
                                ' to vlUnitarioMapeamento. HAMBURGUER adds nothing.
                                Select Case dtListagem.Rows(i)("tipo_produto")
                                    Case "COMBO"

                                        If dtProdutoEspecial.Rows(j)("montagem_id") > 0 Then
                                            vlUnitarioMapeamento += dtProdutoEspecial.Rows(j)("total")
                                        End If

                                    Case "PIZZA"
                                        If dtProdutoEspecial.Rows(j)("montagem_id") > 0 Then
                                            vlUnitarioMapeamento += dtProdutoEspecial.Rows(j)("total")
                                        End If

                                    Case "HAMBURGUER"
                                End Select

                                ' The component amounts are kept per parent for folding into the
                                ' parent row. They are also added straight into the
                                ' LancamentoDados totals, so components count toward the sale even
                                ' when they are not listed.
                                subTotalSoma += dtProdutoEspecial.Rows(j)("subtotal")
                                acrescimoSoma += dtProdutoEspecial.Rows(j)("acrescimo")
                                acrescimoSomaAutomatico += dtProdutoEspecial.Rows(j)("acrescimo_automatico")
                                descontoSoma += dtProdutoEspecial.Rows(j)("desconto")
                                descontoAutomaticoSoma += dtProdutoEspecial.Rows(j)("desconto_automatico")
                                totalSoma += dtProdutoEspecial.Rows(j)("total")
                                servicoSoma += dtProdutoEspecial.Rows(j)("servico")
                                totalComServicoSoma += dtProdutoEspecial.Rows(j)("total_com_servico")

                                LancamentoDados.SubTotal += dtProdutoEspecial.Rows(j)("subtotal")
                                LancamentoDados.Desconto += dtProdutoEspecial.Rows(j)("desconto")
                                LancamentoDados.DescontoAutiomatico += dtProdutoEspecial.Rows(j)("desconto_automatico")
                                LancamentoDados.Acrescimo += dtProdutoEspecial.Rows(j)("acrescimo")
                                LancamentoDados.AcrescimoAutomatico += dtProdutoEspecial.Rows(j)("acrescimo_automatico")
                                LancamentoDados.Total += dtProdutoEspecial.Rows(j)("total")

                                ' Same service rule as for parent rows. A component without
                                ' service contributes its plain total to TotalComServico.
                                If dtProdutoEspecial.Rows(j)("sem_servico") = 0 Then
                                    LancamentoDados.TotalComServico += dtProdutoEspecial.Rows(j)("total_com_servico")
                                    LancamentoDados.Servico += dtProdutoEspecial.Rows(j)("servico")
                                Else
                                    LancamentoDados.TotalComServico += dtProdutoEspecial.Rows(j)("total")
                                    LancamentoDados.Servico += 0
                                End If

                                LancamentoDados.ServicoEsperado += dtProdutoEspecial.Rows(j)("servico_esperado")

                            Next

                            ' The parent's description in the returned table gains the component
                            ' lines below its own text. This changes only the in-memory row.
                            dtListagem.Rows(i)("descricao_produto") += vbNewLine & textoProdutoEspecial

                            ' COMBO takes the sum of its assembly parts as its unit price. PIZZA
                            ' adds that sum to its own total, read before the fold below. A pizza
                            ' with total 5 and halves of 20 and 25 gets valor_unitario 50.
                            Select Case dtListagem.Rows(i)("tipo_produto")
                                Case "COMBO"
                                    dtListagem.Rows(i)("valor_unitario") = vlUnitarioMapeamento
                                Case "PIZZA"
                                    dtListagem.Rows(i)("valor_unitario") = dtListagem.Rows(i)("total") + vlUnitarioMapeamento
                                Case "HAMBURGUER"
                            End Select

                            ' Reset so the next parent starts its mapping from zero.
                            vlUnitarioMapeamento = 0

                        End If


                        ' The parent row's amounts are raised by its components' sums, so one
                        ' listed row shows the full price of the product.
                        dtListagem.Rows(i)("subtotal") += subTotalSoma
                        dtListagem.Rows(i)("acrescimo") += acrescimoSoma
                        dtListagem.Rows(i)("acrescimo_automatico") += acrescimoSomaAutomatico
                        dtListagem.Rows(i)("desconto") += descontoSoma
                        dtListagem.Rows(i)("desconto_automatico") += descontoAutomaticoSoma
                        dtListagem.Rows(i)("total") += totalSoma
                        dtListagem.Rows(i)("servico") += servicoSoma
                        dtListagem.Rows(i)("total_com_servico") += totalComServicoSoma

                    End If

                End If

            Next

            ' The accumulated totals are passed through FormataMoedaBrasil with 2 decimals before
            ' being stored back.
            LancamentoDados.SubTotal = utilitarios.FormataMoedaBrasil(LancamentoDados.SubTotal, True, 2)
            LancamentoDados.Desconto = utilitarios.FormataMoedaBrasil(LancamentoDados.Desconto, True, 2)
            LancamentoDados.DescontoAutiomatico = utilitarios.FormataMoedaBrasil(LancamentoDados.DescontoAutiomatico, True, 2)
            LancamentoDados.Acrescimo = utilitarios.FormataMoedaBrasil(LancamentoDados.Acrescimo, True, 2)
            LancamentoDados.AcrescimoAutomatico = utilitarios.FormataMoedaBrasil(LancamentoDados.AcrescimoAutomatico, True, 2)
            LancamentoDados.Total = utilitarios.FormataMoedaBrasil(LancamentoDados.Total, True, 2)

            ' Balcão formats both service values. Modules outside the listed cases format only
            ' TotalComServico and leave Servico as accumulated.
            Select Case LancamentoDados.Modulo
                Case ModuloSistema.BALCAO
                    LancamentoDados.TotalComServico = utilitarios.FormataMoedaBrasil(LancamentoDados.TotalComServico, True, 2)
                    LancamentoDados.Servico = utilitarios.FormataMoedaBrasil(LancamentoDados.Servico, True, 2)

                Case ModuloSistema.DELIVERY

                    ' A delivery marked for counter pickup in its first row charges no service.
                    ' TotalComServico becomes Total and Servico becomes 0, unless
                    ' ignorarRetiradaBalcao keeps the summed values. An empty delivery listing
                    ' leaves both unformatted.
                    If dtListagem.Rows.Count > 0 Then
                        If dtListagem.Rows(0)("retirada_balcao") = 1 Then
                            If ignorarRetiradaBalcao Then
                                LancamentoDados.TotalComServico = utilitarios.FormataMoedaBrasil(LancamentoDados.TotalComServico, True, 2)
                                LancamentoDados.Servico = utilitarios.FormataMoedaBrasil(LancamentoDados.Servico, True, 2)
                            Else
                                LancamentoDados.TotalComServico = utilitarios.FormataMoedaBrasil(LancamentoDados.Total, True, 2)
                                LancamentoDados.Servico = utilitarios.FormataMoedaBrasil(0, True, 2)
                            End If
                        Else
                            LancamentoDados.TotalComServico = utilitarios.FormataMoedaBrasil(LancamentoDados.TotalComServico, True, 2)
                            LancamentoDados.Servico = utilitarios.FormataMoedaBrasil(LancamentoDados.Servico, True, 2)
                        End If
                    End If

                Case Else
                    LancamentoDados.TotalComServico = utilitarios.FormataMoedaBrasil(LancamentoDados.TotalComServico, True, 2)
            End Select

            LancamentoDados.ServicoEsperado = utilitarios.FormataMoedaBrasil(LancamentoDados.ServicoEsperado, True, 2)
            ' The difference is the expected service minus the service charged. With expected 10
            ' and charged 8 it is 2. A pickup order with zeroed service shows the whole expected
            ' amount.
            LancamentoDados.ServicoDiferenca = utilitarios.FormataMoedaBrasil(LancamentoDados.ServicoEsperado - LancamentoDados.Servico, True, 2)
            LancamentoDados.ServicoLiquido = utilitarios.FormataMoedaBrasil(LancamentoDados.Servico, True, 2)


            ' Clear empties the previous cache instance, which also empties it for any other
            ' reference to it. The copy then stored means later edits to the returned table do not
            ' reach the cache.
            _dtVendaRealizada.Clear()
            _dtVendaRealizada = dtListagem.Copy

            Return dtListagem


        Catch ex As Exception
            ' Callers receive a plain Exception carrying only the message. The original type and
            ' stack trace are not kept.
            Throw New Exception(ex.Message)
        End Try

    End Function


End Class
