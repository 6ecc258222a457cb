' Drives an order-ready display panel and builds a pre-bill print header. PainelMudaStatusPedido
' finds one order by its ticket or control number and stamps its panel fields (ready flag, time,
' operator, new flag) in the table chosen by system version and module. PainelPedidos lists
' pending or ready orders from the same tables and clears the new flag on ready orders it has just
' read, so an order marked ENTREGUE shows painel_novo=1 on the next non-manager ready listing and
' 0 afterwards. When the cash register's panel area is COZINHA, both methods skip the version and
' module choice and use gw_vendas_integracao instead. CabecalhoImpressaoPreConta loads license and
' configuration, reads one sales row for the current launch, and returns either the header text or
' only the closing count; each method rethrows failures as a plain Exception.
Partial Public Class Vendas
    ''' <summary>
    ''' Returns True on success and throws otherwise; it never returns False. versao and controle
    ''' pick the column that numeroPedido is matched against, modulo picks the table, and
    ''' statusPedido only decides the written painel_novo and painel_pronto values and the
    ''' duplicate-expedition check.
    ''' </summary>
    Public Function PainelMudaStatusPedido(codigoOperador As Long, nomeOperador As String, numeroPedido As Long, statusPedido As GwEnum.Enuns.PainelStatusPedido, modulo As GwEnum.Enuns.PainelSenha, Optional versao As GwEnum.Enuns.VersaoSistemaEnum = 0, Optional controle As GwEnum.Enuns.PainelControle = 0) As Boolean
        Try
            Inicializar()
            Dim tabelaControle As DataTable = New DataTable()
            Dim colunaNumeroControle As String = ""

            ' Zero and negative numbers are rejected before any query runs.
            If numeroPedido <= 0 Then
                Throw New Exception("Numero do controle inválido!")
            End If

            ' For delivery lookups, NUMERO_PEDIDO matches the internal control column and any
            ' other controle value matches the portal or integration number column. If versao is
            ' neither FULL nor STANDARD, the column stays empty and, outside the COZINHA area, no
            ' query below runs, so the not-found error is raised.
            Select Case versao
                Case GwEnum.Enuns.VersaoSistemaEnum.FULL
                    colunaNumeroControle = IIf(controle = GwEnum.Enuns.PainelControle.NUMERO_PEDIDO, "numero_controle", "numero_portal")
                Case GwEnum.Enuns.VersaoSistemaEnum.STANDARD
                    colunaNumeroControle = IIf(controle = GwEnum.Enuns.PainelControle.NUMERO_PEDIDO, "numero_controle_delivery", "integracao_numero_pedido")
            End Select

            ' STANDARD keeps orders in gw_vendas, while FULL splits them into gw_balcao_temp for
            ' the counter and gw_pedidodelivery_local for delivery. Counter orders are matched by
            ' their ticket column (senha_pedido or senha) and must already be settled with
            ' baixa=1; delivery orders are matched by the column chosen above. Only the first
            ' matching row is fetched.
            Select Case versao
                Case GwEnum.Enuns.VersaoSistemaEnum.STANDARD
                    Select Case modulo
                        Case GwEnum.Enuns.PainelSenha.BALCAO
                            tabelaControle = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and pedido_finalizado=1 and baixa=1 and modulo='BALCAO' and senha_pedido='" & numeroPedido & "' limit 0,1", , , "evrafen")
                        Case GwEnum.Enuns.PainelSenha.DELIVERY
                            tabelaControle = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and pedido_finalizado=1 and modulo='DELIVERY' and " & colunaNumeroControle & "='" & numeroPedido & "' limit 0,1", , , "evrafen")
                    End Select
                Case GwEnum.Enuns.VersaoSistemaEnum.FULL
                    Select Case modulo
                        Case GwEnum.Enuns.PainelSenha.BALCAO
                            tabelaControle = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_balcao_temp where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and baixa=1 and modulo='BALCAO' and senha='" & numeroPedido & "' limit 0,1", , , "evrafen")
                        Case GwEnum.Enuns.PainelSenha.DELIVERY
                            tabelaControle = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_pedidodelivery_local where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and finalizado=1 and modulo='DELIVERY' and " & colunaNumeroControle & "='" & numeroPedido & "' limit 0,1", , , "evrafen")
                    End Select
            End Select

            ' The COZINHA area replaces whatever the version and module lookup found with a
            ' delivery row from gw_vendas_integracao, and this query has no idloja filter.
            If configuracao.Caixa.PainelAreaControle = GwEnum.Enuns.PainelAreaControle.COZINHA Then
                tabelaControle = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas_integracao where excluido=0 and pedido_finalizado=1 and modulo='DELIVERY' and " & colunaNumeroControle & "='" & numeroPedido & "' limit 0,1", , , "evrafen")
            End If

            ' An empty table means no match. Marking ENTREGUE an order whose painel_pronto is
            ' already 1 is refused, but any other status is still written to an order that is
            ' already ready.
            If tabelaControle.Rows.Count <= 0 Then
                Throw New Exception("Numero do controle informado não foi encontrado!")
            ElseIf tabelaControle.Rows(0)("painel_pronto") = 1 And statusPedido = GwEnum.Enuns.PainelStatusPedido.ENTREGUE Then
                Throw New Exception("Este numero já foi expedido!")
            End If

            ' The update hits every row sharing the found row's numero_pedido, not only the
            ' fetched row. painel_pronto appears twice in the SET list, and MySQL applies
            ' single-table assignments left to right, so the later value wins: ENTREGUE writes
            ' painel_pronto=1 and painel_novo=1, and any other status writes 0 to both. In the
            ' operator name, backslashes are doubled and then single quotes are doubled, so an
            ' input of ab'c is sent as ab''c and stored as ab'c.
            If configuracao.Caixa.PainelAreaControle = GwEnum.Enuns.PainelAreaControle.COZINHA Then
                utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_integracao set painel_pronto=1,painel_datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',painel_codigo_operador='" & codigoOperador & "',painel_nome_operador='" & Replace(Replace(nomeOperador, "\", "\\"), "'", "''") & "',painel_novo='" & IIf(statusPedido = GwEnum.Enuns.PainelStatusPedido.ENTREGUE, "1", "0") & "',painel_pronto='" & IIf(statusPedido = GwEnum.Enuns.PainelStatusPedido.ENTREGUE, "1", "0") & "' where excluido=0" & " and numero_pedido='" & tabelaControle.Rows(0)("numero_pedido") & "'", , , "evrafen")

                ' The kitchen path ends here, so none of the version or module updates below run
                ' for it.
                Return True
            Else


                ' STANDARD updates gw_vendas for both modules, and FULL updates the same table its
                ' lookup used. Both of these updates are also limited to the license's idloja.
                Select Case versao
                    Case GwEnum.Enuns.VersaoSistemaEnum.STANDARD
                        utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set painel_pronto=1,painel_datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',painel_codigo_operador='" & codigoOperador & "',painel_nome_operador='" & Replace(Replace(nomeOperador, "\", "\\"), "'", "''") & "',painel_novo='" & IIf(statusPedido = GwEnum.Enuns.PainelStatusPedido.ENTREGUE, "1", "0") & "',painel_pronto='" & IIf(statusPedido = GwEnum.Enuns.PainelStatusPedido.ENTREGUE, "1", "0") & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & tabelaControle.Rows(0)("numero_pedido") & "'", , , "evrafen")
                    Case GwEnum.Enuns.VersaoSistemaEnum.FULL
                        Select Case modulo
                            Case GwEnum.Enuns.PainelSenha.BALCAO
                                utilitarios.RealizaConecaoMysqlDataTable("update gw_balcao_temp set painel_pronto=1,painel_datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',painel_codigo_operador='" & codigoOperador & "',painel_nome_operador='" & Replace(Replace(nomeOperador, "\", "\\"), "'", "''") & "',painel_novo='" & IIf(statusPedido = GwEnum.Enuns.PainelStatusPedido.ENTREGUE, "1", "0") & "',painel_pronto='" & IIf(statusPedido = GwEnum.Enuns.PainelStatusPedido.ENTREGUE, "1", "0") & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & tabelaControle.Rows(0)("numero_pedido") & "'", , , "evrafen")
                            Case GwEnum.Enuns.PainelSenha.DELIVERY
                                utilitarios.RealizaConecaoMysqlDataTable("update gw_pedidodelivery_local set painel_pronto=1,painel_datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',painel_codigo_operador='" & codigoOperador & "',painel_nome_operador='" & Replace(Replace(nomeOperador, "\", "\\"), "'", "''") & "',painel_novo='" & IIf(statusPedido = GwEnum.Enuns.PainelStatusPedido.ENTREGUE, "1", "0") & "',painel_pronto='" & IIf(statusPedido = GwEnum.Enuns.PainelStatusPedido.ENTREGUE, "1", "0") & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & tabelaControle.Rows(0)("numero_pedido") & "'", , , "evrafen")
                        End Select
                End Select
            End If

            Return True
        Catch ex As Exception
            ' Only the message is kept, so callers lose the original exception type and stack
            ' trace.
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Kitchen-area listing used by PainelPedidos. parametroStatus and ordenacao are appended
    ''' verbatim after the fixed filter, so they must begin with a space, as the ones PainelPedidos
    ''' builds do. Only unsettled rows (baixa=0) are listed. numero_controle_delivery is aliased to
    ''' numero_controle so callers read the same column name as in the other listings. Unlike those
    ''' listings, this query has no idloja filter and no grouping.
    ''' </summary>
    Private Function PainelPedidosCozinha(parametroStatus As String, ordenacao As String) As DataTable
        Try
            Return utilitarios.RealizaConecaoMysqlDataTable("select numero_controle_delivery as numero_controle,fantasia,painel_novo,numero_pedido,datahora_pedido,painel_datahora,painel_nome_operador,modulo from gw_vendas_integracao where baixa=0 and excluido=0" & parametroStatus & ordenacao, , , "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Result rows carry numero_controle, painel_novo, numero_pedido, datahora_pedido,
    ''' painel_datahora, painel_nome_operador and modulo, whichever table they come from. An
    ''' unmatched versao or modulo returns the empty, columnless table created below.
    ''' </summary>
    Public Function PainelPedidos(statusPedido As GwEnum.Enuns.PainelStatusPedido, modulo As GwEnum.Enuns.PainelSenha, Optional versao As GwEnum.Enuns.VersaoSistemaEnum = 0, Optional eGerenciadorExpedicao As Boolean = False, Optional controle As GwEnum.Enuns.PainelControle = 0) As DataTable
        Try
            Inicializar()

            Dim tabelaPedidos As DataTable = New DataTable()
            Dim ordenacao As String = ""
            Dim parametroStatus As String = ""
            Dim horaEntrega As String = ""
            Dim colunaNumeroControle As String = ""
            Dim parametroNumeroControle As String = ""

            ' FAZER lists orders not yet ready, oldest order first. ENTREGUE lists ready orders,
            ' most recently marked first. Any other status adds neither a filter nor an ordering,
            ' so both ready and pending rows come back.
            Select Case statusPedido
                Case GwEnum.Enuns.PainelStatusPedido.FAZER
                    ordenacao = " order by datahora_pedido asc"
                    parametroStatus = " And painel_pronto=0 "
                Case GwEnum.Enuns.PainelStatusPedido.ENTREGUE
                    ordenacao = " order by painel_datahora desc"
                    parametroStatus = " And painel_pronto=1 "
            End Select

            'Retornar dados do painel direto da gw_vendas_integracao
            If configuracao.Caixa.PainelAreaControle = GwEnum.Enuns.PainelAreaControle.COZINHA Then
                ' Returning here also skips the painel_novo reset loop at the end, so kitchen rows
                ' keep their new flag.
                Return PainelPedidosCozinha(parametroStatus, ordenacao)
            End If

            Select Case versao
                Case GwEnum.Enuns.VersaoSistemaEnum.FULL
                    ' For FULL with NUMERO_PEDIDO the column already has the expected name and
                    ' needs no alias; every other choice is aliased to numero_controle.
                    colunaNumeroControle = IIf(controle = GwEnum.Enuns.PainelControle.NUMERO_PEDIDO, "numero_controle", "numero_portal as numero_controle")
                    ' Delivery listings keyed by the portal number drop orders that have none.
                    ' Under FULL, numero_portal must be positive; under STANDARD,
                    ' integracao_numero_pedido must be non-empty. The appended text relies on
                    ' parametroStatus ending in a space.
                    If controle = GwEnum.Enuns.PainelControle.PORTAL And modulo = GwEnum.Enuns.PainelSenha.DELIVERY Then
                        parametroStatus = parametroStatus & "And numero_portal>0"
                    End If
                Case GwEnum.Enuns.VersaoSistemaEnum.STANDARD
                    colunaNumeroControle = IIf(controle = GwEnum.Enuns.PainelControle.NUMERO_PEDIDO, "numero_controle_delivery as numero_controle", "integracao_numero_pedido as numero_controle")
                    If controle = GwEnum.Enuns.PainelControle.PORTAL And modulo = GwEnum.Enuns.PainelSenha.DELIVERY Then
                        parametroStatus = parametroStatus & "And integracao_numero_pedido<>''"
                    End If
            End Select

            ' Each query groups by its ticket or control column, so an order stored as several
            ' item rows appears once. Counter orders must be settled (baixa=1) and delivery orders
            ' unsettled (baixa=0).
            Select Case versao
                Case GwEnum.Enuns.VersaoSistemaEnum.STANDARD
                    Select Case modulo
                        Case GwEnum.Enuns.PainelSenha.BALCAO
                            tabelaPedidos = utilitarios.RealizaConecaoMysqlDataTable("select senha_pedido as numero_controle,painel_novo,numero_pedido,datahora_pedido,painel_datahora,painel_nome_operador,modulo from gw_vendas where excluido=0 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and baixa=1 and modulo='BALCAO' and pedido_finalizado=1" & parametroStatus & " group by senha_pedido" & ordenacao, , , "evrafen")
                        Case GwEnum.Enuns.PainelSenha.DELIVERY
                            tabelaPedidos = utilitarios.RealizaConecaoMysqlDataTable("select " & colunaNumeroControle & ",painel_novo,numero_pedido,datahora_pedido,painel_datahora,painel_nome_operador,modulo from gw_vendas where excluido=0 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and baixa=0 and modulo='DELIVERY' and pedido_finalizado=1" & parametroStatus & " group by numero_controle_delivery" & ordenacao, , , "evrafen")
                    End Select
                Case GwEnum.Enuns.VersaoSistemaEnum.FULL
                    Select Case modulo
                        Case GwEnum.Enuns.PainelSenha.BALCAO
                            ' datahora is aliased to datahora_pedido so the FAZER ordering and the
                            ' caller find the same column as in the other queries.
                            tabelaPedidos = utilitarios.RealizaConecaoMysqlDataTable("select senha as numero_controle,painel_novo,numero_pedido,datahora as datahora_pedido,painel_datahora,painel_nome_operador,modulo from gw_balcao_temp where excluido=0 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and baixa=1 and modulo='BALCAO'" & parametroStatus & " group by senha" & ordenacao, , , "evrafen")
                        Case GwEnum.Enuns.PainelSenha.DELIVERY
                            tabelaPedidos = utilitarios.RealizaConecaoMysqlDataTable("select " & colunaNumeroControle & ",painel_novo,numero_pedido,datahora_pedido,painel_datahora,painel_nome_operador,modulo from gw_pedidodelivery_local where excluido=0 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and baixa=0 and modulo='DELIVERY' and finalizado=1" & parametroStatus & " group by numero_controle" & ordenacao, , , "evrafen")
                    End Select
            End Select

            ' After an ENTREGUE listing, each row still flagged painel_novo=1 is cleared in the
            ' database, but the returned table keeps the 1 it was read with. A display therefore
            ' sees a newly ready order as new on the first listing after PainelMudaStatusPedido
            ' and as 0 on every later one. Passing eGerenciadorExpedicao=True reads the list
            ' without clearing anything.
            If statusPedido = GwEnum.Enuns.PainelStatusPedido.ENTREGUE And eGerenciadorExpedicao = False Then
                For i As Integer = 0 To tabelaPedidos.Rows.Count - 1
                    If tabelaPedidos.Rows(i)("painel_novo") = 1 Then
                        Select Case versao
                            Case GwEnum.Enuns.VersaoSistemaEnum.STANDARD
                                ' STANDARD clears gw_vendas whatever the module, matching how
                                ' PainelMudaStatusPedido writes the flag.
                                utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set painel_novo=0 where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & tabelaPedidos.Rows(i)("numero_pedido") & "'", , , "evrafen")
                            Case GwEnum.Enuns.VersaoSistemaEnum.FULL
                                Select Case modulo
                                    Case GwEnum.Enuns.PainelSenha.BALCAO
                                        utilitarios.RealizaConecaoMysqlDataTable("update gw_balcao_temp set painel_novo=0 where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & tabelaPedidos.Rows(i)("numero_pedido") & "'", , , "evrafen")
                                    Case GwEnum.Enuns.PainelSenha.DELIVERY
                                        utilitarios.RealizaConecaoMysqlDataTable("update gw_pedidodelivery_local set painel_novo=0 where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & tabelaPedidos.Rows(i)("numero_pedido") & "'", , , "evrafen")
                                End Select
                        End Select
                    End If
                Next
            End If

            Return tabelaPedidos
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the pre-bill header text. When retornarSomenteNumeroFechamento is True, it instead
    ''' returns the row's impressao_qtd turned into text, so a count of 3 comes back as the string
    ''' 3. Delivery headers come from a layout-specific builder; every other module gets the fixed
    ''' layout built below.
    ''' </summary>
    Public Function CabecalhoImpressaoPreConta(Optional retornarSomenteNumeroFechamento As Boolean = False) As String
        Try
            Inicializar()
            ' The header prints license data, so a failed license load stops before any query.
            If licenca.ObterDadosLicenca() = False Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If

            Dim tabelaDados As DataTable = New DataTable
            Dim modulo As String = ""
            Dim retorno As String = ""
            ' The server time is fetched before the header reads utilitarios.DataHoraServidor. The
            ' configuration is loaded before the layout choice reads
            ' configuracao.Geral.DeliveryLayoutExpedicao.
            utilitarios.ObterDataHoraServidor(False)

            configuracao.ObterConfiguracao(0)

            ' Delivery reads one row through the expedition filter that MesaMontaSqlMesaCartao
            ' builds. Grouping by codigo_produto with limit 0,1 keeps only the first product
            ' group, so the summed columns in this row cover that product alone.
            If LancamentoDados.Modulo = ModuloSistema.DELIVERY Then
                tabelaDados = utilitarios.RealizaConecaoMysqlDataTable("select cidade,bairro,anotacao,integracao_fantasia,setor_lancamento,integracao_localizador,integracao_numero_pedido,modulo,impressao_qtd,codigo_operador,nome_operador,codigo_atendente,nome_atendente,modulo,periodo,numero_pedido,numero_mesa,codigo_produto,descricao_produto,unidade_venda,sum(quantidade) as quantidade,quantidade_texto,sum(subtotal) as subtotal,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(total) as total,sum(servico) as servico,sum(total_com_servico) as total_com_servico,principal_id,valor_unitario,numero_controle_delivery,datahora_pedido,previsao_entrega,nome_completo_cliente,ddd,telefone,endereco,endereco_numero,complemento_endereco,obs_endereco,cpf_cnpj,retirada_balcao,agendado,delivery_zona,integracao_codigo_coleta from gw_vendas where " & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.VENDAS_DELIVERY_EXPEDICAO_SEM_CAIXA, False, True, False, "", 0) & " group by codigo_produto order by id asc limit 0,1", , , "evrafen")

                If tabelaDados.Rows.Count <= 0 Then
                    Throw New Exception("Não foi possivel obter dados do pelo numero do pedido!")
                End If
            Else
                ' tabelaDados is still the empty table created above, so this branch always
                ' queries. It first uses the VENDAS filter built with the third argument True and,
                ' if nothing matches, retries with it False.
                If tabelaDados.Rows.Count <= 0 Then
                    tabelaDados = utilitarios.RealizaConecaoMysqlDataTable("select cidade,bairro,setor_lancamento,integracao_localizador,modulo,impressao_qtd,codigo_operador,nome_operador,codigo_atendente,nome_atendente,modulo,periodo,numero_pedido,numero_mesa,codigo_produto,descricao_produto,unidade_venda,sum(quantidade) as quantidade,quantidade_texto,sum(subtotal) as subtotal,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(total) as total,sum(servico) as servico,sum(total_com_servico) as total_com_servico,principal_id,valor_unitario,numero_controle_delivery,datahora_pedido,previsao_entrega,nome_completo_cliente,ddd,telefone,endereco,endereco_numero,complemento_endereco,obs_endereco,cpf_cnpj,retirada_balcao,sequencia,mesa from gw_vendas where " & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.VENDAS, False, True, False, "", 0) & " group by codigo_produto order by id asc limit 0,1", , , "evrafen")

                    If tabelaDados.Rows.Count <= 0 Then
                        tabelaDados = utilitarios.RealizaConecaoMysqlDataTable("select cidade,bairro,setor_lancamento,integracao_localizador,modulo,impressao_qtd,codigo_operador,nome_operador,codigo_atendente,nome_atendente,modulo,periodo,numero_pedido,numero_mesa,codigo_produto,descricao_produto,unidade_venda,sum(quantidade) as quantidade,quantidade_texto,sum(subtotal) as subtotal,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(total) as total,sum(servico) as servico,sum(total_com_servico) as total_com_servico,principal_id,valor_unitario,numero_controle_delivery,datahora_pedido,previsao_entrega,nome_completo_cliente,ddd,telefone,endereco,endereco_numero,complemento_endereco,obs_endereco,cpf_cnpj,retirada_balcao,sequencia,mesa from gw_vendas where " & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.VENDAS, False, False, False, "", 0) & " group by codigo_produto order by id asc limit 0,1", , , "evrafen")
                    End If
                End If

                ' The row's modulo updates LancamentoDados.Modulo for MESA and CARTAO only; any
                ' other value leaves it unchanged.
                Select Case tabelaDados.Rows(0)("modulo")
                    Case "MESA"
                        LancamentoDados.Modulo = ModuloSistema.MESA
                    Case "CARTAO"
                        LancamentoDados.Modulo = ModuloSistema.CARTAO
                End Select
            End If

            If tabelaDados.Rows.Count > 0 Then
                If retornarSomenteNumeroFechamento = True Then
                    Return CInt(tabelaDados.Rows(0)("impressao_qtd"))
                End If

                ' The label prefixes the table or card line of the header, and an unrecognised
                ' modulo is printed as Mesa.
                Select Case tabelaDados.Rows(0)("modulo")
                    Case "MESA"
                        modulo = "Mesa: "
                    Case "CARTAO"
                        modulo = "Cartão: "
                    Case "DELIVERY"
                        modulo = "Delivery: "
                    Case "BALCAO"
                        modulo = "Balcao: "
                    Case Else
                        modulo = "Mesa: "
                End Select
            Else
                Throw New Exception("Não foi possível obter os dados na mesa: " & LancamentoDados.MesaCartao)
            End If

            ' LAYOUT1, LAYOUT3 and LAYOUT4 share the first builder. Any other layout value leaves
            ' retorno empty, so an empty string is returned.
            If modulo = "Delivery: " Then
                Select Case configuracao.Geral.DeliveryLayoutExpedicao
                    Case "LAYOUT1", "LAYOUT3", "LAYOUT4"
                        retorno = DeliveryCabecalhoLayout1(tabelaDados)
                    Case "LAYOUT2"
                        retorno = DeliveryCabecalhoLayout2(tabelaDados)
                End Select
            Else
                retorno = "</zera><e>Pré Conta</e>" & vbNewLine
                retorno = retorno & "<ce>" & licenca.Cliente(0).DadosFiscais.Fantasia & "</ce>" & vbNewLine
                retorno = retorno & "<ce>" & licenca.Cliente(0).Endereco.Endereco & " " & licenca.Cliente(0).Endereco.Numero & "</ce>" & vbNewLine
                retorno = retorno & "<ce>" & licenca.Cliente(0).Endereco.Bairro & " " & licenca.Cliente(0).Endereco.Cidade & "</ce>" & vbNewLine
                retorno = retorno & "<ce>" & licenca.Cliente(0).DadosFiscais.DddFixo & " " & licenca.Cliente(0).DadosFiscais.TelefoneFixo & "</ce>" & vbNewLine & vbNewLine

                ' Only MESA rows with a positive position get the suffix. If the grouped text from
                ' MesaMontaSqlMesaCartao is 12 and PosicaoMesa is 3, the line reads Mesa: <e>12 -
                ' P (3)</e>.
                If tabelaDados.Rows(0)("modulo") = "MESA" And LancamentoDados.PosicaoMesa > 0 Then
                    retorno = retorno & modulo & "<e>" & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.SOMENTE_AGRUPADOS_POR_VIRGULA, False, True, False, "", 0) & " - P (" & LancamentoDados.PosicaoMesa & ")</e>" & vbNewLine
                Else
                    retorno = retorno & modulo & "<e>" & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.SOMENTE_AGRUPADOS_POR_VIRGULA, False, True, False, "", 0) & "</e>" & vbNewLine
                End If
                retorno = retorno & "Atendente: " & tabelaDados.Rows(0)("nome_atendente") & vbNewLine
                retorno = retorno & "Data Impressão: " & utilitarios.DataHoraServidor & vbNewLine
                ' impressao_qtd goes through CInt, so a NULL or non-numeric value raises an error
                ' here.
                retorno = retorno & "Qtd Fechamento: " & CInt(tabelaDados.Rows(0)("impressao_qtd")) & vbNewLine

                ' Called with the header built so far, before the closing separator tag is
                ' appended.
                ConteudoImpressaoIncluirNomeCliente(tabelaDados, retorno, True)

                retorno = retorno & "</linha_simples>" & vbNewLine
            End If

            Return retorno
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
