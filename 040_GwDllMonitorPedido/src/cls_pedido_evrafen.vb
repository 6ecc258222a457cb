' Pulls pending orders for the licensed store from a web service, turns each one into a
' cls_pedido_geral and records it through the ifood helper's polling store. It also posts order
' settlements, payment settlements, store blocking and product availability back to the same
' service. ObterPedido drives the main path: it sets the service URL, posts a request keyed by the
' store id and deserializes the reply into pedidoGw. TrataPedidoApp then fills listagemPedido, and
' GravaStatusGerenciador walks both lists by the same index. The constructor loads configuration,
' license and server settings that every later call reads. Failures are rethrown as plain
' exceptions that carry only the message.
Imports Newtonsoft.Json
Imports RestSharp

Public Class cls_pedido_evrafen


    ''' <summary>
    ''' Raw orders from the most recent ObterPedido call. The field is set to Nothing once that call
    ''' finishes, so only the private helpers that run inside ObterPedido may read it.
    ''' </summary>
    Private pedidoGw As List(Of EvraFenPedido)
    Private utilitarios As CytaRio.Funcoes
    Private licenca As GwLicenca.Gw.Licenca
    Private urls As GwEnum.Urls
    Private requisicao As GwEnum.Requisicoes.RequisicaoAppEvraFen
    ''' <summary>
    ''' Converted orders, one for each entry of pedidoGw, in the same order. GravaStatusGerenciador
    ''' pairs listagemPedido(i) with pedidoGw(i), so both lists must be filled in the same sequence.
    ''' </summary>
    Private listagemPedido As New List(Of cls_pedido_geral)
    ''' <summary>
    ''' Product lookup object. Each lookup in TrataProduto overwrites its DadosGerais, so a value
    ''' read from it belongs only to the last product searched.
    ''' </summary>
    Private cadastro As New GwCadastro.Operacoes
    ''' <summary>
    ''' Its listaPedidos object is shared by every order that GravaStatusGerenciador handles. Scalar
    ''' fields are overwritten on each pass, while payments is only appended to, never cleared here.
    ''' </summary>
    Private ifood As FuncoesPedidosIFOOD
    Private config As MireVel.Configuracao.Funcoes
    ''' <summary>
    ''' Index in pedidoGw of the order being converted by TrataPedidoApp.
    ''' </summary>
    Private indicePedido As Integer

    ''' <summary>
    ''' The order of loading matters: configuration, then license, then server settings. The store
    ''' id is then copied from the first licensed client, and every request builder in the class
    ''' also reads licenca.Cliente(0), so an empty client list makes construction fail.
    ''' </summary>
    Sub New()
        urls = New GwEnum.Urls()
        licenca = New GwLicenca.Gw.Licenca()
        utilitarios = New CytaRio.Funcoes()
        ifood = New FuncoesPedidosIFOOD
        config = New MireVel.Configuracao.Funcoes()

        config.ObterConfiguracao(0)
        licenca.ObterDadosLicenca()
        utilitarios.ObterConfigServidor()
        cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
    End Sub

    ''' <summary>
    ''' Converts every entry of pedidoGw into a cls_pedido_geral and appends it to listagemPedido,
    ''' which this method never clears. Most header fields come from produtos(0), so an order
    ''' without products throws, and the exception is rethrown as a plain message.
    ''' </summary>
    Private Sub TrataPedidoApp(playerSelecionado As PlayerAppEnum, appId As Integer)
        Try
            If pedidoGw.Count > 0 Then


                ' Raises the delivery lead time to at least one minute on the in-memory
                ' configuration, so dates computed below are always in the future.
                If config.Geral.DeliveryTempoEntrega <= 0 Then config.Geral.DeliveryTempoEntrega = 1

                For i As Integer = 0 To pedidoGw.Count - 1
                    Dim pedido As New cls_pedido_geral

                    If config.Geral.DeliveryTempoEntrega <= 0 Then config.Geral.DeliveryTempoEntrega = 1

                    With pedido
                        .numeroGuid = pedidoGw(i).produtos(0).integracao_guid
                        .numeroPedido = pedidoGw(i).produtos(0).numero_pedido
                        .numeroLocalizador = pedidoGw(i).sequencia
                        .agendamento = pedidoGw(i).produtos(0).agendado
                        .sequencia = pedidoGw(i).sequencia
                        .localPedido = pedidoGw(i).localPedido
                        .DadosCliente = TrataDadosCliente(pedidoGw(i).cliente)
                        .DadosCliente.taxaEntrega = pedidoGw(i).taxa_entrega

                        ' Unscheduled orders get delivery and preparation start both at now plus
                        ' the lead time. For example, 30 minutes at 12:00 gives 12:30 for both.
                        .dataEntregaPedido = Date.Now.AddMinutes(config.Geral.DeliveryTempoEntrega)
                        .dataInicioPreparo = Date.Now.AddMinutes(config.Geral.DeliveryTempoEntrega)

                        .dataPedido = Date.Now

                        ' Scheduled orders take their delivery time from the first product's
                        ' forecast, and preparation starts one lead time earlier. A forecast of
                        ' 19:00 with a 30-minute lead gives a start of 18:30.
                        If pedidoGw(i).produtos(0).agendado Then
                            .dataEntregaPedido = pedidoGw(i).produtos(0).previsao_entrega
                            ' The offset is built as the string "-30" and converted implicitly to
                            ' a number by AddMinutes, which needs Option Strict Off.
                            .dataInicioPreparo = pedidoGw(i).produtos(0).previsao_entrega.AddMinutes("-" & config.Geral.DeliveryTempoEntrega)
                        End If

                        ' Besides building the payment list, this call rewrites the descriptions
                        ' and types of online payments inside pedidoGw. GravaStatusGerenciador
                        ' later reads those rewritten values.
                        .FormaPagamento = TrataFormaPagamento(pedidoGw(i).pagamento)
                        .identificacaoPedido = pedidoGw(i).sequencia
                        .idReferenciaInterno = pedidoGw(i).numero_pedido
                        .numeroControle = pedidoGw(i).numero_pedido
                        .numeroPedido = pedidoGw(i).numero_pedido
                        .numeroPedidoPlayer = pedidoGw(i).produtos(0).numero_pedido
                        .numeroReferencia = pedidoGw(i).produtos(0).integracao_guid
                        .referencia = pedidoGw(i).produtos(0).integracao_guid
                        .playerApp = playerSelecionado

                        .Produtos = TrataProduto(pedidoGw(i).produtos)

                        .statusPedido = StatusPollingEnum.PLACED
                        .tipoPedido = TipoPedidoEnum.DELIVERY

                        .subtotal = pedidoGw(i).subtotal
                        .taxaEntrega = pedidoGw(i).taxa_entrega
                        .totalPedido = pedidoGw(i).total

                        ' DescontoPedido reads pedidoGw(indicePedido), so the index must be set
                        ' before that call.
                        indicePedido = i
                        .beneficio = DescontoPedido()

                        ' Any nonzero retirada_balcao counts as counter pickup.
                        .retiradaBalcao = If(pedidoGw(i).produtos(0).retirada_balcao = 0, False, True)

                        ' Maps the app type text to the enum. Unrecognized text is treated like
                        ' DELIVERY, and BALCAO also forces counter pickup whatever the product
                        ' flag said.
                        Select Case pedidoGw(i).tipo_app
                            Case "CLUBE"
                                .tipoApp = GwEnum.Enuns.TipoApp.ApplicationClub
                            Case "RESTAURANTE"
                                .tipoApp = GwEnum.Enuns.TipoApp.ApplicationFood
                            Case "DELIVERY"
                                .tipoApp = GwEnum.Enuns.TipoApp.ApplicationRAPP
                            Case "BALCAO"
                                .tipoApp = GwEnum.Enuns.TipoApp.ApplicationTKAPP
                                .retiradaBalcao = True
                            Case Else
                                .tipoApp = GwEnum.Enuns.TipoApp.ApplicationRAPP

                        End Select

                        ' Looked up again for every order, even though appId is the same for the
                        ' whole call.
                        .NomeLoja = ObterNomeLoja(appId)
                        .appId = appId
                    End With

                    If pedido.FormaPagamento.Count > 0 Then

                    End If

                    listagemPedido.Add(pedido)
                Next

            End If
        Catch ex As Exception
            ' Only the message survives the rethrow; the original exception type and stack trace
            ' are not kept.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns either an empty list or one benefit built from the first product's automatic
    ''' discount. The whole amount goes to MERCHANT with target CART. A discount of 5.00 yields one
    ''' benefit of 5.00, and zero or a negative value yields an empty list, which
    ''' GravaStatusGerenciador checks by Count.
    ''' </summary>
    Private Function DescontoPedido() As List(Of cls_beneficios)
        Try
            Dim listagem As New List(Of cls_beneficios)

            If pedidoGw(indicePedido).produtos(0).desconto_automatico > 0 Then
                Dim beneficio As New cls_beneficios
                With beneficio
                    .value = pedidoGw(indicePedido).produtos(0).desconto_automatico
                    .sponsorshipValues.MERCHANT = pedidoGw(indicePedido).produtos(0).desconto_automatico

                    .Target = "CART"
                End With

                listagem.Add(beneficio)

            End If

            Return listagem
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Maps each app product to a cls_produtos. The only value that does not come straight from the
    ''' app data is tipo_produto, which is read from the catalog after searching the local database
    ''' by product code.
    ''' </summary>
    Private Function TrataProduto(produtos As List(Of EvraFenProdutosModel)) As List(Of cls_produtos)
        Try
            Dim listagem As New List(Of cls_produtos)
            If produtos.Count > 0 Then

                Dim produto As cls_produtos

                For i As Integer = 0 To produtos.Count - 1
                    produto = New cls_produtos

                    cadastro.Produtos.DadosGerais.CodigoProduto = produtos(i).codigo_produto
                    ' The search result lands in cadastro.Produtos.DadosGerais, which the Select
                    ' below reads.
                    cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.Local, True, True, False, False, "", False)

                    With produto
                        .agendado = produtos(i).agendado
                        .previsao_entrega = produtos(i).previsao_entrega
                        .mesa = produtos(i).mesa
                        .id = produtos(i).id
                        .acrescimo = produtos(i).acrescimo
                        .codigo_produto = produtos(i).codigo_produto

                        .desconto = produtos(i).desconto

                        .descricao_produto = produtos(i).descricao_produto
                        .observacao_pedido = produtos(i).observacao_pedido
                        .quantidade = produtos(i).quantidade
                        .servico = produtos(i).servico
                        .subtotal = produtos(i).subtotal

                        ' Catalog types other than COMBO, Hamburguer, Pizza and Inteiro are
                        ' reported as INTEIRO.
                        Select Case cadastro.Produtos.DadosGerais.TipoProduto
                            Case GwCadastro.OpcaoProdutosEspeciais.COMBO
                                .tipo_produto = TipoProdutoEnum.COMBO
                            Case GwCadastro.OpcaoProdutosEspeciais.Hamburguer
                                .tipo_produto = TipoProdutoEnum.HAMBURGUER
                            Case GwCadastro.OpcaoProdutosEspeciais.Inteiro
                                .tipo_produto = TipoProdutoEnum.INTEIRO
                            Case GwCadastro.OpcaoProdutosEspeciais.Pizza
                                .tipo_produto = TipoProdutoEnum.PIZZA
                            Case Else
                                .tipo_produto = TipoProdutoEnum.INTEIRO
                        End Select


                        .total = produtos(i).total

                        .total_com_servico = produtos(i).total_com_servico
                        .valor_unitario = produtos(i).valor_unitario

                        ' The three sublists are built by copying fields one to one. A Nothing
                        ' list from the app throws inside the helper.
                        .Adicionais = TrataProdutoAdicionais(produtos(i).adicionais)
                        .Montagem = TrataProdutoMontagem(produtos(i).montagem)
                        .Obrigatorio = TrataProdutoObrigatorio(produtos(i).obrigatorios)
                    End With

                    listagem.Add(produto)
                Next

            End If
            Return listagem
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Copies each mandatory item field by field, renaming numero_mesa to mesa. An empty list gives
    ''' an empty result, and Nothing throws at Count.
    ''' </summary>
    Private Function TrataProdutoObrigatorio(adicionais As List(Of gw_produtos_Model)) As List(Of cls_produtos_obrigatorios)
        Try
            Dim listagem As New List(Of cls_produtos_obrigatorios)
            Dim produtoAdicional As cls_produtos_obrigatorios

            For i As Integer = 0 To adicionais.Count - 1
                produtoAdicional = New cls_produtos_obrigatorios


                With produtoAdicional
                    .mesa = adicionais(i).numero_mesa
                    .id = adicionais(i).id
                    .acrescimo = adicionais(i).acrescimo
                    .codigo_produto = adicionais(i).codigo_produto
                    .desconto = adicionais(i).desconto
                    .descricao_produto = adicionais(i).descricao_produto
                    .observacao_pedido = adicionais(i).observacao_pedido
                    .quantidade = adicionais(i).quantidade
                    .servico = adicionais(i).servico
                    .subtotal = adicionais(i).subtotal
                    .total = adicionais(i).total
                    .total_com_servico = adicionais(i).total_com_servico
                    .valor_unitario = adicionais(i).valor_unitario


                End With

                listagem.Add(produtoAdicional)
            Next

            Return listagem
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same field-by-field copy as TrataProdutoObrigatorio, but it produces assembly items. The two
    ''' helpers must be changed together to stay consistent.
    ''' </summary>
    Private Function TrataProdutoMontagem(adicionais As List(Of gw_produtos_Model)) As List(Of cls_produtos_montagem)
        Try
            Dim listagem As New List(Of cls_produtos_montagem)
            Dim produtoAdicional As cls_produtos_montagem

            For i As Integer = 0 To adicionais.Count - 1
                produtoAdicional = New cls_produtos_montagem


                With produtoAdicional
                    .mesa = adicionais(i).numero_mesa
                    .id = adicionais(i).id
                    .acrescimo = adicionais(i).acrescimo
                    .codigo_produto = adicionais(i).codigo_produto
                    .desconto = adicionais(i).desconto
                    .descricao_produto = adicionais(i).descricao_produto
                    .observacao_pedido = adicionais(i).observacao_pedido
                    .quantidade = adicionais(i).quantidade
                    .servico = adicionais(i).servico
                    .subtotal = adicionais(i).subtotal
                    .total = adicionais(i).total
                    .total_com_servico = adicionais(i).total_com_servico
                    .valor_unitario = adicionais(i).valor_unitario


                End With

                listagem.Add(produtoAdicional)
            Next

            Return listagem
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same copy again, this time producing add-on items. Only the target type differs from the two
    ''' helpers above.
    ''' </summary>
    Private Function TrataProdutoAdicionais(adicionais As List(Of gw_produtos_Model)) As List(Of cls_produtos_adicionais)
        Try
            Dim listagem As New List(Of cls_produtos_adicionais)
            Dim produtoAdicional As cls_produtos_adicionais

            For i As Integer = 0 To adicionais.Count - 1
                produtoAdicional = New cls_produtos_adicionais


                With produtoAdicional
                    .mesa = adicionais(i).numero_mesa
                    .id = adicionais(i).id
                    .acrescimo = adicionais(i).acrescimo
                    .codigo_produto = adicionais(i).codigo_produto
                    .desconto = adicionais(i).desconto
                    .descricao_produto = adicionais(i).descricao_produto
                    .observacao_pedido = adicionais(i).observacao_pedido
                    .quantidade = adicionais(i).quantidade
                    .servico = adicionais(i).servico
                    .subtotal = adicionais(i).subtotal
                    .total = adicionais(i).total
                    .total_com_servico = adicionais(i).total_com_servico
                    .valor_unitario = adicionais(i).valor_unitario


                End With

                listagem.Add(produtoAdicional)
            Next

            Return listagem
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds one payment entry per app payment. When pago_online = 1, the description becomes
    ''' "PAGAMENTO ONLINE", the integration code "IFOOD_ONLINE" and the type "CREDITO". Other
    ''' payments use their own descricao as both description and integration code and keep their own
    ''' tipo.
    ''' </summary>
    Private Function TrataFormaPagamento(pagamento As List(Of EvraFenPagamentoModel)) As List(Of cls_forma_pagamento)
        Try
            Dim listagem As New List(Of cls_forma_pagamento)
            Dim formaPgto As cls_forma_pagamento

            If pagamento.Count > 0 Then
                For i As Integer = 0 To pagamento.Count - 1
                    formaPgto = New cls_forma_pagamento

                    With formaPgto
                        .bandeiraCartao = ""
                        .codigo_forma = 0
                        ' IIf evaluates both branches every time; that is harmless here because
                        ' each branch is a plain field read or a literal.
                        .pagamentoOnline = IIf(pagamento(i).pago_online = 1, True, False)
                        .descricao = IIf(pagamento(i).pago_online = 1, "PAGAMENTO ONLINE", pagamento(i).descricao)
                        .integracao_codigo_pagamento = IIf(pagamento(i).pago_online = 1, "IFOOD_ONLINE", pagamento(i).descricao)
                        .tipo = IIf(pagamento(i).pago_online = 1, "CREDITO", pagamento(i).tipo)
                        ' The card transaction is taken from tef_NSU; the brand, form code and
                        ' change are left empty or zero.
                        .transacaoCartao = pagamento(i).tef_NSU
                        .troco = 0
                        .valor = pagamento(i).valor
                    End With

                    listagem.Add(formaPgto)

                    ' The source entry is also rewritten, so the payment names
                    ' GravaStatusGerenciador copies into the polling record match the labels
                    ' produced here.
                    If pagamento(i).pago_online = 1 Then
                        pagamento(i).descricao = "PAGAMENTO ONLINE"
                        pagamento(i).tipo = "CREDITO"
                    End If

                Next
            End If

            Return listagem
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Copies the app customer into cls_dados_cliente. The app id fills both the app code and the
    ''' customer code, and the delivery fee starts at 0 because TrataPedidoApp sets it afterwards.
    ''' </summary>
    Private Function TrataDadosCliente(clienteApp As EvraFenClienteModel) As cls_dados_cliente
        Try
            Dim dadosCliente As New cls_dados_cliente

            With dadosCliente
                .codigoClienteApp = clienteApp.id
                .codigo_cliente = clienteApp.id
                .cpf_cnpj = clienteApp.cpf

                With .DadosEndereco
                    .bairro = clienteApp.endereco_bairro
                    .cep = clienteApp.cep
                    .cidade = clienteApp.endereco_cidade
                    .cliente_distancia = clienteApp.distancia
                    .cliente_latitude = clienteApp.latitude
                    .cliente_longitude = clienteApp.longitude
                    .complemento_endereco = clienteApp.endereco_complemento
                    .endereco = clienteApp.endereco
                    .endereco_numero = clienteApp.endereco_numero
                    .obs_endereco = ""
                    .uf = clienteApp.endereco_estado
                End With
                .ddd = clienteApp.telefone_ddd
                .email = clienteApp.email
                .nome_cliente = clienteApp.nome
                .nome_completo_cliente = clienteApp.nome_completo
                .sobrenome_cliente = clienteApp.sobrenome
                .taxaEntrega = 0
                .telefone = clienteApp.telefone
            End With

            Return dadosCliente
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fetches, converts and records pending orders, then returns a fresh list of them. A non-OK
    ''' HTTP status returns an empty list. Any failure in deserializing, converting or recording is
    ''' logged and swallowed, and whatever listagemPedido holds at that moment is returned.
    ''' </summary>
    Public Function ObterPedido(playerSelecionado As PlayerAppEnum, Optional appId As Integer = 0) As List(Of cls_pedido_geral)
        Try

            ' Only APP_TERCEIROS sends the origin "APP TERCEIROS"; every other player sends an
            ' empty origin.
            Dim origem As String = IIf(playerSelecionado = PlayerAppEnum.APP_TERCEIROS, "APP TERCEIROS", "")

            listagemPedido = New List(Of cls_pedido_geral)


            urls.UrlProvedorEvraFenApp = "https://pedidos.example/office/AutoAtendimento/"
            ' The URL that takes effect is the provider base plus "/AutoAtendimento/". Endpoint
            ' names such as GetPedidosMonitor are appended to it.
            urls.UrlProvedorEvraFenApp = GwEnum.Urls.UrlProvedorBase & "/AutoAtendimento/"

            pedidoGw = New List(Of EvraFenPedido)

            ' The request body identifies the store through the first licensed client's id.
            requisicao = New GwEnum.Requisicoes.RequisicaoAppEvraFen(licenca.Cliente(0).DadosFiscais.IdLoja, origem)

            Dim requisicaoJson As String = JsonConvert.SerializeObject(requisicao, Formatting.Indented)

            Dim parametros As New RestSharp.RestRequest(Method.POST)

            parametros.AddParameter("application/json", requisicaoJson, ParameterType.RequestBody)
            Dim retornoWebService As IRestResponse = utilitarios.WebService(urls.UrlProvedorEvraFenApp & "GetPedidosMonitor", parametros, 0, False)

            If retornoWebService.StatusCode = Net.HttpStatusCode.OK Then
                Try
                    ' The reply must be a JSON array of orders. A literal null deserializes to
                    ' Nothing, makes TrataPedidoApp throw at Count, and ends in the logged error
                    ' below.
                    pedidoGw = JsonConvert.DeserializeObject(Of List(Of EvraFenPedido))(retornoWebService.Content)
                    TrataPedidoApp(playerSelecionado, appId)
                    ' Must run after TrataPedidoApp, because it pairs each raw order with the
                    ' converted order at the same index.
                    GravaStatusGerenciador(playerSelecionado)

                    pedidoGw = Nothing
                Catch ex As Exception
                    utilitarios.GravaErroGeral(New Exception("Erro na tentativa de converter Json do pedido Garçom Web! Segue o retorno: " & retornoWebService.Content), CytaRio.ModuloSistema.MonitorPedido, True)
                End Try
            End If
            ' Cleared on every path that reaches the return, so no raw order outlives the call.
            pedidoGw = Nothing
            Return listagemPedido
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' For each raw order, it serializes the matching converted order, fills the shared
    ''' ifood.listaPedidos with customer, address, totals, payments and benefits, and writes two
    ''' polling records. Always returns True; any failure is rethrown.
    ''' </summary>
    Private Function GravaStatusGerenciador(playerSelecionado As PlayerAppEnum) As Boolean
        Try
            ' One event object is reused for every order; its Code, CreatedAt and Id are
            ' overwritten on each pass.
            Dim evento As New cls_evento_polling
            Dim idPedido As String = ""


            For i As Integer = 0 To pedidoGw.Count - 1
                ' Assumes listagemPedido has at least as many entries as pedidoGw, with the same
                ' order at the same index.
                Dim jsonPedido As String = JsonConvert.SerializeObject(listagemPedido(i))
                ifood.listaPedidos.scheduled = pedidoGw(i).produtos(0).agendado

                With evento
                    .Code = StatusPollingEnum.PLACED.ToString
                    .CreatedAt = Date.Now
                    .Id = pedidoGw(i).sequencia

                    With ifood.listaPedidos.customer
                        .email = pedidoGw(i).cliente.email
                        .id = pedidoGw(i).cliente.id
                        .name = pedidoGw(i).cliente.nome_completo
                        .phone = pedidoGw(i).cliente.telefone
                        .taxPayerIdentificationNumber = pedidoGw(i).cliente.cpf
                    End With

                    With ifood.listaPedidos.deliveryAddress
                        .city = pedidoGw(i).cliente.endereco_cidade
                        .complement = pedidoGw(i).cliente.endereco_complemento
                        .neighborhood = pedidoGw(i).cliente.endereco_bairro
                        .postalCode = pedidoGw(i).cliente.cep
                        .state = pedidoGw(i).cliente.endereco_estado
                        .streetName = pedidoGw(i).cliente.endereco
                        .streetNumber = pedidoGw(i).cliente.endereco_numero
                        .formattedAddress = pedidoGw(i).cliente.endereco & " " & pedidoGw(i).cliente.endereco_numero
                    End With

                    ifood.listaPedidos.deliveryDateTime = pedidoGw(i).datahora_pedido.AddMinutes(pedidoGw(i).previsao_entrega)
                    ifood.listaPedidos.subTotal = pedidoGw(i).subtotal
                    ifood.listaPedidos.deliveryFee = pedidoGw(i).taxa_entrega
                    ifood.listaPedidos.totalPrice = pedidoGw(i).total
                    ifood.listaPedidos.statusPedido = StatusPollingEnum.IMPORTADO
                    ' Any player other than EVRAFEN is labelled "APP TERCEIROS".
                    ifood.listaPedidos.empresaIntegracao = IIf(playerSelecionado = PlayerAppEnum.EVRAFEN, "EVRAFEN", "APP TERCEIROS")


                    ' The order number fills id, reference and MerchandId alike, and the sequence
                    ' becomes the short reference.
                    ifood.listaPedidos.id = pedidoGw(i).numero_pedido
                    ifood.listaPedidos.reference = pedidoGw(i).numero_pedido
                    ifood.MerchandId = pedidoGw(i).numero_pedido
                    ifood.listaPedidos.shortReference = pedidoGw(i).sequencia


                    ' BALCAO orders go out as TAKEOUT and all others as DELIVERY, matching the
                    ' counter-pickup rule in TrataPedidoApp.
                    ifood.listaPedidos.deliveryMethod = New cls_deliveryMethod With {
                        .mode = IIf(pedidoGw(i).tipo_app = "BALCAO", "TAKEOUT", "DELIVERY")
                    }

                    ' Appends one payment per app payment to the shared list. The name reads
                    ' descricao, which TrataFormaPagamento has already rewritten for online
                    ' payments.
                    For p As Integer = 0 To pedidoGw(i).pagamento.Count - 1
                        ifood.listaPedidos.payments.Add(New cls_PagamentoPedido With {
                        .changeFor = 0,
                        .code = "",
                        .externalCode = "",
                        .issuer = "",
                        .name = pedidoGw(i).pagamento(p).descricao,
                        .prepaid = pedidoGw(i).pagamento(p).pago_online,
                        .transaction = pedidoGw(i).pagamento(p).tef_NSU,
                        .value = pedidoGw(i).pagamento(p).valor
                        })
                    Next

                    Select Case playerSelecionado
                        Case PlayerAppEnum.APP_TERCEIROS
                            idPedido = pedidoGw(i).produtos(0).integracao_guid
                        Case Else
                            idPedido = pedidoGw(i).sequencia
                    End Select

                    ' The polling records are keyed by the first product's integracao_guid, the
                    ' same value TrataPedidoApp stores as numeroGuid and referencia.
                    idPedido = pedidoGw(i).produtos(0).integracao_guid

                    ' Copies the discount list that DescontoPedido built for this order.
                    If listagemPedido(i).beneficio.Count > 0 Then
                        ifood.listaPedidos.benefits = listagemPedido(i).beneficio
                    End If


                    For t As Integer = 0 To pedidoGw(i).pagamento.Count - 1
                        ' Because payments is never cleared, this order's entries are the last N
                        ' in the list. With 5 entries after adding 2 for this order, t = 0 maps to
                        ' index 3 and t = 1 to index 4.
                        Dim pagamento As cls_PagamentoPedido = ifood.listaPedidos.payments(ifood.listaPedidos.payments.Count - pedidoGw(i).pagamento.Count + t)
                        With pagamento
                            .changeFor = 0
                            ' Replaces the numeric prepaid value set above with the text "true" or
                            ' "false".
                            .prepaid = IIf(pedidoGw(i).pagamento(t).pago_online = 1, "true", "false")
                        End With
                    Next

                    'Inverte data de entrega, necessário para correto cálculo no bloco gerencia pedidos
                    ifood.listaPedidos.deliveryDateTime = Date.Now
                    ' The preparation start is taken from the first product's delivery forecast.
                    ifood.listaPedidos.preparationStartDateTime = pedidoGw(i).produtos(0).previsao_entrega

                    ' Writes IMPORTADO first and then PLACED, both with the same id, event and
                    ' serialized order.
                    ifood.GravaPolling(StatusPollingEnum.IMPORTADO, idPedido, evento, jsonPedido, playerSelecionado)
                    ifood.GravaPolling(StatusPollingEnum.PLACED, idPedido, evento, jsonPedido, playerSelecionado)

                End With
            Next

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Posts the store request with an empty origin to GetPagamentosPedidos. Returns the
    ''' deserialized list on HTTP OK and an empty list for any other status.
    ''' </summary>
    Public Function ObtemPagamentoPosteriores() As List(Of EvraFenPagamentoModel)
        Try
            Dim listagemPagamento As New List(Of EvraFenPagamentoModel)
            requisicao = New GwEnum.Requisicoes.RequisicaoAppEvraFen(licenca.Cliente(0).DadosFiscais.IdLoja, "")
            Dim requisicaoJson As String = JsonConvert.SerializeObject(requisicao, Formatting.Indented)

            Dim parametros As New RestSharp.RestRequest(Method.POST)

            parametros.AddParameter("application/json", requisicaoJson, ParameterType.RequestBody)
            ' UrlProvedorEvraFenApp is assigned only in ObterPedido within this class, so every
            ' web service call here depends on ObterPedido having run first on the same instance.
            Dim retornoWebService As IRestResponse = utilitarios.WebService(urls.UrlProvedorEvraFenApp & "GetPagamentosPedidos", parametros, 0, False)

            If retornoWebService.StatusCode = Net.HttpStatusCode.OK Then

                listagemPagamento = JsonConvert.DeserializeObject(Of List(Of EvraFenPagamentoModel))(retornoWebService.Content)

            End If

            Return listagemPagamento
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Settles one order on the service. An empty order number returns False without sending
    ''' anything. A non-OK status throws with the status description, and a reply whose status is
    ''' Falha throws with its message. On success it records CONCLUDED under the IFOOD player,
    ''' whatever appSelecao was.
    ''' </summary>
    Public Function BaixaPedido(numeroPedido As String, appSelecao As PlayerAppEnum, Optional senhaPedido As Long = 0) As Boolean
        Try
            ' The request object is built before the empty-number check, using the same APP
            ' TERCEIROS origin rule as ObterPedido.
            Dim provedor As New GwEnum.Requisicoes.BaixaPedidoEpp(numeroPedido, licenca.Cliente(0).DadosFiscais.IdLoja, IIf(appSelecao = PlayerAppEnum.APP_TERCEIROS, "APP TERCEIROS", ""), senhaPedido)
            Dim jsonPedido As String = ""

            If numeroPedido = "" Then
                Return False
            End If

            jsonPedido = JsonConvert.SerializeObject(provedor, Formatting.Indented)

            Dim parametros As New RestSharp.RestRequest(Method.POST)

            parametros.AddParameter("application/json", jsonPedido, ParameterType.RequestBody)
            Dim retornoWebService As IRestResponse = utilitarios.WebService(urls.UrlProvedorEvraFenApp & "SetPedidosBaixa", parametros, 0, False)

            If retornoWebService.StatusCode = Net.HttpStatusCode.OK Then
                Dim retorno As GwEnum.Retorno.Geral = JsonConvert.DeserializeObject(Of GwEnum.Retorno.Geral)(retornoWebService.Content)

                If retorno.status = GwEnum.Enuns.TipoRetornoApi.Falha Then
                    Throw New Exception(retorno.msg)
                End If
                ' The completion record is keyed by numeroPedido exactly as the caller passed it.
                ifood.GravaPolling(StatusPollingEnum.CONCLUDED, numeroPedido, Nothing, "", PlayerAppEnum.IFOOD)

                Return True
            Else
                Throw New Exception(retornoWebService.StatusDescription)
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sends the store's blocked state and message to SetStatusEmpresa. Returns True only when the
    ''' HTTP status is OK and the reply is not Falha; otherwise it throws.
    ''' </summary>
    Public Function SetStatusEmpresa(statusEmpresa As StatusEmpresa, motivo As String) As Boolean
        Try
            Dim json As String = ""
            Dim configAppGw As New GwEnum.Requisicoes.MobileConfig With {
                .bloqueada = statusEmpresa,
                .bloqueada_mensagem = motivo,
                .idloja = licenca.Cliente(0).DadosFiscais.IdLoja
            }

            json = JsonConvert.SerializeObject(configAppGw, Formatting.Indented)

            Dim parametros As New RestSharp.RestRequest(Method.POST)

            parametros.AddParameter("application/json", json, ParameterType.RequestBody)
            Dim retornoWebService As IRestResponse = utilitarios.WebService(urls.UrlProvedorEvraFenApp & "SetStatusEmpresa", parametros, 0, False)

            If retornoWebService.StatusCode = Net.HttpStatusCode.OK Then
                Dim retorno As GwEnum.Retorno.Geral = JsonConvert.DeserializeObject(Of GwEnum.Retorno.Geral)(retornoWebService.Content)

                If retorno.status = GwEnum.Enuns.TipoRetornoApi.Falha Then
                    Throw New Exception(retorno.msg)
                End If
            Else
                Throw New Exception(retornoWebService.ErrorMessage)
            End If

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sends the availability of a single product, wrapped in a one-item list as the endpoint body
    ''' expects. It follows the same OK-then-Falha check as SetStatusEmpresa.
    ''' </summary>
    Public Function SetStatusProduto(statusProduto As StatusProduto, codigoProduto As Long) As Boolean
        Try
            Dim json As String = ""

            Dim listaProduto As New List(Of GwEnum.Requisicoes.Produto)
            listaProduto.Add(New GwEnum.Requisicoes.Produto With {
                                    .codigo = codigoProduto,
                                    .idloja = licenca.Cliente(0).DadosFiscais.IdLoja,
                                    .sem_produto = statusProduto
            })

            If listaProduto.Count <= 0 Then
                Return False
            End If

            json = JsonConvert.SerializeObject(listaProduto, Formatting.Indented)

            Dim parametros As New RestSharp.RestRequest(Method.POST)

            parametros.AddParameter("application/json", json, ParameterType.RequestBody)
            Dim retornoWebService As IRestResponse = utilitarios.WebService(urls.UrlProvedorEvraFenApp & "SetStatusProduto", parametros, 0, False)

            If retornoWebService.StatusCode = Net.HttpStatusCode.OK Then
                Dim retorno As GwEnum.Retorno.Geral = JsonConvert.DeserializeObject(Of GwEnum.Retorno.Geral)(retornoWebService.Content)

                If retorno.status = GwEnum.Enuns.TipoRetornoApi.Falha Then
                    Throw New Exception(retorno.msg)
                End If
            Else
                Throw New Exception(retornoWebService.ErrorMessage)
            End If

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sends a batch of payment settlements to SetBaixaPagamento. An empty list returns False
    ''' without a request; otherwise it applies the same OK-then-Falha check as the other setters.
    ''' </summary>
    Public Function BaixaPagamentoPosterior(listagem As List(Of GwEnum.Requisicoes.BaixaPedidoEpp)) As Boolean
        Try
            Dim json As String = ""

            If listagem.Count <= 0 Then
                Return False
            End If


            json = JsonConvert.SerializeObject(listagem, Formatting.Indented)

            Dim parametros As New RestSharp.RestRequest(Method.POST)

            parametros.AddParameter("application/json", json, ParameterType.RequestBody)
            Dim retornoWebService As IRestResponse = utilitarios.WebService(urls.UrlProvedorEvraFenApp & "SetBaixaPagamento", parametros, 0, False)

            If retornoWebService.StatusCode = Net.HttpStatusCode.OK Then
                Dim retorno As GwEnum.Retorno.Geral = JsonConvert.DeserializeObject(Of GwEnum.Retorno.Geral)(retornoWebService.Content)

                If retorno.status = GwEnum.Enuns.TipoRetornoApi.Falha Then
                    Throw New Exception(retorno.msg)
                End If
            Else
                Throw New Exception(retornoWebService.ErrorMessage)
            End If

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Filters the third-party app table with the expression "id=" &amp; appId; for example, appId
    ''' 7 gives "id=7". Returns user_name from the first matching row, or an empty string when no
    ''' row matches. With no Try block here, a failing lookup surfaces inside TrataPedidoApp.
    ''' </summary>
    Private Function ObterNomeLoja(appId As Integer) As String
        Dim listaApps As DataTable = config.AppTerceirosListagem
        Dim seleciona As DataRow() = listaApps.Select("id=" & appId)

        If seleciona.Length > 0 Then
            Return seleciona(0).Item("user_name")
        Else
            Return ""
        End If

    End Function
End Class
