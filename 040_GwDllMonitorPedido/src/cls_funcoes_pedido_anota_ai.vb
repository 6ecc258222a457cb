' Pulls orders from a remote ordering API, converts them into the program's general order model
' and records them in the monitor table. It can also push status changes back to that API.
' ObterPedidos drives the flow: it lists orders in analysis and in production through
' ObterEventos, fetches each order's details, and builds the order from the Tratar* helpers. For
' products, TratarProdutos decides between the pizza path and the whole-product path by looking up
' product codes with ProdutoEspecial. Several helpers modify the fetched order objects in place,
' so the order in which they run matters.
Imports GwDllMonitorPedido.AnotaAi
Imports CytaRio
Imports MireVel.Configuracao
Imports GwLicenca.Gw
Imports System.Windows.Forms
Imports GwCadastro
Imports Newtonsoft.Json

Public Class cls_funcoes_pedido_anota_ai

    Dim utilitarios As New CytaRio.Funcoes
    Public configuracoes As New MireVel.Configuracao.Funcoes
    Dim licencaSistema As New Licenca

    ''' <summary>
    ''' Product lookup object used by ProdutoEspecial and TratarProdutosPizza. TratarProdutosPizza
    ''' sets it to Nothing when it finishes, so both methods recreate it whenever they find it
    ''' empty.
    ''' </summary>
    Dim cadastro As New Operacoes

    Dim funcoesGerais As cls_funcoes_gerais

    Dim settings As New JsonSerializerSettings

    ''' <summary>
    ''' Authorization value sent as-is in the Authorization header of every request this class
    ''' makes. It is set only by the constructor.
    ''' </summary>
    Private _token As String = ""
    ''' <summary>
    ''' Every endpoint used here (ping/list, ping/get, order/...) is appended to this prefix.
    ''' </summary>
    Private _urlBase As String = GwEnum.UrlAnotaAi & "/partnerauth/"
    ''' <exclude />
    Public Ocorrencia As String = ""

    ''' <summary>
    ''' Parsed dates are converted to local time. ObterPedidos later compares createdAt against the
    ''' server clock and converts it to Brasília time.
    ''' </summary>
    Dim jsonConf As New JsonSerializerSettings() With {
            .DateTimeZoneHandling = DateTimeZoneHandling.Local
        }

    ''' <summary>
    ''' Holds the token for the life of the instance. No request is made until a public method is
    ''' called.
    ''' </summary>
    Public Sub New(ByVal token As String)
        _token = token
    End Sub

    ''' <summary>
    ''' Builds the query-string filter for ObterEventos. For example, EM_PRODUCAO gives
    ''' "inProduction=true", which becomes ping/list?inProduction=true. Statuses without a filter
    ''' give an empty string.
    ''' </summary>
    Private Function FiltroEventos(status As AnotaAiStatusPedido) As String

        Select Case status

            Case AnotaAiStatusPedido.EM_ANALISE
                Return "inAnalysis=true"

            Case AnotaAiStatusPedido.EM_PRODUCAO
                Return "inProduction=true"

            Case AnotaAiStatusPedido.FINALIZADO
                Return "inFinished=true"

            Case Else
                Return ""
        End Select

    End Function

    ''' <summary>
    ''' Issues a GET to ping/list, filtered by status when one is given, and deserializes the order
    ''' list. A 401 is reported with an integration-key message. Any other non-200 status throws
    ''' with the response body in the message, so callers never receive a partial list.
    ''' </summary>
    Private Function ObterEventos(Optional status As AnotaAiStatusPedido? = Nothing) As Pedidos


        Try

            Dim listaPedidos As New Pedidos

            Dim _urlServico As String = _urlBase + "ping/list"

            ' The filter is added only when a status is supplied. AlteraStatusPedido calls this
            ' without one to get the unfiltered list.
            If Not IsNothing(status) Then
                _urlServico += "?" + FiltroEventos(status)
            End If


            Dim request As New RestSharp.RestRequest

            request.Method = RestSharp.Method.GET
            request.AddHeader("Authorization", _token)
            request.AddHeader("Content-Type", "application/json")

            ' The request goes through the shared utility helper with the same arguments used by
            ' every call in this class.
            Dim response As RestSharp.RestResponse = utilitarios.WebService(_urlServico, request, 0, False)

            Select Case response.StatusCode
                Case System.Net.HttpStatusCode.OK

                    ' The local time-zone setting makes createdAt and time_max arrive as local
                    ' times.
                    listaPedidos = JsonConvert.DeserializeObject(Of Pedidos)(response.Content, jsonConf)

                Case System.Net.HttpStatusCode.Unauthorized
                    Throw New ArgumentException("Anota Ai: Não Autorizado! Verifique a chave de integração.")

                Case Else
                    Throw New ArgumentException("Anota Ai: Status não esperado! " + response.Content)

            End Select

            Return listaPedidos

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Same request and error pattern as ObterEventos, but against ping/get/{id}. It returns the
    ''' full detail of one order, which the Tratar* helpers consume.
    ''' </summary>
    Private Function ObterDetalhesPedido(idPedido As String) As PedidoDetalhes

        Try

            Dim detalhesPedido As PedidoDetalhes

            Dim _urlServico As String = _urlBase + "ping/get/" + idPedido

            Dim request As New RestSharp.RestRequest

            request.Method = RestSharp.Method.GET
            request.AddHeader("Authorization", _token)
            request.AddHeader("Content-Type", "application/json")

            Dim response As RestSharp.RestResponse = utilitarios.WebService(_urlServico, request, 0, False)

            Select Case response.StatusCode
                Case System.Net.HttpStatusCode.OK

                    detalhesPedido = JsonConvert.DeserializeObject(Of PedidoDetalhes)(response.Content, jsonConf)

                Case System.Net.HttpStatusCode.Unauthorized
                    Throw New ArgumentException("Anota Ai: Não Autorizado! Verifique a chave de integração.")

                Case Else
                    Throw New ArgumentException("Anota Ai: Status não esperado! " + response.Content)

            End Select

            Return detalhesPedido

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Sends a status change for one order. It first re-reads the current unfiltered order list and
    ''' posts only if idPedido appears in it, so an unknown or already-removed order returns False
    ''' without any request. It returns True only when the POST answers 200.
    ''' </summary>
    Public Function AlteraStatusPedido(status As AnotaAiStatusPedido, idPedido As String, Optional motivoCancelamento As String = "") As Boolean

        Try

            Dim _urlServico As String = _urlBase

            Dim request As New RestSharp.RestRequest

            ' This is an extra list call on every status change. The membership check below
            ' depends on it.
            Dim eventos = ObterEventos()

            If Not IsNothing(eventos.info) AndAlso eventos.info.count > 0 Then

                ' The match is on the _id of the listed documents, the same identifier
                ' ObterPedidos passes in.
                If eventos.info.docs.Any(Function(p) p._id = idPedido) Then

                    Select Case status


                        Case AnotaAiStatusPedido.EM_PRODUCAO
                            _urlServico += "order/accept/" + idPedido

                        Case AnotaAiStatusPedido.CANCELADO

                            _urlServico += "order/cancel/" + idPedido
                            ' Only cancellation carries a body: a JSON object with the
                            ' justification text. An empty reason is sent as an empty string.
                            request.AddJsonBody(New Dictionary(Of String, String) From {
                   {"justification", motivoCancelamento}})

                        Case AnotaAiStatusPedido.PRONTO
                            _urlServico += "order/ready/" + idPedido

                        Case AnotaAiStatusPedido.FINALIZADO
                            _urlServico += "order/finalize/" + idPedido


                    End Select

                    ' The header and method are set after the switch, and the cancel body is added
                    ' inside it. Both end up on the same request object.
                    request.Method = RestSharp.Method.POST
                    request.AddHeader("Authorization", _token)
                    request.AddHeader("Content-Type", "application/json")

                    Dim response As RestSharp.RestResponse = utilitarios.WebService(_urlServico, request, 0, False)

                    Return response.StatusCode = System.Net.HttpStatusCode.OK

                End If

            End If

            ' This is reached when the list is empty or the order is not in it.
            Return False

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Builds the customer record from the order's customer block. It returns an empty
    ''' cls_dados_cliente when there is no customer. The address and delivery fee are attached here
    ''' as well.
    ''' </summary>
    Private Function TratarDadosCliente(pedido As PedidoDetalhes) As cls_dados_cliente

        Dim dados As New cls_dados_cliente

        Try

            If Not IsNothing(pedido.info.customer) Then

                dados = New cls_dados_cliente() With {
                    .codigoClienteApp = pedido.info.customer.id,
                    .cpf_cnpj = "",
                    .nome_cliente = pedido.info.customer.name
                }

                ' The tax id is copied as received, with no formatting.
                dados.cpf_cnpj = pedido.info.customer.taxPayerIdentificationNumber
                ' The name is split at the first space. For example, "First Middle Last" gives
                ' nome_cliente "First" and sobrenome_cliente "Middle Last". A single-word name
                ' stays whole in nome_cliente. The full name is kept below in
                ' nome_completo_cliente.
                If pedido.info.customer.name.Contains(" ") Then
                    dados.nome_cliente = pedido.info.customer.name.Substring(0, pedido.info.customer.name.IndexOf(" ")).Trim
                    dados.sobrenome_cliente = pedido.info.customer.name.Substring(pedido.info.customer.name.IndexOf(" ")).Trim
                End If

                If Not String.IsNullOrEmpty(pedido.info.customer.phone) Then

                    Dim telefoneCliente As String = pedido.info.customer.phone.Trim

                    ' The first two characters of the trimmed phone are taken as the area code.
                    ' For example, "11987654321" gives ddd "11" and telefone "987654321".
                    dados.ddd = telefoneCliente.Substring(0, 2)
                    dados.telefone = telefoneCliente.Substring(2)

                End If

                dados.nome_completo_cliente = pedido.info.customer.name
                dados.DadosEndereco = TratarEnderecoCliente(pedido)

                ' The fee is the delivery fee plus all additional fees, with a missing fee list
                ' counted as zero. For example, 5 plus fees of 2 and 1 gives 8.
                dados.taxaEntrega = pedido.info.deliveryFee + If(pedido.info.additionalFees, New List(Of Fee)).Sum(Function(f) f.amount)

            End If

        Catch ex As Exception
            Throw
        End Try

        Return dados

    End Function

    ''' <summary>
    ''' Maps the delivery address into cls_dados_endereco. It returns an empty record when the order
    ''' has no delivery address, for example for pickup orders.
    ''' </summary>
    Private Function TratarEnderecoCliente(pedido As PedidoDetalhes) As cls_dados_endereco

        Dim endereco As New cls_dados_endereco

        Try

            With pedido.info
                If Not IsNothing(.deliveryAddress) Then

                    ' Missing coordinates are replaced on the order object itself. Latitude and
                    ' longitude then read the defaults of a new Coordinates instead of failing on
                    ' Nothing.
                    If IsNothing(.deliveryAddress.coordinates) Then

                        .deliveryAddress.coordinates = New AnotaAi.Coordinates

                    End If

                    ' Neighbourhood, street, complement and reference go through the utility's
                    ' text helper with a limit of 255. Postal code, city and number are copied
                    ' unchanged.
                    endereco = New cls_dados_endereco With {
                        .bairro = utilitarios.TrataTextoSemAcentuacaoComLimitador(pedido.info.deliveryAddress.neighborhood, 255),
                        .cep = pedido.info.deliveryAddress.postalCode,
                        .cidade = pedido.info.deliveryAddress.city,
                        .endereco = utilitarios.TrataTextoSemAcentuacaoComLimitador(pedido.info.deliveryAddress.streetName, 255),
                        .endereco_numero = pedido.info.deliveryAddress.streetNumber,
                        .complemento_endereco = utilitarios.TrataTextoSemAcentuacaoComLimitador(pedido.info.deliveryAddress.complement, 255),
                        .obs_endereco = utilitarios.TrataTextoSemAcentuacaoComLimitador(pedido.info.deliveryAddress.reference, 255),
                        .cliente_latitude = pedido.info.deliveryAddress.coordinates.latitude,
                        .cliente_longitude = pedido.info.deliveryAddress.coordinates.longitude
                    }

                End If

            End With

        Catch ex As Exception
            Throw
        End Try

        Return endereco

    End Function

    ''' <summary>
    ''' Turns the order's discounts into benefit records. Each discount is credited entirely to the
    ''' merchant sponsorship, with the other sponsorship field set to zero.
    ''' </summary>
    Private Function TratarDadosBeneficio(pedido As PedidoDetalhes)

        Dim beneficios As New List(Of cls_beneficios)

        Try

            With pedido.info
                If Not IsNothing(.discounts) Then

                    Dim beneficiosNovos As List(Of cls_beneficios_api_nova.cls_sponsorshipValues_novo) = Nothing

                    For Each desconto In .discounts

                        If Not IsNothing(desconto) Then
                            beneficiosNovos = New List(Of cls_beneficios_api_nova.cls_sponsorshipValues_novo)

                            Dim target As String = desconto.tag
                            Dim value As Decimal = desconto.amount

                            ' Discounts of zero or less are dropped. A Nothing entry in the list
                            ' is also skipped.
                            If value > 0 Then
                                beneficios.Add(New cls_beneficios With {.value = desconto.amount,
                                                                        .Target = desconto.tag,
                                                                        .sponsorshipValues = New cls_sponsorshipValues With {
                                                                        .IFOOD = 0,
                                                                        .MERCHANT = value
                                                                        }
                                                                        })
                            End If

                        End If

                    Next

                End If

            End With

        Catch ex As Exception
            Throw ex
        End Try

        Return beneficios

    End Function

    ''' <summary>
    ''' Converts each payment into a cls_forma_pagamento. It returns Nothing when the order has no
    ''' payments.
    ''' </summary>
    Private Function TratarFormasPagamento(pedido As PedidoDetalhes)

        Dim pagamentos As List(Of cls_forma_pagamento) = Nothing

        Try

            With pedido.info

                If Not IsNothing(.payments) Then

                    ' Payment codes map either to "TYPE/BRAND" or to a single word. The part
                    ' before the slash becomes the payment type and the part after it becomes the
                    ' description prefix.
                    Dim traducaoFormas As New Dictionary(Of String, String) From {
                    {"MONEY", "ESPECIE/DINHEIRO"},
                    {"CARD", "CREDITO"},
                    {"DEBIT", "DEBITO"},
                    {"MEAL_VOUCHER", "TICKET"},
                    {"FOOD_VOUCHER", "TICKET"},
                    {"GIFT_CARD", "CORTESIA"},
                    {"DIGITAL_WALLET", "TICKET"},
                    {"PIX", "ESPECIE/DINHEIRO"},
                    {"OTHER", "ESPECIE/DINHEIRO"},
                    {"NONE", "ESPECIE/DINHEIRO"}
                    }

                    pagamentos = New List(Of cls_forma_pagamento)

                    For Each pagamento In .payments

                        ' Codes not found in the table keep "DINHEIRO" as the description and an
                        ' empty type, which becomes "ESPECIE" below.
                        Dim descricaoBandeira As String = "DINHEIRO"
                        Dim tipoPagamento As String = ""

                        ' The lookup is case-insensitive because the code is upper-cased first.
                        ' For example, "money" maps to "ESPECIE/DINHEIRO".
                        If traducaoFormas.ContainsKey(pagamento.code.ToUpper) Then

                            descricaoBandeira = traducaoFormas(pagamento.code.ToUpper)
                            tipoPagamento = traducaoFormas(pagamento.code.ToUpper)

                            ' For example, "ESPECIE/DINHEIRO" leaves descricaoBandeira as
                            ' "DINHEIRO" and tipoPagamento as "ESPECIE". "TICKET" has no slash, so
                            ' both stay "TICKET".
                            If descricaoBandeira.Contains("/") Then
                                Dim indice As Integer = descricaoBandeira.IndexOf("/")
                                descricaoBandeira = descricaoBandeira.Substring(indice + 1)
                            End If

                            If tipoPagamento.Contains("/") Then
                                Dim indice As Integer = tipoPagamento.IndexOf("/")
                                tipoPagamento = tipoPagamento.Substring(0, indice)

                            End If

                        End If

                        Dim forma As New cls_forma_pagamento

                        With forma
                            .integracao_codigo_pagamento = "IFOOD_ONLINE"
                            .bandeiraCartao = pagamento.cardSelected
                            ' A missing change-for amount is stored as zero change.
                            .troco = If(IsNothing(pagamento.changeFor), 0, pagamento.changeFor)
                            .valor = pagamento.value
                            .tipo = If(String.IsNullOrEmpty(tipoPagamento), "ESPECIE", tipoPagamento)
                            .pagamentoOnline = pagamento.prepaid

                            ' Prepaid payments override the translated type with "CREDITO" and use
                            ' a fixed paid description, whatever the code was.
                            If .pagamentoOnline Then
                                .descricao = "ANOTA AI ONLINE (PAGO)"
                                .tipo = "CREDITO"
                            Else
                                ' A non-cash payment still due is described as, for example,
                                ' "CREDITO <card> (A RECEBER)". Cash gets only "DINHEIRO <card>".
                                If descricaoBandeira <> "DINHEIRO" Then
                                    .descricao = descricaoBandeira + " " + pagamento.cardSelected + " (A RECEBER)"
                                Else
                                    .descricao = descricaoBandeira + " " + pagamento.cardSelected

                                End If

                            End If

                        End With

                        pagamentos.Add(forma)

                    Next

                End If


            End With

        Catch ex As Exception
            Throw
        End Try

        Return pagamentos

    End Function

    Private Function TratarModoEntrega(pedido As PedidoDetalhes)

        ' Returns an empty cls_metodoEntrega when the order type is none of DELIVERY, TAKE or
        ' LOCAL.
        Dim metodo As New cls_metodoEntrega


        Try

            With pedido

                If Not IsNothing(pedido) Then

                    ' This replaces a missing fee list on the order itself. ObterPedidos sets
                    ' modoEntrega before taxaEntrega and sums additionalFees directly there, so
                    ' that sum relies on this step having run first.
                    If IsNothing(pedido.info.additionalFees) Then
                        pedido.info.additionalFees = New List(Of Fee)
                    End If


                    ' The type is compared upper-cased, so "delivery" and "DELIVERY" are treated
                    ' the same.
                    Select Case pedido.info.type.ToUpper

                        Case "DELIVERY"

                            metodo = New cls_metodoEntrega With {
                            .deliveredBy = deliveredByEnum.MERCHANT,
                            .id = deliveryMethodIdEnum.DEFAULT,
                            .mode = deliveryMethodModeEnum.DELIVERY,
                            .dataEntrega = pedido.info.time_max,
                            .value = pedido.info.deliveryFee + pedido.info.additionalFees.Sum(Function(f) f.amount),
                            .table = ""
                            }

                        Case "TAKE"

                            metodo = New cls_metodoEntrega With {
                            .deliveredBy = deliveredByEnum.NOT_APPLICABLE,
                            .id = deliveryMethodIdEnum.DEFAULT,
                            .mode = deliveryMethodModeEnum.TAKEOUT,
                            .dataEntrega = pedido.info.time_max,
                            .table = ""
                            }

                        ' For dine-in orders the table number is built from the digits of
                        ' pdv.table, and only when pdv.mode is 1. For example, "T-12A" gives "12".
                        ' In any other mode the table stays empty.
                        Case "LOCAL" 'salão

                            Dim numeroMesa As String = ""

                            If pedido.info.pdv.mode = 1 Then

                                For Each letra In pedido.info.pdv.table

                                    numeroMesa += If(IsNumeric(letra), letra, "")

                                Next

                            End If

                            metodo = New cls_metodoEntrega With {
                            .deliveredBy = deliveredByEnum.NOT_APPLICABLE,
                            .id = deliveryMethodIdEnum.DEFAULT,
                            .mode = deliveryMethodModeEnum.INDOOR,
                            .dataEntrega = pedido.info.time_max,
                            .table = numeroMesa
                            }

                    End Select

                End If

            End With

        Catch ex As Exception
            Throw
        End Try

        Return metodo

    End Function

    ''' <summary>
    ''' Collects the item's note text and the names of note subitems, which are the subitems whose
    ''' numeric externalId equals 10000. Those subitems are removed from the item so the product
    ''' conversion does not turn them into additionals. TratarProdutos therefore calls this before
    ''' converting the item.
    ''' </summary>
    Private Function TratarObservacao(itemPedido As PedidoItem) As String

        Try

            Dim obs As String = String.Empty

            Dim adicionais As New List(Of AnotaAi.Item)

            If Not IsNothing(itemPedido.subItems) Then

                If itemPedido.subItems.Count > 0 Then

                    For Each subitem In itemPedido.subItems

                        If IsNumeric(subitem.externalId) Then

                            ' The numeric comparison means "10000" and "10000.0" both count as
                            ' notes.
                            If CDbl(subitem.externalId) = 10000 Then

                                If String.IsNullOrEmpty(obs) Then
                                    obs = subitem.name
                                Else
                                    obs += vbNewLine + subitem.name
                                End If

                                adicionais.Add(subitem)

                            End If

                        End If

                    Next

                    ' Removal happens after the loop, because removing from subItems while
                    ' iterating over it would break the For Each.
                    adicionais.ForEach(Sub(x) itemPedido.subItems.Remove(x))

                End If

            End If

            If Not String.IsNullOrEmpty(itemPedido.observation) Then
                ' The item's own observation comes first, followed by the note subitems. For
                ' example, "no onion" plus a note "well done" gives "no onion", a line break, then
                ' "well done".
                obs = itemPedido.observation + IIf(String.IsNullOrEmpty(obs), "", vbNewLine + obs)
            End If

            Return obs

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Looks up a product code in the client database. It returns "PIZZA" or "COMBO" according to
    ''' the product's flags. It returns Nothing when the product is not found or has neither flag,
    ''' and TratarProdutos treats Nothing as a whole product.
    ''' </summary>
    Private Function ProdutoEspecial(codigoProduto As Integer) As String

        Dim especialFinal As String = Nothing

        Try

            ' Licence data is reloaded on every lookup. The store id is taken from the first
            ' client record it returns.
            licencaSistema.ObterDadosLicenca()

            If IsNothing(cadastro) Then
                cadastro = New Operacoes

            End If

            cadastro.Produtos.IdLoja = licencaSistema.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.DadosGerais.CodigoProduto = codigoProduto

            If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(TipoConexaoBancoDados.Cliente, True, True, False, False, "", False) Then

                If cadastro.Produtos.DadosGerais.Pizza Then

                    especialFinal = "PIZZA"

                ElseIf cadastro.Produtos.DadosGerais.Combo Then

                    especialFinal = "COMBO"

                End If

            Else

                Return Nothing

            End If

            Return especialFinal

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Builds a pizza product from an item's subitems. Subitems whose code is found and flagged as
    ''' pizza become flavours. Everything else, including non-numeric codes, becomes an additional.
    ''' The first flavour becomes the main product and the rest go into Montagem. An item with no
    ''' subitems is handled as a whole product instead.
    ''' </summary>
    Private Function TratarProdutosPizza(itemPedido As PedidoItem) As cls_produtos

        Dim pizzaProduto As New cls_produtos()

        Try

            Dim quantidadeSabores As Integer = 0
            Dim quantidadePizza As Double = itemPedido.quantity
            Dim fracao As Decimal = 0
            Dim fracao_residuo As Decimal = 0

            Dim PizzaMontagem As New List(Of cls_produtos_montagem)

            Dim PizzaAdicional As New List(Of cls_produtos_adicionais)

            Dim vlUnitarioPizza As Double = 0
            Dim vlUnitarioSabor As Decimal = 0

            If IsNothing(cadastro) Then
                cadastro = New Operacoes

            End If
            cadastro.Produtos.IdLoja = licencaSistema.Cliente(0).DadosFiscais.IdLoja

            If Not IsNothing(itemPedido.subItems) Then

                For Each sb In itemPedido.subItems

                    If IsNumeric(sb.externalId) Then

                        cadastro.Produtos.DadosGerais.CodigoProduto = sb.externalId

                        ' A product that is not found has its Pizza flag cleared explicitly.
                        ' Without this, the flag left over from the previous lookup could classify
                        ' it as a flavour.
                        If Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(TipoConexaoBancoDados.Cliente, True, True, False, False, "", False) Then

                            cadastro.Produtos.DadosGerais.Pizza = False

                        End If

                        If cadastro.Produtos.DadosGerais.Pizza Then

                            PizzaMontagem.Add(New cls_produtos_montagem With
                                                             {
                                                             .acrescimo = 0,
                                                             .codigo_produto = sb.externalId,
                                                             .descricao_produto = sb.name,
                                                             .desconto = 0,
                                                             .quantidade = sb.quantity,
                                                             .valor_unitario = sb.price,
                                                             .subtotal = sb.total,
                                                             .total = sb.total
                                                  })
                        Else

                            PizzaAdicional.Add(New cls_produtos_adicionais With
                                             {
                                             .acrescimo = 0,
                                             .valor_unitario = sb.price,
                                             .codigo_produto = sb.externalId,
                                             .total = sb.total,
                                             .subtotal = sb.total,
                                             .descricao_produto = sb.name,
                                             .quantidade = sb.quantity
                                  })

                        End If

                    Else

                        ' Subitems with non-numeric codes are kept as additionals with product
                        ' code 0.
                        PizzaAdicional.Add(New cls_produtos_adicionais With
                                             {
                                             .codigo_produto = 0,
                                             .valor_unitario = sb.price,
                                             .acrescimo = 0,
                                             .total = sb.total,
                                             .subtotal = sb.total,
                                             .descricao_produto = sb.name,
                                             .quantidade = sb.quantity
                                  })

                    End If

                Next

                quantidadeSabores = PizzaMontagem.Count

                ' This guard avoids dividing by zero when no flavours were found. The fractions
                ' computed below are then unused, because the fallback branch handles that case.
                If quantidadeSabores = 0 Then
                    quantidadeSabores = 1
                End If

                ' Each flavour gets 1/count of the pizza. The residue is what is left after the
                ' formatted fraction is multiplied back. For example, with three flavours and a
                ' fraction of 0.333, the residue is 0.001.
                fracao = utilitarios.FormataMoedaBrasil(1 / quantidadeSabores, True, 3)
                fracao_residuo = utilitarios.FormataMoedaBrasil(1 - (fracao * quantidadeSabores), True, 3)

                For Each sabor In PizzaMontagem

                    vlUnitarioPizza = sabor.quantidade * quantidadePizza
                    ' The unit value is the flavour's line total scaled to a whole pizza. For
                    ' example, with two flavours each totalling 30, the unit value is 60, the
                    ' quantity is 0.5 and total_com_servico is 30.
                    vlUnitarioSabor = quantidadeSabores * sabor.total
                    ' Only the first flavour receives the residue, because it is zeroed after the
                    ' first pass. With three flavours the quantities are 0.334, 0.333 and 0.333,
                    ' which sum to one.
                    sabor.quantidade = fracao + fracao_residuo
                    sabor.valor_unitario = vlUnitarioSabor
                    sabor.total_com_servico = sabor.quantidade * vlUnitarioSabor
                    sabor.acrescimo = 0
                    sabor.total = 0
                    fracao_residuo = 0

                Next

                ' When there are flavours, the first one becomes the product itself. It is then
                ' removed from the list, so Montagem holds only the remaining flavours and is not
                ' counted twice.
                If PizzaMontagem.Count > 0 Then

                    pizzaProduto.codigo_produto = PizzaMontagem(0).codigo_produto
                    pizzaProduto.descricao_produto = PizzaMontagem(0).descricao_produto
                    pizzaProduto.total_com_servico = PizzaMontagem(0).total_com_servico
                    pizzaProduto.valor_unitario = PizzaMontagem(0).valor_unitario
                    pizzaProduto.quantidade = PizzaMontagem(0).quantidade
                    pizzaProduto.tipo_produto = TipoProdutoEnum.PIZZA
                    pizzaProduto.subtotal = PizzaMontagem(0).subtotal
                    pizzaProduto.Adicionais = PizzaAdicional
                    PizzaMontagem.Remove(PizzaMontagem(0))
                    pizzaProduto.Montagem = PizzaMontagem

                Else

                    ' With subitems but no flavour found, the item is treated as one pizza at the
                    ' per-unit total. For example, a total of 80 for quantity 2 gives 40.
                    ' TratarProdutos repeats the pizza per unit of quantity.
                    pizzaProduto.codigo_produto = itemPedido.externalId
                    pizzaProduto.descricao_produto = itemPedido.name
                    pizzaProduto.quantidade = 1
                    pizzaProduto.tipo_produto = TipoProdutoEnum.PIZZA
                    pizzaProduto.total = itemPedido.total / itemPedido.quantity
                    pizzaProduto.total_com_servico = itemPedido.total / itemPedido.quantity
                    pizzaProduto.valor_unitario = itemPedido.price

                End If

            Else

                ' The release of cadastro below is skipped on this path, because the method
                ' returns here.
                Return TratarProdutoInteiro(itemPedido)

            End If

        Catch ex As Exception
            Throw
        End Try

        ' The lookup object is dropped after each pizza. Later lookups recreate it through the
        ' IsNothing checks.
        cadastro = Nothing

        Return pizzaProduto

    End Function

    ''' <summary>
    ''' Appends one subitem as an additional of produtoGw and returns the same instance, so callers
    ''' may ignore the return value. A non-numeric externalId leaves the code at 0.
    ''' </summary>
    Private Function IncluirItemAdicional(produtoGw As cls_produtos, itemPedido As PedidoItem, subitem As AnotaAi.Item) As cls_produtos

        Try

            If IsNothing(produtoGw.Adicionais) Then
                produtoGw.Adicionais = New List(Of cls_produtos_adicionais)
            End If

            Dim produtoAdicional As New cls_produtos_adicionais

            Long.TryParse(subitem.externalId, produtoAdicional.codigo_produto)
            produtoAdicional.descricao_produto = subitem.name
            produtoAdicional.quantidade = subitem.quantity
            produtoAdicional.valor_unitario = subitem.price
            ' The total is the subitem's price alone. Callers pass subitems whose price has
            ' already been multiplied by the quantity.
            produtoAdicional.total = subitem.price
            produtoAdicional.total_com_servico = subitem.price
            produtoAdicional.acrescimo = 0
            produtoAdicional.subtotal = subitem.price

            produtoGw.Adicionais.Add(produtoAdicional)

        Catch ex As Exception
            Throw
        End Try

        Return produtoGw

    End Function

    ''' <summary>
    ''' Builds a whole product. Items with code "10000" and subitems are containers: the first
    ''' subitem becomes the product and the others become additionals. Any other item keeps its own
    ''' data and lists all its subitems as additionals. Subitem quantities and prices are multiplied
    ''' in place, so converting the same item twice would compound them.
    ''' </summary>
    Private Function TratarProdutoInteiro(itemPedido As PedidoItem) As cls_produtos

        Dim inteiroProduto As New cls_produtos

        Try

            Dim temPizzaIntegrada As Boolean = False

            ' The string comparison here is exact, so only the text "10000" marks a container.
            ' TratarObservacao instead compares numerically.
            If itemPedido.externalId = "10000" Then
                If Not IsNothing(itemPedido.subItems) Then

                    If itemPedido.subItems.Count > 0 Then
                        temPizzaIntegrada = True
                    End If

                End If

            End If

            If temPizzaIntegrada Then

                inteiroProduto.codigo_produto = itemPedido.subItems(0).externalId
                inteiroProduto.descricao_produto = itemPedido.subItems(0).name
                ' The main values are read from subitem 0 before the loop below multiplies its
                ' price and quantity. Moving this after the loop would double-scale them.
                inteiroProduto.quantidade = itemPedido.quantity * itemPedido.subItems(0).quantity
                inteiroProduto.valor_unitario = itemPedido.subItems(0).price
                inteiroProduto.total = itemPedido.subItems(0).price * itemPedido.quantity
                inteiroProduto.total_com_servico = itemPedido.subItems(0).price * itemPedido.quantity
                inteiroProduto.tipo_produto = TipoProdutoEnum.INTEIRO
                inteiroProduto.Adicionais = New List(Of cls_produtos_adicionais)
                inteiroProduto.subtotal = itemPedido.subItems(0).price * itemPedido.quantity
                inteiroProduto.acrescimo = 0


                For Each sb In itemPedido.subItems

                    ' This scales each subitem to the item quantity and turns price into a line
                    ' total. For example, item quantity 2 with a subitem of quantity 1 and price
                    ' 10 becomes quantity 2 and price 20.
                    sb.quantity = sb.quantity * itemPedido.quantity
                    sb.price = sb.price * sb.quantity

                    IncluirItemAdicional(inteiroProduto, itemPedido, sb)

                Next

                ' The copy of the main subitem that the loop added is removed again. Single throws
                ' if none or more than one additional carries the main product's code.
                inteiroProduto.Adicionais.Remove(inteiroProduto.Adicionais.Single(Function(p) p.codigo_produto = inteiroProduto.codigo_produto))

            Else

                ' A non-numeric item code is stored as 0.
                inteiroProduto.codigo_produto = If(Long.TryParse(itemPedido.externalId, inteiroProduto.codigo_produto), inteiroProduto.codigo_produto, 0)
                inteiroProduto.descricao_produto = itemPedido.name
                inteiroProduto.quantidade = itemPedido.quantity
                inteiroProduto.valor_unitario = itemPedido.price
                inteiroProduto.total = itemPedido.total
                inteiroProduto.total_com_servico = itemPedido.total
                inteiroProduto.acrescimo = 0
                inteiroProduto.subtotal = itemPedido.price
                inteiroProduto.tipo_produto = TipoProdutoEnum.INTEIRO
                inteiroProduto.Adicionais = New List(Of cls_produtos_adicionais)

                If Not IsNothing(itemPedido.subItems) Then

                    For Each sb In itemPedido.subItems

                        sb.quantity = sb.quantity * itemPedido.quantity
                        sb.price = sb.price * sb.quantity

                        IncluirItemAdicional(inteiroProduto, itemPedido, sb)

                    Next

                End If

            End If

        Catch ex As Exception
            Throw
        End Try

        Return inteiroProduto

    End Function

    ''' <summary>
    ''' Converts every order item into cls_produtos. It rejects items whose subitems repeat a code,
    ''' takes the notes out, decides whether the item is a pizza, combo or whole product, and builds
    ''' it. It returns Nothing when the order has no items.
    ''' </summary>
    Private Function TratarProdutos(pedido As PedidoDetalhes)

        Dim produtos As List(Of cls_produtos) = Nothing

        Dim obs As String = String.Empty

        Try

            With pedido.info
                If Not IsNothing(.items) Then

                    produtos = New List(Of cls_produtos)

                    For Each iten In .items

                        Dim produtoGw As cls_produtos = Nothing

                        ' The type is reset for each item so that a value left over from an
                        ' earlier conversion cannot influence the classification.
                        iten.tipoProduto = Nothing
                        obs = String.Empty

                        If Not IsNothing(iten.subItems) Then

                            If iten.subItems.Count > 0 Then

                                Dim listaRepetidos As New List(Of AnotaAi.Item)

                                Dim temRepetido As Boolean = False
                                Dim erros As String = ""

                                ' The loop stops at the first code found more than once.
                                ' listaRepetidos then holds every subitem sharing that code, and
                                ' these are listed in the exception.
                                For Each sabor In iten.subItems

                                    listaRepetidos = iten.subItems.Where(Function(ob) ob.externalId = sabor.externalId).ToList

                                    If listaRepetidos.Count > 1 Then
                                        temRepetido = True
                                        Exit For
                                    End If

                                Next

                                ' A repeated code aborts the whole order. ObterPedidos catches the
                                ' exception, records it in Ocorrencia and moves on to the next
                                ' order.
                                If temRepetido Then

                                    listaRepetidos.ForEach(Sub(d)
                                                               erros += String.Format("Código: {0} Nome: {1}", d.externalId, d.name) & vbNewLine
                                                           End Sub)

                                    Throw New ExceptionIfood($"Existem ítens neste pedido que estão com o código de PDV repetidos. Revise seu cardápio do Ifood! Seguem os ítens:{vbNewLine}{erros}")

                                End If

                            End If

                        End If

                        ' This must run before the product conversion, because it removes the note
                        ' subitems from iten.
                        obs = TratarObservacao(iten)

                        ' The item's own code decides the type first. Codes 0 and 10000 are
                        ' skipped because they do not name a product.
                        If IsNumeric(iten.externalId) Then
                            If CDbl(iten.externalId) <> 10000 And CDbl(iten.externalId) <> 0 Then
                                iten.tipoProduto = ProdutoEspecial(iten.externalId)
                            End If
                        End If

                        ' If the item's code gave no type, the first subitem whose code resolves
                        ' to PIZZA or COMBO decides it.
                        If IsNothing(iten.tipoProduto) Then
                            If Not IsNothing(iten.subItems) Then
                                If iten.subItems.Count > 0 Then
                                    For Each subitem In iten.subItems
                                        If IsNumeric(subitem.externalId) Then
                                            If CDbl(subitem.externalId) <> 0 Then
                                                iten.tipoProduto = ProdutoEspecial(subitem.externalId)
                                                If Not IsNothing(iten.tipoProduto) Then
                                                    Exit For
                                                End If
                                            End If
                                        End If
                                    Next
                                End If
                            End If
                        End If

                        ' Nothing and any other value become "INTEIRO". Combos are then built by
                        ' the whole-product path, the same as plain items.
                        If iten.tipoProduto <> "PIZZA" And iten.tipoProduto <> "COMBO" Then
                            iten.tipoProduto = "INTEIRO"
                        End If

                        Select Case iten.tipoProduto

                            Case "PIZZA"
                                produtoGw = TratarProdutosPizza(iten)
                            Case Else
                                produtoGw = TratarProdutoInteiro(iten)
                        End Select

                        produtoGw.observacao_pedido = obs

                        ' A pizza is added once per unit of quantity, with the same instance each
                        ' time. For example, quantity 3 adds three references to one cls_produtos.
                        If produtoGw.tipo_produto = TipoProdutoEnum.PIZZA Then
                            For i As Integer = 0 To iten.quantity - 1
                                produtos.Add(produtoGw)
                            Next
                        Else
                            produtos.Add(produtoGw)
                        End If

                    Next

                End If

            End With

        Catch ex As Exception
            Throw
        End Try

        Return produtos

    End Function

    ''' <summary>
    ''' Maps the API's order status to the polling status used in the general order model. For
    ''' example, PRONTO maps to DISPATCHED.
    ''' </summary>
    Private Function ObterStatusPedido(status As AnotaAiStatusPedido) As StatusPollingEnum

        Try

            Select Case status

                Case AnotaAiStatusPedido.EM_ANALISE
                    Return StatusPollingEnum.PLACED

                Case AnotaAiStatusPedido.EM_PRODUCAO
                    Return StatusPollingEnum.CONFIRMED

                Case AnotaAiStatusPedido.CANCELADO
                    Return StatusPollingEnum.CANCELLED

                Case AnotaAiStatusPedido.FINALIZADO
                    Return StatusPollingEnum.CONCLUDED

                Case AnotaAiStatusPedido.PRONTO
                    Return StatusPollingEnum.DISPATCHED

                Case Else

            End Select

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Fetches the open orders, converts each one into cls_pedido_geral, saves the batch through
    ''' cls_funcoes_gerais and returns it. An error in one order is appended to Ocorrencia and does
    ''' not stop the others. An error while listing orders or saving them propagates to the caller.
    ''' </summary>
    Public Function ObterPedidos(Optional appId As Integer = 0) As List(Of cls_pedido_geral)

        Try

            Dim listaPedidosGw As New List(Of cls_pedido_geral)
            Dim pedidoGw As cls_pedido_geral

            ' Orders in analysis come first. Orders in production are added to the same docs list,
            ' so a single loop handles both.
            Dim eventos = ObterEventos(AnotaAiStatusPedido.EM_ANALISE)

            If Not IsNothing(eventos.info) Then

                ' The production list is requested only when the analysis list has info.
                Dim eventos2 As Pedidos = ObterEventos(AnotaAiStatusPedido.EM_PRODUCAO)

                If Not IsNothing(eventos2.info) Then
                    If eventos2.info.docs.Count > 0 Then
                        eventos.info.docs.AddRange(eventos2.info.docs)
                    End If
                End If

                For Each _pedido In eventos.info.docs

                    Try
                        ' Orders from the sales channel named here are skipped entirely and never
                        ' fetched in detail.
                        If _pedido.salesChannel.ToLower <> "ifood" Then

                            Dim pedido As PedidoDetalhes = ObterDetalhesPedido(_pedido._id)

                            utilitarios.ObterDataHoraServidor(False)
                            ' An order counts as old once the server time passes four hours after
                            ' creation. For example, an order created at 10:00 is finalized
                            ' remotely after 14:00, but it is still converted and returned in this
                            ' pass.
                            Dim dataPrevistaPedido As DateTime = pedido.info.createdAt.AddHours(4)

                            'finaliza pedidos antigos
                            If utilitarios.DataHoraServidor > dataPrevistaPedido Then
                                AlteraStatusPedido(AnotaAiStatusPedido.FINALIZADO, pedido.info._id)
                            End If

                            If Not IsNothing(pedido) Then

                                ' Members are assigned in the written order. dataEntregaPedido and
                                ' retiradaBalcao read modoEntrega, which was assigned earlier in
                                ' this initializer. taxaEntrega sums additionalFees without a null
                                ' check, relying on TratarModoEntrega having filled it.
                                ' numeroLocalizador uses the customer phone and falls back to
                                ' shortReference when there is no phone.
                                pedidoGw = New cls_pedido_geral With {
                                .DadosCliente = TratarDadosCliente(pedido),
                                .beneficio = TratarDadosBeneficio(pedido),
                                .FormaPagamento = TratarFormasPagamento(pedido),
                                .modoEntrega = TratarModoEntrega(pedido),
                                .Produtos = TratarProdutos(pedido),
                                .agendamento = Not IsNothing(_pedido.schedule_order),
                                .dataEntregaPedido = utilitarios.ConverterParaHorarioDeBrasilia(.modoEntrega.dataEntrega),
                                .dataInicioPreparo = DateTime.Now,
                                .dataPedido = utilitarios.ConverterParaHorarioDeBrasilia(pedido.info.createdAt),
                                .retiradaBalcao = .modoEntrega.mode = deliveryMethodModeEnum.TAKEOUT,
                                    .subtotal = pedido.info.items.Sum(Function(p) p.total),
                                    .taxaEntrega = pedido.info.deliveryFee + pedido.info.additionalFees.Sum(Function(p) p.amount),
                                    .totalPedido = pedido.info.total,
                                    .identificacaoPedido = pedido.info._id,
                                    .numeroGuid = pedido.info._id,
                                    .referencia = pedido.info.shortReference,
                                    .idReferenciaInterno = pedido.info.shortReference,
                                    .numeroLocalizador = If(IsNothing(pedido.info.customer) OrElse String.IsNullOrEmpty(pedido.info.customer.phone), pedido.info.shortReference, pedido.info.customer.phone),
                                    .numeroPedidoPlayer = pedido.info.shortReference,
                                    .numeroPedido = pedido.info.shortReference,
                                    .numeroReferencia = pedido.info.shortReference,
                                    .numeroControle = pedido.info.shortReference,
                                    .playerApp = PlayerAppEnum.ANOTA_AI,
                                    .tipoApp = GwEnum.Enuns.TipoApp.AnotaAi,
                                    .tipoPedido = TipoPedidoEnum.TOGO,
                                    .statusPedido = ObterStatusPedido(pedido.info.check),
                                    .jsonOriginal = JsonConvert.SerializeObject(pedido),
                                    .appId = appId,
                                    .NomeLoja = pedido.info.merchant.name
                            }

                                listaPedidosGw.Add(pedidoGw)

                            End If

                        End If

                    Catch ex As Exception

                        ' Ocorrencia is only appended to, with the message, stack trace and
                        ' separators. It grows across calls until a caller resets it.
                        Ocorrencia += ex.Message + Environment.NewLine + "===============================" + Environment.NewLine + ex.StackTrace + Environment.NewLine + "----------------------------------------------------------------"

                    End Try

                Next

            End If

            ' Orders are saved after the loop, as one list, including when the list is empty.
            funcoesGerais = New cls_funcoes_gerais
            funcoesGerais.GravaPedidoTbMonitor(listaPedidosGw)

            Return listaPedidosGw

        Catch ex As Exception
            Throw
        End Try

    End Function

End Class
