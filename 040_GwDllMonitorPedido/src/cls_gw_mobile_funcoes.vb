' Pulls pending delivery orders from the GW Mobile web API and converts each one into two shapes:
' a cls_pedido_geral entry in the pedidoGeral list, and a cls_produto_ifood record (listaPedidos)
' that FuncoesPedidosIFOOD uses to write polling entries. ObterPedidos posts a "RETORNO PEDIDOS
' NEW" request and keeps the parsed reply in _pedidosGwMobile. GravaPedidoGwMobileNaClasse then
' maps that reply through the Grava* helpers. The helpers share pedidoGeral and listaPedidos and
' always write to the last pedidoGeral entry, so GravaIdentificacaoCliente must add an order
' before the customer, product and payment helpers run for it. ConfirmaImportacao posts "BAIXA DE
' PEDIDO" for one order number and, when the server answers "sucesso", records a CONCLUDED polling
' entry.
Imports Newtonsoft.Json
Imports RestSharp
Imports TorvaBex
Imports GwLicenca
Imports MireVel
Imports GwCadastro

Public Class cls_gw_mobile_funcoes

    ''' <summary>
    ''' Field initializers run before the body of Sub New, so licenca already exists when the
    ''' constructor checks the licence.
    ''' </summary>
    Dim vendas As New Vendas
    ''' <summary>
    ''' Reused and replaced per order: each order's customer, address, payments and header are
    ''' written here before it is handed to ifood.listaPedidos.
    ''' </summary>
    Dim listaPedidos As New cls_produto_ifood
    Dim utilitarios As New CytaRio.Funcoes
    Dim licenca As New GwLicenca.Gw.Licenca
    Dim ifood As New FuncoesPedidosIFOOD
    ''' <summary>
    ''' Result list shared by the mapping helpers; it is rebuilt empty at the start of each public
    ''' import call.
    ''' </summary>
    Dim pedidoGeral As List(Of cls_pedido_geral)
#Region "VARIAVEIS LOCAIS"
    Dim cadastroDll As GwCadastro.Operacoes
    ''' <summary>
    ''' Parsed server reply; GravaClassePedidoGeral and GravaPedidoGwMobileNaClasse read its
    ''' identificacao list, one entry per order.
    ''' </summary>
    Dim _pedidosGwMobile As cls_gw_mobile_pedido
    ''' <summary>
    ''' Holds the message of the last reply that could not be parsed or confirmed; it is not cleared
    ''' on later successful calls.
    ''' </summary>
    Dim _ocorrencia As String

    ''' <summary>
    ''' Exposes the last parsed server reply held in _pedidosGwMobile.
    ''' </summary>
    Property NewProperty As cls_gw_mobile_pedido
        Get
            Return _pedidosGwMobile
        End Get
        Set(ByVal value As cls_gw_mobile_pedido)
            _pedidosGwMobile = value
        End Set
    End Property
    ''' <summary>
    ''' Read this after ObterPedidos returns an empty list or ConfirmaImportacao returns False to
    ''' see whether a parse error caused it.
    ''' </summary>
    Property Ocorrencia As String
        Get
            Return _ocorrencia
        End Get
        Set(ByVal value As String)
            _ocorrencia = value
        End Set
    End Property

#End Region
    ''' <summary>
    ''' Construction fails with an exception when the licence data cannot be loaded, so no instance
    ''' exists without a licensed store.
    ''' </summary>
    Sub New()

        If Not licenca.ObterDadosLicenca() Then
            Throw New Exception("Não foi possível obter os dados da licença!")
        End If
        cadastroDll = New GwCadastro.Operacoes
        ' Product lookups in GravaProdutosGwMobile run against this store id, taken from the first
        ' licence client. The INI file is not consulted here.
        cadastroDll.Produtos.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)

    End Sub

    ''' <summary>
    ''' Parses one order from JSON and returns it in a fresh list. GravaClassePedidoGeral runs over
    ''' the newly created, separate _pedidosGwMobile and not over the parsed text, so the parsed
    ''' order is always the last element of the result.
    ''' </summary>
    Public Function PreparaPedidoParaClasseGeral(pedido As String) As List(Of cls_pedido_geral)

        Try

            Dim pedidoClasse As New cls_pedido_geral
            ' Both shared containers are reset so that nothing from an earlier import is returned.
            pedidoGeral = New List(Of cls_pedido_geral)
            _pedidosGwMobile = New cls_gw_mobile_pedido
            pedidoClasse = JsonConvert.DeserializeObject(Of cls_pedido_geral)(pedido)
            GravaClassePedidoGeral()
            pedidoGeral.Add(pedidoClasse)
            Return pedidoGeral

        Catch ex As Exception

            ' Rethrowing as a new Exception keeps only the message; callers lose the original
            ' exception type and stack trace.
            Throw New Exception(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Fetches the pending orders for this store and returns them mapped. A reply that cannot be
    ''' parsed, is null or has no orders gives an empty list rather than an error.
    ''' </summary>
    Public Function ObterPedidos() As List(Of cls_pedido_geral)

        Try

            Dim Cliente As New RestClient(GwEnum.UrlGwMobile)
            Dim Request As New RestRequest("/mobile/api/", Method.POST)
            Dim retorno As IRestResponse
            Dim identificacao As New identificacao
            Dim jsonRetorno As String = ""
            Dim pedidosRetorno As New cls_gw_mobile_pedido
            Dim idLoja As String
            ' Store id comes first from the SERVIDOR/IDLOJA key of the INI file, with an empty
            ' string as the default. Any non-numeric value falls back to the licence. For example,
            ' an INI value of "12" is sent as is, while a missing key gives "" and the licence
            ' store id is used.
            idLoja = utilitarios.LeArquivoINI("", "SERVIDOR", "IDLOJA", "")
            If Not IsNumeric(idLoja) Then
                idLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            End If
            ' Reset before the request, so every early return below hands back an empty list
            ' rather than orders from an earlier call.
            pedidoGeral = New List(Of cls_pedido_geral)
            _pedidosGwMobile = New cls_gw_mobile_pedido

            ' The request body is the serialized identificacao object, with the store id and the
            ' command text in its dr member.
            identificacao.dr.idloja = idLoja
            identificacao.dr.solicitacao = "RETORNO PEDIDOS NEW"
            jsonRetorno = JsonConvert.SerializeObject(identificacao)

            ' All headers and the JSON body are attached to a newly built request, one per call.
            Request.Parameters.Clear()
            Request.AddHeader("cache-control", "no-cache")
            Request.AddHeader("accept", "application/json")
            Request.AddHeader("Content-Type", "application/json")
            Request.AddParameter("application/json", jsonRetorno, ParameterType.RequestBody)
            Cliente.Proxy = Nothing
            ' No status code check is made; whatever content comes back goes straight to the JSON
            ' parser below.
            retorno = Cliente.Post(Request)
            Try
                ' A parse failure is reported only through Ocorrencia, and the caller receives the
                ' empty list.
                _pedidosGwMobile = JsonConvert.DeserializeObject(Of cls_gw_mobile_pedido)(retorno.Content)
            Catch ex As Exception
                _ocorrencia = ex.Message
                Return pedidoGeral
            End Try

            ' Only a non-null reply with at least one identificacao entry triggers mapping; each
            ' such entry becomes one order.
            If Not IsNothing(_pedidosGwMobile) Then
                If _pedidosGwMobile.identificacao.Count > 0 Then
                    GravaPedidoGwMobileNaClasse()
                    Return pedidoGeral
                Else
                    Return pedidoGeral
                End If

            End If

            Return pedidoGeral

        Catch ex As Exception

            Throw New Exception(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Maps every order in _pedidosGwMobile into pedidoGeral, then writes an IMPORTADO and a PLACED
    ''' polling record for each order through ifood. It returns True or throws.
    ''' </summary>
    Private Function GravaPedidoGwMobileNaClasse() As Boolean
        Try

            Dim pedidoJson As String = ""
            Dim identificacaoPedido As New IdentificacaoPedido
            Dim evento As New cls_evento_polling
            listaPedidos = New cls_produto_ifood
            utilitarios.ObterDataHoraServidor(False)
            ' When VerificaCaixaAberto(0) reports no open cash register, the movement date is set
            ' to the current time before the orders are handled.
            If vendas.Abertura.VerificaCaixaAberto(0) = False Then
                vendas.Abertura.DataBaseMovimento = Now
            End If
            vendas.Abertura.Modulo = CytaRio.ModuloSistema.NONE
            ' First pass: fills pedidoGeral fully, with products. Because each order adds exactly
            ' one entry, pedidoGeral.Count equals the number of identificacao entries, which the
            ' loop below depends on.
            GravaClassePedidoGeral()
            For index = 0 To pedidoGeral.Count - 1
                ' Second pass, per order: a fresh listaPedidos keeps one order's payments and
                ' customer from leaking into the next.
                listaPedidos = New cls_produto_ifood
                ' Passing True fills only listaPedidos, so pedidoGeral is not extended a second
                ' time. Products are not re-sent in this pass.
                GravaIdentificacaoCliente(_pedidosGwMobile.identificacao(index), True)
                GravaDadosCliente(_pedidosGwMobile.identificacao(index).cliente, True)
                GravaFormaPagamentoGwMobile(_pedidosGwMobile.identificacao(index).pagamento, True)
                ' The JSON stored with each polling record is the full general-order entry for the
                ' same index.
                pedidoJson = JsonConvert.SerializeObject(pedidoGeral.Item(index))

                ifood.listaPedidos = listaPedidos

                ' A single evento instance is reused; its code, time and id are overwritten on
                ' every iteration before the two writes.
                evento.Code = "PLACED"
                evento.CreatedAt = pedidoGeral(index).dataPedido
                evento.Id = pedidoGeral(index).numeroPedidoPlayer

                ' Order of writes: IMPORTADO first, then PLACED, both keyed by the order number
                ' and tagged as GW_MOBILE.
                ifood.GravaPolling(StatusPollingEnum.IMPORTADO, pedidoGeral(index).numeroPedidoPlayer, evento, pedidoJson, PlayerAppEnum.GW_MOBILE)
                ifood.GravaPolling(StatusPollingEnum.PLACED, pedidoGeral(index).numeroPedidoPlayer, evento, pedidoJson, PlayerAppEnum.GW_MOBILE)

            Next

            Return True

        Catch ex As Exception

            Throw New Exception(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Asks the server to mark one order as taken. It returns True only when the reply parses and
    ''' its retorno equals "sucesso"; it then also records CONCLUDED locally.
    ''' </summary>
    Public Function ConfirmaImportacao(numeroPedido As Integer) As Boolean
        Try
            Dim Cliente As New RestClient(GwEnum.UrlGwMobile)
            Dim Request As New RestRequest("/mobile/api/", Method.POST)
            Dim retorno As IRestResponse
            Dim identificador As New identificacao
            Dim jsonRetorno As String = ""
            ' This local shadows the field of the same name, so a confirmation reply never
            ' replaces the imported orders held in the field.
            Dim _pedidosGwMobile As New cls_gw_mobile_pedido
            Dim idLoja As String = ""
            idLoja = utilitarios.LeArquivoINI("", "SERVIDOR", "IDLOJA", "")
            If Not IsNumeric(idLoja) Then
                idLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            End If


            identificador.dr.idloja = idLoja
            identificador.dr.solicitacao = "BAIXA DE PEDIDO"
            ' Unlike the fetch request, this body also carries the order number in dr.pedidos.
            identificador.dr.pedidos = numeroPedido
            jsonRetorno = JsonConvert.SerializeObject(identificador)

            Request.Parameters.Clear()
            Request.AddHeader("cache-control", "no-cache")
            Request.AddHeader("accept", "application/json")
            Request.AddHeader("Content-Type", "application/json")
            Request.AddParameter("application/json", jsonRetorno, ParameterType.RequestBody)
            Cliente.Proxy = Nothing
            retorno = Cliente.Post(Request)


            Try
                _pedidosGwMobile = JsonConvert.DeserializeObject(Of cls_gw_mobile_pedido)(retorno.Content)
                If IsNothing(_pedidosGwMobile) Then
                    Return False
                End If

                ' Any other retorno value, including an empty one, returns False without writing a
                ' polling record.
                If _pedidosGwMobile.retorno = "sucesso" Then
                    GravaPooling(numeroPedido)
                    Return True
                Else
                    Return False
                End If
            Catch ex As Exception
                ' A reply that cannot be parsed returns False and leaves the message in Ocorrencia
                ' instead of throwing.
                _ocorrencia = ex.Message
                Return False
            End Try
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Writes a CONCLUDED polling record for the given order number, with no event and an empty
    ''' JSON payload.
    ''' </summary>
    Private Function GravaPooling(numeroPedido As Integer) As Boolean

        Try

            ' Recreates the helper if it has been cleared, so the write below always has a target.
            If IsNothing(ifood) Then
                ifood = New FuncoesPedidosIFOOD

            End If
            ifood.listaPedidos = listaPedidos
            ' The listaPedidos passed along is whatever the last mapping left in place. It is not
            ' rebuilt for numeroPedido.
            ifood.GravaPolling(StatusPollingEnum.CONCLUDED, numeroPedido, Nothing, "", PlayerAppEnum.GW_MOBILE)

            Return True

        Catch ex As Exception

            Throw New Exception(ex.Message)

        End Try

    End Function
    ''' <summary>
    ''' Runs the four mapping helpers in a fixed order for every order in _pedidosGwMobile.
    ''' Identification must come first because the later helpers append to the entry it adds.
    ''' </summary>
    Public Function GravaClassePedidoGeral() As Boolean
        Try

            For index = 0 To _pedidosGwMobile.identificacao.Count - 1

                GravaIdentificacaoCliente(_pedidosGwMobile.identificacao(index))

                GravaDadosCliente(_pedidosGwMobile.identificacao(index).cliente)

                GravaProdutosGwMobile(_pedidosGwMobile.identificacao(index).produtos)

                GravaFormaPagamentoGwMobile(_pedidosGwMobile.identificacao(index).pagamento)

            Next

            Return True

        Catch ex As Exception

            Throw New Exception(ex.Message)

        End Try

    End Function
    ''' <summary>
    ''' Converts the order's payments to cls_forma_pagamento entries on the current general order,
    ''' and to cls_PagamentoPedido entries on listaPedidos. An empty list adds nothing.
    ''' </summary>
    Private Function GravaFormaPagamentoGwMobile(pagamento As List(Of PagamentoGwMobile), Optional ByVal somenteClasseIfood As Boolean = False) As Boolean

        Try
            Dim _pagamento As cls_forma_pagamento
            Dim pagamentoIfood As New cls_PagamentoPedido
            For index = 0 To pagamento.Count - 1
                _pagamento = New cls_forma_pagamento
                With _pagamento
                    .bandeiraCartao = ""
                    .codigo_forma = pagamento(index).codigo_forma
                    .descricao = UCase(utilitarios.RemoveAcentuacao(pagamento(index).descricao, False, True, 0, False, False, False, False, False))
                    .integracao_codigo_pagamento = pagamento(index).integracao_codigo_pagamento
                    ' Online payment is flagged only when the integration code is the literal text
                    ' "true"; for example, "1" or an empty value gives False.
                    .pagamentoOnline = (IIf(pagamento(index).integracao_codigo_pagamento = "true", True, False))
                    .tipo = UCase(utilitarios.RemoveAcentuacao(pagamento(index).tipo, False, True, 0, False, False, False, False, False))
                    .transacaoCartao = ""
                    .troco = pagamento(index).troco
                    .valor = pagamento(index).valor
                End With
                ' When somenteClasseIfood is True the general order is left untouched, which
                ' avoids duplicating payments during the second pass of
                ' GravaPedidoGwMobileNaClasse.
                If Not somenteClasseIfood Then
                    pedidoGeral(pedidoGeral.Count - 1).FormaPagamento.Add(_pagamento)
                End If
                pagamentoIfood = New cls_PagamentoPedido
                With pagamentoIfood
                    ' The change amount and prepaid flag are fixed values here. The troco received
                    ' is copied only to the general-order payment above.
                    .changeFor = 0.00
                    .code = pagamento(index).codigo_forma
                    .externalCode = pagamento(index).integracao_codigo_pagamento
                    .issuer = ""
                    .name = UCase(utilitarios.RemoveAcentuacao(pagamento(index).descricao, False, True, 0, False, False, False, False, False))
                    .prepaid = "false"
                    .transaction = ""
                    .value = pagamento(index).valor

                End With
                ' Payments are appended, so listaPedidos must be replaced between orders to keep
                ' each order's payments separate.
                listaPedidos.payments.Add(pagamentoIfood)

            Next

            Return True


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Adds each incoming product to the last general order, resolving its type first from the
    ''' payload text and then from the product catalogue. Montagem, additional and mandatory
    ''' sub-items are copied as well.
    ''' </summary>
    Private Function GravaProdutosGwMobile(produto As List(Of ProdutoPedidoGwMobile)) As Boolean

        Try
            Dim _produto As cls_produtos

            For index = 0 To produto.Count - 1
                _produto = New cls_produtos
                With _produto
                    .acrescimo = produto(index).acrescimo
                    ' Convert.ToInt64 throws on a non-numeric code, and that aborts the whole
                    ' order mapping through the rethrow below.
                    .codigo_produto = Convert.ToInt64(produto(index).codigo_produto)
                    .desconto = produto(index).desconto
                    .descricao_produto = UCase(utilitarios.RemoveAcentuacao(produto(index).descricao_produto, False, True, 0, False, False, False, False, False))
                    .observacao_pedido = UCase(utilitarios.RemoveAcentuacao(produto(index).observacao_pedido, False, True, 0, False, False, False, False, False))
                    .quantidade = produto(index).quantidade
                    .servico = produto(index).servico
                    .subtotal = produto(index).subtotal

                    ' Text mapping: "HAMBURGUER" becomes INTEIRO here. Any text not listed leaves
                    ' tipo_produto at its default value.
                    Select Case produto(index).tipo_produto

                        Case "PIZZA"
                            .tipo_produto = TipoProdutoEnum.PIZZA
                        Case "COMBO"
                            .tipo_produto = TipoProdutoEnum.COMBO
                        Case "HAMBURGUER"
                            .tipo_produto = TipoProdutoEnum.INTEIRO
                        Case "INTEIRO"
                            .tipo_produto = TipoProdutoEnum.INTEIRO
                    End Select

                    ' The lookup code is set on the shared cadastroDll object, so each iteration
                    ' overwrites the previous product's search key.
                    cadastroDll.Produtos.DadosGerais.CodigoProduto = Convert.ToDouble(produto(index).codigo_produto)
                    ' When the product is found in the catalogue, its registered type replaces the
                    ' text mapping. For example, payload "HAMBURGUER" with catalogue type
                    ' HAMBURGUER ends as HAMBURGUER, but stays INTEIRO when the lookup fails.
                    If cadastroDll.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.Firebird, True, True, False, False, "", False) Then

                        Select Case cadastroDll.Produtos.DadosGerais.TipoProduto


                            Case GwCadastro.OpcaoProdutosEspeciais.COMBO '1

                                .tipo_produto = TipoProdutoEnum.COMBO

                            Case GwCadastro.OpcaoProdutosEspeciais.HAMBURGUER '2

                                .tipo_produto = TipoProdutoEnum.HAMBURGUER

                            Case GwCadastro.OpcaoProdutosEspeciais.INTEIRO 'Inteiro normal

                                .tipo_produto = TipoProdutoEnum.INTEIRO

                            Case GwCadastro.OpcaoProdutosEspeciais.PIZZA '0 ' Pizza

                                .tipo_produto = TipoProdutoEnum.PIZZA

                            Case Else

                                .tipo_produto = TipoProdutoEnum.INTEIRO

                        End Select

                    End If

                    .total = produto(index).total
                    .total_com_servico = produto(index).total_com_servico
                    .valor_unitario = produto(index).valor_unitario

                    ' Sub-lists are mapped only when non-empty; otherwise the property keeps
                    ' whatever cls_produtos sets by default.
                    If produto(index).montagem.Count > 0 Then
                        .Montagem = GravaMontagem(produto(index).montagem)
                    End If

                    If produto(index).adicional.Count > 0 Then
                        .Adicionais = GravaAdicionais(produto(index).adicional)
                    End If

                    If produto(index).obrigatorio.Count > 0 Then
                        .Obrigatorio = GravaObrigatorios(produto(index).obrigatorio)
                    End If



                End With
                ' Appends to the last pedidoGeral entry, so GravaIdentificacaoCliente must already
                ' have added this order.
                pedidoGeral(pedidoGeral.Count - 1).Produtos.Add(_produto)
                _produto = Nothing
            Next


            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Copies the mandatory sub-items field by field, upper-casing and removing accents from the
    ''' text fields. An empty input gives an empty list.
    ''' </summary>
    Private Function GravaObrigatorios(itens As List(Of ProdutosPedidoGwMobileObrigatorios)) As List(Of cls_produtos_obrigatorios)
        Try
            Dim classe As cls_produtos_obrigatorios
            Dim listaClasse As New List(Of cls_produtos_obrigatorios)


            For index = 0 To itens.Count - 1
                classe = New cls_produtos_obrigatorios
                With classe
                    .acrescimo = itens(index).acrescimo
                    .codigo_produto = Convert.ToInt64(itens(index).codigo_produto)
                    .desconto = itens(index).desconto
                    .descricao_produto = UCase(utilitarios.RemoveAcentuacao(itens(index).descricao_produto, False, True, 0, False, False, False, False, False))
                    .observacao_pedido = UCase(utilitarios.RemoveAcentuacao(itens(index).observacao_pedido, False, True, 0, False, False, False, False, False))
                    .quantidade = itens(index).quantidade
                    .servico = itens(index).servico
                    .subtotal = itens(index).subtotal

                    .total = itens(index).total
                    .total_com_servico = itens(index).total_com_servico
                    .valor_unitario = itens(index).valor_unitario
                End With
                listaClasse.Add(classe)
            Next
            Return listaClasse
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same field-by-field copy as GravaObrigatorios, applied to additional items.
    ''' </summary>
    Private Function GravaAdicionais(itens As List(Of ProdutosPedidoGwMobileAdicionais)) As List(Of cls_produtos_adicionais)
        Try
            Dim classe As cls_produtos_adicionais
            Dim listaClasse As New List(Of cls_produtos_adicionais)


            For index = 0 To itens.Count - 1
                classe = New cls_produtos_adicionais
                With classe
                    .acrescimo = itens(index).acrescimo
                    .codigo_produto = Convert.ToInt64(itens(index).codigo_produto)
                    .desconto = itens(index).desconto
                    .descricao_produto = UCase(utilitarios.RemoveAcentuacao(itens(index).descricao_produto, False, True, 0, False, False, False, False, False))
                    .observacao_pedido = UCase(utilitarios.RemoveAcentuacao(itens(index).observacao_pedido, False, True, 0, False, False, False, False, False))
                    .quantidade = itens(index).quantidade
                    .servico = itens(index).servico
                    .subtotal = itens(index).subtotal

                    .total = itens(index).total
                    .total_com_servico = itens(index).total_com_servico
                    .valor_unitario = itens(index).valor_unitario
                End With
                listaClasse.Add(classe)
            Next
            Return listaClasse
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same field-by-field copy as GravaObrigatorios, applied to assembly (montagem) items.
    ''' </summary>
    Private Function GravaMontagem(itens As List(Of ProdutosPedidoGwMobileMontagem)) As List(Of cls_produtos_montagem)
        Try
            Dim classe As cls_produtos_montagem
            Dim listaClasse As New List(Of cls_produtos_montagem)


            For index = 0 To itens.Count - 1
                classe = New cls_produtos_montagem
                With classe
                    .acrescimo = itens(index).acrescimo
                    .codigo_produto = Convert.ToInt64(itens(index).codigo_produto)
                    .desconto = itens(index).desconto
                    .descricao_produto = UCase(utilitarios.RemoveAcentuacao(itens(index).descricao_produto, False, True, 0, False, False, False, False, False))
                    .observacao_pedido = UCase(utilitarios.RemoveAcentuacao(itens(index).observacao_pedido, False, True, 0, False, False, False, False, False))
                    .quantidade = itens(index).quantidade
                    .servico = itens(index).servico
                    .subtotal = itens(index).subtotal

                    .total = itens(index).total
                    .total_com_servico = itens(index).total_com_servico
                    .valor_unitario = itens(index).valor_unitario
                End With
                listaClasse.Add(classe)
            Next
            Return listaClasse
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Starts an order: it adds its cls_pedido_geral entry unless somenteClasseIfood is set, and
    ''' always overwrites the header fields of listaPedidos.
    ''' </summary>
    Private Function GravaIdentificacaoCliente(identificacao As IdentificacaoPedido, Optional ByVal somenteClasseIfood As Boolean = False) As Boolean
        Try

            If Not somenteClasseIfood Then
                ' numero_pedido fills every identifier field. The order date is the local time of
                ' import, not a value from the payload, and both the delivery and preparation
                ' dates take previsao_entrega. The delivery fee comes from servico and the total
                ' from total_com_servico.
                pedidoGeral.Add(New cls_pedido_geral With {
                .agendamento = False,
                .dataEntregaPedido = identificacao.previsao_entrega,
                .dataInicioPreparo = identificacao.previsao_entrega,
                .dataPedido = Date.Now(),
                .identificacaoPedido = identificacao.numero_pedido,
                .idReferenciaInterno = identificacao.numero_pedido,
                .numeroControle = identificacao.numero_pedido,
                .numeroPedido = identificacao.numero_pedido,
                .numeroPedidoPlayer = identificacao.numero_pedido,
                .numeroReferencia = identificacao.numero_pedido,
                .playerApp = PlayerAppEnum.GW_MOBILE,
                .referencia = identificacao.numero_pedido,
                .statusPedido = StatusPollingEnum.PLACED,
                .subtotal = identificacao.subtotal,
                .taxaEntrega = identificacao.servico,
                .totalPedido = identificacao.total_com_servico,
                .numeroGuid = identificacao.numero_pedido,
                .numeroLocalizador = identificacao.numero_pedido})
            End If

            ' Written in both passes, so listaPedidos reflects the order most recently identified.
            With listaPedidos

                .createdAt = ""
                ' The delivery time is the time of import, while the preparation start is the
                ' forecast from the payload.
                .deliveryDateTime = Date.Now()
                .deliveryFee = identificacao.servico
                .empresaIntegracao = "GW MOBILE"
                .id = identificacao.numero_pedido
                .preparationStartDateTime = identificacao.previsao_entrega
                .preparationTimeInSeconds = 0
                .scheduled = "false"
                .shortReference = identificacao.numero_pedido
                .statusPedido = StatusPollingEnum.PLACED
                .subTotal = identificacao.subtotal
                .totalPrice = identificacao.total_com_servico
                .type = "DELIVERY"
                .reference = identificacao.numero_pedido
            End With

            Return True

        Catch ex As Exception

            Throw New Exception(ex.Message)

        End Try

    End Function


    ''' <summary>
    ''' Builds the customer and address for the current order, storing them on the last general
    ''' order unless somenteClasseIfood is set, and fills the customer and delivery address of
    ''' listaPedidos.
    ''' </summary>
    Private Function GravaDadosCliente(dadosCliente As ClienteAppGw, Optional ByVal somenteClasseIfood As Boolean = False) As Boolean
        Try
            Dim _dadosCliente As New cls_dados_cliente
            Dim dadosEndereco As New cls_dados_endereco

            With dadosEndereco
                .bairro = UCase(utilitarios.RemoveAcentuacao(dadosCliente.bairro, False, True, 0, False, False, False, False, False))
                .cep = UCase(utilitarios.RemoveAcentuacao(dadosCliente.cep, False, True, 0, False, False, False, False, False))
                .cidade = UCase(utilitarios.RemoveAcentuacao(dadosCliente.cidade, False, True, 0, False, False, False, False, False))
                .cliente_distancia = ""
                .cliente_latitude = ""
                .cliente_longitude = ""
                .complemento_endereco = UCase(utilitarios.RemoveAcentuacao(dadosCliente.obs_endereco, False, True, 0, False, False, False, False, False))
                .uf = UCase(utilitarios.RemoveAcentuacao(dadosCliente.uf, False, True, 0, False, False, False, False, False))
                .endereco = UCase(utilitarios.RemoveAcentuacao(dadosCliente.endereco, False, True, 0, False, False, False, False, False))
                .endereco_numero = UCase(utilitarios.RemoveAcentuacao(dadosCliente.endereco_numero, False, True, 0, False, False, False, False, False))
                .obs_endereco = UCase(utilitarios.RemoveAcentuacao(dadosCliente.obs_endereco, False, True, 0, False, False, False, False, False))
            End With

            With _dadosCliente
                .codigoClienteApp = dadosCliente.codigo_cliente
                .cpf_cnpj = dadosCliente.cpf_cnpj
                ' A numeric area code is converted to a number; otherwise only its first two
                ' characters are kept. For example, "11-9" becomes "11".
                If IsNumeric(dadosCliente.ddd) Then
                    .ddd = CInt(dadosCliente.ddd)
                Else
                    .ddd = Mid(dadosCliente.ddd, 1, 2)
                End If
                .email = dadosCliente.email
                .nome_cliente = UCase(utilitarios.RemoveAcentuacao(dadosCliente.nome_cliente, False, True, 0, False, False, False, False, False))
                .nome_completo_cliente = UCase(utilitarios.RemoveAcentuacao(dadosCliente.nome_completo_cliente, False, True, 0, False, False, False, False, False))
                .sobrenome_cliente = UCase(utilitarios.RemoveAcentuacao(dadosCliente.sobrenome_cliente, False, True, 0, False, False, False, False, False))
                ' When only the full name is given, its first space-separated word becomes the
                ' first name and the remaining words are appended to the surname. For example,
                ' "Ana Maria Souza" with an empty surname gives "ANA" and "MARIA SOUZA".
                If dadosCliente.nome_cliente = "" And dadosCliente.nome_completo_cliente <> "" Then
                    Dim auxiliar() As String = Split(dadosCliente.nome_completo_cliente, " ")

                    For index = 0 To auxiliar.Length - 1
                        If index = 0 Then
                            .nome_cliente = UCase(utilitarios.RemoveAcentuacao(auxiliar(index), False, True, 0, False, False, False, False, False))
                        Else
                            If .sobrenome_cliente = "" Then
                                .sobrenome_cliente = UCase(utilitarios.RemoveAcentuacao(auxiliar(index), False, True, 0, False, False, False, False, False))
                            Else
                                .sobrenome_cliente &= " " & UCase(utilitarios.RemoveAcentuacao(auxiliar(index), False, True, 0, False, False, False, False, False))
                            End If
                        End If
                    Next
                End If

                ' The delivery fee is read from the last general-order entry. In the ifood-only
                ' pass, that is the last order added by the first pass.
                .taxaEntrega = pedidoGeral(pedidoGeral.Count - 1).taxaEntrega
                .telefone = dadosCliente.telefone
                .DadosEndereco = dadosEndereco
            End With
            ' Skipped in the second pass, so the customer set during the first pass is not
            ' replaced.
            If Not somenteClasseIfood Then
                pedidoGeral(pedidoGeral.Count - 1).DadosCliente = _dadosCliente
            End If

            With listaPedidos.customer
                .email = dadosCliente.email
                .id = dadosCliente.codigo_cliente
                ' The ifood record uses the full name, never the split first name and surname
                ' computed above.
                .name = UCase(utilitarios.RemoveAcentuacao(dadosCliente.nome_completo_cliente, False, True, 0, False, False, False, False, False))
                .phone = dadosCliente.telefone
                .taxPayerIdentificationNumber = dadosCliente.cpf_cnpj

            End With

            With listaPedidos.deliveryAddress
                .city = UCase(utilitarios.RemoveAcentuacao(dadosCliente.cidade, False, True, 0, False, False, False, False, False))
                .complement = UCase(utilitarios.RemoveAcentuacao(dadosCliente.obs_endereco, False, True, 0, False, False, False, False, False))
                ' The formatted address is the street and number joined by one space. The postal
                ' code below is copied without normalization, unlike the cep stored in
                ' dadosEndereco.
                .formattedAddress = UCase(utilitarios.RemoveAcentuacao(dadosCliente.endereco & " " & dadosCliente.endereco_numero, False, True, 0, False, False, False, False, False))
                .neighborhood = UCase(utilitarios.RemoveAcentuacao(dadosCliente.bairro, False, True, 0, False, False, False, False, False))
                .postalCode = dadosCliente.cep
                .reference = UCase(utilitarios.RemoveAcentuacao(dadosCliente.obs_endereco, False, True, 0, False, False, False, False, False))
                .state = UCase(utilitarios.RemoveAcentuacao(dadosCliente.uf, False, True, 0, False, False, False, False, False))
                .streetName = UCase(utilitarios.RemoveAcentuacao(dadosCliente.endereco, False, True, 0, False, False, False, False, False))
                .streetNumber = UCase(utilitarios.RemoveAcentuacao(dadosCliente.endereco_numero, False, True, 0, False, False, False, False, False))
            End With

            Return True

        Catch ex As Exception

            Throw New Exception(ex.Message)

        End Try

    End Function


End Class
