' Reads and edits payment rows in the gw_caixa_detalha table for the current sale, and picks the
' row filter from the sale's module in LancamentoDados (BALCAO, MESA/CARTAO or DELIVERY).
' CarregaPagamentosLancados builds a select from its optional switches and returns the rows.
' Unless told not to, it also adds the row values per payment type into the shared Recebimento
' totals and rounds them to two places. EditaValorBrutoBaixaConta rewrites the gross value and
' change of the newest matching payment, and ExcluiDinheiroFormaPagamento marks the order's cash
' rows as deleted. Each of these calls Inicializar first and reads the store id and register
' number from licenca.Cliente(0).
Imports DevExpress.XtraCharts
Imports GwCadastro
Imports GwCadastro.Gw.Cadastros
Imports MireVel
Imports GwEnum
Imports GwFormControles
Imports GwFormControles.Gw.FormControles
Imports GwLicenca
Imports GwTef
Imports CytaRio
Imports Newtonsoft.Json
Imports RestSharp

Partial Public Class Vendas
    ''' <summary>
    ''' Finds one payment row by description, type and the module's key, writes valorBruto and
    ''' valorTroco into it and returns True. It throws when no row matches.
    ''' </summary>
    Private Function EditaValorBrutoBaixaConta(valorBruto As Double, descricao As String, tipo As String, numeroPedidoa As Integer, valorTroco As Double) As Boolean
        Try
            Inicializar()
            Dim tabela As New DataTable
            ' The key differs by module. BALCAO matches order number and register. MESA/CARTAO
            ' match table/card number and register, and only rows not yet settled (baixa=0).
            ' DELIVERY matches order number and customer code with no register filter. Any other
            ' module leaves tabela empty, which leads to the exception below.
            Select Case LancamentoDados.Modulo
                Case ModuloSistema.BALCAO
                    ' Backslashes are doubled before single quotes are doubled, so the added
                    ' backslashes are not touched by the quote step. For example, a description
                    ' a'b reaches MySQL as 'a''b'. "order by id desc limit 0,1" keeps only the
                    ' newest row when several match.
                    tabela = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_caixa_detalha where excluido=0 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and descricao='" & Replace(Replace(descricao, "\", "\\"), "'", "''") & "' and tipo='" & Replace(Replace(tipo, "\", "\\"), "'", "''") & "' and numero_pedido='" & numeroPedidoa & "' and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' order by id desc limit 0,1", TipoConexaoBancoDados.PADRAO, "", "evrafen")
                Case ModuloSistema.MESA, ModuloSistema.CARTAO
                    tabela = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_caixa_detalha where baixa=0 and excluido=0 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and descricao='" & Replace(Replace(descricao, "\", "\\"), "'", "''") & "' and tipo='" & Replace(Replace(tipo, "\", "\\"), "'", "''") & "' and mesa='" & LancamentoDados.MesaCartao & "' and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' order by id desc limit 0,1", TipoConexaoBancoDados.PADRAO, "", "evrafen")
                Case ModuloSistema.DELIVERY
                    tabela = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_caixa_detalha where excluido=0 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and descricao='" & Replace(Replace(descricao, "\", "\\"), "'", "''") & "' and tipo='" & Replace(Replace(tipo, "\", "\\"), "'", "''") & "' and numero_pedido='" & numeroPedidoa & "' and codigo_cliente='" & LancamentoDados.CodigoCliente & "' order by id desc limit 0,1", TipoConexaoBancoDados.PADRAO, "", "evrafen")
            End Select
            ' This fires both when the select finds nothing and when the module matched no case
            ' above.
            If tabela.Rows.Count <= 0 Then Throw New Exception("Não foi possível selecionar os dados do pagamento para edição!")
            ' The row is updated by the id found above, so only that single newest row changes,
            ' even if older duplicates exist.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_caixa_detalha set valor_bruto='" & utilitarios.FormataMoedaMysql(valorBruto, 2, True) & "',troco_diferenca='" & utilitarios.FormataMoedaMysql(valorTroco, 2, True) & "' where id='" & tabela.Rows(0)("id") & "'", TipoConexaoBancoDados.PADRAO, "", "evrafen")
            Return True
        Catch ex As Exception
            ' The new exception keeps only the message, so callers see neither the original
            ' exception type nor its stack trace.
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the descricao of the first row whose tipo is ESPECIE, scanning in table order. It
    ''' returns an empty string when the table has no rows or no cash row.
    ''' </summary>
    Private Function LocalizaDescricaoEspecie(dtDados As DataTable) As String
        Try
            For i As Integer = 0 To dtDados.Rows.Count - 1
                Dim tipo = dtDados.Rows(i)("tipo")
                If tipo = "ESPECIE" Then Return CType(dtDados.Rows(i)("descricao"), String)
            Next
            Return ""
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Soft-deletes cash payments by setting excluido=1 instead of removing rows, then returns
    ''' True. Modules other than the four handled here do nothing and still return True.
    ''' </summary>
    Private Function ExcluiDinheiroFormaPagamento() As Boolean
        Try
            Inicializar()
            Select Case LancamentoDados.Modulo
                Case ModuloSistema.BALCAO, ModuloSistema.DELIVERY
                    ' BALCAO and DELIVERY filter only by store, tipo and order number. Settled
                    ' rows are therefore deleted as well, because baixa is not checked.
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_caixa_detalha set excluido=1 where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and tipo='ESPECIE' and numero_pedido='" & LancamentoDados.NumeroPedido & "'", TipoConexaoBancoDados.PADRAO, "", "evrafen")
                Case ModuloSistema.CARTAO, ModuloSistema.MESA
                    If LancamentoDados.MesaCartao <= 0 Then Throw New Exception("Mesa\Cartão não foi informado!")
                    ' For tables and cards, MesaMontaSqlMesaCartao builds the where clause, and
                    ' the cash filter is passed in as its extra-clause argument so it is appended
                    ' to that condition.
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_caixa_detalha set excluido=1 where " & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.CAIXA_DETALHA_MESA_NUMERO_PEDIDO, False, True, False, " and tipo='ESPECIE'", 0), TipoConexaoBancoDados.PADRAO, "", "evrafen")
            End Select
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the payment rows of the current sale. Switches pick deleted rows, settled rows, all
    ''' orders, a grouped sum view, a list of merged order numbers, another register or extra SQL.
    ''' Unless zerarValores is False, it refills Recebimento from the rows.
    ''' </summary>
    Public Function CarregaPagamentosLancados(modulo As ModuloSistema, Optional opcaoOrdenacao As OrdenacaoProdutosVendidos = OrdenacaoProdutosVendidos.ID_DESC, Optional agruparValores As Boolean = False, Optional baixaJaRealizada As Boolean = False, Optional semNumeroPedido As Boolean = False, Optional excluido As Boolean = False, Optional numeroPedidosAgrupados As String = "", Optional zerarValores As Boolean = True, Optional numeroCaixa As Long = 0, Optional campoAgrupmento As GwEnum.Enuns.AgrupamentoRecebimento = 0, Optional queryAdd As String = "") As DataTable
        Try
            Inicializar()
            ' Licence data is loaded on demand, because every query below reads
            ' licenca.Cliente(0).
            If licenca.Cliente.Count <= 0 Then
                If Not licenca.ObterDadosLicenca() Then Throw New Exception("Dados da empresa não foram encontrados!")
            End If
            'se um numero de caixa foi informado entao sobrescreve dados da licença com esse método
            If numeroCaixa > 9999 Then licenca.Cliente(0).DadosFiscais.NumeroCaixa = numeroCaixa
            ' The override above applies only to numbers above 9999. Smaller values, including the
            ' default 0, keep the licence's own register. The open-register check receives the
            ' same numeroCaixa argument.
            If LancamentoDados.Modulo = ModuloSistema.BALCAO Then
                If Not Abertura.VerificaCaixaAberto(numeroCaixa) Then Throw New Exception("Caixa ainda não foi aberto!")
            End If
            Dim dados As New DataTable
            Dim ordenacao As String = ""
            Dim selectCampos As String = " * "
            Dim grupoBusca As String = ""
            ' By default the query returns rows that are not deleted, not yet settled and belong
            ' to the current order number.
            Dim baixa As String = " and baixa=0"
            Dim pedido As String = ""
            Dim excluidoSql As String = " excluido=0"
            Dim numerosPedidos() As String
            Dim numeroPedidoSqlMesa As String = ""
            If excluido Then excluidoSql = " excluido=1"
            If baixaJaRealizada Then baixa = "and baixa=1"
            ' When semNumeroPedido is set, the order filter is dropped and every row matching the
            ' other filters is returned.
            pedido = " and numero_pedido='" & LancamentoDados.NumeroPedido & "' " : If semNumeroPedido Then pedido = ""
            'monta ordenação
            Select Case opcaoOrdenacao
                ' Any ordering option other than ID_ASC falls back to newest first.
                Case OrdenacaoProdutosVendidos.ID_ASC
                    ordenacao = " order by id asc"
                Case OrdenacaoProdutosVendidos.ID_DESC
                    ordenacao = " order by id desc"
                Case Else
                    ordenacao = " order by id desc"
            End Select
            ' Grouping changes both the column list and the group by clause. If campoAgrupmento
            ' matches none of the three cases, grupoBusca stays empty, and MySQL then collapses
            ' the summed select into one row.
            If agruparValores Then
                Select Case campoAgrupmento
                    Case GwEnum.Enuns.AgrupamentoRecebimento.PorClientePendura
                        grupoBusca = " group by codigo_cliente,tipo "
                    Case GwEnum.Enuns.AgrupamentoRecebimento.PorTipo
                        grupoBusca = " group by tipo "
                    Case GwEnum.Enuns.AgrupamentoRecebimento.PorDescricao
                        grupoBusca = " group by descricao "
                End Select
                ' Money columns are summed, so a group such as all CREDITO rows comes back as one
                ' row with the total valor. The other columns come back unsummed, next to the
                ' sums.
                selectCampos = " idloja,numero_caixa,codigo_operador,nome_operador,numero_fechamento,sum(valor) as valor,datahora,data_base,descricao,tipo,excluido,numero_pedido,modulo,fechado,codigo_forma,codigo_cliente,telefone,tef,tef_CodigoAutorizacaoTransacao,tef_CodigoRedeAutorizada,tef_DataHoraTransacaoComprovante,tef_DataHoraTransacaoHost,tef_DataHoraTransacaoLocal,tef_Debito,sum(tef_Desconto) as tef_Desconto,tef_DocumentoVinculado,tef_Finalizacao,tef_NomeAdministradora,tef_NSU,tef_Rede,nome_cliente,baixa,plano1,plano2,plano3,plano4,periodo,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(valor_bruto) as valor_bruto,nome_empresa,sat_numero_serie,sat_numero_cupom,sum(saldo) as saldo,numero_pedido_base,gravando,numero_cupom_promocao,sum(troco_diferenca) as troco_diferenca,sum(subtotal_venda) as subtotal_venda,sum(desconto_venda) as desconto_venda,sum(acrescimo_venda) as acrescimo_venda,sum(total_venda) as total_venda,sum(servico_bruto) as servico_bruto,sum(servico_liquido) as servico_liquido,sum(servico_diferenca) as servico_diferenca,emissor,emissor_cupom_serie,emissor_cupom,emissor_serie_equipamento,sum(total_com_servico) as total_com_servico,sum(repique_automatico) as repique_automatico,sum(repique_manual) as repique_manual,sum(repique_total) as repique_total,numero_pessoas,cpf,integracao_codigo_pagamento,pago_online,texto_pagamento,integracao_fantasia,tef_parcelado,tef_tipo_parcelamento "
            End If
            If Not semNumeroPedido Then
                ' The order number must be positive, except when the sale's module is CARTAO or
                ' portaria registration is enabled.
                If LancamentoDados.NumeroPedido <= 0 Then If Not LancamentoDados.Modulo = ModuloSistema.CARTAO And Not configuracao.Geral.HabilitarCadastroPortaria Then Throw New Exception("Nº do pedido não foi informado!")
            End If
            Select Case LancamentoDados.Modulo
                Case ModuloSistema.BALCAO
                    ' Counter sales are also limited to the register's current numero_fechamento
                    ' and to rows not yet closed (fechado=0).
                    dados = utilitarios.RealizaConecaoMysqlDataTable("select " & selectCampos & " from gw_caixa_detalha where " & excluidoSql & " and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_fechamento='" & Abertura.NumeroFechamento & "' and fechado=0 " & baixa & pedido & queryAdd & grupoBusca & ordenacao, TipoConexaoBancoDados.PADRAO, "", "evrafen")
                    dados.TableName = "gw_caixa_detalha"
                Case ModuloSistema.CARTAO, ModuloSistema.MESA
                    ' Without an explicit list, merged tables supply their own comma-separated
                    ' order numbers. If that lookup fails, the list becomes empty and the code
                    ' uses the single table/card path.
                    If String.IsNullOrEmpty(numeroPedidosAgrupados) Then
                        Try
                            numeroPedidosAgrupados = MesaObterNumeroPedidoAgrupadoPorVirgula()
                        Catch
                            numeroPedidosAgrupados = ""
                        End Try
                    End If
                    If Not numeroPedidosAgrupados = "" Then 'agrupamento de mesas
                        numerosPedidos = Split(numeroPedidosAgrupados, ",")
                        If Not numerosPedidos.Length > 0 Then Throw New Exception("Numero dos pedidos inválidos!")
                        For i As Integer = 0 To numerosPedidos.Length - 1
                            Dim numeroPedidoAgrupado As Long
                            ' Each entry is trimmed and must parse as Long. For example, "12, 15"
                            ' yields 12 and 15, while "12,x" throws.
                            If Not Long.TryParse(Trim(numerosPedidos(i)), numeroPedidoAgrupado) Then Throw New Exception("Numero dos pedidos inválidos!")
                            ' The first order number starts the condition. Each later one is added
                            ' as "or (...)" with its own copy of the store, deleted, baixa and
                            ' queryAdd filters. Because AND binds tighter than OR, every order
                            ' carries its full set of filters.
                            If numeroPedidoSqlMesa = "" Then
                                numeroPedidoSqlMesa = excluidoSql & " and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'" & baixa & " and numero_pedido='" & numeroPedidoAgrupado & "'" & queryAdd
                            Else
                                numeroPedidoSqlMesa = numeroPedidoSqlMesa & " or (" & excluidoSql & " and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'" & baixa & " and numero_pedido='" & numeroPedidoAgrupado & "'" & queryAdd & ")"
                            End If
                        Next
                        ' grupoBusca and ordenacao are appended once, after the whole OR chain.
                        dados = utilitarios.RealizaConecaoMysqlDataTable("select " & selectCampos & " from gw_caixa_detalha where " & numeroPedidoSqlMesa & grupoBusca & ordenacao, TipoConexaoBancoDados.PADRAO, "", "evrafen")
                        dados.TableName = "gw_caixa_detalha"
                    Else
                        ' The single table/card path needs a positive MesaCartao. Its third
                        ' argument to MesaMontaSqlMesaCartao is True only when unsettled rows are
                        ' wanted. grupoBusca is not appended here, so grouping changes only the
                        ' column list on this path.
                        If Not LancamentoDados.MesaCartao > 0 Then Throw New Exception("Mesa\Cartão inválido!")
                        dados = utilitarios.RealizaConecaoMysqlDataTable("select " & selectCampos & " from gw_caixa_detalha where " & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.CAIXA_DETALHA_MESA_NUMERO_PEDIDO, False, IIf(baixaJaRealizada, False, True), False, queryAdd, 0) & ordenacao, TipoConexaoBancoDados.PADRAO, "", "evrafen")
                        dados.TableName = "gw_caixa_detalha"
                    End If
                Case ModuloSistema.DELIVERY
                    ' Delivery rows are filtered by customer code and fechado=0 rather than by
                    ' register, plus the order filter unless semNumeroPedido is set.
                    If LancamentoDados.CodigoCliente <= 0 Then Throw New Exception("Código do cliente não foi informado!")
                    dados = utilitarios.RealizaConecaoMysqlDataTable("select " & selectCampos & " from gw_caixa_detalha where " & excluidoSql & " and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_cliente='" & LancamentoDados.CodigoCliente & "' and fechado=0 " & baixa & pedido & queryAdd & grupoBusca & ordenacao, TipoConexaoBancoDados.PADRAO, "", "evrafen")
            End Select
            ' After a register override, the licence is reloaded so its own register number
            ' applies again. For counter sales, the open-register check is then repeated with 0.
            If numeroCaixa > 9999 Then
                'chama obterdadoslicenca novamente para resetar a licença
                licenca.ObterDadosLicenca()
                If LancamentoDados.Modulo = ModuloSistema.BALCAO Then
                    If Not Abertura.VerificaCaixaAberto(0) Then Throw New Exception("Caixa ainda não foi aberto!")
                End If
            End If
            ' With zerarValores False, the rows are returned and Recebimento is left untouched.
            If Not zerarValores Then Return dados
            ' Totals are reset before adding, so repeated calls do not double-count. Any tipo not
            ' listed below counts as cash. For example, ESPECIE 10, PIX 5 and VALE 3 give Dinheiro
            ' 13, Pix 5 and TotalRecebimento 18.
            Recebimento.ZeraValores()
            For i As Integer = 0 To dados.Rows.Count - 1
                Dim tipo = dados.Rows(i)("tipo")
                If tipo = "CHEQUE" Then
                    Recebimento.Cheque += CDbl(dados.Rows(i)("valor"))
                ElseIf tipo = "CORTESIA" Then
                    Recebimento.Cortesia += CDbl(dados.Rows(i)("valor"))
                ElseIf tipo = "CREDITO" Then
                    Recebimento.Credito += CDbl(dados.Rows(i)("valor"))
                ElseIf tipo = "DEBITO" Then
                    Recebimento.Debito += CDbl(dados.Rows(i)("valor"))
                ElseIf tipo = "ESPECIE" Then
                    Recebimento.Dinheiro += CDbl(dados.Rows(i)("valor"))
                ElseIf tipo = "PENDURA" Then
                    Recebimento.Pendura += CDbl(dados.Rows(i)("valor"))
                ElseIf tipo = "PROMOCIONAL" Then
                    Recebimento.CupomDesconto += CDbl(dados.Rows(i)("valor"))
                ElseIf tipo = "TICKET" Then
                    Recebimento.Ticket += CDbl(dados.Rows(i)("valor"))
                ElseIf tipo = "PIX" Then
                    Recebimento.Pix += CDbl(dados.Rows(i)("valor"))
                Else
                    Recebimento.Dinheiro += CDbl(dados.Rows(i)("valor"))
                End If
                ' Every row adds to the grand total, whatever its type.
                Recebimento.TotalRecebimento += CDbl(dados.Rows(i)("valor"))
            Next
            ' TotalSemDinheiro adds the non-cash categories but leaves out Pix as well as cash.
            ' For example, Credito 20 plus Pix 5 gives 20. Each total is formatted to two decimals
            ' and converted back to Double, which rounds it.
            Recebimento.TotalSemDinheiro = CDbl(utilitarios.FormataMoedaBrasil(Recebimento.Cheque + Recebimento.Cortesia + Recebimento.Credito + Recebimento.CupomDesconto + Recebimento.Debito + Recebimento.Pendura + Recebimento.Ticket, True, 2))
            Recebimento.Cheque = CDbl(utilitarios.FormataMoedaBrasil(Recebimento.Cheque, True, 2))
            Recebimento.Cortesia = CDbl(utilitarios.FormataMoedaBrasil(Recebimento.Cortesia, True, 2))
            Recebimento.Credito = CDbl(utilitarios.FormataMoedaBrasil(Recebimento.Credito, True, 2))
            Recebimento.CupomDesconto = CDbl(utilitarios.FormataMoedaBrasil(Recebimento.CupomDesconto, True, 2))
            Recebimento.Debito = CDbl(utilitarios.FormataMoedaBrasil(Recebimento.Debito, True, 2))
            Recebimento.Dinheiro = CDbl(utilitarios.FormataMoedaBrasil(Recebimento.Dinheiro, True, 2))
            Recebimento.Pendura = CDbl(utilitarios.FormataMoedaBrasil(Recebimento.Pendura, True, 2))
            Recebimento.Ticket = CDbl(utilitarios.FormataMoedaBrasil(Recebimento.Ticket, True, 2))
            Recebimento.TotalRecebimento = CDbl(utilitarios.FormataMoedaBrasil(Recebimento.TotalRecebimento, True, 2))
            Recebimento.Troco = CDbl(utilitarios.FormataMoedaBrasil(Recebimento.Troco, True, 2))
            ' Troco and Valor get nothing from the loop. They are only re-rounded from whatever
            ' Recebimento already holds, and Pix is not re-rounded at all.
            Recebimento.Valor = CDbl(utilitarios.FormataMoedaBrasil(Recebimento.Valor, True, 2))
            Return dados
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
