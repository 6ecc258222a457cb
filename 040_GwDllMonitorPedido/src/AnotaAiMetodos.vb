' Pulls pending orders from the Anota AI partner API, converts each into the shared
' cls_pedido_geral model and records it in the polling store through FuncoesPedidosIFOOD.
' ObterPedido is the entry point: it resets the shared pedidos list, lists the orders in analysis,
' and fetches each order's detail. TratamentoPedido then maps each order with the per-section
' helpers, and GravaStatusGerenciador writes each mapped order. ObterPedido must run before the
' mapping and recording methods, because it is the only place pedidos is created. ConfirmaPedido
' is separate and posts the accept, ready or finalize transition for one order id. Every method
' rethrows failures as a plain Exception that keeps only the message.
Imports System.Collections.Generic
Imports GwCadastro
Imports GwEnum
Imports CytaRio
Imports RestSharp
Imports GwLicenca.Gw
Public Class AnotaAiMetodos
    Dim utilitarios As Funcoes
    ''' <summary>
    ''' Accumulator filled by TratamentoPedido and read by GravaStatusGerenciador. It is recreated
    ''' on every ObterPedido call, so each call returns only the orders found in that poll.
    ''' </summary>
    Dim pedidos As List(Of cls_pedido_geral)
    Dim licenca As Licenca
    Dim cadastros As Operacoes
    Private _token As String
    ''' <summary>
    ''' Created in GravaStatusGerenciador, or lazily in ConfirmaPedido. Its listaPedidos object is
    ''' filled field by field before each GravaPolling call.
    ''' </summary>
    Dim ifood As FuncoesPedidosIFOOD
    ''' <summary>
    ''' Lists only orders still in analysis, meaning orders not yet accepted. The get, accept, ready
    ''' and finalize endpoints below each take the order id appended directly after the trailing
    ''' slash.
    ''' </summary>
    Private _endPointListOrders As String = GwEnum.UrlAnotaAi & "/partnerauth/ping/list?inAnalysis=true"
    Private _endPointOrder As String = GwEnum.UrlAnotaAi & "/partnerauth/ping/get/"

    Private _endPointAccept As String = GwEnum.UrlAnotaAi & "/partnerauth/order/accept/"
    Private _endPointReady As String = GwEnum.UrlAnotaAi & "/partnerauth/order/ready/"
    Private _endPointFinalize As String = GwEnum.UrlAnotaAi & "/partnerauth/order/finalize/"

    ''' <summary>
    ''' Construction needs a non-empty token and license data with at least one client. The product
    ''' lookup used later is scoped to that first client's store id, and the server configuration is
    ''' loaded before any web service call.
    ''' </summary>
    Sub New(token As String)
        If String.IsNullOrEmpty(token) Then Throw New Exception("Token inválido!")

        utilitarios = New Funcoes
        licenca = New Licenca
        cadastros = New Operacoes
        licenca.ObterDadosLicenca()
        cadastros.Produtos.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
        utilitarios.ObterConfigServidor()
        _token = token
    End Sub
    ''' <summary>
    ''' The token goes in the Authorization header as is, with no scheme prefix. Only an HTTP 200
    ''' with success=true continues to the detail fetch. A non-200 response throws with the
    ''' transport error message, and a false success flag throws a generic error.
    ''' </summary>
    Private Sub ObterListagemPedidos()
        Try
            Dim rest As RestRequest
            rest = New RestRequest(Method.GET)
            rest.AddHeader("Authorization", _token)
            Dim resp As IRestResponse = utilitarios.WebService(_endPointListOrders, rest, 0, False)

            If (resp.StatusCode = Net.HttpStatusCode.OK) Then

                Dim content As cls_anotaAiListOrders = Newtonsoft.Json.JsonConvert.DeserializeObject(Of cls_anotaAiListOrders)(resp.Content)

                If content.success Then
                    ObtemPedidoCarregaClasse(content)
                Else
                    Throw New Exception("Erro no retorno:")
                End If

            Else
                Throw New Exception(resp.ErrorMessage)
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The same GET request object is reused for every order id. A detail call that is not 200, or
    ''' that returns success=false, is skipped silently, so one bad order does not stop the others
    ''' from being imported.
    ''' </summary>
    Private Sub ObtemPedidoCarregaClasse(lista As cls_anotaAiListOrders)
        Try

            Dim listaAnota As List(Of AnotaAiOrder) = New List(Of AnotaAiOrder)
            Dim rest As RestRequest
            rest = New RestRequest(Method.GET)
            rest.AddHeader("Authorization", _token)
            For i = 0 To lista.info.docs.Count - 1
                Dim resp As IRestResponse = utilitarios.WebService(_endPointOrder & lista.info.docs(i)._id, rest, 0, False)

                If (resp.StatusCode = Net.HttpStatusCode.OK) Then

                    Dim content As AnotaAiOrder = Newtonsoft.Json.JsonConvert.DeserializeObject(Of AnotaAiOrder)(resp.Content)

                    If content.success Then
                        listaAnota.Add(content)

                    End If
                End If

            Next
            ' Mapping must finish before recording, because GravaStatusGerenciador iterates the
            ' pedidos list that TratamentoPedido fills.
            TratamentoPedido(listaAnota)
            GravaStatusGerenciador(PlayerAppEnum.ANOTA_AI)

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' A single FuncoesPedidosIFOOD instance and a single polling event object are reused for all
    ''' orders in one call. Their fields are overwritten on each iteration.
    ''' </summary>
    Private Sub GravaStatusGerenciador(playerSelecionado As PlayerAppEnum)
        Try

            Dim ListaPolling As New cls_evento_polling
            Dim PedidoIdAtual As String = ""

            ifood = New FuncoesPedidosIFOOD

            For i = 0 To pedidos.Count - 1
                ' The order is serialized before any polling writes, and the same JSON is stored
                ' with both status records.
                Dim conteudo As String = Newtonsoft.Json.JsonConvert.SerializeObject(pedidos(i))

                ListaPolling.Code = "PLACED"
                ListaPolling.CreatedAt = Date.Now
                ListaPolling.Id = pedidos(i).numeroGuid
                With ifood.listaPedidos.customer
                    .email = pedidos(i).DadosCliente.email
                    ' The customer id is fixed at 0 because the customer is not linked to a local
                    ' registration.
                    .id = 0
                    .name = pedidos(i).DadosCliente.nome_completo_cliente
                    .phone = pedidos(i).DadosCliente.telefone
                    .taxPayerIdentificationNumber = pedidos(i).DadosCliente.cpf_cnpj
                End With
                With ifood.listaPedidos.deliveryAddress
                    .city = pedidos(i).DadosCliente.DadosEndereco.cidade
                    .complement = pedidos(i).DadosCliente.DadosEndereco.complemento_endereco
                    .neighborhood = pedidos(i).DadosCliente.DadosEndereco.bairro
                    .postalCode = pedidos(i).DadosCliente.DadosEndereco.cep
                    .state = pedidos(i).DadosCliente.DadosEndereco.uf
                    .streetName = pedidos(i).DadosCliente.DadosEndereco.endereco
                    .streetNumber = pedidos(i).DadosCliente.DadosEndereco.endereco_numero
                    ' The formatted address is only street and number joined by a space, for
                    ' example "Rua A" and "12" become "Rua A 12".
                    .formattedAddress = pedidos(i).DadosCliente.DadosEndereco.endereco & " " & pedidos(i).DadosCliente.DadosEndereco.endereco_numero
                End With
                ifood.listaPedidos.deliveryDateTime = Date.Now
                ifood.listaPedidos.subTotal = pedidos(i).subtotal
                ifood.listaPedidos.deliveryFee = pedidos(i).taxaEntrega
                ifood.listaPedidos.totalPrice = pedidos(i).totalPedido
                ifood.listaPedidos.statusPedido = StatusPollingEnum.IMPORTADO
                ifood.listaPedidos.empresaIntegracao = "ANOTA AI"
                ifood.listaPedidos.id = pedidos(i).numeroGuid
                ifood.listaPedidos.reference = pedidos(i).numeroPedidoPlayer

                ifood.MerchandId = pedidos(i).numeroPedidoPlayer
                ifood.listaPedidos.shortReference = pedidos(i).numeroPedidoPlayer
                'Dados Pagamento
                For o = 0 To pedidos(i).FormaPagamento.Count - 1
                    With ifood.listaPedidos.payments
                        Dim PagamentoTemp As New cls_PagamentoPedido
                        With PagamentoTemp
                            .changeFor = 0
                            .code = ""
                            .externalCode = ""
                            .issuer = ""
                            .name = pedidos(i).FormaPagamento(o).descricao
                            .prepaid = pedidos(i).FormaPagamento(o).pagamentoOnline
                            .transaction = ""
                            .value = pedidos(i).FormaPagamento(o).valor
                        End With
                        .Add(PagamentoTemp)
                    End With

                Next

                PedidoIdAtual = pedidos(i).numeroGuid
                ' Benefits are replaced only when the order has discounts. Otherwise the value
                ' left by the previous order in this call stays in place.
                If pedidos(i).beneficio.Count > 0 Then
                    ifood.listaPedidos.benefits = pedidos(i).beneficio
                End If
                For n = 0 To pedidos(i).FormaPagamento.Count - 1
                    With ifood.listaPedidos.payments

                        Dim PagItem As New cls_PagamentoPedido
                        With PagItem
                            .changeFor = 0
                            .prepaid = IIf(pedidos(i).FormaPagamento(n).pagamentoOnline, "true", "false")
                        End With

                        ' This targets the current order's entries at the tail of the accumulated
                        ' list and replaces their prepaid value with the text "true" or "false".
                        ' Example: with 5 entries in total and 2 belonging to this order, n=0
                        ' updates index 3 and n=1 updates index 4.
                        .Item(.Count - pedidos(i).FormaPagamento.Count + n).prepaid = PagItem.prepaid
                    End With

                Next
                ' Each order is written twice with the same id and content, first as IMPORTADO and
                ' then as PLACED.
                ifood.GravaPolling(StatusPollingEnum.IMPORTADO, PedidoIdAtual, ListaPolling, conteudo, playerSelecionado)

                ifood.GravaPolling(StatusPollingEnum.PLACED, PedidoIdAtual, ListaPolling, conteudo, playerSelecionado)
            Next

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Anota AI's id fills every long identifier field, and its shortReference fills every short
    ''' number field. Every order is treated as a delivery that is not scheduled. The creation time
    ''' stands in for the order, preparation and delivery dates.
    ''' </summary>
    Private Sub TratamentoPedido(listagem As List(Of AnotaAiOrder))
        Try
            Dim obj As cls_pedido_geral
            For i = 0 To listagem.Count - 1
                obj = New cls_pedido_geral
                With obj
                    .agendamento = False
                    .DadosCliente = TratamentoCliente(listagem(i))
                    .dataEntregaPedido = listagem(i).info.createdAt
                    .dataInicioPreparo = listagem(i).info.createdAt
                    .dataPedido = listagem(i).info.createdAt
                    .FormaPagamento = TramentoFormaPagamento(listagem(i))
                    .identificacaoPedido = listagem(i).info.id
                    .idReferenciaInterno = listagem(i).info.id
                    .numeroLocalizador = listagem(i).info.shortReference
                    .numeroControle = listagem(i).info.shortReference
                    .numeroGuid = listagem(i).info.id
                    .numeroPedidoPlayer = listagem(i).info.shortReference

                    .numeroReferencia = listagem(i).info.shortReference
                    .playerApp = PlayerAppEnum.ANOTA_AI
                    .referencia = listagem(i).info.id
                    .retiradaBalcao = False
                    .statusPedido = StatusPollingEnum.PLACED
                    ' The subtotal is derived from the total minus the delivery fee, for example a
                    ' total of 50.00 with a fee of 7.00 gives 43.00.
                    .subtotal = (listagem(i).info.total - listagem(i).info.deliveryFee)
                    .taxaEntrega = listagem(i).info.deliveryFee
                    .tipoApp = Enuns.TipoApp.PlayerApp
                    .tipoPedido = TipoPedidoEnum.DELIVERY
                    .totalPedido = listagem(i).info.total
                    .Produtos = TratamentoProdutos(listagem(i))
                    .beneficio = TratamentoDesconto(listagem(i))
                End With
                pedidos.Add(obj)
            Next
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Each Anota AI discount becomes one ITEM-targeted benefit, fully sponsored by the merchant
    ''' for the same amount. An order without discounts yields an empty list.
    ''' </summary>
    Private Function TratamentoDesconto(desconto As AnotaAiOrder) As List(Of cls_beneficios)
        Try
            Dim tabelaDesconto As List(Of cls_beneficios) = New List(Of cls_beneficios)
            Dim beneficio As cls_beneficios

            For i = 0 To desconto.info.discounts.Count - 1
                beneficio = New cls_beneficios
                With beneficio
                    .sponsorshipValues.MERCHANT = desconto.info.discounts(i).amount
                    .Target = "ITEM"
                    .value = desconto.info.discounts(i).amount
                End With
                tabelaDesconto.Add(beneficio)
            Next

            Return tabelaDesconto
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    Private Function TratamentoProdutos(produtos As AnotaAiOrder) As List(Of cls_produtos)
        Try
            Dim tabelaProdutos As List(Of cls_produtos) = New List(Of cls_produtos)
            Dim produto As cls_produtos

            For i = 0 To produtos.info.items.Count - 1
                produto = New cls_produtos
                With produto
                    .acrescimo = 0
                    ' A non-numeric externalId maps to product code 0, so the item keeps its name
                    ' but is not tied to a local product.
                    .codigo_produto = IIf(IsNumeric(produtos.info.items(i).externalId), produtos.info.items(i).externalId, 0)
                    .desconto = 0
                    .descricao_produto = produtos.info.items(i).name
                    .observacao_pedido = produtos.info.items(i).observation
                    .quantidade = produtos.info.items(i).quantity
                    .servico = 0
                    .subtotal = produtos.info.items(i).total
                    .total_com_servico = produtos.info.items(i).total
                    .total = produtos.info.items(i).total
                    .valor_unitario = produtos.info.items(i).price


                    ' Only numeric external ids are looked up in the local product registry to
                    ' learn the product type. Unknown or non-numeric products default to INTEIRO.
                    ' A found product whose type matches none of the four cases leaves
                    ' tipo_produto unassigned.
                    If IsNumeric(produtos.info.items(i).externalId) Then
                        cadastros.Produtos.DadosGerais.CodigoProduto = produtos.info.items(i).externalId
                        If cadastros.Produtos.PesquisaProdutoVendaPeloCodigoProduto(TipoConexaoBancoDados.Local, True, True, False, False, "", False) Then
                            Select Case cadastros.Produtos.DadosGerais.TipoProduto
                                Case GwCadastro.OpcaoProdutosEspeciais.COMBO
                                    .tipo_produto = TipoProdutoEnum.COMBO
                                Case GwCadastro.OpcaoProdutosEspeciais.HAMBURGUER
                                    .tipo_produto = TipoProdutoEnum.HAMBURGUER

                                Case GwCadastro.OpcaoProdutosEspeciais.INTEIRO
                                    .tipo_produto = TipoProdutoEnum.INTEIRO

                                Case GwCadastro.OpcaoProdutosEspeciais.PIZZA
                                    .tipo_produto = TipoProdutoEnum.PIZZA

                            End Select
                        Else
                            .tipo_produto = TipoProdutoEnum.INTEIRO
                        End If
                    Else
                        .tipo_produto = TipoProdutoEnum.INTEIRO
                    End If


                    ' Add-ons are priced using the parent item's quantity.
                    .Adicionais = TramentoAdicionais(produtos.info.items(i).quantity, produtos.info.items(i).subItems)
                End With
                tabelaProdutos.Add(produto)
            Next

            Return tabelaProdutos
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Each add-on's quantity is taken from the parent item, and the add-on's own quantity is not
    ''' read. For example, a parent quantity of 2 with an add-on price of 3.50 gives a subtotal of
    ''' 7.00. Observations and names are copied, and code 0 is used for non-numeric external ids.
    ''' </summary>
    Private Function TramentoAdicionais(qtdPrincipal As Double, adicionais As List(Of SubItem)) As List(Of cls_produtos_adicionais)
        Try

            Dim tabelaAdicionais As List(Of cls_produtos_adicionais) = New List(Of cls_produtos_adicionais)
            Dim adicional As cls_produtos_adicionais
            For i = 0 To adicionais.Count - 1
                adicional = New cls_produtos_adicionais
                With adicional
                    .acrescimo = 0
                    .codigo_produto = IIf(IsNumeric(adicionais(i).externalId), adicionais(i).externalId, 0)
                    .desconto = 0
                    .descricao_produto = adicionais(i).name
                    .id = 0
                    .mesa = 0
                    .observacao_pedido = adicionais(i).observation
                    .quantidade = qtdPrincipal
                    .servico = 0
                    .subtotal = qtdPrincipal * adicionais(i).price
                    .total_com_servico = qtdPrincipal * adicionais(i).price
                    .valor_unitario = adicionais(i).price
                End With

                tabelaAdicionais.Add(adicional)
            Next
            Return tabelaAdicionais
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' The description prefers the selected card brand and falls back to the payment name. The
    ''' value "money" in either field becomes DINHEIRO. The type checks only the name: "money" is
    ''' ESPECIE and anything else is CREDITO.
    ''' </summary>
    Private Function TramentoFormaPagamento(pagamento As AnotaAiOrder) As List(Of cls_forma_pagamento)
        Try
            Dim formaPagamento As cls_forma_pagamento
            Dim tabelaPagamento As List(Of cls_forma_pagamento) = New List(Of cls_forma_pagamento)
            For i = 0 To pagamento.info.payments.Count - 1
                formaPagamento = New cls_forma_pagamento
                With formaPagamento
                    .bandeiraCartao = pagamento.info.payments(i).cardSelected
                    If Not String.IsNullOrEmpty(pagamento.info.payments(i).cardSelected) Then
                        .descricao = IIf(pagamento.info.payments(i).cardSelected = "money", "DINHEIRO", pagamento.info.payments(i).cardSelected)
                    Else
                        .descricao = IIf(pagamento.info.payments(i).name = "money", "DINHEIRO", pagamento.info.payments(i).name)
                    End If
                    .pagamentoOnline = pagamento.info.payments(i).prepaid
                    .tipo = IIf(pagamento.info.payments(i).name = "money", "ESPECIE", "CREDITO")
                    ' A missing changeFor becomes 0. A missing or non-numeric value makes the
                    ' payment carry the whole order total.
                    .troco = IIf(IsNothing(pagamento.info.payments(i).changeFor), 0, pagamento.info.payments(i).changeFor)
                    .valor = IIf(IsNumeric(pagamento.info.payments(i).value), pagamento.info.payments(i).value, pagamento.info.total)
                End With
                ' A positive changeFor is the amount the customer will hand over, so subtracting
                ' the total leaves the change to return. For example, 100.00 against a total of
                ' 62.00 gives 38.00.
                If formaPagamento.troco > 0 Then
                    formaPagamento.troco -= pagamento.info.total
                End If

                tabelaPagamento.Add(formaPagamento)
            Next
            Return tabelaPagamento
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' The email and CPF/CNPJ are left blank, and the full name is copied into the first, full and
    ''' last name fields.
    ''' </summary>
    Private Function TratamentoCliente(cliente As AnotaAiOrder) As cls_dados_cliente
        Try
            Dim obj As New cls_dados_cliente
            With obj
                .codigoClienteApp = 0
                .codigo_cliente = 0
                .cpf_cnpj = ""
                ' The phone is split by position: the first two characters are the area code and
                ' the next ten are the number. For example, "21987654321" gives "21" and
                ' "987654321".
                .ddd = Mid(cliente.info.customer.phone, 1, 2)
                .email = ""
                .nome_cliente = cliente.info.customer.name
                .nome_completo_cliente = cliente.info.customer.name
                .sobrenome_cliente = cliente.info.customer.name
                .taxaEntrega = cliente.info.deliveryFee
                .telefone = Mid(cliente.info.customer.phone, 3, 10)
                With .DadosEndereco
                    ' For orders without a delivery address, the address fields keep whatever
                    ' defaults cls_dados_cliente provides.
                    If Not IsNothing(cliente.info.deliveryAddress) Then
                        .bairro = cliente.info.deliveryAddress.neighborhood
                        .cep = cliente.info.deliveryAddress.postalCode
                        .cidade = cliente.info.deliveryAddress.city
                        .complemento_endereco = cliente.info.deliveryAddress.complement
                        .endereco = cliente.info.deliveryAddress.streetName
                        .endereco_numero = cliente.info.deliveryAddress.streetNumber
                        .uf = cliente.info.deliveryAddress.state
                    End If
                End With
            End With
            Return obj
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Each call starts a fresh list and returns the orders imported and recorded during this poll.
    ''' The list is empty when nothing was in analysis or every detail fetch was skipped.
    ''' </summary>
    Public Function ObterPedido() As List(Of cls_pedido_geral)
        Try
            pedidos = New List(Of cls_pedido_geral)
            If String.IsNullOrEmpty(_token) Then Throw New Exception("Token inválido!")

            ObterListagemPedidos()
            Return pedidos
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' The status selects the endpoint: ACEITAR_PEDIDO maps to accept, PRONTO to ready, and
    ''' EXPEDICAO to finalize, with the order id appended. The declared return type is String, so
    ''' the Boolean results come back as "True" or "False".
    ''' </summary>
    Public Function ConfirmaPedido(status As StatusAnotaAi, idPedido As String) As String
        Dim resp As IRestResponse = Nothing
        Try
            Dim listagem As List(Of AnotaAiOrder) = New List(Of AnotaAiOrder)
            Dim rest As RestRequest = New RestRequest(Method.POST)
            rest.AddHeader("Authorization", _token)

            Select Case status
                Case StatusAnotaAi.ACEITAR_PEDIDO
                    resp = utilitarios.WebService(_endPointAccept & idPedido, rest, 0, False)
                Case StatusAnotaAi.PRONTO
                    resp = utilitarios.WebService(_endPointReady & idPedido, rest, 0, False)
                Case StatusAnotaAi.EXPEDICAO
                    resp = utilitarios.WebService(_endPointFinalize & idPedido, rest, 0, False)
            End Select


            If (resp.StatusCode = Net.HttpStatusCode.OK) Then

                Dim content As AnotaAiOrder = Newtonsoft.Json.JsonConvert.DeserializeObject(Of AnotaAiOrder)(resp.Content)

                If content.success Then
                    ' A successful accept also writes a CONCLUDED polling record for the order
                    ' under the IFOOD player, and creates the helper first if no poll has run on
                    ' this instance.
                    If status = StatusAnotaAi.ACEITAR_PEDIDO Then
                        If IsNothing(ifood) Then ifood = New FuncoesPedidosIFOOD
                        ifood.GravaPolling(StatusPollingEnum.CONCLUDED, idPedido, Nothing, "", PlayerAppEnum.IFOOD)
                    End If

                    Return True
                End If
                Return False
            End If
            Return False

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
