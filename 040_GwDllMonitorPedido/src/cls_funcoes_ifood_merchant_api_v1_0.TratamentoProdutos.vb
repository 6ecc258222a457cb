' Converts the items of an iFood order into the PDV's cls_produtos list, with pizza flavours kept
' as montagem entries and the remaining options kept as adicionais. TratarProdutos drives the
' work. It first lifts options that carry customizations into extra items through
' TratarNovoComboIfood and rejects items whose options repeat a PDV code. It then classifies each
' item by looking its code, or its options' codes, up in the local product register through
' ProdutoEspecial, and builds PIZZA items with TratarProdutosPizza and everything else with
' TratarProdutoInteiro. The methods share the class field cadastro, which is created on demand,
' and MensagemErro, which each method fills with its own name before rethrowing; several steps
' change the incoming iFood objects in place.
Imports GwEnum.RetornoIFood
Imports GwLicenca.Gw
Imports Newtonsoft.Json
Imports System.Net.Http
Imports RestSharp

Partial Public Class cls_funcoes_ifood_merchant_api_v1_0

    ''' <summary>
    ''' Trata produtos que entram no PDV como Pizza
    ''' </summary>
    ''' <param name="itemIfood">Encapsula um item do Ifood em um objeto</param>
    ''' <returns></returns>
    Private Function TratarProdutosPizza(itemIfood As RespostaDetalhesPedido.RespostaItems) As cls_produtos
        ' Splits a pizza item into flavours and extras: each option with a numeric code that the
        ' register marks as pizza becomes a flavour, and every other option becomes an extra. The
        ' first flavour becomes the head product and the rest stay in Montagem. Flavour prices are
        ' rescaled so each flavour carries an equal share of one pizza while its totals still add
        ' up to the iFood prices.
        Dim ProdutoPizza As New cls_produtos
        Try
            Dim Divisor As Integer = 0
            Dim QuantidadeDivisao As Double = itemIfood.quantity
            Dim QuantidadeMontagemPizza As Decimal = 0.0
            Dim DiferencaDivisao As Decimal = 0.00
            Dim Montagem As New List(Of cls_produtos_montagem)
            Dim Adicionais As New List(Of cls_produtos_adicionais)

            'Variáveis para garantir que o valor total da pizza seja sempre igual ao do Ifood
            Dim QuantidadeMontagem As Double = 0.0
            Dim TotalMontagem As Decimal = 0.0

            ' The lookup object is the shared cadastro field; it is created here if an earlier
            ' call cleared it, and it is scoped to the first licensed store before any search.
            If IsNothing(cadastro) Then cadastro = New GwCadastro.Operacoes
            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            If Not IsNothing(itemIfood.options) Then
                'Montando o produto do Ifood
                For Each optionItemIfood In itemIfood.options

                    ' Options whose external code is not numeric cannot be looked up, so they
                    ' always become extras with product code "0".
                    If IsNumeric(optionItemIfood.externalCode) Then
                        cadastro.Produtos.DadosGerais.CodigoProduto = optionItemIfood.externalCode
                        ' The search fills DadosGerais with the found product's flags; when it
                        ' fails, Pizza is forced to False so that a flag left over from an earlier
                        ' lookup cannot turn an unknown code into a flavour.
                        If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.LocalBancoDados, True, True, False, False, "", False) Then
                        Else
                            'Para caso de o produto ter sido deletado do PDV
                            cadastro.Produtos.DadosGerais.Pizza = False
                        End If
                        ' Flavours keep the option's iFood price in subtotal and total for now;
                        ' the loop below reworks them once the number of flavours is known.
                        If cadastro.Produtos.DadosGerais.Pizza Then
                            Montagem.Add(New cls_produtos_montagem With {.acrescimo = optionItemIfood.addition, .codigo_produto = CStr(optionItemIfood.externalCode), .descricao_produto = optionItemIfood.name, .desconto = 0, .quantidade = optionItemIfood.quantity, .valor_unitario = optionItemIfood.unitPrice, .subtotal = optionItemIfood.price, .total = optionItemIfood.price})
                        Else
                            Adicionais.Add(New cls_produtos_adicionais With {.acrescimo = optionItemIfood.addition, .valor_unitario = optionItemIfood.unitPrice, .codigo_produto = CStr(optionItemIfood.externalCode), .total = optionItemIfood.price, .subtotal = optionItemIfood.price, .descricao_produto = optionItemIfood.name, .quantidade = optionItemIfood.quantity})
                        End If
                    Else
                        Adicionais.Add(New cls_produtos_adicionais With {.codigo_produto = "0", .valor_unitario = optionItemIfood.unitPrice, .acrescimo = optionItemIfood.addition, .total = optionItemIfood.price, .subtotal = optionItemIfood.price, .descricao_produto = optionItemIfood.name, .quantidade = optionItemIfood.quantity})
                    End If
                Next

                ' The number of flavours splits one pizza. With no flavours the divisor is held at
                ' 1 so the division cannot fail, and the flavour loop then has nothing to do.
                Divisor = Montagem.Count
                If Divisor = 0 Then Divisor = 1

                ' Each flavour's share of one pizza, passed through FormataMoedaBrasil with three
                ' decimals; two flavours give 0.5 each.
                QuantidadeMontagemPizza = utilitarios.FormataMoedaBrasil(1 / Divisor, True, 3)

                ' Whatever the shares miss of 1 goes to the first flavour only. If three flavours
                ' get 0.333 each, the remainder is 0.001 and the first is recorded as 0.334, so
                ' the shares add up to 1.
                DiferencaDivisao = utilitarios.FormataMoedaBrasil(1 - (QuantidadeMontagemPizza * Divisor), True, 3)

                For Each itemMontagem In Montagem
                    QuantidadeMontagem = itemMontagem.quantidade * QuantidadeDivisao
                    ' The unit value is the option price times the flavour count, so share times
                    ' unit value gives back the option price. For two flavours at 20 and 25, the
                    ' unit values are 40 and 50, the shares are 0.5, and total_com_servico ends at
                    ' 20 and 25.
                    TotalMontagem = Divisor * itemMontagem.total
                    'Descrevendo a montagem em final
                    itemMontagem.quantidade = QuantidadeMontagemPizza + DiferencaDivisao
                    itemMontagem.valor_unitario = TotalMontagem
                    itemMontagem.total_com_servico = itemMontagem.quantidade * TotalMontagem
                    itemMontagem.acrescimo = 0.0
                    ' With acréscimo and total zeroed, only the rescaled unit value and
                    ' total_com_servico carry the price from here on.
                    itemMontagem.total = 0.0
                    ' Cleared after the first pass so later flavours get only the plain share.
                    DiferencaDivisao = 0.0
                Next

                ' With at least one flavour, the head takes the first flavour's code, share and
                ' rescaled prices and is typed PIZZA; its subtotal still holds that option's
                ' original iFood price.
                If Montagem.Count > 0 Then
                    'Produto que começa a montagem
                    ProdutoPizza.codigo_produto = Montagem(0).codigo_produto
                    ProdutoPizza.descricao_produto = Montagem(0).descricao_produto
                    ProdutoPizza.total_com_servico = Montagem(0).total_com_servico
                    ProdutoPizza.valor_unitario = Montagem(0).valor_unitario
                    ProdutoPizza.quantidade = Montagem(0).quantidade
                    ProdutoPizza.tipo_produto = TipoProdutoEnum.PIZZA
                    ProdutoPizza.subtotal = Montagem(0).subtotal

                    'Produtos Adicionais
                    ProdutoPizza.Adicionais = Adicionais

                    'Tirando o primeiro do loop para ele ser o produto de inicialização da montagem
                    Montagem.Remove(Montagem(0))

                    ' After the first flavour is removed, Montagem holds only the other flavours;
                    ' a single-flavour pizza ends with an empty Montagem list.
                    ProdutoPizza.Montagem = Montagem
                Else
                    'Neste caso, não tem montagem
                    ProdutoPizza.codigo_produto = itemIfood.externalCode
                    ' No option was recognised as a flavour, so the item is recorded whole with
                    ' the iFood item's own code, quantity and prices.
                    ProdutoPizza.descricao_produto = itemIfood.name
                    ProdutoPizza.quantidade = itemIfood.quantity
                    ProdutoPizza.tipo_produto = TipoProdutoEnum.INTEIRO
                    ProdutoPizza.total = itemIfood.price
                    ProdutoPizza.total_com_servico = itemIfood.totalPrice
                    ProdutoPizza.valor_unitario = itemIfood.unitPrice
                End If
            Else
                'Para o caso do Ifood enviar um produto PIZZA sem montagem,
                'trata-lo como produto inteiro
                Return TratarProdutoInteiro(itemIfood)
            End If
            ' Clearing the shared cadastro makes the next lookup build a new Operacoes; the early
            ' return through TratarProdutoInteiro leaves it as it was.
            cadastro = Nothing
        Catch ex As Exception
            cadastro = Nothing
            ' Any failure is rethrown as a plain Exception whose message starts with this method's
            ' name; MensagemErro keeps the same text for the caller.
            MensagemErro = "Método de origem: TratarProdutosPizza" & Chr(13) + Chr(10) & ex.Message
            Throw New Exception(MensagemErro)
        End Try

        Return ProdutoPizza
    End Function

    ''' <summary>
    ''' Trata produtos que entram no PDV como combos
    ''' </summary>
    ''' <param name="itemIfood">Encapsula todo um item do Ifood</param>
    ''' <returns></returns>
    Private Function TratarProdutosCombo(itemIfood As RespostaDetalhesPedido.RespostaItems) As cls_produtos
        ' Builds a combo in which every option becomes a montagem entry scaled by the item
        ' quantity. When the item's own code is 0, 10000 or not numeric, the first option heads
        ' the combo; otherwise the item itself heads it with its own prices.
        Dim ProdutoCombo As New cls_produtos
        Try
            Dim Montagem As New List(Of cls_produtos_montagem)
            Dim Adicionais As New List(Of cls_produtos_adicionais)
            Dim ItensComboPrincipal As New List(Of cls_produtos_montagem)
            Dim ProdutoPrincipal As Integer = 0
            Dim ProdutoAdicional As Integer = 0

            ' TryParse leaves ProdutoPrincipal at 0 when the external code is not a whole number,
            ' and that sends the item down the first-option branch below.
            Int32.TryParse(itemIfood.externalCode, ProdutoPrincipal)

            ' A Nothing options list raises an error here, which the Catch rethrows with this
            ' method's name.
            For Each optionItemIfood In itemIfood.options

                ' ProdutoEspecial takes an Int64, so a non-numeric option code fails in the
                ' conversion and ends the whole method through the Catch.
                Dim TipoProdutoAdicional As String = ProdutoEspecial(optionItemIfood.externalCode)

                ProdutoAdicional = Nothing
                ' A code that is not a whole number is stored as 0.
                Int32.TryParse(optionItemIfood.externalCode, ProdutoAdicional)

                ' Each entry takes the item quantity, not the option's, and its prices are the
                ' unit price times that quantity: an option at 15 on an item of quantity 2 gets a
                ' total, subtotal and total_com_servico of 30.
                Montagem.Add(New cls_produtos_montagem With {.codigo_produto = ProdutoAdicional, .descricao_produto = optionItemIfood.name, .acrescimo = optionItemIfood.addition, .quantidade = itemIfood.quantity, .valor_unitario = optionItemIfood.unitPrice, .total = optionItemIfood.unitPrice * itemIfood.quantity, .subtotal = optionItemIfood.unitPrice * itemIfood.quantity, .total_com_servico = optionItemIfood.unitPrice * itemIfood.quantity})
            Next

            ' Options never become extras in a combo, so Adicionais stays an empty list.
            ProdutoCombo.Adicionais = Adicionais

            ' For codes 0 and 10000, the first option stands in as the head, taking its code and
            ' scaled prices while the description stays the item's name, and is then removed from
            ' Montagem. With no options, Montagem(0) raises an error that the Catch rethrows.
            If ProdutoPrincipal = 10000 Or ProdutoPrincipal = 0 Then
                ProdutoCombo.codigo_produto = Montagem(0).codigo_produto
                ProdutoCombo.descricao_produto = itemIfood.name
                ProdutoCombo.quantidade = itemIfood.quantity
                ProdutoCombo.tipo_produto = TipoProdutoEnum.COMBO
                ProdutoCombo.total = Montagem(0).total
                ProdutoCombo.subtotal = Montagem(0).subtotal
                ProdutoCombo.total_com_servico = Montagem(0).total_com_servico
                ProdutoCombo.valor_unitario = Montagem(0).valor_unitario
                Montagem.RemoveAt(0)
            Else
                ' Otherwise the item itself is the head, with its own code and iFood prices, and
                ' every option remains as a montagem entry.
                ProdutoCombo.acrescimo = itemIfood.addtion
                ProdutoCombo.codigo_produto = itemIfood.externalCode
                ProdutoCombo.descricao_produto = itemIfood.name
                ProdutoCombo.quantidade = itemIfood.quantity
                ProdutoCombo.tipo_produto = TipoProdutoEnum.COMBO
                ProdutoCombo.total = itemIfood.price
                ProdutoCombo.total_com_servico = itemIfood.totalPrice
                ProdutoCombo.valor_unitario = itemIfood.unitPrice
                ProdutoCombo.subtotal = itemIfood.price
            End If

            ProdutoCombo.Montagem = Montagem

            'Trocando o tipo caso o item não tenha montagens
            If ProdutoCombo.Montagem.Count <= 0 Then ProdutoCombo.tipo_produto = TipoProdutoEnum.INTEIRO

        Catch ex As Exception
            MensagemErro = "Método de origem: TratarProdutosCombo" & Chr(13) + Chr(10) & ex.Message
            Throw New Exception(MensagemErro)
        End Try

        Return ProdutoCombo
    End Function

    ''' <summary>
    ''' Inclui um item de montagem a um pedido GW
    ''' </summary>
    ''' <param name="produtoGw">Objeto do produto GW com o ítem de montagem adicionado</param>
    ''' <param name="itemIfood">Item do pedido Ifood do produto com o item de montagem a ser incluido</param>
    ''' <param name="optionIfood">Item de montagem a ser incluido</param>
    ''' <returns></returns>
    Private Function IncluirItemDeMontagem(produtoGw As cls_produtos, itemIfood As RespostaDetalhesPedido.RespostaItems, optionIfood As RespostaDetalhesPedido.RespostaItemsOptions) As cls_produtos
        ' Appends one montagem entry to produtoGw, creating the list on first use, and returns the
        ' same object. Quantity and prices follow the parent item: an option at 12 on an item of
        ' quantity 3 gets a total of 36. The note and acréscimo are also copied from the item.
        Try

            If IsNothing(produtoGw.Montagem) Then produtoGw.Montagem = New List(Of cls_produtos_montagem)

            Dim Montagem As New cls_produtos_montagem
            Montagem.codigo_produto = optionIfood.externalCode
            Montagem.descricao_produto = optionIfood.name
            Montagem.observacao_pedido = itemIfood.Observations
            Montagem.quantidade = itemIfood.quantity
            Montagem.valor_unitario = optionIfood.unitPrice
            Montagem.total = optionIfood.unitPrice * itemIfood.quantity
            Montagem.total_com_servico = optionIfood.unitPrice * itemIfood.quantity
            Montagem.acrescimo = itemIfood.addtion
            Montagem.subtotal = optionIfood.unitPrice * itemIfood.quantity

            produtoGw.Montagem.Add(Montagem)

        Catch ex As Exception
            MensagemErro = "Método de origem: IncluirItemDeMontagem" & Chr(13) + Chr(10) & ex.Message
            Throw New Exception(MensagemErro)
        End Try

        Return produtoGw
    End Function

    ''' <summary>
    ''' Inclui um item adicional a um pedido GW
    ''' </summary>
    ''' <param name="produtoGw">Produto GW a ser incluido um adicional</param>
    ''' <param name="itemIfood">Produto do Ifood</param>
    ''' <param name="optionIfood">Item do produto Ifood a ser incluido como um adicional</param>
    ''' <returns></returns>
    Private Function IncluirItemAdicional(produtoGw As cls_produtos, itemIfood As RespostaDetalhesPedido.RespostaItems, optionIfood As RespostaDetalhesPedido.RespostaItemsOptions) As cls_produtos
        ' Appends one extra to produtoGw, creating the list on first use, and returns the same
        ' object. Quantity and prices come straight from the option, so callers scale them by the
        ' item quantity beforehand; acréscimo still comes from the item.
        Try
            If IsNothing(produtoGw.Adicionais) Then produtoGw.Adicionais = New List(Of cls_produtos_adicionais)

            Dim Adicional As New cls_produtos_adicionais
            ' TryParse writes the parsed code back into codigo_produto, or 0 for a non-numeric
            ' code.
            Int64.TryParse(optionIfood.externalCode, Adicional.codigo_produto)
            Adicional.descricao_produto = optionIfood.name
            Adicional.quantidade = optionIfood.quantity
            Adicional.valor_unitario = optionIfood.unitPrice
            Adicional.total = optionIfood.price
            Adicional.total_com_servico = optionIfood.price
            Adicional.acrescimo = itemIfood.addtion
            Adicional.subtotal = optionIfood.price

            produtoGw.Adicionais.Add(Adicional)

        Catch ex As Exception
            MensagemErro = "Método de origem: IncluirItemAdicional" & Chr(13) + Chr(10) & ex.Message
            Throw New Exception(MensagemErro)
        End Try

        Return produtoGw
    End Function

    ''' <summary>
    ''' Trata produtos que entram no pedido como Inteiro
    ''' </summary>
    ''' <param name="itemIfood">Encapsula todo um item do Ifood</param>
    ''' <returns></returns>
    Private Function TratarProdutoInteiro(itemIfood As RespostaDetalhesPedido.RespostaItems) As cls_produtos

        ' Builds a whole product. Code "10000" with options is treated as a container: the first
        ' option becomes the product and every option is added as an extra except the one that
        ' repeats the head's code. Any other item keeps its own code and prices, with all its
        ' options as extras. Both branches rescale the iFood option objects in place, so the same
        ' item must not pass through here twice.
        Dim ProdutoInteiro As New cls_produtos

        Dim ProdutoTipoAla As Boolean = False

        Try

            ' Only the exact string "10000" with a non-empty options list selects the first
            ' branch; a Nothing or empty list keeps the item whole.
            If itemIfood.externalCode = "10000" Then
                If Not IsNothing(itemIfood.options) Then
                    If itemIfood.options.Count > 0 Then
                        ProdutoTipoAla = True
                    End If
                End If
            End If

            If ProdutoTipoAla Then
                ProdutoInteiro.codigo_produto = itemIfood.options(0).externalCode
                ProdutoInteiro.descricao_produto = itemIfood.options(0).name
                ' The quantity multiplies the item and option quantities: item quantity 2 with a
                ' first option of quantity 1 at 30 gives quantity 2 and totals of 60.
                ProdutoInteiro.quantidade = itemIfood.quantity * itemIfood.options(0).quantity
                ProdutoInteiro.valor_unitario = itemIfood.options(0).unitPrice
                ProdutoInteiro.total = itemIfood.options(0).unitPrice * ProdutoInteiro.quantidade
                ProdutoInteiro.total_com_servico = itemIfood.options(0).unitPrice * ProdutoInteiro.quantidade
                ProdutoInteiro.tipo_produto = TipoProdutoEnum.INTEIRO
                ProdutoInteiro.Adicionais = New List(Of cls_produtos_adicionais)
                ProdutoInteiro.subtotal = itemIfood.options(0).unitPrice * ProdutoInteiro.quantidade
                ProdutoInteiro.acrescimo = itemIfood.options(0).addition

                ' Each option, the first included, is scaled to the item quantity before being
                ' added: an option of quantity 3 at 5 on an item of quantity 2 becomes quantity 6
                ' and price 30.
                For Each adicional In itemIfood.options
                    adicional.quantity = adicional.quantity * itemIfood.quantity
                    adicional.price = adicional.unitPrice * adicional.quantity
                    IncluirItemAdicional(ProdutoInteiro, itemIfood, adicional)
                Next

                ' Single raises an error unless exactly one extra matches the head's code;
                ' TratarProdutos rejects items whose options share a code before they reach here.
                ProdutoInteiro.Adicionais.Remove(ProdutoInteiro.Adicionais.Single(Function(f) f.codigo_produto = ProdutoInteiro.codigo_produto))
            Else
                ' TryParse stores the parsed code in codigo_produto, and IIf evaluates both
                ' arguments, so a non-numeric code ends as 0.
                ProdutoInteiro.codigo_produto = IIf(Int64.TryParse(itemIfood.externalCode, ProdutoInteiro.codigo_produto), ProdutoInteiro.codigo_produto, 0)
                ProdutoInteiro.descricao_produto = itemIfood.name
                ProdutoInteiro.quantidade = itemIfood.quantity
                ProdutoInteiro.valor_unitario = itemIfood.unitPrice
                ProdutoInteiro.total = itemIfood.totalPrice
                ProdutoInteiro.total_com_servico = itemIfood.totalPrice
                ProdutoInteiro.acrescimo = itemIfood.addtion
                ProdutoInteiro.subtotal = itemIfood.price
                ProdutoInteiro.tipo_produto = TipoProdutoEnum.INTEIRO
                ProdutoInteiro.Adicionais = New List(Of cls_produtos_adicionais)
                ' Options are scaled the same way as in the first branch, but none is removed,
                ' since the item itself is the head.
                If Not IsNothing(itemIfood.options) Then
                    For Each adicional In itemIfood.options
                        adicional.quantity = adicional.quantity * itemIfood.quantity
                        adicional.price = adicional.unitPrice * adicional.quantity
                        IncluirItemAdicional(ProdutoInteiro, itemIfood, adicional)
                    Next
                End If
            End If
        Catch ex As Exception
            MensagemErro = "Método de origem: TratarProdutoInteiro" & Chr(13) + Chr(10) & ex.Message
            Throw New Exception(MensagemErro)
        End Try

        Return ProdutoInteiro
    End Function

    ''' <summary>
    ''' Busca o código do produto no cadastro de produtos do PDV
    ''' </summary>
    ''' <param name="codigoProduto"></param>
    ''' <returns></returns>
    Private Function ProdutoEspecial(codigoProduto As Int64) As String
        ' Reports the kind of a product in the local register for the first licensed store:
        ' "PIZZA" when the Pizza flag is set, otherwise "COMBO" when Combo is set. A code that is
        ' not found, or a product with neither flag, yields Nothing; the latter happens because
        ' the function ends without a Return. String codes from callers are converted to Int64 at
        ' the call, so a non-numeric code fails in the caller before this Try.
        Try
            If IsNothing(cadastro) Then cadastro = New GwCadastro.Operacoes
            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.DadosGerais.CodigoProduto = codigoProduto
            ' The search leaves the found product in cadastro.Produtos.DadosGerais, the same
            ' shared object that TratarProdutosPizza reads.
            If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.LocalBancoDados, True, True, False, False, "", False) Then
                If cadastro.Produtos.DadosGerais.Pizza Then
                    Return "PIZZA"
                ElseIf cadastro.Produtos.DadosGerais.Combo Then
                    Return "COMBO"
                End If
            Else
                Return Nothing
            End If
        Catch ex As Exception
            MensagemErro = "Método de origem: ProdutoEspecial" & Chr(13) + Chr(10) & ex.Message
            Throw New Exception(MensagemErro)
        End Try
    End Function

    ''' <summary>
    ''' Faz o tratamneto de dados dos produtos e adicionais do Ifood para criar os seus produtos no PDV
    ''' </summary>
    ''' <param name="pedidoIfood">Pedido do Ifood</param>
    ''' <returns>Retorna um array de produtos da classe cls_produtos</returns>
    Private Function TratarProdutos(pedidoIfood As RespostaDetalhesPedido) As List(Of cls_produtos)
        ' Returns Nothing when the order has no items list; otherwise it returns one entry per
        ' item, with pizzas repeated by quantity. The order's items list is extended, and its
        ' items and options are changed along the way.
        Dim ListaProdutosGw As List(Of cls_produtos) = Nothing

        Dim Observacao As String = String.Empty

        Try

            If Not IsNothing(pedidoIfood.items) Then

                ListaProdutosGw = New List(Of cls_produtos)

                ' Options carrying customizations are taken out of their items and appended as
                ' items of their own, so the loop below treats them like any other line of the
                ' order.
                Dim ComboItemsList As List(Of RespostaDetalhesPedido.RespostaItems) = TratarNovoComboIfood(pedidoIfood.items)
                pedidoIfood.items.AddRange(ComboItemsList)

                For Each itemIfood In pedidoIfood.items

                    Dim ProdutoGw As cls_produtos = Nothing

                    ' Reset so that the kind is recomputed here rather than kept from the iFood
                    ' data or an earlier pass.
                    itemIfood.tipoProduto = Nothing

                    Observacao = String.Empty

                    If Not IsNothing(itemIfood.options) Then
                        If itemIfood.options.Count > 0 Then

                            Dim ListOfSameCodeOptions As New List(Of RespostaDetalhesPedido.RespostaItemsOptions)
                            Dim HasRepeatedOptions As Boolean = False
                            Dim Message As String = ""
                            ' For each option, this gathers every option that shares its external
                            ' code; the first group with more than one member stops the search and
                            ' is the one listed in the error.
                            For Each product In itemIfood.options
                                ListOfSameCodeOptions = itemIfood.options.Where(Function(f) f.externalCode = product.externalCode).ToList
                                If ListOfSameCodeOptions.Count > 1 Then
                                    HasRepeatedOptions = True
                                    Exit For
                                End If
                            Next

                            If HasRepeatedOptions = True Then

                                ListOfSameCodeOptions.ForEach(Sub(f) Message = Message & f.name & " - Cód. PDV:" & f.externalCode & Chr(13))
                                ' The Catch below passes ExceptionIfood up unchanged, so the
                                ' caller receives this message with the offending options, one per
                                ' line.
                                Throw New ExceptionIfood("Existem ítens neste pedido que estão com o código de PDV repetidos. Revise seu cardápio do Ifood! Seguem os ítens:" & Chr(13) + Chr(10) & Message)

                            End If
                        End If
                    End If

                    Observacao = TratarObservacao(itemIfood)

                    'Trata-se de um produto específico, podendo ser Pizza ou Combo (esse último ainda não foi implementado pelo Ifood)
                    If IsNumeric(itemIfood.externalCode) Then
                        ' Codes 0 and 10000 are never looked up for the item itself; comparing the
                        ' string with numbers relies on the IsNumeric check above.
                        If itemIfood.externalCode <> 10000 AndAlso itemIfood.externalCode <> 0 Then
                            itemIfood.tipoProduto = ProdutoEspecial(itemIfood.externalCode)
                        End If
                    End If
                    ' When the item code gives no kind, the options are tried in order, and the
                    ' first one that the register marks as pizza or combo sets the kind. For
                    ' example, an item coded 10000 whose second option is a pizza flavour becomes
                    ' PIZZA.
                    If IsNothing(itemIfood.tipoProduto) Then
                        'Verificando se o produto é do tipo Pizza mesmo assim
                        If Not IsNothing(itemIfood.options) Then
                            If itemIfood.options.Count > 0 Then
                                For Each optionIfood In itemIfood.options
                                    If IsNumeric(optionIfood.externalCode) Then
                                        If optionIfood.externalCode <> 0 Then
                                            itemIfood.tipoProduto = ProdutoEspecial(optionIfood.externalCode)
                                            If Not IsNothing(itemIfood.tipoProduto) Then
                                                Exit For
                                            End If
                                        End If
                                    End If
                                Next
                            End If
                        End If
                    End If

                    'Verificando se é do tipo Combo ou Inteiro
                    If itemIfood.tipoProduto <> "PIZZA" AndAlso itemIfood.tipoProduto <> "COMBO" Then itemIfood.tipoProduto = "INTEIRO"

                    ' Only PIZZA has its own builder; COMBO falls to Case Else and is built as a
                    ' whole product by TratarProdutoInteiro.
                    Select Case itemIfood.tipoProduto
                        Case "PIZZA"
                            ProdutoGw = TratarProdutosPizza(itemIfood)
                        Case Else
                            ProdutoGw = TratarProdutoInteiro(itemIfood)
                    End Select

                    ' The note from TratarObservacao replaces whatever observation the built
                    ' product carried.
                    ProdutoGw.observacao_pedido = Observacao

                    ' A pizza head holds a flavour share rather than the item quantity, so the
                    ' same ProdutoGw object is added once per unit: quantity 2 adds it twice.
                    ' Other kinds are added once and carry the quantity inside.
                    If ProdutoGw.tipo_produto = TipoProdutoEnum.PIZZA Then
                        For i As Integer = 0 To itemIfood.quantity - 1
                            ListaProdutosGw.Add(ProdutoGw)
                        Next
                    Else
                        ListaProdutosGw.Add(ProdutoGw)
                    End If
                Next
            End If
        Catch ex As ExceptionIfood
            ' This Catch is kept apart from the generic one so that iFood menu errors keep their
            ' type and message instead of being wrapped.
            Throw ex
        Catch ex As Exception
            MensagemErro = "Método de origem: TratarProdutos" & Chr(13) + Chr(10) & ex.Message
            Throw New Exception(MensagemErro)
        End Try

        Return ListaProdutosGw
    End Function

    ''' <summary>
    ''' Trata as opções de itens de um combo Ifood
    ''' </summary>
    ''' <returns></returns>
    Private Function TratarNovoComboIfood(itens As List(Of RespostaDetalhesPedido.RespostaItems)) As List(Of RespostaDetalhesPedido.RespostaItems)

        ' For each item, every option with a non-empty customizations list becomes a new item
        ' built from the option's own fields, with its customizations as the new item's options.
        ' The option is then removed from its parent. Only the new items are returned, and the
        ' caller appends them.
        Try
            Dim ComboItems As New List(Of RespostaDetalhesPedido.RespostaItems)
            ' Options to remove are collected and taken out after the inner loop, since a list
            ' cannot change while For Each walks it.
            Dim ItemsToDelete As New List(Of RespostaDetalhesPedido.RespostaItemsOptions)

            For Each itemCustom In itens
                If Not IsNothing(itemCustom.options) Then
                    If itemCustom.options.Count > 0 Then
                        For Each OptionsCustom In itemCustom.options
                            If Not IsNothing(OptionsCustom.customizations) Then
                                If OptionsCustom.customizations.Count > 0 Then
                                    ' The new item copies the option's quantity and prices as they
                                    ' are, without scaling them by the parent item's quantity.
                                    Dim Item As New RespostaDetalhesPedido.RespostaItems With {
                                        .index = OptionsCustom.index,
                                        .id = OptionsCustom.id,
                                        .name = OptionsCustom.name,
                                        .type = OptionsCustom.type,
                                        .externalCode = OptionsCustom.externalCode,
                                        .ean = OptionsCustom.ean,
                                        .quantity = OptionsCustom.quantity,
                                        .unit = OptionsCustom.unit,
                                        .unitPrice = OptionsCustom.unitPrice,
                                        .addtion = OptionsCustom.addition,
                                        .price = OptionsCustom.price
                                    }
                                    If IsNothing(Item.options) Then Item.options = New List(Of RespostaDetalhesPedido.RespostaItemsOptions)
                                    For Each [Option] In OptionsCustom.customizations
                                        Item.options.Add(New RespostaDetalhesPedido.RespostaItemsOptions With {
                                        .id = [Option].id,
                                        .externalCode = [Option].externalCode,
                                       .name = [Option].name,
                                       .groupName = [Option].groupName,
                                       .type = [Option].type,
                                       .quantity = [Option].quantity,
                                       .unitPrice = [Option].unitPrice,
                                       .addition = [Option].addition,
                                       .price = [Option].price
                                   })
                                    Next
                                    ComboItems.Add(Item)
                                    ItemsToDelete.Add(OptionsCustom)
                                End If
                            End If
                        Next
                    End If
                End If
                If ItemsToDelete.Count > 0 Then
                    ' Except builds a new list without the collected options, matching them by the
                    ' type's default equality; clearing the list afterwards keeps each item's
                    ' removals separate.
                    itemCustom.options = itemCustom.options.Except(ItemsToDelete).ToList
                    ItemsToDelete.Clear()
                End If
            Next

            Return ComboItems

        Catch ex As ExceptionIfood
            Throw ex
        Catch ex As Exception
            MensagemErro = "Método de origem: TratarNovoComboIfood" & Chr(13) + Chr(10) & ex.Message
            Throw New Exception(MensagemErro)
        End Try
    End Function

    ''' <summary>
    ''' Declared without As, so it returns Object; it does nothing and always returns Nothing.
    ''' </summary>
    Function BaixarEvidencia()

        Return Nothing

    End Function

End Class
