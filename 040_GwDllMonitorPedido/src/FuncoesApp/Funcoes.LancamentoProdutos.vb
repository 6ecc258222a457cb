' Turns an incoming delivery order into sale launches and drives its follow-up steps: fiscal
' coupon emission through the SAT manager and queued print requests. InsereProdutos picks the old
' or the standard launch path by _versaoSistema. The standard path builds one launch record per
' product, filling identification, main product data and three kinds of sub-items, then hands the
' whole list to vendas before applying a merchant-funded discount, the delivery fee, finalization
' and import confirmation. Every method shares the class fields vendas, licenca and utilitarios,
' and coupon and print requests read vendas.LancamentoDados.NumeroPedido, so they act on whatever
' order vendas currently holds.
Namespace FuncoesApp

    Partial Public Class Funcoes

#Region "SAT"

        ''' <summary>
        ''' Fills the SAT manager with both order numbers (the internal one from vendas and the
        ''' integration number passed in), a fixed operator and the delivery module, then returns
        ''' whatever RealizaComunicacaoServidor returns for the old-version coupon request.
        ''' </summary>
        Private Function EmitissaoCupomFiscalVersaoAntiga(numeroPedido As String, valorServico As Decimal) As Boolean
            Try
                ' The emitter is created on first use and reused afterwards, so properties set by
                ' an earlier call stay in place unless overwritten here.
                If IsNothing(fiscal) Then
                    fiscal = New GwFiscal.Emissor.Funcoes
                End If

                fiscal.GerenciadorSat.NumeroPedido = vendas.LancamentoDados.NumeroPedido
                fiscal.GerenciadorSat.NumeroPedidoPortalIntegracao = numeroPedido
                ' Operator code 9999 is the same fixed code used as the attendant in
                ' TrataIndentificacao and in the print rows, so all monitor actions share one
                ' identity.
                fiscal.GerenciadorSat.CodigoOperador = 9999
                fiscal.GerenciadorSat.NomeOperador = "GW MONITOR"
                fiscal.GerenciadorSat.ModuloVendaSelecao = GwFiscal.ModuloVenda.Delivery

                ' The service value goes only into the old-version field, matching the old-version
                ' request sent below.
                fiscal.GerenciadorSat.ValorServicoVersaoAntiga = valorServico

                Return fiscal.GerenciadorSat.RealizaComunicacaoServidor(GwFiscal.OpcaoSolicitacaoGerenciadorFiscalEnum.SAT_EMISSAO_CUPOM_ANTIGA)
            Catch ex As Exception
                ' Callers receive a plain Exception carrying only the original message, not the
                ' original exception type.
                Throw New Exception(ex.Message)
            End Try
        End Function

#End Region

#Region "IMPRESSÃO"

        ''' <summary>
        ''' Queues print requests instead of printing: the old version inserts a row into
        ''' gw_impressor, the new version fills a cls_dados_consulta_impressora and hands it to
        ''' impressor. Returns True whenever no exception is raised; pedido is read only for
        ''' new-version finalization.
        ''' </summary>
        Private Function AcionaImpressor(setorFinalizacao As setorImpressaoEnum, Optional pedido As cls_pedido_geral = Nothing) As Boolean
            Try

                Dim tabelaImpressor As New MireVel.cls_dados_consulta_impressora()

                ' A _versaoSistema value other than ANTIGA or NOVA does nothing and still returns
                ' True.
                Select Case _versaoSistema
                    Case VersaoSistemaEnum.ANTIGA
                        Select Case setorFinalizacao

                            Case setorImpressaoEnum.CUPOM_FISCAL
                                ' Each row carries the terminal number and store id of the first
                                ' licensed client, the current order number, a MySQL-formatted
                                ' timestamp, operator 9999 and servico '0'. Sectors differ only in
                                ' setor/modulo and solicitacao: CUPOM_FISCAL writes 'CUPOM
                                ' SAT'/'MESA'/'PEDIDO', EXPEDICAO and IMPRESSAO_GERAL write
                                ' 'DELIVERY'/'EXPEDICAO', FINALIZACAO_PEDIDO writes
                                ' 'DELIVERY'/'PEDIDO'.
                                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_impressor (numero_caixa,idloja,setor,modulo,cupom,datahora,codigo_operador,nome_operador,solicitacao,servico) values ('" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "','" & licenca.Cliente(0).DadosFiscais.IdLoja & "','CUPOM SAT','MESA','" & vendas.LancamentoDados.NumeroPedido & "','" & utilitarios.ObterDataHoraPadraoMysql & "','9999','MONITOR PEDIDO GW','PEDIDO','0')", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
                            Case setorImpressaoEnum.EXPEDICAO
                                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_impressor (numero_caixa,idloja,setor,modulo,cupom,datahora,codigo_operador,nome_operador,solicitacao,servico) values ('" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "','" & licenca.Cliente(0).DadosFiscais.IdLoja & "','DELIVERY','DELIVERY','" & vendas.LancamentoDados.NumeroPedido & "','" & utilitarios.ObterDataHoraPadraoMysql & "','9999','MONITOR PEDIDO GW','EXPEDICAO','0')", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
                            Case setorImpressaoEnum.FINALIZACAO_PEDIDO
                                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_impressor (numero_caixa,idloja,setor,modulo,cupom,datahora,codigo_operador,nome_operador,solicitacao,servico) values ('" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "','" & licenca.Cliente(0).DadosFiscais.IdLoja & "','DELIVERY','DELIVERY','" & vendas.LancamentoDados.NumeroPedido & "','" & utilitarios.ObterDataHoraPadraoMysql & "','9999','MONITOR PEDIDO GW','PEDIDO','0')", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
                            Case setorImpressaoEnum.IMPRESSAO_GERAL
                                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_impressor (numero_caixa,idloja,setor,modulo,cupom,datahora,codigo_operador,nome_operador,solicitacao,servico) values ('" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "','" & licenca.Cliente(0).DadosFiscais.IdLoja & "','DELIVERY','DELIVERY','" & vendas.LancamentoDados.NumeroPedido & "','" & utilitarios.ObterDataHoraPadraoMysql & "','9999','MONITOR PEDIDO GW','EXPEDICAO','0')", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
                        End Select
                        ' Runs after the inner Select in every old-version case, including a
                        ' sector that inserted no row.
                        utilitarios.AtivarDesativaImpressor(True)
                    Case VersaoSistemaEnum.NOVA
                        Select Case setorFinalizacao
                            Case setorImpressaoEnum.FINALIZACAO_PEDIDO
                                ' Finalization prints at CAIXA by default; the block below may
                                ' redirect it.
                                With tabelaImpressor
                                    .ContaSemServico = False
                                    .IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                                    .LocalImpressao = "CAIXA"
                                    .ModuloVenda = CytaRio.ModuloVendaEnum.DELIVERY
                                    .NumeroControle = vendas.LancamentoDados.NumeroPedido
                                    .OperacaoSolicitada = MireVel.OperacaoSolicitadaImpressaoEnum.IMPRESSAO_CUPOM_FINALIZACAO
                                End With

                                ' A tablet order with a non-empty localPedido is redirected to its
                                ' work location: LocalImpressao becomes TABLET and the sector
                                ' FINALIZACAO_TABLET. Any other tipoApp, or an empty localPedido,
                                ' keeps the CAIXA defaults.
                                If Not IsNothing(pedido) Then
                                    If pedido.tipoApp = GwEnum.Enuns.TipoApp.TABLET And pedido.localPedido <> "" Then
                                        tabelaImpressor.LocalTrabalho = pedido.localPedido
                                        tabelaImpressor.LocalImpressao = "TABLET"
                                        tabelaImpressor.SetorSolicitacao = MireVel.SetorSolicitacaoImpressaoEnum.FINALIZACAO_TABLET
                                    End If
                                End If
                            Case setorImpressaoEnum.EXPEDICAO
                                With tabelaImpressor
                                    .ContaSemServico = False
                                    .IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                                    .LocalImpressao = "CAIXA"
                                    .ModuloVenda = CytaRio.ModuloVendaEnum.DELIVERY
                                    .NumeroControle = vendas.LancamentoDados.NumeroPedido
                                    .OperacaoSolicitada = MireVel.OperacaoSolicitadaImpressaoEnum.IMPRESSAO_CUPOM_EXPEDICAO
                                End With
                        End Select

                        ' The print helper is created on first use and reused by later calls.
                        If IsNothing(impressor) Then
                            impressor = New GwDllImpressor.Impressor
                        End If

                        impressor.GravaSolicitacaoImpressor(tabelaImpressor, True)
                End Select

                Return True
            Catch ex As Exception
                Throw New Exception(ex.Message)
            End Try
        End Function

#End Region

#Region "PEDIDO"

        ''' <summary>
        ''' Routes to the old-version or the standard launch by _versaoSistema; errors are rethrown
        ''' keeping only their message.
        ''' </summary>
        Private Sub InsereProdutos(pedido As cls_pedido_geral)
            Try
                If _versaoSistema = VersaoSistemaEnum.ANTIGA Then
                    InsereProdutosVersaoAntiga(pedido)
                Else
                    InsereProdutoPadrao(pedido)
                End If

            Catch ex As Exception
                Throw New Exception(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Launches the order's products and then finalizes the delivery. Two error levels apply:
        ''' failures while building items or in TratamentoProdutos propagate to the caller, while
        ''' failures in the later discount, fee, finalization and confirmation steps are stored in
        ''' _ocorrencia and the method returns normally, leaving the products launched and skipping
        ''' the remaining steps of that block.
        ''' </summary>
        Private Sub InsereProdutoPadrao(pedido As cls_pedido_geral)
            Try

                Dim totalMontagemProdutos As Decimal = 0.0
                Dim percentualVendaTotal As Decimal = 0.0
                Dim listaItensVenda As List(Of TorvaBex.cls_dados_lancamento)
                Dim itemLista As TorvaBex.cls_dados_lancamento = Nothing
                Dim validacaoPedidoOK As Boolean

                ' An order with no products fails before anything is sent to vendas.
                If pedido.Produtos.Count <= 0 Then
                    Throw New Exception("Nenhum produto encontrado no pedido!")
                End If

                listaItensVenda = New List(Of TorvaBex.cls_dados_lancamento)

                ' One launch record per product; the order identification is copied into each
                ' record, not shared.
                For i = 0 To pedido.Produtos.Count - 1

                    itemLista = New TorvaBex.cls_dados_lancamento

                    TrataIndentificacao(pedido, itemLista)

                    TrataProdutoPrincipal(pedido.Produtos(i), itemLista)

                    ' Overload resolution on the list's element type picks the sub-list that
                    ' receives the items (MontagemProduto, ObrigatorioProduto or
                    ' AdicionaisProduto); a Nothing or empty list adds nothing.
                    IncluiProdutosEspeciais(itemLista, pedido.Produtos(i).Montagem)
                    IncluiProdutosEspeciais(itemLista, pedido.Produtos(i).Obrigatorio)
                    IncluiProdutosEspeciais(itemLista, pedido.Produtos(i).Adicionais)

                    listaItensVenda.Add(itemLista)
                Next

                ' The whole list is launched in one call, and only after this does
                ' vendas.LancamentoDados.NumeroPedido hold the order number used by the steps
                ' below.
                vendas.TratamentoProdutos(listaItensVenda, True, False)

                Try

                    ' Sums the MERCHANT share of each benefit's sponsorship values; benefits of 5
                    ' and 3 give 8.
                    If pedido.beneficio.Count > 0 Then
                        For i = 0 To pedido.beneficio.Count - 1
                            totalMontagemProdutos = totalMontagemProdutos + pedido.beneficio(i).sponsorshipValues.MERCHANT
                        Next
                    End If

                    ' The discount is applied only when both the merchant total and the subtotal
                    ' are positive, so a zero subtotal never serves as the percentage base. With
                    ' subtotal 80 and total 8, AchaPorcentagem receives 80, 8 and 2.
                    If totalMontagemProdutos > 0 And pedido.subtotal > 0 Then
                        percentualVendaTotal = utilitarios.AchaPorcentagem(pedido.subtotal, totalMontagemProdutos, 2)
                        If percentualVendaTotal > 0 Then
                            ' Both the percentage and the absolute merchant total are passed,
                            ' labelled DESCONTO RESTAURANTE.
                            vendas.FinalizaDesconto("", CytaRio.ModuloSistema.DELIVERY, vendas.LancamentoDados.NumeroPedido, "", percentualVendaTotal, "", "DESCONTO RESTAURANTE", totalMontagemProdutos)
                        End If
                    End If

                    ' itemLista is the last record built in the loop; every record got the same
                    ' TipoApp from TrataIndentificacao, so any of them yields the same value.
                    vendas.DeliveryAlteraTaxaEntregaFixa(pedido.taxaEntrega, itemLista.TipoApp, True)

                    ' Minutes from now until the delivery date, counted by DateDiff as minute
                    ' boundaries crossed; a delivery date already past gives a negative number.
                    vendas.DeliveryFinalizaPedido(DateDiff(DateInterval.Minute, Date.Now, pedido.dataEntregaPedido), pedido.retiradaBalcao, pedido.dataEntregaPedido, itemLista.TipoApp)

                    ' Confirms the import for the order number vendas produced in the launch
                    ' above.
                    vendas.DeliveryConfirmaImportacaoAppExterno(vendas.LancamentoDados.NumeroPedido)

                Catch ex As Exception
                    ' The message is kept for later reading instead of rethrown, so the caller
                    ' sees success.
                    _ocorrencia = ex.Message
                End Try

            Catch ex As Exception
                Throw ex
            End Try
        End Sub

        ''' <summary>
        ''' Copies the main product fields into the launch record and maps its product type. A
        ''' non-empty observation is passed through TrataTextoSemAcentuacaoComLimitador with 499 and
        ''' prefixed with "&gt;&gt; "; an empty one stays empty. IIf evaluates both branches, so the
        ''' text call runs even for an empty observation.
        ''' </summary>
        Private Sub TrataProdutoPrincipal(produto As cls_produtos, itemLista As TorvaBex.cls_dados_lancamento)
            Try

                itemLista.CodigoProduto = produto.codigo_produto
                itemLista.PrecoVenda = produto.valor_unitario
                itemLista.ObservacaoPedido = IIf(produto.observacao_pedido <> "", ">> " & utilitarios.TrataTextoSemAcentuacaoComLimitador(produto.observacao_pedido, 499), "")
                itemLista.Quantidade = produto.quantidade
                itemLista.IntegracaoId = produto.id
                itemLista.EntregarMesa = produto.mesa

                ' A product type not listed falls back to INTEIRO, the same as an explicit
                ' INTEIRO.
                Select Case produto.tipo_produto
                    Case TipoProdutoEnum.COMBO
                        itemLista.TipoProduto = TorvaBex.TipoProdutoVenda.COMBO
                    Case TipoProdutoEnum.HAMBURGUER
                        itemLista.TipoProduto = TorvaBex.TipoProdutoVenda.HAMBURGUER
                    Case TipoProdutoEnum.INTEIRO
                        itemLista.TipoProduto = TorvaBex.TipoProdutoVenda.INTEIRO
                    Case TipoProdutoEnum.PIZZA
                        itemLista.TipoProduto = TorvaBex.TipoProdutoVenda.PIZZA
                    Case Else
                        itemLista.TipoProduto = TorvaBex.TipoProdutoVenda.INTEIRO
                End Select

            Catch ex As Exception
                Throw ex
            End Try
        End Sub

        ''' <summary>
        ''' Copies the order-level identification shared by every launch record: sector, app names,
        ''' scheduling, terminal, client and fixed attendant. The sector that lasts is setorInterno,
        ''' written near the end over any earlier assignment; a playerApp with no Case leaves it at
        ''' the enum's zero value.
        ''' </summary>
        Private Sub TrataIndentificacao(pedido As cls_pedido_geral, itemLista As TorvaBex.cls_dados_lancamento)
            Dim setorInterno As TorvaBex.SetorLancamento
            Try

                Select Case pedido.playerApp
                    Case PlayerAppEnum.ANOTA_AI
                        setorInterno = TorvaBex.SetorLancamento.ANOTA_AI
                    Case PlayerAppEnum.APP_TERCEIROS
                        itemLista.SetorLancamentoPedido = TorvaBex.SetorLancamento.APP_TERCEIROS
                        setorInterno = TorvaBex.SetorLancamento.APP_TERCEIROS
                    Case PlayerAppEnum.EVRAFEN
                        itemLista.SetorLancamentoPedido = TorvaBex.SetorLancamento.EVRAFEN
                        setorInterno = TorvaBex.SetorLancamento.EVRAFEN
                    Case PlayerAppEnum.GW_MOBILE
                        itemLista.SetorLancamentoPedido = TorvaBex.SetorLancamento.GW_MOBILE
                        setorInterno = TorvaBex.SetorLancamento.GW_MOBILE
                    ' Both player variants map to the same launch sector.
                    Case PlayerAppEnum.IFOOD, PlayerAppEnum.IFOOD_2
                        itemLista.SetorLancamentoPedido = TorvaBex.SetorLancamento.IFOOD
                        setorInterno = TorvaBex.SetorLancamento.IFOOD
                    Case PlayerAppEnum.DELIVERY_DIRETO
                        itemLista.SetorLancamentoPedido = TorvaBex.SetorLancamento.DELIVERY_DIRETO
                        setorInterno = TorvaBex.SetorLancamento.DELIVERY_DIRETO
                End Select

                ' EntregarApp, AppFantasia and AppRazao take the enum member name as text, e.g.
                ' ANOTA_AI.
                itemLista.EntregarApp = pedido.playerApp.ToString
                itemLista.PedidoAgendado = pedido.agendamento
                itemLista.InicioPreparoPedido = pedido.dataInicioPreparo
                itemLista.TipoApp = pedido.tipoApp.ToString
                itemLista.LocalPedido = pedido.localPedido
                itemLista.IntegracaoNumeroPedido = pedido.numeroPedidoPlayer
                ' Terminal number comes from the first licensed client; the client code is
                ' whatever cadastros.Cliente currently holds, so that client must be loaded before
                ' this runs.
                itemLista.NumeroTerminalLancamento = licenca.Cliente(0).DadosFiscais.NumeroCaixa
                itemLista.SetorLancamentoPedido = setorInterno
                itemLista.Modulo = CytaRio.ModuloSistema.DELIVERY
                itemLista.CodigoAtendente = 9999
                itemLista.CodigoCliente = cadastros.Cliente.CodigoCliente
                itemLista.NomeAtendente = "GW MONITOR DE PEDIDOS"
                itemLista.AppFantasia = pedido.playerApp.ToString
                itemLista.AppRazao = pedido.playerApp.ToString

                ' For the _2 variant the app names are replaced with the text of its sibling
                ' member, so both variants show under one name.
                If pedido.playerApp = PlayerAppEnum.IFOOD_2 Then
                    itemLista.AppFantasia = "IFOOD"
                    itemLista.AppRazao = "IFOOD"
                End If

                ' The GUID number goes to AppNumeroPedido and the locator to
                ' IdPedidoIdentificacao, separate from numeroPedidoPlayer set above.
                itemLista.AppNumeroPedido = pedido.numeroGuid
                itemLista.IdPedidoIdentificacao = pedido.numeroLocalizador

            Catch ex As Exception
                Throw ex
            End Try
        End Sub

        ''' <summary>
        ''' Copies each mounting item field by field into a new cls_lancamento_itens and appends it
        ''' to MontagemProduto. A Nothing or empty input returns early and leaves the property as it
        ''' was, possibly Nothing.
        ''' </summary>
        Private Sub IncluiProdutosEspeciais(itemLista As TorvaBex.cls_dados_lancamento, itens As List(Of cls_produtos_montagem))
            Dim itemTemp As TorvaBex.cls_lancamento_itens

            Try

                If IsNothing(itens) Then
                    Exit Sub
                End If

                If itens.Count <= 0 Then
                    Exit Sub
                End If

                For i = 0 To itens.Count - 1
                    itemTemp = New TorvaBex.cls_lancamento_itens
                    With itemTemp
                        .Acrescimo = itens(i).acrescimo
                        .CodigoProduto = itens(i).codigo_produto
                        .Desconto = itens(i).desconto
                        .Descricao = itens(i).descricao_produto
                        .Observacao = itens(i).observacao_pedido
                        .PrecoVenda = itens(i).valor_unitario
                        .Quantidade = itens(i).quantidade
                        .SubTotal = itens(i).subtotal
                        .Total = itens(i).total
                    End With
                    ' The list is created only when the first item arrives, and items are
                    ' appended, so repeated calls accumulate rather than replace.
                    If IsNothing(itemLista.MontagemProduto) Then
                        itemLista.MontagemProduto = New List(Of TorvaBex.cls_lancamento_itens)
                    End If
                    itemLista.MontagemProduto.Add(itemTemp)
                Next

            Catch ex As Exception
                Throw ex
            End Try
        End Sub

        ''' <summary>
        ''' Same copy as the mounting overload, but items go to AdicionaisProduto, created on the
        ''' first item and appended to afterwards.
        ''' </summary>
        Private Sub IncluiProdutosEspeciais(itemLista As TorvaBex.cls_dados_lancamento, itens As List(Of cls_produtos_adicionais))
            Dim itemTemp As TorvaBex.cls_lancamento_itens

            Try

                If IsNothing(itens) Then
                    Exit Sub
                End If

                If itens.Count <= 0 Then
                    Exit Sub
                End If

                For i = 0 To itens.Count - 1
                    itemTemp = New TorvaBex.cls_lancamento_itens
                    With itemTemp
                        .Acrescimo = itens(i).acrescimo
                        .CodigoProduto = itens(i).codigo_produto
                        .Desconto = itens(i).desconto
                        .Descricao = itens(i).descricao_produto
                        .Observacao = itens(i).observacao_pedido
                        .PrecoVenda = itens(i).valor_unitario
                        .Quantidade = itens(i).quantidade
                        .SubTotal = itens(i).subtotal
                        .Total = itens(i).total
                    End With
                    If IsNothing(itemLista.AdicionaisProduto) Then
                        itemLista.AdicionaisProduto = New List(Of TorvaBex.cls_lancamento_itens)
                    End If
                    itemLista.AdicionaisProduto.Add(itemTemp)
                Next

            Catch ex As Exception
                Throw ex
            End Try
        End Sub

        ''' <summary>
        ''' Same copy as the mounting overload, but items go to ObrigatorioProduto, created on the
        ''' first item and appended to afterwards.
        ''' </summary>
        Private Sub IncluiProdutosEspeciais(itemLista As TorvaBex.cls_dados_lancamento, itens As List(Of cls_produtos_obrigatorios))
            Dim itemTemp As TorvaBex.cls_lancamento_itens

            Try

                If IsNothing(itens) Then
                    Exit Sub
                End If

                If itens.Count <= 0 Then
                    Exit Sub
                End If

                For i = 0 To itens.Count - 1
                    itemTemp = New TorvaBex.cls_lancamento_itens
                    With itemTemp
                        .Acrescimo = itens(i).acrescimo
                        .CodigoProduto = itens(i).codigo_produto
                        .Desconto = itens(i).desconto
                        .Descricao = itens(i).descricao_produto
                        .Observacao = itens(i).observacao_pedido
                        .PrecoVenda = itens(i).valor_unitario
                        .Quantidade = itens(i).quantidade
                        .SubTotal = itens(i).subtotal
                        .Total = itens(i).total
                    End With
                    If IsNothing(itemLista.ObrigatorioProduto) Then
                        itemLista.ObrigatorioProduto = New List(Of TorvaBex.cls_lancamento_itens)
                    End If
                    itemLista.ObrigatorioProduto.Add(itemTemp)
                Next

            Catch ex As Exception
                Throw ex
            End Try
        End Sub

#End Region

    End Class

End Namespace
