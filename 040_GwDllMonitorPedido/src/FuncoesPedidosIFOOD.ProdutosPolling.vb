' Turns an iFood order held in listaPedidos into delivery sale lines, exchanges events with the
' iFood events API, and lists imported orders for display. GravaProduto is the entry point for
' writing: it checks that there are items, dispatches by _versaoSistema to
' GravaProdutoVersaoAntiga or GravaProdutoVersaoNova, and on any failure calls ExcluiPedidoLancado
' to delete the rows already written under the current order number. Polling fetches pending
' events with the bearer token from GerarToken and records each one through GravaPolling;
' Acknowledgment confirms one event and marks it CONCLUDED. The writing methods share instance
' state (listaPedidos, vendas.LancamentoDados and the last cadastros.Produtos lookup), so one
' order is processed at a time and in that sequence.
Imports System.Net
Imports CytaRio
Imports System.Text

Partial Public Class FuncoesPedidosIFOOD



    ''' <summary>
    ''' Writes every item of listaPedidos as sale lines through GravaItemVersaoAntiga, reusing one
    ''' cls_dados_lancamento whose fields are overwritten per line, so a field not reset on a path
    ''' keeps the previous line's value. Each item takes one of three paths by externalCode:
    ''' "10000", "10001" or any other code, which is looked up in the product registry. Returns True
    ''' or throws; GravaProduto undoes partial writes.
    ''' </summary>
    Private Function GravaProdutoVersaoAntiga(correlationId As String) As Boolean
        Try
            Dim dadosProduto As New TorvaBex.cls_dados_lancamento
            ' Holds the fraction count from VerificaSeEPizza, used as N in 1/N; zero means the
            ' item is not split into fractions.
            Dim mesa As Integer = 0
            Dim decimalPassou As Decimal = 0
            Dim proximoValor As Decimal = 0
            Dim valorPizza As Decimal = 0

            Dim possuiObservacao As Boolean = False

            Dim quantidadePedido As Decimal = 0
            Dim observacao As String = ""

            ' Set before the numbers are generated; the order and delivery control numbers are
            ' then copied to every line written for this order.
            vendas.LancamentoDados.NumeroTerminalLancamento = licenca.Cliente(0).DadosFiscais.NumeroCaixa
            vendas.GeraNumeroPedido()
            vendas.DeliveryGeraNumeroControle()

            dadosProduto.NumeroPedido = vendas.LancamentoDados.NumeroPedido
            dadosProduto.NumeroControleDelivery = vendas.LancamentoDados.NumeroControleDelivery
            dadosProduto.NumeroMesa = 0

            dadosProduto.IdPedidoIdentificacao = listaPedidos.localizer.id


            For idx As Integer = 0 To listaPedidos.items.Count - 1

                ' An empty externalCode aborts the whole order, because the item cannot be matched
                ' to a registered product.
                If listaPedidos.items(idx).externalCode = "" Then
                    Throw New Exception("Produto sem o código do PDV")
                End If

                ' Ids are cleared per item so its lines are not linked to the previous item's
                ' special-product group.
                dadosProduto.NumeroIdPrincipal = 0
                dadosProduto.NumeroIdAdicional = 0
                vendas.LancamentoDados.NumeroIdPrincipal = 0
                dadosProduto.NumeroIdObrigatorio = 0
                dadosProduto.NumeroIdMontagem = 0
                dadosProduto.NumeroMesa = 0
                dadosProduto.CpfCnpj = listaPedidos.customer.taxPayerIdentificationNumber

                possuiObservacao = False

                observacao = ""
                quantidadePedido = 0

                ' quantidadePedido later multiplies add-on quantities, and observacao is the text
                ' put in front of add-on notes when possuiObservacao is set.
                quantidadePedido = listaPedidos.items(idx).quantity
                observacao = listaPedidos.items(idx).name


                ' Code "10000" is never looked up in the registry. With sub-items it is either a
                ' pizza, which jumps to the fraction logic, or a holder whose name goes in front
                ' of the first add-on's note. Without sub-items it writes nothing.
                If listaPedidos.items(idx).externalCode = "10000" Then

                    If listaPedidos.items(idx).subItems.Count > 0 Then
                        mesa = VerificaSeEPizza(listaPedidos.items(idx))
                        dadosProduto.NumeroMesa = mesa
                        If mesa > 0 Then
                            ' Jumps into the pizza block inside the Else branch below and skips
                            ' the registry lookup of the item's own code.
                            GoTo sao_pizza
                        Else
                            possuiObservacao = True
                            quantidadePedido = listaPedidos.items(idx).quantity
                            observacao = listaPedidos.items(idx).name
                        End If
                    Else
                        Continue For
                    End If

                ElseIf listaPedidos.items(idx).externalCode = "10001" AndAlso listaPedidos.items(idx).subItems.Count > 0 Then

                    For id As Integer = 0 To listaPedidos.items(idx).subItems.Count - 1

                        ' Each sub-item quantity is multiplied by the item quantity, then its
                        ' totalPrice by that new quantity; e.g. item quantity 2, sub-item quantity
                        ' 1 and totalPrice 5 give quantity 2 and totalPrice 10.
                        listaPedidos.items(idx).subItems(id).quantity *= listaPedidos.items(idx).quantity
                        listaPedidos.items(idx).subItems(id).totalPrice = listaPedidos.items(idx).subItems(id).totalPrice * listaPedidos.items(idx).subItems(id).quantity

                    Next
                    ' The item name is appended to its notes, and the first add-on line carries
                    ' them.
                    listaPedidos.items(idx).observations &= " " & listaPedidos.items(idx).name
                    ' The sub-item quantities above already include the item quantity.
                    quantidadePedido = 1

                Else

                    cadastros.Produtos.DadosGerais.CodigoProduto = CDbl(listaPedidos.items(idx).externalCode)
                    ' Loads the product into cadastros.Produtos; its Pizza, Combo and Hamburguer
                    ' flags later decide TipoProduto (1, 2, 3, else 0).
                    If Not cadastros.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.MySQL, True, True, False, False, "", False) Then
                        Throw New Exception("Produto:   " & listaPedidos.items(idx).name & " Código: " & listaPedidos.items(idx).externalCode & " Não cadastrado!")
                    End If

                    mesa = VerificaSeEPizza(listaPedidos.items(idx))
                    dadosProduto.NumeroMesa = mesa

                    ' A positive mesa writes the item as fraction lines built from its sub-items
                    ' instead of one line for the item itself.
                    If mesa > 0 Then
sao_pizza:
                        ' proximoValor is one fraction's share, 1/mesa passed through
                        ' FormataMoedaBrasil with 3 as its last argument. decimalPassou is what
                        ' the shares fall short of a whole; e.g. if mesa 3 gives 0.333,
                        ' decimalPassou is 1 - 0.999 = 0.001.
                        proximoValor = utilitarios.FormataMoedaBrasil(1 / mesa, True, 3)
                        decimalPassou = 1 - (proximoValor * mesa)

                        ' One pass per unit ordered, so 2 pizzas write the full set of sub-item
                        ' lines twice, each set under its own special-product number.
                        For i As Integer = 0 To listaPedidos.items(idx).quantity - 1

                            dadosProduto.NumeroIdPrincipal = 0
                            dadosProduto.NumeroIdAdicional = 0
                            vendas.LancamentoDados.NumeroIdPrincipal = 0
                            dadosProduto.NumeroIdObrigatorio = 0
                            dadosProduto.NumeroIdMontagem = 0


                            ' Sub-items are read from last to first through Count - (idp + 1);
                            ' only the first mesa of them in that order can be fractions.
                            For idp = 0 To listaPedidos.items(idx).subItems.Count - 1

                                dadosProduto.QuantidadeTexto = ""

                                If (idp + 1) <= mesa Then

                                    ' A sub-item counts as a fraction only if its name contains
                                    ' "1/" followed by mesa, e.g. "1/2" when mesa is 2.
                                    If InStr(listaPedidos.items(idx).subItems(listaPedidos.items(idx).subItems.Count - (idp + 1)).name, "1/" & mesa) > 0 Then


                                        dadosProduto.QuantidadeTexto = "1/" & mesa

                                        dadosProduto.Quantidade = proximoValor

                                        ' The rounding remainder goes only to the last fraction,
                                        ' so the shares of one pizza add up to exactly 1, e.g.
                                        ' 0.333 + 0.333 + 0.334.
                                        If decimalPassou > 0 Then
                                            If (idp + 1) = mesa Then
                                                dadosProduto.Quantidade = proximoValor + decimalPassou
                                            End If
                                        End If

                                        ' Acrescimo is the sub-item's total price minus its unit
                                        ' price times the fraction written; e.g. totalPrice 20,
                                        ' price 30 and quantity 0.5 give 5.
                                        valorPizza = listaPedidos.items(idx).subItems(listaPedidos.items(idx).subItems.Count - (idp + 1)).totalPrice - (listaPedidos.items(idx).subItems(listaPedidos.items(idx).subItems.Count - (idp + 1)).price * dadosProduto.Quantidade)

                                        dadosProduto.Acrescimo = valorPizza

                                        ' The first fraction creates a new special-product number
                                        ' in NumeroIdObrigatorio. From the second fraction on,
                                        ' that number moves to NumeroIdMontagem, so every fraction
                                        ' line is tied to the same number through one of the two
                                        ' fields.
                                        If idp = 0 Then

                                            vendas.GeraNumeroProdutoEspecial()

                                            dadosProduto.NumeroIdObrigatorio = vendas.LancamentoDados.NumeroIdPrincipal
                                            dadosProduto.NumeroIdMontagem = 0

                                        ElseIf dadosProduto.NumeroIdMontagem <= 0 And idp = 1 Then

                                            dadosProduto.NumeroIdMontagem = dadosProduto.NumeroIdObrigatorio
                                            dadosProduto.NumeroIdObrigatorio = 0

                                        End If

                                    Else

                                        ' A sub-item that is not a fraction records the current
                                        ' NumeroIdMontagem in MesaCartao and is written with its
                                        ' own quantity and addition. Both ids are then zero, so
                                        ' any later such sub-item gets MesaCartao 0.
                                        dadosProduto.MesaCartao = dadosProduto.NumeroIdMontagem
                                        dadosProduto.NumeroIdMontagem = 0
                                        dadosProduto.NumeroIdObrigatorio = 0
                                        dadosProduto.Acrescimo = listaPedidos.items(idx).subItems(listaPedidos.items(idx).subItems.Count - (idp + 1)).addition
                                        dadosProduto.Quantidade = listaPedidos.items(idx).subItems(listaPedidos.items(idx).subItems.Count - (idp + 1)).quantity

                                    End If

                                Else

                                    ' Sub-items past the first mesa are handled the same way as
                                    ' non-fraction ones.
                                    dadosProduto.MesaCartao = dadosProduto.NumeroIdMontagem
                                    dadosProduto.NumeroIdMontagem = 0
                                    dadosProduto.NumeroIdObrigatorio = 0
                                    dadosProduto.Acrescimo = listaPedidos.items(idx).subItems(listaPedidos.items(idx).subItems.Count - (idp + 1)).addition
                                    dadosProduto.Quantidade = listaPedidos.items(idx).subItems(listaPedidos.items(idx).subItems.Count - (idp + 1)).quantity

                                End If


                                ' Each sub-item must exist in the registry, and this lookup also
                                ' decides TipoProduto for this line from the sub-item's flags.
                                cadastros.Produtos.DadosGerais.CodigoProduto = CDbl(listaPedidos.items(idx).subItems(listaPedidos.items(idx).subItems.Count - (idp + 1)).externalCode)
                                If Not cadastros.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.MySQL, True, True, False, False, "", False) Then
                                    Throw New Exception("Produto:   " & listaPedidos.items(idx).name & " Código: " & listaPedidos.items(idx).subItems(listaPedidos.items(idx).subItems.Count - (idp + 1)).externalCode & " Não cadastrado!")
                                End If

                                dadosProduto.Desconto = listaPedidos.items(idx).subItems(listaPedidos.items(idx).subItems.Count - (idp + 1)).discount
                                dadosProduto.PrecoVenda = listaPedidos.items(idx).subItems(listaPedidos.items(idx).subItems.Count - (idp + 1)).price
                                dadosProduto.CodigoProduto = CDbl(listaPedidos.items(idx).subItems(listaPedidos.items(idx).subItems.Count - (idp + 1)).externalCode)
                                dadosProduto.Modulo = CytaRio.ModuloSistema.PEDIDO_DELIVERY
                                ' 9999 is the operator code that ExcluiPedidoLancado uses to find
                                ' this order's cash and payment rows when undoing it.
                                dadosProduto.CodigoAtendente = 9999
                                dadosProduto.NomeAtendente = "MONITOR DE PEDIDOS GW"
                                dadosProduto.NumeroTerminalLancamento = licenca.Cliente(0).DadosFiscais.NumeroCaixa
                                dadosProduto.SetorLancamentoPedido = TorvaBex.SetorLancamento.DELIVERY
                                dadosProduto.ObservacaoPedido = listaPedidos.items(idx).observations
                                ' The item notes go only on the first line written for the item;
                                ' clearing them keeps later lines and units from repeating them.
                                listaPedidos.items(idx).observations = ""

                                If cadastros.Produtos.DadosGerais.Pizza Then
                                    dadosProduto.TipoProduto = 1
                                ElseIf cadastros.Produtos.DadosGerais.Combo Then
                                    dadosProduto.TipoProduto = 2
                                ElseIf cadastros.Produtos.DadosGerais.Hamburguer Then
                                    dadosProduto.TipoProduto = 3
                                Else
                                    dadosProduto.TipoProduto = 0
                                End If

                                dadosProduto.TituloEspecial = ""
                                dadosProduto.CodigoCliente = cadastros.Cliente.CodigoCliente

                                GravaItemVersaoAntiga(correlationId, dadosProduto)

                            Next

                        Next

                        ' All pizza sub-items were written above, so the add-on loop at the end is
                        ' skipped for this item.
                        Continue For
                    End If

                    dadosProduto.Desconto = listaPedidos.items(idx).discount
                    dadosProduto.Acrescimo = listaPedidos.items(idx).addition
                    dadosProduto.PrecoVenda = listaPedidos.items(idx).price
                    ' When only a total is sent, the unit price is derived as totalPrice /
                    ' quantity through FormataMoedaBrasil with 2 as its last argument; e.g. a
                    ' total of 30 over quantity 2 gives 15. A zero quantity keeps the price as
                    ' sent.
                    If listaPedidos.items(idx).price <= 0 And listaPedidos.items(idx).totalPrice > 0 Then
                        If listaPedidos.items(idx).quantity > 0 Then
                            listaPedidos.items(idx).price = utilitarios.FormataMoedaBrasil(listaPedidos.items(idx).totalPrice / listaPedidos.items(idx).quantity, True, 2)
                            dadosProduto.PrecoVenda = listaPedidos.items(idx).price
                        End If
                    End If
                    dadosProduto.CodigoProduto = CDbl(listaPedidos.items(idx).externalCode)
                    dadosProduto.Quantidade = listaPedidos.items(idx).quantity
                    dadosProduto.Modulo = CytaRio.ModuloSistema.PEDIDO_DELIVERY
                    dadosProduto.CodigoAtendente = 9999
                    dadosProduto.NomeAtendente = "MONITOR DE PEDIDOS GW"
                    dadosProduto.NumeroTerminalLancamento = licenca.Cliente(0).DadosFiscais.NumeroCaixa
                    dadosProduto.SetorLancamentoPedido = TorvaBex.SetorLancamento.DELIVERY
                    dadosProduto.ObservacaoPedido = listaPedidos.items(idx).observations

                    If cadastros.Produtos.DadosGerais.Pizza Then
                        dadosProduto.TipoProduto = 1
                    ElseIf cadastros.Produtos.DadosGerais.Combo Then
                        dadosProduto.TipoProduto = 2
                    ElseIf cadastros.Produtos.DadosGerais.Hamburguer Then
                        dadosProduto.TipoProduto = 3
                    Else
                        dadosProduto.TipoProduto = 0
                    End If
                    dadosProduto.TituloEspecial = ""
                    dadosProduto.CodigoCliente = cadastros.Cliente.CodigoCliente
                    dadosProduto.NumeroIdPrincipal = 0
                    dadosProduto.NumeroIdAdicional = 0
                    vendas.LancamentoDados.NumeroIdPrincipal = 0

                    ' An item with sub-items gets a special-product number in NumeroIdPrincipal,
                    ' and the add-on lines below point back to it through NumeroIdAdicional.
                    If listaPedidos.items(idx).subItems.Count > 0 Then
                        vendas.GeraNumeroProdutoEspecial()
                        dadosProduto.NumeroIdPrincipal = vendas.LancamentoDados.NumeroIdPrincipal
                    End If


                    GravaItemVersaoAntiga(correlationId, dadosProduto)
                    ' Cleared so the first add-on line does not repeat the notes already written
                    ' with the item.
                    listaPedidos.items(idx).observations = ""
                End If

                'grava os adicionais
                For idk As Integer = 0 To listaPedidos.items(idx).subItems.Count - 1

                    ' Add-ons link to vendas.LancamentoDados.NumeroIdPrincipal, which is zero
                    ' unless a special-product number was generated for this item; "10000" and
                    ' "10001" items reset it at the top of the loop and never generate one.
                    dadosProduto.NumeroIdAdicional = vendas.LancamentoDados.NumeroIdPrincipal
                    dadosProduto.NumeroIdPrincipal = 0

                    cadastros.Produtos.DadosGerais.CodigoProduto = CDbl(listaPedidos.items(idx).subItems(idk).externalCode)

                    If Not cadastros.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.MySQL, True, True, False, False, "", False) Then
                        Throw New Exception("Produto:   " & listaPedidos.items(idx).name & " Código: " & listaPedidos.items(idx).subItems(idk).externalCode & " Não cadastrado!")
                    End If

                    dadosProduto.Desconto = listaPedidos.items(idx).subItems(idk).discount
                    dadosProduto.Acrescimo = listaPedidos.items(idx).subItems(idk).addition
                    dadosProduto.PrecoVenda = listaPedidos.items(idx).subItems(idk).price
                    dadosProduto.CodigoProduto = CDbl(listaPedidos.items(idx).subItems(idk).externalCode)

                    ' For a "10000" holder the item name goes in front of the notes, and only the
                    ' first add-on line carries them.
                    If possuiObservacao Then
                        If listaPedidos.items(idx).observations <> "" Then
                            listaPedidos.items(idx).observations = observacao & vbNewLine & listaPedidos.items(idx).observations
                        Else
                            listaPedidos.items(idx).observations &= observacao
                        End If
                    End If

                    ' Add-on quantity is scaled by quantidadePedido, e.g. item quantity 3 and
                    ' sub-item quantity 1 give 3. "10001" items use 1 because their sub-items were
                    ' already scaled.
                    dadosProduto.Quantidade = listaPedidos.items(idx).subItems(idk).quantity * quantidadePedido
                    dadosProduto.Modulo = CytaRio.ModuloSistema.PEDIDO_DELIVERY
                    dadosProduto.CodigoAtendente = 9999
                    dadosProduto.NomeAtendente = "MONITOR DE PEDIDOS GW"
                    dadosProduto.NumeroTerminalLancamento = licenca.Cliente(0).DadosFiscais.NumeroCaixa
                    dadosProduto.SetorLancamentoPedido = TorvaBex.SetorLancamento.DELIVERY

                    If idk = 0 Then
                        dadosProduto.ObservacaoPedido = listaPedidos.items(idx).observations
                    Else
                        dadosProduto.ObservacaoPedido = ""
                    End If

                    If cadastros.Produtos.DadosGerais.Pizza Then
                        dadosProduto.TipoProduto = 1
                    ElseIf cadastros.Produtos.DadosGerais.Combo Then
                        dadosProduto.TipoProduto = 2
                    ElseIf cadastros.Produtos.DadosGerais.Hamburguer Then
                        dadosProduto.TipoProduto = 3
                    Else
                        dadosProduto.TipoProduto = 0
                    End If

                    dadosProduto.TituloEspecial = ""

                    GravaItemVersaoAntiga(correlationId, dadosProduto)

                Next

            Next


            Return True

        Catch ex As Exception
            ' Only the message is passed on; the original exception type and stack trace are
            ' dropped.
            Throw New Exception(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Entry point for writing an order's items. It rejects an empty item list, dispatches by
    ''' _versaoSistema, and on any error deletes what was written for correlationId and the current
    ''' order number before rethrowing. A _versaoSistema outside the two cases writes nothing and
    ''' still returns True.
    ''' </summary>
    Private Function GravaProduto(correlationId As String) As Boolean

        Try

            If Not listaPedidos.items.Count > 0 Then
                Throw New Exception("Nenhum produto informado")
            End If

            Select Case _versaoSistema
                Case VersaoSistemaEnum.ANTIGA
                    GravaProdutoVersaoAntiga(correlationId)
                    Exit Select

                Case VersaoSistemaEnum.NOVA
                    GravaProdutoVersaoNova(correlationId)
                    Exit Select

            End Select

            Return True

        Catch ex As Exception

            ' Rollback runs before the rethrow so that a failed order leaves no partial rows.
            ExcluiPedidoLancado(correlationId)
            Throw New Exception(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Deletes the local delivery order row by app order id and integration name, plus the cash and
    ''' payment rows for the current order number written by operator 9999. Returns False without
    ''' deleting when correlationId is empty or no order number has been generated yet.
    ''' </summary>
    Public Function ExcluiPedidoLancado(correlationId As String) As Boolean
        Try

            If correlationId = "" Then
                Return False
            End If

            If vendas.LancamentoDados.NumeroPedido <= 0 Then
                Return False
            End If

            If listaPedidos.empresaIntegracao = "" Then
                ' An empty integration name falls back to "IFOOD" so the delete still matches the
                ' stored rows.
                listaPedidos.empresaIntegracao = "IFOOD"
            End If

            utilitarios.RealizaConecaoMysqlDataTable("delete from gw_pedidodelivery_local where numero_pedido_app='" & EscapaValorSql(correlationId) & "' and app_web='" & EscapaValorSql(listaPedidos.empresaIntegracao) & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")
            ' The order number is numeric and is concatenated directly; only the text values go
            ' through EscapaValorSql.
            utilitarios.RealizaConecaoMysqlDataTable("delete from gw_caixa_detalha where numero_pedido='" & vendas.LancamentoDados.NumeroPedido & "' and codigo_operador='9999'", TipoConexaoBancoDados.MySQL, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("delete from gw_pagamento_delivery_local where numero_pedido='" & vendas.LancamentoDados.NumeroPedido & "' and codigo_operador='9999' and pedido_web=1", TipoConexaoBancoDados.MySQL, "", "evrafen")

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Prepares text for a quoted MySQL literal: backslashes are doubled, since MySQL treats them
    ''' as escapes by default, then single quotes are doubled; e.g. it's becomes it''s and a\b
    ''' becomes a\\b. Nothing becomes an empty string.
    ''' </summary>
    Private Function EscapaValorSql(valor As String) As String
        If valor Is Nothing Then
            Return ""
        End If
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function


    ''' <summary>
    ''' Confirms one event to iFood by POSTing a JSON array with a single object whose id is
    ''' correlationId. A 401 response sends the request once more with the current token. When
    ''' trataRetornoIFood accepts the response, the event is recorded as CONCLUDED through
    ''' GravaPolling.
    ''' </summary>
    Public Function Acknowledgment(correlationId As String) As Boolean
        Try

            'Acknowledgment (CONFIRMAR RECEBIMENTO)
            'https://developer.ifood.com.br/pt-BR/docs/guides/orders/#2-confirmar-pedido
            '2. Para enviar o evento de confirmação do pedido , a aplicação do parceiro deve utilizar o id de cada evento do tipo PLACED através da rota: POST /events/acknowledgment conforme mostra o seguinte exemplo:

            Dim client As New RestSharp.RestClient(GwEnum.UrlIfoodPos & "/v1.0/events/acknowledgment")
            Dim request As New RestSharp.RestRequest(RestSharp.Method.[POST])
            Dim response As RestSharp.IRestResponse
            Dim lista As String = ""

            ' For correlationId abc the body is [{"id":"abc"}].
            lista = "[{""id"":""" & correlationId & """}"
            lista &= "]"

            request.Parameters.Clear()
            request.AddHeader("Authorization", "bearer " & _token.Access_token)
            request.AddHeader("cache-control", "no-cache")
            request.AddHeader("accept", "application/json")
            request.AddHeader("Content-Type", "application/json")
            request.AddParameter("application/json", lista, RestSharp.ParameterType.RequestBody)
            response = client.Execute(request)

            If response.StatusCode = HttpStatusCode.Unauthorized Then

                ' Parameters are cleared before the retry so it does not carry duplicate headers
                ' or a second body.
                request.Parameters.Clear()
                request.AddHeader("Authorization", "bearer " & _token.Access_token)
                request.AddHeader("cache-control", "no-cache")
                request.AddHeader("accept", "application/json")
                request.AddHeader("Content-Type", "application/json")
                request.AddParameter("application/json", lista, RestSharp.ParameterType.RequestBody)
                response = client.Execute(request)

            End If

            ' A response that is not accepted returns False without calling GravaPolling.
            If trataRetornoIFood(response) Then
                GravaPolling(StatusPollingEnum.CONCLUDED, correlationId, Nothing, "", PlayerAppEnum.IFOOD)
                Return True
            Else
                Return False
            End If

        Catch ex As Exception

            Throw New Exception(ex.Message)

        End Try

    End Function


    ''' <summary>
    ''' Fetches pending iFood events and stores each one through GravaPolling. A token is obtained
    ''' first, and failure throws with _ocorrencia; a 401 is retried once with a fresh request.
    ''' Returns True when the response is accepted, even with zero events, and False otherwise.
    ''' </summary>
    Public Function Polling() As Boolean
        Try

            If Not GerarToken() Then
                Throw New Exception("Erro ao obter o Token: " & _ocorrencia)
            End If

            Dim client As New RestSharp.RestClient(GwEnum.UrlIfoodPos & "/v1.0/events:polling")
            Dim request As New RestSharp.RestRequest(RestSharp.Method.[GET])

            Dim response As RestSharp.IRestResponse

            ' Emptied before the request, so after a failed poll it holds no events from an
            ' earlier call.
            eventoPolling = New List(Of cls_evento_polling)
            client.Proxy = Nothing

            request.AddHeader("Authorization", "bearer " & _token.Access_token)
            request.AddHeader("cache-control", "no-cache")
            request.AddHeader("accept", "application/json")
            request.AddHeader("content-type", "application/x-www-form-urlencoded")
            response = client.Execute(request)

            If response.StatusCode = HttpStatusCode.Unauthorized Then

                request = New RestSharp.RestRequest(RestSharp.Method.[GET])
                request.AddHeader("Authorization", "bearer " & _token.Access_token)
                request.AddHeader("cache-control", "no-cache")
                request.AddHeader("accept", "application/json")
                request.AddHeader("content-type", "application/x-www-form-urlencoded")
                response = client.Execute(request)

            End If

            If trataRetornoIFood(response) Then

                eventoPolling = Newtonsoft.Json.JsonConvert.DeserializeObject(Of IEnumerable(Of cls_evento_polling))(response.Content)

                For idx As Integer = 0 To eventoPolling.Count - 1

                    ' Each event's text code is mapped to its enum before it is recorded, because
                    ' GravaPolling takes the enum as the status.
                    eventoPolling(idx).CodeEnum = ObterCodePolling(eventoPolling(idx).Code)

                    GravaPolling(eventoPolling(idx).CodeEnum, eventoPolling(idx).CorrelationId, eventoPolling(idx), "", PlayerAppEnum.IFOOD)

                Next

                Return True

            End If

            Return False

        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Function


    ''' <summary>
    ''' Returns the store's orders created since 01:00 of the previous day, newest first, filtered
    ''' by a status option and optionally by a search text, with the columns novo_pedido and
    ''' codigo_coleta added.
    ''' </summary>
    Public Function CarregaListagemPedido(opcaoConsulta As String, criterioPesquisa As String) As DataTable
        Dim dt As New DataTable
        Try

            If Not licenca.ObterDadosLicenca Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If

            Dim sql As New System.Text.StringBuilder
            Dim dataIni As Date

            ' e.g. when called at any time on day 10, the cutoff is day 9 at 01:00:00.
            dataIni = Date.Now.AddDays(-1)

            ' Called before utilitarios.DataHoraServidor is compared with each row's import time
            ' below.
            utilitarios.ObterDataHoraServidor(False)

            If criterioPesquisa <> "" Then
                criterioPesquisa = utilitarios.RemoveAcentuacao(criterioPesquisa, False, True, 0L, False, False, False, False, False)
            End If

            Select Case opcaoConsulta

                Case "Todos"
                    opcaoConsulta = ""

                Case "Pendentes"
                    opcaoConsulta = " and status='Pendente' "

                Case "Em Preparo"
                    opcaoConsulta = " and status='Em Preparo' "

                Case "Despachados"
                    ' The stored status text for dispatched orders is "Em Despachado".
                    opcaoConsulta = " and status='Em Despachado' "

                Case "Concluídos"
                    opcaoConsulta = " and status='Concluído' "

                Case "Cancelados"
                    opcaoConsulta = " and status='Cancelado' "

            End Select

            dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas_ifood where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'" & opcaoConsulta & " and createdAt>='" & utilitarios.FormataDataHoraMysql(CDate(dataIni.Date & " 01:00:00")) & "' order by id desc", TipoConexaoBancoDados.MySQL, "", "evrafen")
            If criterioPesquisa <> "" Then

                Dim dtAux As New DataTable
                Dim criterioFiltro As String = criterioPesquisa.Replace("'", "''")

                ' The status fragment is repeated after every OR term because AND binds tighter
                ' than OR in a DataTable filter, so each term reads as field match AND status.
                ' Quotes are doubled for the filter syntax.
                sql.Append(" nome_cliente like '%" & criterioFiltro & "%'" & opcaoConsulta)
                sql.Append(" or telefone like '%" & criterioFiltro & "%'" & opcaoConsulta)
                sql.Append(" or numero_pedido_ifood='" & criterioFiltro & "'" & opcaoConsulta)
                sql.Append(" or endereco like '%" & criterioFiltro & "%'" & opcaoConsulta)
                sql.Append(" or cpf='" & criterioFiltro & "'" & opcaoConsulta)

                ' Matches are copied into a new table with the same columns. With no match, dtAux
                ' has no columns, and the two columns added below become its only ones.
                Dim resultArray() As DataRow = dt.[Select](sql.ToString.Trim)
                If resultArray.Length > 0 Then

                    For Each column As DataColumn In resultArray(0).Table.Columns
                        dtAux.Columns.Add(column.ColumnName, column.DataType)
                    Next

                    For Each row As DataRow In resultArray
                        dtAux.Rows.Add(row.ItemArray)
                    Next
                End If
                dt = dtAux
            End If

            dt.Columns.Add("novo_pedido", GetType(String))

            If Not dt.Columns.Contains("codigo_coleta") Then
                dt.Columns.Add("codigo_coleta", GetType(String))
            End If

            For Each row As DataRow In dt.Rows

                ' The pickup code is filled only for rows from player "ifood_2" (any letter case)
                ' that lack one, by parsing the stored original JSON. A parse failure is ignored
                ' and leaves the cell empty.
                If String.IsNullOrEmpty(row("codigo_coleta").ToString) Then
                    If row("player").ToString.ToLower = "ifood_2" Then
                        Try
                            Dim pedido As GwEnum.RetornoIFood.RespostaDetalhesPedido = Newtonsoft.Json.JsonConvert.DeserializeObject(Of GwEnum.RetornoIFood.RespostaDetalhesPedido)(row("json_original"))

                            If Not IsNothing(pedido.delivery) Then
                                row("codigo_coleta") = pedido.delivery.pickupCode
                            Else
                                row("codigo_coleta") = ""
                            End If
                        Catch ex As Exception

                        End Try
                    End If
                End If

                ' A row is "Novo" when it was imported within the 30 seconds up to server time;
                ' e.g. at 12:00:30, 12:00:05 qualifies, while 11:59:59 and any time after 12:00:30
                ' do not.
                If CDate(row("data_importacao")) <= utilitarios.DataHoraServidor And CDate(row("data_importacao")) >= utilitarios.DataHoraServidor.AddSeconds(-30) Then
                    row("novo_pedido") = "Novo"
                Else
                    row("novo_pedido") = ""
                End If

            Next

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

        Return dt
    End Function

End Class
