' Applies a percentage discount to the open sale lines of one sale and writes the results to
' gw_vendas. First it checks the configuration, the cash register, the licence and the module's
' required identifiers. Then it loads the target rows, plus their attached products when specific
' ids are given, and prices each row with the per-row or per-subgroup percentage. It then moves
' any cent-level gap between the requested total discount and the sum of per-row discounts onto a
' single row. Last, it adjusts the delivery fee, records a virtual-manager entry and reloads the
' sale listing, which updates LancamentoDados before the zero-total receipt check.
Imports MireVel
Imports CytaRio
Imports GwCadastro
Imports GwEstoque
Imports GwUtil
Imports GwValetDLL
Imports RestSharp
Imports Newtonsoft.Json
Imports GwTef
Imports GwFormControles

Partial Public Class Vendas

    ''' <summary>
    ''' idProduto is an optional comma-separated list of gw_vendas ids; when empty, every open row
    ''' of the current sale for the module is discounted. numeroIdentificacao is only read for MESA
    ''' and CARTAO. porcentagemDesconto is used directly unless grupoDesconto is set and
    ''' tipoSubGrupo is "SELECAO"; in that case each row's subgroup supplies the percentage.
    ''' valorFinalDesconto is the total discount the caller expects, and any rounding difference is
    ''' settled against it at the end.
    ''' </summary>
    Sub FinalizaDesconto(idProduto As String, modulo As ModuloSistema, numeroIdentificacao As String, grupoDesconto As String, porcentagemDesconto As Double, tipoSubGrupo As String, motivoDesconto As String, valorFinalDesconto As Decimal)
        Try
            ' Configuration must load before anything else, because service and delivery-fee rules
            ' and the emissor check below read it.
            Inicializar()
            If Not configuracao.ObterConfiguracao(0) Then
                Throw New Exception("Não foi possível obter os dados das configurações")
            End If
            ' Doubles backslashes and single quotes so values can be placed inside the quoted
            ' literals of the SQL built by concatenation below. idProduto and the operator,
            ' manager, group and reason texts go through it.
            Dim escapaSql As Func(Of String, String) = Function(valor As String) Replace(Replace(valor, "\", "\\"), "'", "''")
            Dim sqlVendas As String = "select * from gw_vendas where "
            Dim filtro As String = ""
            Dim dtVendas As New DataTable
            Dim dtSubprodutos As New DataTable
            Dim dtDesc As New DataTable
            Dim dtProdutosEstoque As New DataTable
            Dim subTotal As Double = 0
            Dim desconto As Double = 0
            Dim acrescimo As Double = 0
            Dim total As Double = 0
            Dim descontoGerente As Double = 0
            Dim valorDesconto As Double = 0
            Dim valorAcrescimo As Double = 0
            Dim totalProduto As Double = 0
            Dim totalProdutoDesconto As Double = 0
            Dim servicoProduto As Double = 0
            Dim totalComServico As Double = 0
            Dim idProdutoPrincipal As Double = 0
            Dim numeroPedido As Integer = 0
            Dim numeroControle As Integer = 0
            Dim totalDesconto As Decimal = 0
            Dim totalDiferenca As Decimal = 0
            Dim idProdutoAlteraDesconto As Integer = 0
            ' Only the counter module requires an open cash register. For the other modules a
            ' closed register is tolerated, and the movement date falls back to the server date
            ' and time; any failure there is ignored.
            If LancamentoDados.Modulo = ModuloSistema.BALCAO Then
                If Not Abertura.VerificaCaixaAberto(0) Then
                    Throw New Exception("Não foi possível obter os dados do caixa!")
                End If
            Else
                Try
                    'caso o caixa esteja fechada
                    If Not Abertura.VerificaCaixaAberto(0) Then
                        utilitarios.ObterDataHoraServidor(False)
                        Abertura.DataBaseMovimento = utilitarios.DataHoraServidor
                    End If
                Catch ex As Exception

                End Try
            End If
            'verifica licença
            If licenca.Cliente.Count <= 0 Then
                ' Every query below reads licenca.Cliente(0) for the store and register, so the
                ' licence data must be present first.
                licenca.ObterDadosLicenca()
            End If
            '============================================================================
            'Carrega Produtos
            '============================================================================
            Select Case modulo
                Case ModuloSistema.BALCAO
                    ' VB Split on an empty string still returns one empty element, so Length > 0
                    ' is always true here. The idProduto <> "" test is what chooses between the id
                    ' filter and the whole-sale filter.
                    Dim arrayProduto As String() = Split(escapaSql(idProduto), ",")
                    If arrayProduto.Length > 0 And idProduto <> "" Then
                        For i = 0 To arrayProduto.Length - 1
                            If filtro = "" Then
                                ' Each id gets its own fully repeated clause joined by OR, so the
                                ' store, not-settled and register conditions hold for every id.
                                ' For example, "5,7" yields "... and id='5' or (... and id='7')".
                                filtro = " excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and baixa=0 and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and id='" & arrayProduto(i) & "'"
                            Else
                                filtro += " or (excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and baixa=0 and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and id='" & arrayProduto(i) & "')"
                            End If
                        Next
                        dtVendas = utilitarios.RealizaConecaoMysqlDataTable(sqlVendas & filtro, TipoConexaoBancoDados.TipoMysql, "", "evrafen")

                    Else
                        ' Without ids, every unsettled, non-deleted counter row of this store and
                        ' register is taken as the sale.
                        filtro = " excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and baixa=0 and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and modulo='BALCAO'"
                        dtVendas = utilitarios.RealizaConecaoMysqlDataTable(sqlVendas & filtro, TipoConexaoBancoDados.TipoMysql, "", "evrafen")
                    End If

                Case ModuloSistema.BILHETERIA
                Case ModuloSistema.DELIVERY
                    ' Delivery and quotes identify the sale by client and order number, so both
                    ' must be positive before any query runs.
                    If LancamentoDados.CodigoCliente <= 0 Then
                        Throw New Exception("Código do cliente não informado!")
                    End If
                    If LancamentoDados.NumeroPedido <= 0 Then
                        Throw New Exception("Numero do pedido não informado!")
                    End If
                    ' Same id filter as the counter case, but without the register-number
                    ' condition.
                    Dim arrayProduto As String() = Split(escapaSql(idProduto), ",")
                    If arrayProduto.Length > 0 And idProduto <> "" Then
                        For i = 0 To arrayProduto.Length - 1
                            If filtro = "" Then
                                filtro = " excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and baixa=0 and id='" & arrayProduto(i) & "'"
                            Else
                                filtro += " or (excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and baixa=0 and id='" & arrayProduto(i) & "')"
                            End If
                        Next
                        dtVendas = utilitarios.RealizaConecaoMysqlDataTable(sqlVendas & filtro, TipoConexaoBancoDados.TipoMysql, "", "evrafen")
                    Else
                        ' With no ids, the sale is every unsettled row for this client and order
                        ' number in the store.
                        dtVendas = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_cliente='" & LancamentoDados.CodigoCliente & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "'", TipoConexaoBancoDados.TipoMysql, "", "evrafen")
                    End If
                Case ModuloSistema.ORCAMENTO
                    If LancamentoDados.CodigoCliente <= 0 Then
                        Throw New Exception("Código do cliente não informado!")
                    End If
                    If LancamentoDados.NumeroPedido <= 0 Then
                        Throw New Exception("Numero do pedido não informado!")
                    End If
                    Dim arrayProduto As String() = Split(escapaSql(idProduto), ",")
                    If arrayProduto.Length > 0 And idProduto <> "" Then
                        For i = 0 To arrayProduto.Length - 1
                            If filtro = "" Then
                                filtro = " excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and baixa=0 and id='" & arrayProduto(i) & "'"
                            Else
                                filtro += " or (excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and baixa=0 and id='" & arrayProduto(i) & "')"
                            End If
                        Next
                        dtVendas = utilitarios.RealizaConecaoMysqlDataTable(sqlVendas & filtro, TipoConexaoBancoDados.TipoMysql, "", "evrafen")
                    Else
                        dtVendas = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_cliente='" & LancamentoDados.CodigoCliente & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "'", TipoConexaoBancoDados.TipoMysql, "", "evrafen")
                    End If
                Case ModuloSistema.MESA, ModuloSistema.CARTAO
                    ' The table or card number must be numeric and positive. It is stored in
                    ' LancamentoDados.MesaCartao, which the virtual-manager record uses later.
                    If Not IsNumeric(numeroIdentificacao) Then
                        Throw New Exception("Mesa\Cartão inválido!")
                    Else
                        LancamentoDados.MesaCartao = CInt(numeroIdentificacao)
                        If LancamentoDados.MesaCartao <= 0 Then
                            Throw New Exception("Mesa\Cartão inválido!")
                        End If
                    End If
                    Dim arrayProduto As String() = Split(escapaSql(idProduto), ",")
                    If arrayProduto.Length > 0 And idProduto <> "" Then
                        For i = 0 To arrayProduto.Length - 1
                            If filtro = "" Then
                                filtro = " excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and baixa=0 and id='" & arrayProduto(i) & "'"
                            Else
                                filtro += " or (excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and baixa=0 and id='" & arrayProduto(i) & "')"
                            End If
                        Next
                        dtVendas = utilitarios.RealizaConecaoMysqlDataTable(sqlVendas & filtro, TipoConexaoBancoDados.TipoMysql, "", "evrafen")
                    Else
                        ' For tables and cards, the WHERE part for all products of the current
                        ' table or card comes from MesaMontaSqlMesaCartao.
                        filtro = MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.VENDAS_TODOS_PRODUTOS, False, True, False, "", 0)
                        dtVendas = utilitarios.RealizaConecaoMysqlDataTable(sqlVendas & filtro, TipoConexaoBancoDados.TipoMysql, "", "evrafen")
                    End If
            End Select
            '============================================================================

            '============================================================================
            'carrega produtos adicionais, obrigatórios e montagem de produtos
            '============================================================================
            If idProduto <> "" Then
                ' Attached rows are only loaded when specific ids were requested. In the
                ' whole-sale queries they already belong to the same sale.
                For i = 0 To dtVendas.Rows().Count - 1
                    If dtVendas.Rows(i)("principal_id") > 0 Then
                        ' Fetches every open row whose montagem_id, obrigatorio_id or
                        ' adicionais_id equals this row's principal_id. SQL gives AND precedence
                        ' over OR, so each of the three branches keeps the store and open-row
                        ' conditions.
                        dtSubprodutos.Merge(utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and montagem_id='" & dtVendas.Rows(i)("principal_id") & "' or (excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and obrigatorio_id='" & dtVendas.Rows(i)("principal_id") & "') or (excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and adicionais_id='" & dtVendas.Rows(i)("principal_id") & "')", TipoConexaoBancoDados.TipoMysql, "", "evrafen"))
                    End If
                Next
                'adiciona produtos obrigatorios adicionais e montagem no final do datatable com os produtos
                If dtSubprodutos.Rows.Count > 0 Then
                    ' The attached rows are appended after the requested ones. As a result, the
                    ' loop below meets a principal row before the rows linked to it.
                    dtVendas.Merge(dtSubprodutos)
                End If
            End If
            '============================================================================

            '============================================================================
            'calcula e atualiza desconto cadastrado no gw_vendas passado parametro
            '============================================================================
            If dtVendas.Rows.Count > 0 Then
                ' The order and delivery control numbers come from the first row only and are
                ' later used for the virtual-manager entry and the listing reload.
                numeroPedido = dtVendas.Rows(0)("numero_pedido")
                numeroControle = dtVendas.Rows(0)("numero_controle_delivery")
                For i = 0 To dtVendas.Rows.Count - 1
                    ' A principal row copies its subgroup onto every row linked to it. Its
                    ' attached products then get the same SELECAO percentage, because they are
                    ' processed later in the loop and read subgrupo from memory.
                    If dtVendas.Rows(i)("principal_id") > 0 Then
                        For p = 0 To dtVendas.Rows.Count - 1
                            If (dtVendas.Rows(i)("principal_id") = dtVendas.Rows(p)("montagem_id") Or dtVendas.Rows(i)("principal_id") = dtVendas.Rows(p)("obrigatorio_id") Or dtVendas.Rows(i)("principal_id") = dtVendas.Rows(p)("adicionais_id")) Then
                                dtVendas.Rows(p)("subgrupo") = dtVendas.Rows(i)("subgrupo")
                            End If
                        Next
                    End If
                    ' Rows with a zero or negative unit price are skipped entirely: they are not
                    ' updated, do not count toward totalDesconto and cannot receive the final
                    ' difference as the last processed row.
                    If CDbl(dtVendas.Rows(i)("valor_unitario")) > 0 Then
                        valorDesconto = dtVendas.Rows(i)("desconto_automatico")
                        valorAcrescimo = dtVendas.Rows(i)("acrescimo_automatico")
                        ' subTotal is unit price times quantity, while total and totalProduto also
                        ' include the automatic surcharge. For example, 10.00 x 3 with a 2.00
                        ' surcharge gives subTotal 30.00 and totalProduto 32.00.
                        subTotal = utilitarios.FormataMoedaBrasil(CDbl(dtVendas.Rows(i)("valor_unitario")) * CDbl(dtVendas.Rows(i)("quantidade")), True, 2)
                        acrescimo = valorAcrescimo
                        desconto = valorDesconto
                        total = utilitarios.FormataMoedaBrasil(CDbl(dtVendas.Rows(i)("valor_unitario")) * CDbl(dtVendas.Rows(i)("quantidade")) + acrescimo, True, 2)
                        totalProduto = total
                        If grupoDesconto <> "" Then
                            ' In SELECAO mode the percentage comes from the discount group's entry
                            ' for this row's subgroup. If the subgroup has no entry, the row gets
                            ' 0% and a zero discount. The value overwrites porcentagemDesconto,
                            ' which is also what gets written for the row.
                            If tipoSubGrupo = "SELECAO" Then
                                cadastro.Produtos.Desconto.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                                cadastro.Produtos.Desconto.IdReferencia = grupoDesconto
                                cadastro.Produtos.Desconto.SubGrupo = dtVendas.Rows(i)("subgrupo")
                                dtDesc = cadastro.Produtos.Desconto.CarregaListagemSubGrupoDoGrupoDesconto
                                If dtDesc.Rows.Count > 0 Then
                                    porcentagemDesconto = dtDesc.Rows(0)("porcentagem")
                                    totalProdutoDesconto = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(totalProduto, porcentagemDesconto), True, 2)
                                Else
                                    totalProdutoDesconto = 0
                                    porcentagemDesconto = 0
                                End If
                            Else
                                ' The discount amount is whatever CalculaPorcentagem returns for
                                ' the row total and the percentage, rounded to 2 decimals by
                                ' FormataMoedaBrasil.
                                totalProdutoDesconto = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(totalProduto, porcentagemDesconto), True, 2)
                            End If
                        Else
                            totalProdutoDesconto = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(totalProduto, porcentagemDesconto), True, 2)
                        End If
                        ' The sum of the per-row amounts is compared with valorFinalDesconto after
                        ' the loop.
                        totalDesconto += totalProdutoDesconto
                        If totalProdutoDesconto > subTotal And configuracao.Caixa.EmissorAtivo = ModeloEmissor.CF_ECF_BEMATECH Then
                        End If
                        ' desconto starts at the automatic discount and grows by the manual amount
                        ' only if the amount fits in what remains of the row. For example, with
                        ' totalProduto 32.00, automatic 1.00 and a manual amount of 3.20, 31.00 >
                        ' 3.20, so desconto becomes 4.20 and total becomes 27.80. When the amount
                        ' does not fit, desconto keeps only the automatic value, but
                        ' totalProdutoDesconto is still summed and stored as desconto_manual.
                        If totalProduto - desconto > totalProdutoDesconto Then
                            desconto = desconto + totalProdutoDesconto
                        ElseIf totalProduto - desconto = totalProdutoDesconto Then
                            desconto = desconto + totalProdutoDesconto
                        End If
                        total = totalProduto - desconto
                        ' This can only go negative if the automatic discount already exceeds the
                        ' row total. That aborts the whole operation, and rows updated earlier in
                        ' the loop keep their new values.
                        If total < 0 Then
                            Throw New Exception("Erro ao realizar o desconto no produto,operação cancelada!")
                        End If
                        ' The last processed row's id is kept as the default target for the
                        ' difference adjustment.
                        idProdutoAlteraDesconto = dtVendas.Rows(i)("id")
                        ' The stored service value is kept unless the module rules below recompute
                        ' it from the discounted total.
                        servicoProduto = dtVendas.Rows(i)("servico")
                        Select Case modulo
                            Case ModuloSistema.CARTAO, ModuloSistema.MESA
                                ' For tables and cards, the service charge is recalculated on the
                                ' discounted total only when service is enabled, recalculation
                                ' after discount is enabled and the service rate is positive.
                                If configuracao.Geral.Servico And configuracao.Geral.RecalcularServicoDesconto Then
                                    If configuracao.Geral.ServicoValor > 0 Then
                                        servicoProduto = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(total, configuracao.Geral.ServicoValor), True, 2)
                                    End If
                                End If
                            Case ModuloSistema.DELIVERY
                                ' Delivery fees given as a percentage follow the discounted total.
                                ' Fixed fees are handled once, after the loop.
                                If configuracao.Geral.DeliveryOpcaoTaxaConfig = DeliveryOpcaoTaxaConfig.TAXA_POR_PORCENTAGEM Then
                                    servicoProduto = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(total, configuracao.Geral.DeliveryValorTaxa), True, 2)
                                End If
                            Case ModuloSistema.BALCAO
                        End Select
                        ' The update below writes subTotal, desconto, acrescimo, total, this sum
                        ' and servico. It also records the manual amount, the percentage, the
                        ' operator, the manager, the group, the reason and the dates on this row.
                        totalComServico = total + servicoProduto
                        '=========================================================================
                        'carrega variaveis grupo de desconto
                        '=========================================================================
                        If IsNumeric(grupoDesconto) Then
                            cadastro.Produtos.Desconto.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                            cadastro.Produtos.Desconto.IdReferencia = grupoDesconto
                            ' If the group cannot be loaded, the id and description are cleared.
                            ' The update then records group id 0 and the description "AVULSO".
                            If Not cadastro.Produtos.Desconto.CarregaVariaveisGrupo() Then
                                cadastro.Produtos.Desconto.IdReferencia = 0
                                cadastro.Produtos.Desconto.DescricaoGrupo = ""
                            End If
                        Else
                            ' A non-numeric or empty grupoDesconto is treated as an ungrouped
                            ' discount.
                            cadastro.Produtos.Desconto.IdReferencia = 0
                            cadastro.Produtos.Desconto.DescricaoGrupo = ""
                        End If
                        '=========================================================================
                        utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set subtotal='" & utilitarios.FormataMoedaMysql(subTotal, 2, True) &
                                                                 "',desconto='" & utilitarios.FormataMoedaMysql(desconto, 2, True) &
                                                                 "',acrescimo='" & utilitarios.FormataMoedaMysql(acrescimo, 2, True) &
                                                                 "',total='" & utilitarios.FormataMoedaMysql(total, 2, True) &
                                                                 "',total_com_servico='" & utilitarios.FormataMoedaMysql(totalComServico, 2, True) &
                                                                 "',desconto_manual='" & utilitarios.FormataMoedaMysql(totalProdutoDesconto, 2, True) &
                                                                 "',desconto_tipo='PORCENTAGEM',desconto_valor_digitado='" & utilitarios.FormataMoedaMysql(porcentagemDesconto, 2, True) & "',desconto_codigo_operador='" & Abertura.CodigoOperadorAbertura &
                                                                 "',desconto_nome_operador='" & escapaSql(Abertura.NomeCompletoOperadorAbertura) &
                                                                 "',desconto_codigo_gerente='" & Abertura.CodigoGerente & "',desconto_nome_gerente='" & escapaSql(Abertura.NomeCompletoGerente) &
                                                                 "',desconto_grupo='" & IIf(cadastro.Produtos.Desconto.DescricaoGrupo = "", "AVULSO", escapaSql(cadastro.Produtos.Desconto.DescricaoGrupo)) &
                                                                 "',desconto_id_cadastro='" & cadastro.Produtos.Desconto.IdReferencia &
                                                                 "',desconto_acrescimo='" & "DESCONTO" &
                                                                 "',desconto_motivo='" & escapaSql(motivoDesconto) &
                                                                 "',desconto_data_base='" & utilitarios.FormataDataMysql(Abertura.DataBaseMovimento) &
                                                                 "',desconto_datahora='" & utilitarios.ObterDataHoraPadraoMysql() &
                                                                 "',servico='" & utilitarios.FormataMoedaMysql(servicoProduto, 2, True) & "' where id='" & dtVendas.Rows(i)("id") & "'", TipoConexaoBancoDados.TipoMysql, "", "evrafen")
                        'grava log descontos e log sistema 
                        If totalProdutoDesconto > 0 Then
                            ' The discount history and the system log are only written for rows
                            ' that actually received a manual amount.
                            GravaHistoricoDesconto(totalProduto, porcentagemDesconto, totalProdutoDesconto, grupoDesconto, dtVendas.Rows(i)("numero_pedido"), modulo)
                            cadastro.Operadores.CodigoOperador = Abertura.CodigoOperadorAbertura
                            cadastro.Operadores.NomeCompleto = Abertura.NomeCompletoOperadorAbertura
                            cadastro.Operadores.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                            cadastro.Operadores.GravaLogSistema("Desconto Aplicado no Produto Código:   " & dtVendas.Rows(i)("codigo_produto") & " Descrição: " & dtVendas.Rows(i)("descricao_produto") & vbNewLine &
                                                                " Valor R$ " & utilitarios.FormataMoedaBrasil(totalProduto, True, 2) & " Valor Desconto R$ " & utilitarios.FormataMoedaBrasil(totalProdutoDesconto, True, 2) & vbNewLine &
                                                                "Porcentagem " & porcentagemDesconto & " %", OperacoesFormularioEnum.INSERIR, SetorOperacaoLogEnum.DESCONTO, 0, 0)
                        End If
                    End If
                Next
                '=============================================================================================================================
                'verifica se o desconto informado manualmente é diferente da soma total dos descontos aplicados ao(s) produto(s)
                '=============================================================================================================================
                totalDiferenca = utilitarios.FormataMoedaBrasil(valorFinalDesconto - totalDesconto, True, 2)
                ' Runs only when the rounded difference is non-zero, at least one row was
                ' processed and SELECAO was not used. For example, valorFinalDesconto 10.00
                ' against a summed 9.99 gives +0.01, which is added to one row's discount.
                If totalDiferenca <> 0 And idProdutoAlteraDesconto > 0 And tipoSubGrupo <> "SELECAO" Then
                    ' The accumulators are reset because they now describe the single row chosen
                    ' to absorb the difference.
                    acrescimo = 0
                    desconto = 0
                    subTotal = 0
                    total = 0
                    servicoProduto = 0
                    totalComServico = 0
                    ' The checks read total, subtotal and desconto as loaded before the per-row
                    ' updates, since the updates went to the database and not to dtVendas. If no
                    ' row qualifies, the last processed row stays the target.
                    For i = 0 To dtVendas.Rows.Count - 1
                        ' A negative difference means too much discount was applied. The first row
                        ' whose total can cover the excess is chosen.
                        If totalDiferenca < 0 And CDec(dtVendas.Rows(i)("total")) >= CDec(totalDiferenca.ToString.Replace("-", "")) Then
                            idProdutoAlteraDesconto = dtVendas.Rows(i)("id")
                            Exit For
                        ElseIf totalDiferenca > 0 And CDec(dtVendas.Rows(i)("subtotal")) > CDec(dtVendas.Rows(i)("desconto") + totalDiferenca) Then
                            idProdutoAlteraDesconto = dtVendas.Rows(i)("id")
                            Exit For
                        End If
                    Next
                    ' The chosen row is re-read from the database, so the adjustment starts from
                    ' the values the loop just wrote. This replaces dtVendas, and later code only
                    ' sees this single row.
                    dtVendas = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where id='" & idProdutoAlteraDesconto & "'", TipoConexaoBancoDados.TipoMysql, "", "evrafen")
                    If dtVendas.Rows.Count > 0 Then
                        If totalDiferenca > 0 Then
                            If dtVendas.Rows.Count > 0 Then
                                subTotal = dtVendas.Rows(0)("subtotal")
                                ' The difference is added to the stored discount, and total is
                                ' rebuilt as subtotal + surcharge - discount.
                                desconto = CDec(dtVendas.Rows(0)("desconto") + totalDiferenca)
                                acrescimo = CDec(dtVendas.Rows(0)("acrescimo"))
                                total = utilitarios.FormataMoedaBrasil(subTotal + acrescimo - desconto, True, 2)
                                servicoProduto = dtVendas.Rows(0)("servico")
                            End If
                        Else
                            If dtVendas.Rows.Count > 0 Then
                                subTotal = dtVendas.Rows(0)("subtotal")
                                ' The sign is removed from the negative difference and the result
                                ' is subtracted. For example, a stored discount of 4.20 and a
                                ' difference of -0.01 give 4.19.
                                desconto = utilitarios.FormataMoedaBrasil(CDec(dtVendas.Rows(0)("desconto")) - CDec(Replace(totalDiferenca, "-", "")), True, 2)
                                acrescimo = dtVendas.Rows(0)("acrescimo")
                                total = utilitarios.FormataMoedaBrasil(subTotal + acrescimo - desconto, True, 2)
                                servicoProduto = dtVendas.Rows(0)("servico")
                            End If
                        End If
                        Select Case modulo
                            Case ModuloSistema.CARTAO, ModuloSistema.MESA
                                ' The service and delivery percentages are reapplied to the
                                ' adjusted total with the same conditions as in the main loop.
                                If configuracao.Geral.ServicoValor > 0 And configuracao.Geral.Servico And configuracao.Geral.RecalcularServicoDesconto Then
                                    servicoProduto = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(total, configuracao.Geral.ServicoValor), True, 2)
                                End If
                            Case ModuloSistema.DELIVERY
                                If configuracao.Geral.DeliveryOpcaoTaxaConfig = DeliveryOpcaoTaxaConfig.TAXA_POR_PORCENTAGEM Then
                                    servicoProduto = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(total, configuracao.Geral.DeliveryValorTaxa), True, 2)
                                End If
                            Case ModuloSistema.BALCAO
                        End Select
                        totalComServico = utilitarios.FormataMoedaBrasil(total + servicoProduto, True, 2)
                        'atualiza desconto
                        If total >= 0 Then
                            ' The adjusted row is only written if its total is not negative. Its
                            ' desconto_manual is recomputed as the total discount minus the row's
                            ' automatic discount.
                            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set subtotal='" & utilitarios.FormataMoedaMysql(subTotal, 2, True) &
                                                       "',desconto='" & utilitarios.FormataMoedaMysql(desconto, 2, True) &
                                                       "',acrescimo='" & utilitarios.FormataMoedaMysql(acrescimo, 2, True) &
                                                       "',total='" & utilitarios.FormataMoedaMysql(total, 2, True) &
                                                       "',total_com_servico='" & utilitarios.FormataMoedaMysql(totalComServico, 2, True) &
                                                       "',desconto_manual='" & utilitarios.FormataMoedaMysql(desconto - CDbl(dtVendas.Rows(0)("desconto_automatico")), 2, True) &
                                                       "',servico='" & utilitarios.FormataMoedaMysql(servicoProduto, 2, True) &
                                                       "' where id='" & idProdutoAlteraDesconto & "'", TipoConexaoBancoDados.TipoMysql, "", "evrafen")
                        End If
                    End If

                End If
                '=============================================================================================================================

                Select Case modulo
                    Case ModuloSistema.CARTAO, ModuloSistema.MESA
                    Case ModuloSistema.DELIVERY
                        ' A fixed delivery fee does not depend on product totals. It is reapplied
                        ' from the client's registered fee, which requires the client record to
                        ' load.
                        If configuracao.Geral.DeliveryOpcaoTaxaConfig <> DeliveryOpcaoTaxaConfig.TAXA_POR_PORCENTAGEM Then
                            cadastro.Cliente.CodigoCliente = LancamentoDados.CodigoCliente
                            cadastro.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                            If Not cadastro.Cliente.CarregaVariavelCliente(OpcaoPesquisaCliente.CODIGO) Then
                                Throw New Exception("Não foi possível altera a taxa de entrega deste cliente!")
                            End If
                            DeliveryAlteraTaxaEntregaFixa(cadastro.Cliente.ValorTaxaEntrega, "", True)
                        End If
                End Select
                '===================================================
                'grava pendencia gerente virtual
                '===================================================
                Try
                    ' Records a DESCONTO entry for the virtual manager with the operator, movement
                    ' date, table or card, order and control numbers. A failure here does not undo
                    ' the discount.
                    GerenteVirtualGravar(New cls_gerente_virtual With {.CodigoOperador = Abertura.CodigoOperadorAbertura,
                                         .DataBase = Abertura.DataBaseMovimento,
                                         .Mesa = LancamentoDados.MesaCartao,
                                         .Modulo = modulo,
                                         .NomeOperador = Abertura.NomeCompletoOperadorAbertura,
                                         .NumeroControle = numeroControle,
                                         .NumeroPedido = numeroPedido,
                                         .Status = StatusGerenteVirtualEnum.DESCONTO}, False)
                Catch ex As Exception

                End Try
                '===================================================
            Else
                ' Reached when no sale rows matched, for example when no ids were found or the
                ' sale has no open rows.
                Throw New Exception("Não foi possível selecionar os valores dos produtos!")
            End If
            '=========================================================================

            '=========================================================================
            'atualiza vendas realizadas para atualizar os valores no balcao posteriormente
            '=========================================================================
            Try
                ' The listing reload reads the module and order number from LancamentoDados, so
                ' both are set to this sale first.
                LancamentoDados.Modulo = modulo
                LancamentoDados.NumeroPedido = numeroPedido
                CarregaVendaRealizadaListagem(False, False, OrdenacaoProdutosVendidos.ID_DESC, True, False, True, False, False, False, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPAMENTO, False, False, True, OpcaoSmsProdutoVendidos.TODOS, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, 0, True, True)
                ' When the reloaded sale total is zero, a cash receipt of 0.01 described as
                ' DINHEIRO/ESPECIE is recorded through GravaRecebimentoCaixa. Failures in the
                ' reload or the receipt are ignored.
                If (LancamentoDados.Total = 0) Then
                    Recebimento.Descricao = "DINHEIRO"
                    Recebimento.Tipo = "ESPECIE"
                    Recebimento.Valor = 0.01
                    GravaRecebimentoCaixa(True)
                End If
            Catch ex As Exception

            End Try
            '=========================================================================

        Catch ex As Exception
            ' Callers receive a new exception that carries only the original message, without the
            ' original exception type or stack.
            Throw New Exception(ex.Message)
        End Try
    End Sub


End Class
