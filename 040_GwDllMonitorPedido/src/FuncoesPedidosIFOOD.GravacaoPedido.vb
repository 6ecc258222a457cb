' Turns a received delivery order into the item layout the sales system stores, then saves it with
' its customer, payment and print request. TrataPedidosIFOOD runs TrataObservacaoDoItem on each
' item, then sends it to TrataItemPizza, TrataItemCombo or TrataItemInteiro, which rewrite items
' and subitems in place. GravaPedido works on the class-level listaPedidos and a fresh cadastros
' instance in a fixed order: customer, GravaProduto, GravaFormaRecebimento, AcionaImpressor,
' Integration, Confirmation, then the imported flag; any exception triggers ExcluiPedidoLancado.
' BaixaAutomatica, for the older system version, needs an open cash register and a successful
' fiscal request before the settle updates in BaixaVersaoAntiga.
Partial Public Class FuncoesPedidosIFOOD
    ''' <summary>
    ''' Returns True or throws; it never returns False. The same statusPedido is stamped on the
    ''' order on every pass and handed to each item handler.
    ''' </summary>
    Private Function TrataPedidosIFOOD(listaPedidos As cls_produto_ifood, statusPedido As StatusPollingEnum) As Boolean
        Try
            Dim qtdPizza As Integer = 0
            Dim listaItensTrataPizza As New List(Of cls_produto_ifood)
            ' The count is read once, so the loop covers only the items present on entry; anything
            ' appended to the items list while looping is not visited.
            Dim qtdItens As Integer = listaPedidos.items.Count

            ' Cliente(0) is indexed right below, so license data is loaded synchronously when
            ' nothing is cached; if it is still empty after loading, the index throws and the
            ' error is rewrapped.
            If licenca.Cliente.Count <= 0 Then
                licenca.ObterDadosLicencaAsync().GetAwaiter().GetResult()
            End If

            ' The store id must be set before TrataItemPizza runs product lookups through
            ' cadastros.Produtos.
            cadastros.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            For contaItem As Integer = 0 To qtdItens - 1
                listaPedidos.statusPedido = statusPedido
                'trata observação do item
                TrataObservacaoDoItem(listaPedidos.items(contaItem))
                'trata itens pizza
                qtdPizza = utilitariosLocal.VerificaPizzaQtdPedacos(listaPedidos.items(contaItem).subItems)

                ' TrataObservacaoDoItem has already removed the code-10000 subitems, so the piece
                ' count only sees the rest. The pizza test comes before the combo test, so a pizza
                ' whose code is "10001" is still handled as a pizza. Only a positive count reaches
                ' TrataItemPizza, which divides by it.
                If qtdPizza > 0 Then
                    listaPedidos.items(contaItem).tipoProduto = TipoProdutoEnum.PIZZA
                    TrataItemPizza(listaPedidos.items(contaItem), statusPedido)
                Else
                    ' This is an exact string match. A code such as " 10001" does not count as a
                    ' combo here, though the CDbl checks in TrataItemCombo would treat it as
                    ' 10001.
                    If listaPedidos.items(contaItem).externalCode = "10001" Then
                        listaPedidos.items(contaItem).tipoProduto = TipoProdutoEnum.COMBO
                        TrataItemCombo(listaPedidos.items(contaItem), statusPedido)
                    Else
                        ' Every other item takes this path, including one with no externalCode.
                        listaPedidos.items(contaItem).tipoProduto = TipoProdutoEnum.INTEIRO
                        TrataItemInteiro(listaPedidos.items(contaItem), statusPedido)
                    End If
                End If
            Next

            Return True

        Catch ex As Exception
            ' Callers get a new plain Exception carrying only the message text, not the original
            ' type. The other methods here do the same.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Promotes the first subitem to stand for the combo line and rescales the remaining subitems.
    ''' Example: combo "Combo X" qty 2; first subitem "Burger" qty 1, totalPrice 20; second "Soda",
    ''' code 200, qty 1, totalPrice 5. The item becomes "Burger", qty 2, price 20, totalPrice 40,
    ''' observations "Combo X". Soda becomes qty 2, price 5, totalPrice 10, observations "Combo X".
    ''' </summary>
    Private Function TrataItemCombo(item As cls_ItensPedido, statusPedido As StatusPollingEnum) As Boolean
        Try
            Dim precoTotalItem As Decimal = 0
            Dim precoTotalSubItem As Decimal = 0
            Dim qtdTotalItem As Decimal = 0
            Dim qtdTotalSubItem As Decimal = 0
            Dim precoUnitario As Decimal = 0
            Dim observacao As String = ""
            ' With no subitems the item is left as received, still tagged COMBO by the caller.
            If item.subItems.Count <= 0 Then
                Return True
            End If

            ' Exit For makes this run for index 0 only. Leaving right after the Remove also keeps
            ' the loop from indexing the shortened list.
            For contaSub As Integer = 0 To item.subItems.Count - 1
                Dim subItem = item.subItems(contaSub)
                item.externalCode = item.subItems(contaSub).externalCode
                item.addition = item.subItems(contaSub).addition
                item.discount = item.subItems(contaSub).discount

                ' The combo's own name is kept as observation text before the name is replaced by
                ' the subitem's.
                If item.observations <> "" Then
                    item.observations += " " + item.name
                Else
                    item.observations = item.name
                End If


                observacao = item.name
                item.name = item.subItems(contaSub).name
                ' The item quantity becomes combo quantity times first-subitem quantity. That
                ' product is then the multiplier for every remaining subitem below.
                item.quantity = item.quantity * item.subItems(contaSub).quantity
                item.tipoProduto = TipoProdutoEnum.COMBO

                'calcula preco total do item
                item.totalPrice = item.subItems(contaSub).totalPrice * item.quantity
                precoTotalItem = item.subItems(contaSub).totalPrice
                'atribui o preco unitario
                item.price = precoTotalItem
                item.tipoProduto = TipoProdutoEnum.COMBO

                subItem = Nothing
                item.subItems.Remove(item.subItems(contaSub))

                Exit For
            Next

            ' Only subitems with a numeric code other than 10001 are rescaled; subitems with
            ' non-numeric codes keep their received values.
            For contaItemCombo As Integer = 0 To item.subItems.Count - 1
                If IsNumeric(item.subItems(contaItemCombo).externalCode) Then
                    If CDbl(item.subItems(contaItemCombo).externalCode) <> 10001 Then
                        With item.subItems(contaItemCombo)
                            .addition = item.subItems(contaItemCombo).addition
                            .discount = item.subItems(contaItemCombo).discount
                            qtdTotalSubItem = item.quantity * item.subItems(contaItemCombo).quantity
                            .quantity = qtdTotalSubItem

                            ' The received totalPrice is again read as a unit price. Running this
                            ' method twice on the same item would multiply the subitem values
                            ' again.
                            precoTotalSubItem = item.subItems(contaItemCombo).totalPrice
                            .observations = observacao
                            .price = precoTotalSubItem
                            .totalPrice = precoTotalSubItem * qtdTotalSubItem
                        End With
                    End If
                End If
            Next

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Scales every subitem by the item quantity, reading each subitem's received totalPrice as its
    ''' unit price. Example: item qty 3, subitem qty 2, totalPrice 4 becomes qty 6, price 4,
    ''' totalPrice 24.
    ''' </summary>
    Private Function TrataItemInteiro(item As cls_ItensPedido, statusPedido As StatusPollingEnum) As Boolean
        Try
            Dim precoTotalItem As Decimal = 0
            Dim precoTotalSubItem As Decimal = 0
            Dim qtdTotalItem As Decimal = 0
            Dim qtdTotalSubItem As Decimal = 0
            Dim precoUnitario As Decimal = 0

            If item.subItems.Count <= 0 Then
                Return True
            End If

            For contaSub As Integer = 0 To item.subItems.Count - 1
                With item.subItems(contaSub)
                    precoUnitario = .totalPrice
                    qtdTotalSubItem = .quantity * item.quantity
                    precoTotalSubItem = precoUnitario * qtdTotalSubItem

                    .quantity = qtdTotalSubItem
                    .totalPrice = precoTotalSubItem
                    .price = precoUnitario
                End With
            Next

            ' A missing code is set to 10000, which sends the item into the promotion block below.
            If IsNothing(item.externalCode) Then
                item.externalCode = 10000
            End If

            If IsNumeric(item.externalCode) Then
                ' For an item with code 10000, the first numeric subitem with a different code
                ' gives the item its code, addition, discount, price, quantity and totalPrice, and
                ' is then removed. Its name is not copied. The values are the ones already scaled
                ' above, so in the earlier example the item takes qty 6, price 4, totalPrice 24.
                If CDbl(item.externalCode) = 10000 Then
                    For contaItemInteiro As Integer = 0 To item.subItems.Count - 1
                        If IsNumeric(item.subItems(contaItemInteiro).externalCode) Then
                            If CDbl(item.subItems(contaItemInteiro).externalCode) <> 10000 Then
                                With item
                                    .addition = item.subItems(contaItemInteiro).addition
                                    .discount = item.subItems(contaItemInteiro).discount
                                    .externalCode = item.subItems(contaItemInteiro).externalCode
                                    .observations = item.observations
                                    .price = item.subItems(contaItemInteiro).price
                                    .quantity = item.subItems(contaItemInteiro).quantity
                                    .totalPrice = item.subItems(contaItemInteiro).totalPrice
                                End With

                                ' Removing and then leaving the loop promotes exactly one subitem
                                ' and avoids indexing past the shortened list.
                                item.subItems.Remove(item.subItems(contaItemInteiro))

                                Exit For
                            End If
                        End If
                    Next
                End If
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Merges subitems with numeric code 10000 into one observation text and removes them. The text
    ''' then overwrites the observation of the first remaining subitem whose numeric code is not
    ''' 10000. Example: "Sem cebola"(10000), "Bacon"(500), "Bem passado"(10000) leaves only "Bacon",
    ''' with observations "Sem cebola Bem passado". If no such subitem remains, the text is dropped.
    ''' </summary>
    Private Function TrataObservacaoDoItem(item As cls_ItensPedido) As Boolean
        Try
            Dim lerSubitensDoItem As Boolean = False
            Dim observacaoDoItem As String = ""
            Dim listaParaRemoverItem As New List(Of String)
' The For bound is fixed on entry and a removal shifts later entries, so after each removal the
' scan restarts from index 0. Each restart follows a removal, so the loop ends.
RelerItem:
            For contaSubItem As Integer = 0 To item.subItems.Count - 1
                If IsNumeric(item.subItems(contaSubItem).externalCode) Then
                    If CDbl(item.subItems(contaSubItem).externalCode) = 10000 Then
                        If observacaoDoItem = "" Then
                            observacaoDoItem = item.subItems(contaSubItem).name
                        Else
                            observacaoDoItem += " " + item.subItems(contaSubItem).name
                        End If
                        'remove o item
                        item.subItems.Remove(item.subItems(contaSubItem))
                        'relê os itens
                        GoTo RelerItem
                    End If
                End If
            Next

            If observacaoDoItem <> "" Then
                For contaNovoItem As Integer = 0 To item.subItems.Count - 1
                    If IsNumeric(item.subItems(contaNovoItem).externalCode) Then
                        If CDbl(item.subItems(contaNovoItem).externalCode) <> 10000 Then
                            item.subItems(contaNovoItem).observations = observacaoDoItem
                            ' Leaves after the first match, so only one subitem receives the text.
                            GoTo SaiDaRotina
                        End If
                    End If
                Next
            End If
SaiDaRotina:
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Splits a multi-pizza line into one list entry per pizza, then prices each flavor subitem as
    ''' a fraction of a whole pizza. Extras are priced from their own quantity and price.
    ''' </summary>
    Private Function TrataItemPizza(itemPizza As cls_ItensPedido, statusPedido As StatusPollingEnum) As Boolean
        Try
            Dim qtdPizza As Integer = 0
            Dim percentualPedaco As Decimal = 0
            Dim qtdMeioPedaco As Decimal = 0
            Dim mayorPreco As Decimal = 0
            Dim percentualTotalPizza As Decimal = 0
            Dim percentualPedacoFaltando As Decimal = 0
            Dim qtdPedaco As Decimal = 0
            Dim precoTotalPedaco As Decimal = 0
            Dim tipoProdutoItem As TipoProdutoEnum = TipoProdutoEnum.INTEIRO
            Dim precoTotalItemPizza As Decimal = 0
            Dim qtdTotalItemPizza As Decimal = 0

            ' For quantity N this appends the item N-1 more times to the class-level
            ' listaPedidos.items. For example, quantity 3 adds two more entries.
            If itemPizza.quantity > 1 Then
                For contaItem As Integer = 0 To itemPizza.quantity - 2
                    listaPedidos.items.Add(itemPizza)
                Next
            End If

            qtdPizza = utilitariosLocal.VerificaPizzaQtdPedacos(itemPizza.subItems)
            ' Keeps the quantity as received, because quantity is set to 1 next. Each entry above
            ' stands for one pizza, so non-pizza subitems keep their per-pizza quantity.
            qtdTotalItemPizza = itemPizza.quantity

            With itemPizza
                .quantity = 1
                .qtdPedacoPizza = qtdPizza
            End With

            ' Computes the per-piece share 1/qtdPizza, passed through FormataMoedaBrasil with 3 as
            ' its last argument, and the remainder left after multiplying that share back by the
            ' piece count. If three pieces give a share of 0.333, the remainder is 0.001. Only the
            ' first pizza piece gets it, as 0.334, so the shares add up to 1.
            percentualPedaco = utilitarios.FormataMoedaBrasil(1 / qtdPizza, True, 3)
            percentualPedacoFaltando = utilitarios.FormataMoedaBrasil(1 - (percentualPedaco * qtdPizza), True, 3)

            For contaPedacos As Integer = 0 To itemPizza.subItems.Count - 1
                tipoProdutoItem = TipoProdutoEnum.INTEIRO
                With itemPizza.subItems(contaPedacos)
                    ' Additions are cleared on every subitem, pizza pieces and extras alike.
                    itemPizza.subItems(contaPedacos).addition = 0
                    qtdPedaco = .quantity
                    ' The subitem's total is scaled up to a whole-pizza price. Example: two
                    ' flavors, one with totalPrice 30, gives price 60, quantity 0.5 and totalPrice
                    ' 30.
                    precoTotalItemPizza = qtdPizza * .totalPrice

                    ' A subitem counts as a pizza piece only if its code is numeric and the local
                    ' product lookup finds it with the Pizza flag set. Each lookup overwrites the
                    ' shared cadastros.Produtos state.
                    If IsNumeric(itemPizza.subItems(contaPedacos).externalCode) Then
                        cadastros.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                        cadastros.Produtos.DadosGerais.CodigoProduto = itemPizza.subItems(contaPedacos).externalCode
                        If cadastros.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.LOCAL, True, True, False, False, "", False) Then
                            If cadastros.Produtos.DadosGerais.Pizza Then
                                tipoProdutoItem = TipoProdutoEnum.PIZZA
                            End If
                        End If
                    End If

                    If tipoProdutoItem = TipoProdutoEnum.PIZZA Then
                        .quantity = percentualPedaco + percentualPedacoFaltando
                        'zera a variavel pois o percentual faltando apenas uma vez será adicionado em um pedaço
                        percentualPedacoFaltando = 0
                        .price = precoTotalItemPizza
                        .totalPrice = .quantity * precoTotalItemPizza
                        itemPizza.subItems(contaPedacos).tipoProduto = TipoProdutoEnum.PIZZA
                    Else
                        .price = .price
                        ' Extras keep their received quantity and price; only totalPrice is
                        ' rebuilt from them, e.g. qty 2 at price 3 gives 6.
                        .totalPrice = qtdPedaco * .price
                        itemPizza.subItems(contaPedacos).tipoProduto = TipoProdutoEnum.INTEIRO
                    End If


                End With

            Next

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True on success, including when the order already exists; on failure it throws after
    ''' cleanup.
    ''' </summary>
    Public Function GravaPedido(correlationId As String) As Boolean
        Try
            ' These failures still reach the Catch, so ExcluiPedidoLancado also runs for them.
            If Not licenca.ObterDadosLicenca Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If

            If Not configuracao.ObterConfiguracao(0) Then
                Throw New Exception("Não foi possível obter os dados das configurações do sistema!")
            End If

            If listaPedidos.items.Count <= 0 Then
                Throw New Exception("Nenhum produto informado")
            End If

            Dim tbCliente As New DataTable
            Dim nomeCliente() As String
            Dim telefoneCliente() As String
            Dim enderecoCliente As New GwCadastro.cls_cliente_endereco
            Dim complementoTelefone As String = ""

            utilitarios.ObterConfigServidor()

            ' A new cadastros instance per call keeps customer and product state from an earlier
            ' order from carrying over. The store id is set on both sub-objects.
            cadastros = New GwCadastro.Operacoes
            cadastros.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastros.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            ' An order already recorded under this correlationId is not saved again. Integration
            ' and Confirmation are re-sent and the method returns True, so a repeated call does
            ' not create a duplicate.
            If Me.vendas.DeliveryVerificaPedidoExistente(TorvaBex.OpcaoPesquisaProdutosVendidos.NUMERO_PEDIDO_IFOOD, correlationId, TorvaBex.VesaoSistemaEnum.NOVO, "", "", 0, "") Then
                Integration(correlationId)
                Confirmation(correlationId, False)
                Return True
            End If

            ' Dashes are removed first, so the split below works only on spaces.
            listaPedidos.customer.phone = Replace(listaPedidos.customer.phone, "-", "")
            cadastros.Cliente.IfoodId = listaPedidos.customer.id
            ' Loads any existing customer with this id before its fields are overwritten. The
            ' result is not checked here, unlike the reload after saving.
            cadastros.Cliente.CarregaVariavelCliente(GwCadastro.OpcaoPesquisaCliente.IFOOD_ID)

            cadastros.Cliente.IfoodId = listaPedidos.customer.id
            cadastros.Cliente.ValorTaxaEntrega = listaPedidos.deliveryFee
            cadastros.Cliente.DddPesquisa = ""
            cadastros.Cliente.TelefonePesquisa = ""
            complementoTelefone = ""

            ' Example: "0800 123 4567 ID: 99" gives area code "11" and number "08001234567". The
            ' tokens are joined until the first one starting with "ID:", and the full phone text
            ' is later added to the address complement.
            If Mid(Trim(listaPedidos.customer.phone), 1, 4) = "0800" Then
                complementoTelefone = listaPedidos.customer.phone
                telefoneCliente = Split(listaPedidos.customer.phone, " ")

                ' A phone with no space, such as "11987654321", gives one token and is rejected.
                If telefoneCliente.Length < 2 Then
                    Throw New Exception("Telefone não informado!")
                End If

                cadastros.Cliente.DddPesquisa = "11"

                For j As Integer = 0 To telefoneCliente.Length - 1
                    If Mid(Trim(telefoneCliente(j)), 1, 3) <> "ID:" Then
                        cadastros.Cliente.TelefonePesquisa += Trim(telefoneCliente(j))
                    Else
                        Exit For
                    End If
                Next
            Else
                telefoneCliente = Split(listaPedidos.customer.phone, " ")

                If telefoneCliente.Length < 2 Then
                    Throw New Exception("Telefone não informado!")
                End If

                ' The first two characters of the first token become the area code and the
                ' remaining tokens are joined. Example: "11 98765 4321" gives "11" and
                ' "987654321".
                For j As Integer = 0 To telefoneCliente.Length - 1
                    If j = 0 Then
                        cadastros.Cliente.DddPesquisa = Mid(Trim(telefoneCliente(j)), 1, 2)
                    Else
                        cadastros.Cliente.TelefonePesquisa += Trim(telefoneCliente(j))
                    End If
                Next
            End If

            cadastros.Cliente.Nome = ""
            cadastros.Cliente.Sobrenome = ""

            ' Split returns one empty word for an empty name, so this length check never fires;
            ' the later check on Nome rejects empty names. A leading space also leaves Nome empty
            ' and is rejected.
            nomeCliente = Split(listaPedidos.customer.name, " ")

            If nomeCliente.Length <= 0 Then
                Throw New Exception("Nome do cliente não informado!")
            End If

            For j As Integer = 0 To nomeCliente.Length - 1
                If j = 0 Then
                    cadastros.Cliente.Nome = utilitarios.RemoveAcentuacao(nomeCliente(j), False, True, 0, False, False, False, False, False)
                Else
                    If cadastros.Cliente.Sobrenome = "" Then
                        cadastros.Cliente.Sobrenome += utilitarios.RemoveAcentuacao(nomeCliente(j), False, True, 0, False, False, False, False, False)
                    Else
                        cadastros.Cliente.Sobrenome += " " + utilitarios.RemoveAcentuacao(nomeCliente(j), False, True, 0, False, False, False, False, False)
                    End If
                End If
            Next

            If cadastros.Cliente.Nome = "" Then
                Throw New Exception("Nome do cliente não informado")
            End If

            ' Trim drops the trailing space when there is no surname.
            cadastros.Cliente.NomeCompleto = Trim(cadastros.Cliente.Nome + " " + cadastros.Cliente.Sobrenome)
            cadastros.Cliente.CodigoOperador = 9999
            cadastros.Cliente.NomeOperador = "MONITOR DE PEDIDOS GW"
            cadastros.Cliente.TipoCliente = "FISICA"
            cadastros.Cliente.CpfCnpj = listaPedidos.customer.taxPayerIdentificationNumber

            'carrega o endereço do cliente
            With enderecoCliente
                .Ativo = True
                .Bairro = utilitarios.RemoveAcentuacao(listaPedidos.deliveryAddress.neighborhood, False, True, 0, False, False, False, False, False)
                .Cep = listaPedidos.deliveryAddress.postalCode
                .Cidade = utilitarios.RemoveAcentuacao(listaPedidos.deliveryAddress.city, False, True, 0, False, False, False, False, False)
                ' The phone text is added to the complement only for 0800 numbers.
                If complementoTelefone = "" Then
                    .Complemento = utilitarios.RemoveAcentuacao(listaPedidos.deliveryAddress.complement, False, True, 0, False, False, False, False, False)
                Else
                    .Complemento = utilitarios.RemoveAcentuacao(listaPedidos.deliveryAddress.complement, False, True, 0, False, False, False, False, False) + " " + complementoTelefone
                End If
                .Endereco = utilitarios.RemoveAcentuacao(listaPedidos.deliveryAddress.streetName, False, True, 0, False, False, False, False, False)
                .Estado = utilitarios.RemoveAcentuacao(listaPedidos.deliveryAddress.state, False, True, 0, False, False, False, False, False)
                .Latitude = listaPedidos.deliveryAddress.coordinates.latitude
                .Longitude = listaPedidos.deliveryAddress.coordinates.longitude
                .Numero = listaPedidos.deliveryAddress.streetNumber
                .Uf = utilitarios.RemoveAcentuacao(listaPedidos.deliveryAddress.state, False, True, 0, False, False, False, False, False)
                .Referencia = utilitarios.RemoveAcentuacao(listaPedidos.deliveryAddress.reference, False, True, 0, False, False, False, False, False)
                .ValorTaxaEntrega = listaPedidos.deliveryFee
            End With

            ' The address list is cleared and given only this order's address before saving.
            If IsNothing(cadastros.Cliente.Endereco) Then
                cadastros.Cliente.Endereco = New List(Of GwCadastro.cls_cliente_endereco)
            End If

            cadastros.Cliente.Endereco.Clear()
            cadastros.Cliente.Endereco.Add(enderecoCliente)

            ' After saving, the customer is reloaded by the same id. A failed reload aborts the
            ' import before any product is written.
            cadastros.Cliente.CodigoCliente = cadastros.Cliente.GravaCliente()

            If Not cadastros.Cliente.CarregaVariavelCliente(GwCadastro.OpcaoPesquisaCliente.IFOOD_ID) Then
                Throw New Exception("Não foi possível obter os dados do cliente!")
            End If

            If Not GravaProduto(correlationId) Then
                Throw New Exception("Não foi possível inserir os produtos!")
            End If

            If Not GravaFormaRecebimento(correlationId) Then
                Throw New Exception("Erro ao realizar a gravação da formma de pagamento!")
            End If

            ' The print request uses the order number held in vendas.LancamentoDados, so it comes
            ' after the products are saved.
            AcionaImpressor(setorImpressaoEnum.FINALIZACAO_PEDIDO)

            Integration(correlationId)
            Confirmation(correlationId, False)

            ' Backslashes are doubled before quotes, so the added escape characters are not
            ' escaped again. The update runs after Integration and Confirmation; if it throws, the
            ' Catch still calls ExcluiPedidoLancado.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_ifood Set importado=1 where correlationId='" & Replace(Replace(correlationId, "\", "\\"), "'", "''") & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")

            If configuracao.Geral.AppBaixaAutomatica Then
                Try
                Catch ex As Exception
                    _ocorrencia = ex.Message
                End Try
            End If

            Return True
        Catch ex As Exception
            ' Cleanup for this correlationId runs on every failure path, including those before
            ' anything was saved.
            ExcluiPedidoLancado(correlationId)
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' A closed cash register is reported through _ocorrencia and a False result, not an exception.
    ''' For the older version, the settle updates run only after the fiscal request succeeds.
    ''' </summary>
    Public Function BaixaAutomatica() As Boolean
        Try
            If Not (vendas.Abertura.VerificaCaixaAberto(0)) Then
                _ocorrencia = "Caixa não esta aberto!"
                Return False
            End If

            If _versaoSistema = VersaoSistemaEnum.ANTIGA Then
                If Not EmitissaoCupomFiscalVersaoAntiga() Then
                    _ocorrencia = "Não foi possível aprovar o pedido no servidor fiscal!"
                    Return False
                End If
                BaixaVersaoAntiga()
            Else

            End If

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The fiscal emitter is created on first use and then reused. Each call sets the order number
    ''' from vendas.LancamentoDados and the reference from listaPedidos, and returns the server
    ''' call's result.
    ''' </summary>
    Private Function EmitissaoCupomFiscalVersaoAntiga() As Boolean
        Try
            If IsNothing(fiscal) Then
                fiscal = New GwFiscal.Emissor.Funcoes
            End If

            fiscal.GerenciadorSat.NumeroPedido = vendas.LancamentoDados.NumeroPedido
            fiscal.GerenciadorSat.NumeroPedidoPortalIntegracao = listaPedidos.reference
            fiscal.GerenciadorSat.CodigoOperador = 9999
            fiscal.GerenciadorSat.NomeOperador = "GW MONITOR"
            fiscal.GerenciadorSat.ModuloVendaSelecao = GwFiscal.ModuloVenda.ACOMPANHAMENTO
            Return fiscal.GerenciadorSat.RealizaComunicacaoServidor(GwFiscal.OpcaoSolicitacaoGerenciadorFiscalEnum.SAT_EMISSAO_CUPOM_ANTIGA)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Private Function BaixaVersaoAntiga() As Boolean
        Try
            ' These three updates flag the order as settled in its delivery, cash-detail and
            ' payment rows. Rows match on store id and order number, with excluded rows skipped.
            ' Only the first update also stamps the movement date, closing number and period from
            ' vendas.Abertura.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_pedidodelivery_local set data_base='" & utilitarios.FormataDataMysql(vendas.Abertura.DataBaseMovimento) & "',baixa=1,numero_abertura='" & vendas.Abertura.NumeroFechamento & "',periodo='" & (vendas.Abertura.Periodo).ToString & "' where excluido=0 and numero_pedido='" & vendas.LancamentoDados.NumeroPedido & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_caixa_detalha set baixa=1 where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & vendas.LancamentoDados.NumeroPedido & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_pagamento_delivery_local set baixa=1 where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & vendas.LancamentoDados.NumeroPedido & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Only the older version uses setorFinalizacao: EXPEDICAO and IMPRESSAO_GERAL both insert an
    ''' EXPEDICAO request, and FINALIZACAO_PEDIDO inserts PEDIDO. The newer version always records a
    ''' general ticket request at CAIXA.
    ''' </summary>
    Public Function AcionaImpressor(setorFinalizacao As setorImpressaoEnum) As Boolean
        Try
            Dim dadosImpressao As New MireVel.cls_dados_consulta_impressora
            Select Case _versaoSistema
                Case VersaoSistemaEnum.ANTIGA
                    'NOME_SETOR=DELIVERY  MODULO=DELIVERY
                    Select Case setorFinalizacao
                        Case setorImpressaoEnum.EXPEDICAO
                            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_impressor (numero_caixa,idloja,setor,modulo,cupom,datahora,codigo_operador,nome_operador,solicitacao,servico) values ('" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "','" & licenca.Cliente(0).DadosFiscais.IdLoja & "','DELIVERY','DELIVERY','" & vendas.LancamentoDados.NumeroPedido & "','" & utilitarios.ObterDataHoraPadraoMysql() & "','9999','MONITOR PEDIDO GW','EXPEDICAO','0')", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
                        Case setorImpressaoEnum.FINALIZACAO_PEDIDO
                            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_impressor (numero_caixa,idloja,setor,modulo,cupom,datahora,codigo_operador,nome_operador,solicitacao,servico) values ('" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "','" & licenca.Cliente(0).DadosFiscais.IdLoja & "','DELIVERY','DELIVERY','" & vendas.LancamentoDados.NumeroPedido & "','" & utilitarios.ObterDataHoraPadraoMysql() & "','9999','MONITOR PEDIDO GW','PEDIDO','0')", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
                        Case setorImpressaoEnum.IMPRESSAO_GERAL
                            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_impressor (numero_caixa,idloja,setor,modulo,cupom,datahora,codigo_operador,nome_operador,solicitacao,servico) values ('" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "','" & licenca.Cliente(0).DadosFiscais.IdLoja & "','DELIVERY','DELIVERY','" & vendas.LancamentoDados.NumeroPedido & "','" & utilitarios.ObterDataHoraPadraoMysql() & "','9999','MONITOR PEDIDO GW','EXPEDICAO','0')", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
                    End Select

                    ' This runs for the older version whatever setorFinalizacao is, even when no
                    ' insert was made.
                    utilitarios.AtivarDesativaImpressor(True)
                Case VersaoSistemaEnum.NOVA
                    With dadosImpressao
                        .ContaSemServico = False
                        .IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                        .LocalImpressao = "CAIXA"
                        .ModuloVenda = CytaRio.ModuloVendaEnum.MONITOR_DE_PEDIDOS
                        .NumeroControle = vendas.LancamentoDados.NumeroPedido
                        .OperacaoSolicitada = MireVel.OperacaoSolicitadaImpressaoEnum.TIQUETE_IMPRESSAO_GERAL
                    End With

                    impressor.GravaSolicitacaoImpressor(dadosImpressao, True)
            End Select

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
