' Pulls pending orders from a remote delivery API over HTTP with JSON bodies, converts each into
' the general order model (cls_pedido_geral) and hands the batch to cls_funcoes_gerais for
' storage, and also pushes status changes back to the same API. ObterPedidos drives the flow: the
' listing call fills the shared pedidos list, the detail call walks that list to fill
' pedidosDetalhados, and TratarPedido converts each detailed order while looking its listing entry
' up in pedidos again. Both lists are cleared at the end of a completed ObterPedidos, so
' TratarPedido called on its own needs pedidos set first. The utilitarios helper field is shared
' and replaced by several methods, so which instance a helper uses depends on the caller that ran
' just before it.
Imports System.IO
Imports System.Net
Imports MireVel.Configuracao
Imports GwEnum.Enuns
Imports GwLicenca.LicencaClass

Public Class cls_funcoes_delivery_direto
    Dim configuracoes As New MireVel.Configuracao.Funcoes
    Dim cadastro As New GwCadastro.Operacoes

    ''' <summary>
    ''' Filled by ConsultarApiListagemDePedidos and read by ConsultarApiDetalhesDoPedido and
    ''' TratarPedido; it must be non-Nothing when TratarPedido runs, because FirstOrDefault on
    ''' Nothing throws.
    ''' </summary>
    Public Property pedidos As List(Of cls_pedido_delivery_direto)
    Private pedidosDetalhados As List(Of PedidoDetalhadoDeliveryDireto)
    ''' <summary>
    ''' Starts by ignoring nulls when serializing; ChamarApi replaces it after its first response
    ''' with an indented variant, and later request bodies on the same instance use that variant.
    ''' </summary>
    Dim settings As New Newtonsoft.Json.JsonSerializerSettings
    ''' <summary>
    ''' Recreated by TratarTelefone, TratarDadosDoCliente and TrataFormasPagamento and set to
    ''' Nothing when TratarDadosDoCliente exits, which is why TratarProdutosPedidos recreates it
    ''' when it finds Nothing.
    ''' </summary>
    Dim utilitarios As CytaRio.Funcoes
    Dim funcoesGerais As cls_funcoes_gerais

    ''' <summary>
    ''' Sent as token_account in every request body; nothing in this class assigns it, so it has to
    ''' be set from outside before the API calls.
    ''' </summary>
    Public TokenId As String
    Dim client As Net.Http.HttpClient = New Net.Http.HttpClient
    Private _ocorencia As String

    ''' <summary>
    ''' Holds the message of the last failure in AlterarStatusPedido, which reports errors through
    ''' this property and a False result instead of throwing.
    ''' </summary>
    Public Property Ocorrencia As String
        Get
            Return _ocorencia
        End Get
        Set(value As String)
            _ocorencia = value
        End Set
    End Property

    Public Sub New()
        settings.NullValueHandling = Newtonsoft.Json.NullValueHandling.Ignore
    End Sub

    ''' <summary>
    ''' The Select maps status 400, 401, 404 and 500 to fixed Portuguese messages and any other code
    ''' to the server's StatusDescription.
    ''' </summary>
    Private Sub TrataRetornoApi(resultado As HttpWebResponse)
        Try
            If resultado.StatusCode < 200 And resultado.StatusCode > 299 Then
                Select Case resultado.StatusCode
                    Case HttpStatusCode.BadRequest
                        Throw New Exception("Erro na requisição! Atributo obrigatório faltando ou inválido.")
                    Case HttpStatusCode.Unauthorized
                        Throw New Exception("Erro na requisição! Autenticação Falhou.")
                    Case HttpStatusCode.NotFound
                        Throw New Exception("Erro na requisição! Ação inexistente ou Sem Resultados.")
                    Case HttpStatusCode.InternalServerError
                        Throw New Exception("Erro na requisição! Erro interno do Servidor.")
                    Case Else
                        Throw New Exception(resultado.StatusDescription)
                End Select

            End If
        Catch ex As Exception
            ' Rewrapping keeps only the message; the original exception type and stack trace are
            ' lost, the same as in the other Catch blocks of this class.
            Throw New Exception(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Any failure loading configuration 0 is rethrown with its message only, which aborts the
    ''' listing, detail and status calls that start with this method.
    ''' </summary>
    Private Sub ObterTokenIdDoConfiguracoes()
        Try
            If configuracoes.ObterConfiguracao(0) Then
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Splits one pizza's price among its first flavor and each extra flavor in Montagem. Two extra
    ''' flavors give qtdMeios 3, divisaoParte 0.333 and a residual of 0.001, so the first flavor
    ''' carries 0.334 and each extra flavor 0.333, summing to 1. With quantidade 2 and
    ''' valor_unitario 30, the main total_com_servico becomes 30 × 0.334 × 2 = 20.04. A pizza with
    ''' no extra flavors gets share 1 and keeps its price.
    ''' </summary>
    Private Sub CalcularValorPizza(produtoPizza As cls_produtos)
        If produtoPizza.tipo_produto = TipoProdutoEnum.PIZZA Then
            'Calculo para saber a Quantidade de Meio que existe na Montagem


            Dim qtdMeios As Double = produtoPizza.Montagem.Count + 1
            Dim divisaoParte As Double = Math.Round(1 / qtdMeios, 3)
            ' Rounding to three places leaves a remainder that is given only to the first flavor
            ' so the shares add up to exactly 1. It can be negative: for six flavors 1/6 rounds to
            ' 0.167, 6 × 0.167 = 1.002, so the first flavor gets 0.167 − 0.002 = 0.165.
            Dim resultadoParaSomar As Double = Math.Round(1 - (qtdMeios * divisaoParte), 3)

            Dim quantidadePizzas As Double = produtoPizza.quantidade
            Dim valor_calculado As Double = Math.Round(produtoPizza.valor_unitario * (divisaoParte + resultadoParaSomar), 3)
            produtoPizza.total_com_servico = Math.Round(produtoPizza.valor_unitario * (divisaoParte + resultadoParaSomar) * quantidadePizzas, 3)
            ' This scales the quantity TratarProdutoPizza copied from the order by the share, so the
            ' main product's quantidade becomes its share times the count, for example 0.334 for one.
            produtoPizza.quantidade = (divisaoParte + resultadoParaSomar) * quantidadePizzas

            ' Each extra flavor gets the plain share times the pizza count, and its total uses its
            ' own valor_unitario rather than the main flavor's price.
            produtoPizza.Montagem.ForEach(Sub(itemMontagem)
                                              itemMontagem.quantidade = divisaoParte * quantidadePizzas
                                              itemMontagem.total_com_servico = itemMontagem.valor_unitario * divisaoParte * quantidadePizzas
                                          End Sub)
        End If
    End Sub

    ''' <summary>
    ''' Returns Nothing when client_id is zero or negative. It uses the utilitarios instance that
    ''' TratarDadosDoCliente created, so calling it with that field Nothing throws, and the Catch
    ''' rewraps the error.
    ''' </summary>
    Private Function TratarEnderecoEntrega(pedido As PedidoDetalhadoDeliveryDireto) As cls_dados_endereco
        Try
            If pedido.client_id > 0 Then
                Return New cls_dados_endereco With {
                    .bairro = utilitarios.RemoveAcentuacao(pedido.neighborhood),
                    .cep = utilitarios.RemoveAcentuacao(pedido.cep),
                    .cidade = utilitarios.RemoveAcentuacao(pedido.city),
                    .cliente_latitude = pedido.latitude,
                    .cliente_longitude = pedido.longitude,
                    .complemento_endereco = utilitarios.RemoveAcentuacao(pedido.complement),
                    .endereco = utilitarios.RemoveAcentuacao(pedido.street),
                    .endereco_numero = utilitarios.RemoveAcentuacao(pedido.number)
                }
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

        Return Nothing
    End Function

    ''' <summary>
    ''' Strips spaces, parentheses and hyphens, then splits off a two-digit area code when more than
    ''' nine characters remain. "(11) 98765-4321" becomes "11987654321", giving {"11", "987654321"};
    ''' "98765-4321" becomes nine characters, giving {"", "987654321"}.
    ''' </summary>
    Private Function TratarTelefone(telefone As String) As String()
        ' An upper bound of 1 gives a two-element array: index 0 for the area code, index 1 for
        ' the number.
        Dim telefoneformatado(1) As String
        utilitarios = New CytaRio.Funcoes

        Dim semAcentuacao As String = utilitarios.RemoveAcentuacao(telefone)
        Dim semEspaco As String = semAcentuacao.Replace(" ", "")
        Dim removeParenteses As String = semEspaco.Replace("(", "").Replace(")", "")
        removeParenteses = semEspaco.Replace("(", "").Replace(")", "")
        Dim removeHifen As String = removeParenteses.Replace("-", "")
        If removeHifen.Length > 9 Then
            telefoneformatado(0) = removeHifen.Substring(0, 2)
            telefoneformatado(1) = removeHifen.Substring(2)
        Else
            telefoneformatado(0) = ""
            telefoneformatado(1) = removeHifen
        End If

        Return telefoneformatado
    End Function
    ''' <summary>
    ''' Builds the customer only when client_id is positive; otherwise it returns Nothing. The
    ''' customer code comes from a lookup in the GwCadastro customer register by area code and
    ''' phone, not from the order, so the register must be reachable for each order with a customer.
    ''' </summary>
    Private Function TratarDadosDoCliente(pedido As PedidoDetalhadoDeliveryDireto) As cls_dados_cliente
        Dim dados_cliente As cls_dados_cliente = Nothing
        utilitarios = New CytaRio.Funcoes
        Try
            If pedido.client_id > 0 Then
                dados_cliente = New cls_dados_cliente

                Dim fone As String() = TratarTelefone(pedido.phone)

                ' Overwrites the order's phone with the normalized digits. TratarPedido serializes
                ' the order before calling this, so jsonOriginal keeps the phone as received.
                pedido.phone = fone(0) & fone(1)
                cadastro.Cliente.DddPesquisa = If(Not String.IsNullOrEmpty(fone(0)), fone(0), "")
                cadastro.Cliente.TelefonePesquisa = fone(1)

                ' Loads cadastro.Cliente by the DddPesquisa and TelefonePesquisa values set just
                ' above, so those two assignments must come first; CodigoCliente is read from the
                ' loaded customer.
                cadastro.Cliente.CarregaVariavelCliente(GwCadastro.OpcaoPesquisaCliente.TELEFONE)


                With dados_cliente
                    .codigoClienteApp = cadastro.Cliente.CodigoCliente
                    .codigo_cliente = cadastro.Cliente.CodigoCliente
                    .cpf_cnpj = utilitarios.RemoveAcentuacao(pedido.cpf_in_note)
                    .ddd = fone(0)
                    .email = pedido.email
                    .nome_completo_cliente = utilitarios.RemoveAcentuacao(pedido.name)
                    ' The first space-separated word becomes nome_cliente and everything after the
                    ' first space becomes sobrenome_cliente: "Ana Maria Souza" gives "Ana" and
                    ' "Maria Souza". A name with no space makes IndexOf return -1, Substring(0)
                    ' returns the whole name, and the surname equals the first name.
                    .nome_cliente = utilitarios.RemoveAcentuacao(pedido.name.Split(" ")(0))
                    .sobrenome_cliente = utilitarios.RemoveAcentuacao(pedido.name.Substring(pedido.name.IndexOf(" ") + 1))
                    .taxaEntrega = pedido.tax
                    .telefone = fone(1)
                    ' Runs while utilitarios still points at the instance created on entry, which
                    ' TratarEnderecoEntrega depends on.
                    .DadosEndereco = TratarEnderecoEntrega(pedido)
                End With

                ' The helper is cleared on every exit path, including the error path and the
                ' no-customer path.
                utilitarios = Nothing
                Return dados_cliente
            End If
        Catch ex As Exception
            utilitarios = Nothing
            Dim msgException As String = "Origem: TratarDadosDoCliente"
            msgException &= "msg: " & ex.Message
            Throw New Exception(msgException)
        End Try
        utilitarios = Nothing
        Return Nothing
    End Function

    ''' <summary>
    ''' Flattens order-level additionals into standalone whole products. A ref that does not parse
    ''' as Long gives code 0, and each item keeps its own quantity and total without any scaling.
    ''' </summary>
    Private Function TratarProdutosAdicionais(pedidoAdicional As List(Of OrderAdditionalsDeliveryDireto)) As List(Of cls_produtos)
        Dim produtosAdcionais As New List(Of cls_produtos)
        For Each produto As OrderAdditionalsDeliveryDireto In pedidoAdicional
            For Each itemAdicional As AdditionalsDeliveryDireto In produto.Additionals
                produtosAdcionais.Add(New cls_produtos With {
                                      .codigo_produto = IIf(Long.TryParse(itemAdicional.ref, .codigo_produto), .codigo_produto, 0),
                                      .descricao_produto = itemAdicional.title,
                                      .valor_unitario = itemAdicional.price_un,
                                      .quantidade = itemAdicional.quantity,
                                      .total = itemAdicional.total,
                                      .observacao_pedido = itemAdicional.txt_input,
                                      .tipo_produto = TipoProdutoEnum.INTEIRO
                                      })
            Next
        Next
        Return produtosAdcionais

    End Function

    ''' <summary>
    ''' Flattens complement categories into one list of additionals. A non-numeric ref gives code 0,
    ''' and total_com_servico takes the unit price, not the line total, so callers that scale by
    ''' quantity start from the unit price.
    ''' </summary>
    Private Function TratarComplementos(complementosApi As List(Of ComplementCategoriesDeliveryDireto)) As List(Of cls_produtos_adicionais)

        Dim produtosAdcionais As New List(Of cls_produtos_adicionais)
        For Each complemento As ComplementCategoriesDeliveryDireto In complementosApi

            For Each itemAdicional As ComplementDeliveryDireto In complemento.complements
                produtosAdcionais.Add(New cls_produtos_adicionais With {
                                      .codigo_produto = IIf(Long.TryParse(itemAdicional.ref, .codigo_produto), .codigo_produto, 0),
                                      .quantidade = itemAdicional.quantity,
                                      .descricao_produto = itemAdicional.title,
                                      .valor_unitario = itemAdicional.price_un,
                                      .total = itemAdicional.total,
                                      .total_com_servico = itemAdicional.price_un
                                      })
            Next
        Next


        Return produtosAdcionais

    End Function

    ''' <summary>
    ''' Builds one main product per pizza order. The first flavor supplies the code, title and
    ''' price; the remaining flavors become Montagem entries. The complements of the first size, of
    ''' the first flavor and of every extra flavor all go into the main product's Adicionais. Each
    ''' order needs at least one flavor, or PizzaSabor(0) throws and the whole call fails.
    ''' </summary>
    Private Function TratarProdutoPizza(pedidosPizza As List(Of PizzaOrdersDeliveryDireto)) As List(Of cls_produtos)
        Dim produtos As List(Of cls_produtos) = New List(Of cls_produtos)
        Try
            For Each pedido As PizzaOrdersDeliveryDireto In pedidosPizza
                Dim produtoPrincipal As New cls_produtos
                Dim PizzaSabor As PizzaSaborDeliveryDireto = pedido.PizzaSabor(0)

                ' An empty ref gives code 0; any other ref is assigned to codigo_produto as is.
                produtoPrincipal.codigo_produto = IIf((PizzaSabor.ref_sabor_tamanho = ""), 0, PizzaSabor.ref_sabor_tamanho)
                produtoPrincipal.descricao_produto = PizzaSabor.title
                produtoPrincipal.valor_unitario = PizzaSabor.price
                produtoPrincipal.total_com_servico = PizzaSabor.price
                produtoPrincipal.tipo_produto = TipoProdutoEnum.PIZZA
                produtoPrincipal.quantidade = pedido.quantity
                produtoPrincipal.observacao_pedido = pedido.notes
                produtoPrincipal.Montagem = New List(Of cls_produtos_montagem)

                If pedido.PizzaTamanho.Count > 0 Then
                    produtoPrincipal.Adicionais.AddRange(TratarComplementos(pedido.PizzaTamanho(0).ComplementCategories))
                End If
                If pedido.PizzaSabor.Count > 0 Then
                    produtoPrincipal.Adicionais.AddRange(TratarComplementos(pedido.PizzaSabor(0).ComplementCategories))
                End If

                ' Removes the first flavor from the caller's list, so the input is changed. For
                ' flavors [A, B, C], A becomes the main product and B and C become Montagem.
                ' Running this twice on the same order would drop another flavor, and orders are
                ' serialized before conversion so their JSON keeps every flavor.
                pedido.PizzaSabor.RemoveAt(0)
                For Each itemMontagem As PizzaSaborDeliveryDireto In pedido.PizzaSabor
                    produtoPrincipal.Montagem.Add(New cls_produtos_montagem() With {
                                                  .codigo_produto = itemMontagem.ref_sabor_tamanho,
                                                  .descricao_produto = itemMontagem.title,
                                                  .valor_unitario = itemMontagem.price,
                                                  .total_com_servico = itemMontagem.price
                                                  })

                    If itemMontagem.ComplementCategories.Count > 0 Then
                        produtoPrincipal.Adicionais.AddRange(TratarComplementos(itemMontagem.ComplementCategories))
                    End If
                Next

                ' Must run after Montagem is complete, because the share split counts its entries.
                CalcularValorPizza(produtoPrincipal)
                produtos.Add(produtoPrincipal)
            Next
        Catch ex As Exception
            Throw ex
        End Try

        Return produtos
    End Function
    ''' <summary>
    ''' Expands promotion groups into products. A product with type exactly "pizza" (case-sensitive)
    ''' is rebuilt as a single pizza order and passed through TratarProdutoPizza; any other product
    ''' becomes one product per option. The group's notes go only to the entries built before the
    ''' first non-pizza option clears them. For notes "sem cebola" with a pizza and then a drink
    ''' with two options, the pizza and the first drink option get the note and the second option
    ''' gets "".
    ''' </summary>
    Private Function TratarGruposPromocao(promocoes As List(Of PromotionGroupOrdersDeliveryDireto)) As List(Of cls_produtos)
        Dim produtos As List(Of cls_produtos) = New List(Of cls_produtos)
        Try
            For Each item As PromotionGroupOrdersDeliveryDireto In promocoes
                Dim observacao As Object = IIf(IsNothing(item.notes), "", item.notes)

                For Each itemProduto As ProductsDeliveryDireto In item.Products
                    Dim tipoProduto As TipoProdutoEnum = IIf((itemProduto.type = "pizza"), TipoProdutoEnum.PIZZA, TipoProdutoEnum.INTEIRO)
                    ' Product-level complements. In the non-pizza branch they end up on the first
                    ' option's entry; the pizza branch reads them again through the first flavor
                    ' instead.
                    Dim adicionalPrincipal As List(Of cls_produtos_adicionais) = TratarComplementos(itemProduto.ComplementCategories)

                    If tipoProduto = TipoProdutoEnum.PIZZA Then
                        Dim itensPedidoPizza As New List(Of PizzaOrdersDeliveryDireto)
                        Dim itensPizzaSabor As New List(Of PizzaSaborDeliveryDireto)
                        Dim valorSabor As Decimal = 0


                        For Each opcao As OptionsDeliveryDireto In itemProduto.Options
                            ' After the loop, valorSabor holds the last option's price, and that
                            ' value becomes total_un of the rebuilt pizza order.
                            valorSabor = opcao.price_un
                            itensPizzaSabor.Add(New PizzaSaborDeliveryDireto With {
                                                        .title = opcao.title,
                                                        .price = opcao.price_un,
                                                        .ref_sabor_tamanho = opcao.ref_sabor_tamanho,
                                                        .ref = opcao.ref_sabor_tamanho,
                                                        .ComplementCategories = opcao.ComplementCategories
                                                        })
                        Next

                        itensPedidoPizza.Add(New PizzaOrdersDeliveryDireto With {
                                                                     .notes = observacao,
                                                                     .PizzaSabor = itensPizzaSabor,
                                                                     .total_un = valorSabor,
                                                                     .quantity = itemProduto.quantity
                                                                     })


                        If (itensPizzaSabor.Count > 0) Then
                            ' Replaces the first flavor's own complements with the product-level
                            ' ones, which TratarProdutoPizza then adds to the main pizza as
                            ' first-flavor complements.
                            itensPizzaSabor(0).ComplementCategories = itemProduto.ComplementCategories
                        End If


                        produtos.AddRange(TratarProdutoPizza(itensPedidoPizza))

                    Else


                        Dim indicePrimeiraOpcao As Integer = produtos.Count
                        For Each opcao As OptionsDeliveryDireto In itemProduto.Options
                            Dim produtoDetalhe As New cls_produtos
                            produtoDetalhe.codigo_produto = IIf(Long.TryParse(opcao.ref_variacao, produtoDetalhe.codigo_produto),
                             produtoDetalhe.codigo_produto, 0)
                            produtoDetalhe.tipo_produto = tipoProduto
                            produtoDetalhe.descricao_produto = opcao.title
                            produtoDetalhe.subtotal = opcao.subtotal
                            ' Every option gets its own subtotal as its total.
                            produtoDetalhe.total = opcao.subtotal
                            produtoDetalhe.valor_unitario = opcao.price_un
                            produtoDetalhe.total_com_servico = opcao.price_un
                            produtoDetalhe.quantidade = opcao.quantity
                            produtoDetalhe.Adicionais = TratarComplementos(opcao.ComplementCategories)
                            produtoDetalhe.observacao_pedido = observacao
                            produtos.Add(produtoDetalhe)
                            ' Clearing here also blanks the notes for any later products of the
                            ' same group.
                            observacao = ""
                        Next

                        ' produtos accumulates across every group and product in this call, so
                        ' indicePrimeiraOpcao marks the first entry of this option loop.
                        If (produtos.Count > indicePrimeiraOpcao) Then
                            produtos(indicePrimeiraOpcao).Adicionais = adicionalPrincipal
                        End If

                    End If


                Next

            Next
        Catch ex As Exception
            Throw ex
        End Try

        Return produtos
    End Function

    ''' <summary>
    ''' Produces the order's products in a fixed sequence: order-level additionals, regular items,
    ''' pizzas, then promotion-group products. The flag makes the order-level additionals appear
    ''' exactly once and always first. They are added before the first item, or after the loop when
    ''' ItemOrder is empty.
    ''' </summary>
    Private Function TratarProdutosPedidos(pedido As PedidoDetalhadoDeliveryDireto) As List(Of cls_produtos)
        Dim produtos As List(Of cls_produtos) = New List(Of cls_produtos)
        Dim produtosAdicionais As List(Of cls_produtos_adicionais)
        Dim adicionalPrincipalAdicionado As Boolean = False
        Dim codProduto As Int64 = 0

        Try
            If IsNothing(utilitarios) Then utilitarios = New CytaRio.Funcoes

            ''Varrendo Produtos Principais
            For Each item As ItemOrderDeliveryDireto In pedido.ItemOrder

                produtosAdicionais = New List(Of cls_produtos_adicionais)


                '#region "Tratamento de Produtos Adicionais"
                If adicionalPrincipalAdicionado = False Then
                    produtos.AddRange(TratarProdutosAdicionais(pedido.OrderAdditionals))
                    adicionalPrincipalAdicionado = True
                End If

                ' Each item's complements are scaled by the item quantity: an item of quantity 2
                ' with a complement of quantity 1, total 3.00 and unit price 3.00 ends with
                ' quantity 2, total 6.00 and total_com_servico 6.00.
                produtosAdicionais.AddRange(TratarComplementos(item.ComplementCategories))

                produtosAdicionais.ForEach(Sub(itemAdicional)
                                               itemAdicional.quantidade *= item.quantity
                                               itemAdicional.total *= item.quantity
                                               itemAdicional.total_com_servico *= item.quantity

                                           End Sub)

                ' A non-numeric or missing variacao_ref is replaced with 0, so the Int64 parse
                ' below yields code 0 for it.
                If Not IsNumeric(item.variacao_ref) Then
                    item.variacao_ref = 0
                End If


                produtos.Add(New cls_produtos() With
                             {
                             .codigo_produto = IIf(Int64.TryParse(item.variacao_ref, codProduto), codProduto, 0),
                             .descricao_produto = utilitarios.RemoveAcentuacao(item.name, False, True, 0, True, False, False, False, False),
                             .quantidade = item.quantity,
                             .observacao_pedido = item.notes,
                             .valor_unitario = item.price,
                             .total_com_servico = item.price,
                             .total = item.total,
                             .Adicionais = produtosAdicionais,
                             .tipo_produto = TipoProdutoEnum.INTEIRO
                             })
            Next

            If adicionalPrincipalAdicionado = False Then
                produtos.AddRange(TratarProdutosAdicionais(pedido.OrderAdditionals))
                adicionalPrincipalAdicionado = True
            End If

            Dim pizzas As List(Of cls_produtos) = TratarProdutoPizza(pedido.PizzaOrders)
            If Not IsNothing(pizzas) Then
                produtos.AddRange(pizzas)
            End If
            Dim grupoPromocao As List(Of cls_produtos) = TratarGruposPromocao(pedido.PromotionGroupOrders)
            If Not IsNothing(grupoPromocao) And grupoPromocao.Count > 0 Then
                produtos.AddRange(grupoPromocao)
            End If


        Catch ex As Exception
            Dim msgException As String = "Origem: TratarProdutosPedidos"
            msgException &= "msg: " & ex.Message
            Throw New Exception(msgException)
        End Try


        Return produtos
    End Function

    ''' <summary>
    ''' Creates one payment entry per API payment, and each entry carries the whole order total and
    ''' the change amount: two payments on a 50.00 order give two entries of 50.00. When the API
    ''' lists no payments, a single entry is built from payment_method with accents removed and in
    ''' upper case.
    ''' </summary>
    Private Function TrataFormasPagamento(pedido As PedidoDetalhadoDeliveryDireto) As List(Of cls_forma_pagamento)
        Dim pagamentos As List(Of cls_forma_pagamento) = New List(Of cls_forma_pagamento)
        Try
            utilitarios = New CytaRio.Funcoes
            For Each itemPagamento As PaymentDeliveryDireto In pedido.Paymet

                pagamentos.Add(New cls_forma_pagamento With {
                               .pagamentoOnline = pedido.payment_online,
                               .bandeiraCartao = itemPagamento.method_name,
                               .descricao = itemPagamento.method_name,
                               .integracao_codigo_pagamento = itemPagamento.method,
                               .valor = pedido.total,
                               .troco = pedido.troco
                               })
            Next

            If pagamentos.Count <= 0 Then
                pagamentos.Add(New cls_forma_pagamento With {
                               .pagamentoOnline = pedido.payment_online,
                               .bandeiraCartao = UCase(utilitarios.RemoveAcentuacao(pedido.payment_method)),
                               .descricao = UCase(utilitarios.RemoveAcentuacao(pedido.payment_method)),
                               .valor = pedido.total,
                               .troco = pedido.troco
                               })
            End If


        Catch ex As Exception
            Dim msgException As String = "Origem: TrataFormasPagamento"
            msgException &= "msg: " & ex.Message
            Throw New Exception(msgException)
        End Try
        Return pagamentos

    End Function

    ''' <summary>
    ''' Converts one detailed order into the general model. The order is serialized first because
    ''' TratarDadosDoCliente and TratarProdutoPizza change it, so jsonOriginal keeps the data as
    ''' received. The status is always PLACED, an unparseable or empty scheduled_at falls back to
    ''' the current time, and retiradaBalcao is set, to True when forma_entrega is 2, only when the
    ''' order is found in pedidos.
    ''' </summary>
    Public Function TratarPedido(pedidoDetalhadoApi As PedidoDetalhadoDeliveryDireto, Optional appId As Integer = 0) As cls_pedido_geral
        Dim pedidoConvertido As New cls_pedido_geral()
        Dim pedidoJson As String = Newtonsoft.Json.JsonConvert.SerializeObject(pedidoDetalhadoApi)
        Dim dataEntrega As DateTime

        Dim pedidoGw As cls_pedido_delivery_direto = pedidos.FirstOrDefault(Function(p) p.id = pedidoDetalhadoApi.id)

        With pedidoConvertido
            .DadosCliente = TratarDadosDoCliente(pedidoDetalhadoApi)
            .agendamento = pedidoDetalhadoApi.is_scheduled
            ' DateTime.Parse uses the current culture and throws on text it cannot read;
            ' ObterPedidos catches that for each order so the others still convert.
            .dataPedido = DateTime.Parse(pedidoDetalhadoApi.dateOrder)
            .identificacaoPedido = pedidoDetalhadoApi.id
            .numeroPedidoPlayer = pedidoDetalhadoApi.order_number
            .playerApp = PlayerAppEnum.DELIVERY_DIRETO
            .referencia = pedidoDetalhadoApi.order_number
            .subtotal = pedidoDetalhadoApi.sub_total
            .taxaEntrega = pedidoDetalhadoApi.tax
            .totalPedido = pedidoDetalhadoApi.total
            .Produtos = TratarProdutosPedidos(pedidoDetalhadoApi)
            .numeroGuid = pedidoDetalhadoApi.id
            .numeroLocalizador = pedidoDetalhadoApi.order_number
            .statusPedido = StatusPollingEnum.PLACED
            .FormaPagamento = TrataFormasPagamento(pedidoDetalhadoApi)
            .tipoApp = 3
            .tipoPedido = TipoPedidoEnum.DELIVERY
            .beneficio = TrataDesconto(pedidoDetalhadoApi.total_discount)
            .dataEntregaPedido = IIf(DateTime.TryParse(pedidoDetalhadoApi.scheduled_at, dataEntrega),
            dataEntrega, DateTime.Now)
            .dataInicioPreparo = DateTime.Now

            If Not IsNothing(pedidoGw) Then
                .retiradaBalcao = IIf(pedidoGw.forma_entrega = 2, True, False)
            End If


            .jsonOriginal = pedidoJson

            .NomeLoja = ObterNomeLoja(appId)
            .appId = appId
        End With

        Return pedidoConvertido
    End Function

    ''' <summary>
    ''' Returns an empty list for a zero or negative discount. A positive discount becomes one CART
    ''' benefit whose full value is attributed to MERCHANT: 5.00 gives value 5.00 and MERCHANT 5.00.
    ''' </summary>
    Public Function TrataDesconto(desconto As Decimal) As List(Of cls_beneficios)
        Try
            Dim beneficios As New List(Of cls_beneficios)
            If desconto > 0 Then
                Dim beneficio As New cls_beneficios
                With beneficio
                    .sponsorshipValues.MERCHANT = desconto
                    .Target = "CART"
                    .value = desconto
                End With
                beneficios.Add(beneficio)
            End If
            Return beneficios
        Catch ex As Exception
            Dim msgException As String = "Origem: TrataDesconto"
            msgException &= "msg: " & ex.Message
            Throw New Exception(msgException)
        End Try
    End Function

    ''' <summary>
    ''' Finds the row whose id equals appId in the third-party app table and reads its nome_loja
    ''' column as a JSON object, returning the "nome" entry; {"nome":"Loja Centro"} gives "Loja
    ''' Centro". No row, or a null or empty column, gives "". A JSON object without "nome" throws
    ''' KeyNotFoundException.
    ''' </summary>
    Private Function ObterNomeLoja(appId As Integer) As String
        Dim appTerceiros As DataTable = configuracoes.AppTerceirosListagem
        Dim filter As DataRow() = appTerceiros.Select("id=" & appId)

        If filter.Length > 0 Then
            If Not IsDBNull(filter(0)("nome_loja")) AndAlso Not String.IsNullOrEmpty(filter(0)("nome_loja")) Then
                Dim dados = Newtonsoft.Json.JsonConvert.DeserializeObject(
                            Of Dictionary(Of String, Object))(filter(0)("nome_loja"))
                Return dados("nome")
            End If
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Sends dados as a JSON body with the given HTTP method, reads the response as a JSON object,
    ''' and takes the field named campoJson. objetoRetorno only supplies the target type, and its
    ''' contents are ignored. The listing passes an empty List(Of cls_pedido_delivery_direto) with
    ''' "Orders", so {"Orders":[...]} becomes that list. A response without the field throws
    ''' KeyNotFoundException, rewrapped in the Catch.
    ''' </summary>
    Private Async Function ChamarApi(url As String, objetoRetorno As Object, campoJson As String,
                             Optional dados As Dictionary(Of String, Object) = Nothing,
                             Optional Metodo As String = "POST") As Task(Of Object)
        Try
            Dim webRequest As HttpWebRequest = HttpWebRequest.Create(url)
            webRequest.Method = Metodo
            webRequest.ContentType = "application/json"

            ' The body is written synchronously and the stream is closed before the response is
            ' requested; with dados Nothing, the body is the JSON literal null.
            Using streamWriter As New StreamWriter(webRequest.GetRequestStream())
                Dim json As String = Newtonsoft.Json.JsonConvert.SerializeObject(dados, settings)
                streamWriter.Write(json)
            End Using

            ' HttpWebRequest raises a WebException for error status codes, so those failures reach
            ' the Catch through this await.
            Dim resultado As WebResponse = Await webRequest.GetResponseAsync().ConfigureAwait(False)
            TrataRetornoApi(resultado)

            settings = New Newtonsoft.Json.JsonSerializerSettings
            settings.Formatting = Newtonsoft.Json.Formatting.Indented
            settings.NullValueHandling = Newtonsoft.Json.NullValueHandling.Ignore


            Dim jsonResultado As String
            Dim responseDictionary As Dictionary(Of String, Object)
            Using reader As StreamReader = New StreamReader(resultado.GetResponseStream())
                jsonResultado = reader.ReadToEnd()

                responseDictionary = Newtonsoft.Json.JsonConvert.DeserializeObject(Of Dictionary(Of String, Object)) _
                               (jsonResultado, settings)
            End Using

            ' The field's value is still a Json.NET token inside the dictionary, so it is
            ' serialized again and deserialized into the requested type.
            Return Newtonsoft.Json.JsonConvert.DeserializeObject(Newtonsoft.Json.JsonConvert.SerializeObject(responseDictionary(campoJson)), objetoRetorno.GetType, settings)

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Requests orders with status 0 and replaces pedidos with the "Orders" array from the
    ''' response.
    ''' </summary>
    Private Async Function ConsultarApiListagemDePedidos() As Task
        Try
            ObterTokenIdDoConfiguracoes()
            Dim dadosApi As New Dictionary(Of String, Object)
            dadosApi.Add("token_account", TokenId)
            dadosApi.Add("status", 0)

            Me.pedidos = Await ChamarApi(GwEnum.UrlNeemo & "/api/integration/v1/order",
                                     New List(Of cls_pedido_delivery_direto), "Orders", dadosApi).ConfigureAwait(False)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Requests details one order at a time, in listing order, and waits for each call before the
    ''' next. pedidosDetalhados is reset first, and a single failed request aborts the whole batch
    ''' and discards the details already fetched. It relies on pedidos from the listing call.
    ''' </summary>
    Private Async Function ConsultarApiDetalhesDoPedido() As Task
        Try
            ObterTokenIdDoConfiguracoes()
            Dim url As String = ""

            Dim dadosApi As New Dictionary(Of String, Object)
            dadosApi.Add("token_account", TokenId)

            pedidosDetalhados = New List(Of PedidoDetalhadoDeliveryDireto)
            For Each pedido As cls_pedido_delivery_direto In pedidos
                url = $"{GwEnum.UrlNeemo}/api/integration/v1/order/{pedido.id}"
                pedidosDetalhados.Add(Await ChamarApi(url,
                                     New PedidoDetalhadoDeliveryDireto, "Order", dadosApi).ConfigureAwait(False))
            Next


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try


    End Function

    ''' <summary>
    ''' Runs listing, details and conversion in that order. A conversion error for one order is
    ''' collected with that order's JSON, and the remaining orders are still converted. The orders
    ''' that converted are saved through GravaPedidoTbMonitor before the collected errors are
    ''' thrown, so a caller can get an exception after some orders were already stored. When the
    ''' listing or detail call fails, nothing is saved and the shared lists are left as they were.
    ''' </summary>
    Public Async Function ObterPedidos(appId As Integer) As Task(Of List(Of cls_pedido_geral))
        Dim pedidosGerais As New List(Of cls_pedido_geral)
        Dim msgExceptons As String = ""

        Try
            Await ConsultarApiListagemDePedidos().ConfigureAwait(False)
            Await ConsultarApiDetalhesDoPedido().ConfigureAwait(False)

            For Each pedido As PedidoDetalhadoDeliveryDireto In pedidosDetalhados
                Dim pedidoGeral As New cls_pedido_geral
                Dim pedidoGw As cls_pedido_delivery_direto = pedidos.FirstOrDefault(Function(p) p.id = pedido.id)
                ' Serialized before TratarPedido changes the order, so an error message shows the
                ' order as received.
                Dim json As String = Newtonsoft.Json.JsonConvert.SerializeObject(pedido)

                Try
                    pedidoGeral = TratarPedido(pedido, appId)

                    pedidosGerais.Add(pedidoGeral)

                Catch ex As Exception
                    msgExceptons &= ex.Message & vbNewLine & "Pedido Estouro: " & json
                End Try


            Next

            funcoesGerais = New cls_funcoes_gerais()
            funcoesGerais.GravaPedidoTbMonitor(pedidosGerais)
            funcoesGerais = Nothing

            pedidos = Nothing
            pedidosDetalhados = Nothing

            If Not String.IsNullOrEmpty(msgExceptons) Then
                Throw New Exception(msgExceptons)
            End If

            Return pedidosGerais
        Catch ex As Exception
            Dim msgException As String = "Origem: ObterPedidos"
            msgException &= "msg: " & ex.Message
            Throw New Exception(msgException)
        End Try

    End Function

    ''' <summary>
    ''' Maps the local status to the API's code: CONFIRMED and IMPORTADO give 1, DELIVERED and
    ''' CONCLUDED give 2, CANCELLED gives 3, DISPATCHED gives 4, and any other status is sent as 0.
    ''' The code goes out as a PUT on the order's URL. Any failure, including one after the PUT
    ''' succeeded, returns False and leaves the message in Ocorrencia.
    ''' </summary>
    Public Async Function AlterarStatusPedido(numeoReferencia As Integer, status As StatusPollingEnum) As Task(Of Boolean)
        Dim retorno As String
        Try
            ObterTokenIdDoConfiguracoes()
            Dim statusDelivary As Integer = 0
            Select Case status
                Case StatusPollingEnum.CONFIRMED, StatusPollingEnum.IMPORTADO
                    statusDelivary = 1
                Case StatusPollingEnum.CANCELLED
                    statusDelivary = 3
                Case StatusPollingEnum.DELIVERED, StatusPollingEnum.CONCLUDED
                    statusDelivary = 2
                Case StatusPollingEnum.DISPATCHED
                    statusDelivary = 4
                Case Else
                    statusDelivary = 0
            End Select

            Dim dadosApi As New Dictionary(Of String, Object)
            dadosApi.Add("token_account", TokenId)
            dadosApi.Add("status", statusDelivary)

            Dim url As String = $"{GwEnum.UrlNeemo}/api/integration/v1/order/{numeoReferencia}"

            ' Passing "" makes ChamarApi deserialize the response's "name" field as a String; a
            ' response without that field throws and the method returns False.
            retorno = Await ChamarApi(url, "", "name", dadosApi, "PUT").ConfigureAwait(False)


            ' A confirmation (code 1) also records a CONCLUDED polling entry for this order number
            ' under PlayerAppEnum.GW_MOBILE.
            If statusDelivary = 1 Then
                Dim funcoesPedidosIfood As FuncoesPedidosIFOOD

                If IsNothing(funcoesPedidosIfood) Then
                    funcoesPedidosIfood = New FuncoesPedidosIFOOD()
                End If

                funcoesPedidosIfood.GravaPolling(StatusPollingEnum.CONCLUDED, numeoReferencia, Nothing, "", PlayerAppEnum.GW_MOBILE)

            End If

        Catch ex As Exception
            _ocorencia = ex.Message
            Return False
        End Try
        Return True


    End Function


End Class
