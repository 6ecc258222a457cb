' Converts one app delivery order (cls_produto_ifood) into a cls_pedido_geral entry and appends it
' to a caller-supplied list. PreenchePedidoApp runs the fill steps in a fixed order.
' PreencheDadosCliente adds the new entry, and every later step writes into the last item of the
' list, so the order matters. Products are sent to pizza, combo or whole-item handlers by their
' type, and some helpers look up catalogue products for the store id taken from the licence data
' loaded in the constructor. Each method catches any failure and rethrows a plain Exception
' carrying only the message, so the original exception type and stack trace are lost.
Imports GwCadastro
Imports TorvaBex
Imports GwLicenca.Gw
Imports GwCadastro.Gw
Imports CytaRio
Imports TorvaBex.Gw

Public Class cls_utilitarios_local
    ''' <summary>
    ''' Shared helper used to strip accents, format numbers and run database queries.
    ''' </summary>
    Dim utilitarios As New CytaRio.Funcoes
    ''' <summary>
    ''' Left as Nothing until the first catalogue lookup creates it. The same instance is then
    ''' reused, so its Produtos state carries over from one lookup to the next.
    ''' </summary>
    Dim cadastroProdutos As GwCadastro.Operacoes
    ''' <summary>
    ''' Supplies the store id and register number through Cliente.Item(0).DadosFiscais, which is
    ''' read only after ObterDadosLicenca has filled it.
    ''' </summary>
    Dim licenca As New GwLicenca.Gw.Licenca()

    ''' <summary>
    ''' Loads the licence data once, so the catalogue lookups can read the store id without loading
    ''' it themselves.
    ''' </summary>
    Sub New()
        Call licenca.ObterDadosLicenca()
    End Sub

    ''' <summary>
    ''' Creates the list entry that every other fill step depends on, filled with the customer's
    ''' name, phone, ids and delivery fee.
    ''' </summary>
    Private Sub PreencheDadosCliente(ByVal pedidoGeral As List(Of cls_pedido_geral), ByVal pedidoApp As cls_produto_ifood)
        Try
            Dim cliente As New cls_dados_cliente
            Dim nome_cliente As String = ""
            Dim sobrenome_cliente As String = ""
            Dim nome_completo As String = ""
            Dim telefone As String = ""
            Dim telefone_cliente As String = ""
            Dim ddd As String = ""
            Dim partes As String()

            ' Splits the name on spaces: the first part becomes the first name and the remaining
            ' parts are joined with single spaces into the surname. For example, "Ana Maria Souza"
            ' gives "Ana" and "Maria Souza". Each part is passed through RemoveAcentuacao.
            partes = Split(pedidoApp.customer.name, " ")
            For i = 0 To partes.Length - 1
                If nome_cliente = "" Then
                    nome_cliente = utilitarios.RemoveAcentuacao(partes(i), False, True, 0L, False, False, False, False, False)
                Else
                    If sobrenome_cliente = "" Then
                        sobrenome_cliente = utilitarios.RemoveAcentuacao(partes(i), False, True, 0L, False, False, False, False, False)
                    Else
                        sobrenome_cliente = sobrenome_cliente & " " & utilitarios.RemoveAcentuacao(partes(i), False, True, 0L, False, False, False, False, False)
                    End If
                End If
            Next
            ' The two parts are always joined with a space, so a one-word name such as "Ana" gives
            ' "Ana " with a trailing space.
            nome_completo = nome_cliente & " " & sobrenome_cliente

            ' The phone text is split on the "ID:" marker. The part before the marker is kept only
            ' when the marker is present, with all spaces removed, so "11 98888 7777 ID: 1234"
            ' gives "11988887777". Without the marker the phone stays empty.
            partes = Split(pedidoApp.customer.phone, "ID:")
            If partes.Length > 1 Then
                telefone_cliente = Replace(Trim(partes(0)), " ", "")
                ddd = Trim(partes(1))
            End If

            With cliente
                .codigoClienteApp = pedidoApp.customer.id
                .cpf_cnpj = pedidoApp.customer.taxPayerIdentificationNumber

                .ddd = "11"
                .telefone = telefone_cliente
                .email = pedidoApp.customer.email
                .nome_cliente = nome_cliente
                .sobrenome_cliente = sobrenome_cliente
                .nome_completo_cliente = nome_completo
                ' Copied before PreencheIdentificacaoPedido subtracts merchant-funded delivery
                ' discounts from pedidoApp.deliveryFee. The customer record therefore holds the
                ' fee before that discount, while the order entry gets the reduced fee.
                .taxaEntrega = pedidoApp.deliveryFee
            End With
            ' This new entry becomes the last item, and every later Preenche step writes to it
            ' through Count - 1. If those steps ran first on an empty list, Item(-1) would throw.
            pedidoGeral.Add(New cls_pedido_geral With {.DadosCliente = cliente})
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the delivery address, passing each text field through RemoveAcentuacao with the same
    ''' flags. Coordinates are copied unchanged and the distance is left blank.
    ''' </summary>
    Private Sub PreencheDadosClienteEndereco(ByVal pedidoGeral As List(Of cls_pedido_geral), ByVal pedidoApp As cls_produto_ifood)
        Try

            Dim endereco As New cls_dados_endereco

            With endereco
                .bairro = utilitarios.RemoveAcentuacao(pedidoApp.deliveryAddress.neighborhood, False, True, 0L, False, False, False, False, False)
                .cep = utilitarios.RemoveAcentuacao(pedidoApp.deliveryAddress.postalCode, False, True, 0L, False, False, False, False, False)
                .cidade = utilitarios.RemoveAcentuacao(pedidoApp.deliveryAddress.city, False, True, 0L, False, False, False, False, False)
                .cliente_distancia = ""
                .cliente_latitude = pedidoApp.deliveryAddress.coordinates.latitude
                .cliente_longitude = pedidoApp.deliveryAddress.coordinates.longitude
                .complemento_endereco = utilitarios.RemoveAcentuacao(pedidoApp.deliveryAddress.complement, False, True, 0L, False, False, False, False, False)
                .endereco = utilitarios.RemoveAcentuacao(pedidoApp.deliveryAddress.streetName, False, True, 0L, False, False, False, False, False)
                .endereco_numero = utilitarios.RemoveAcentuacao(pedidoApp.deliveryAddress.streetNumber, False, True, 0L, False, False, False, False, False)
                .obs_endereco = utilitarios.RemoveAcentuacao(pedidoApp.deliveryAddress.reference, False, True, 0L, False, False, False, False, False)
                .uf = utilitarios.RemoveAcentuacao(pedidoApp.deliveryAddress.state, False, True, 0L, False, False, False, False, False)
            End With

            ' Attaches the address to the customer of the last entry, so PreencheDadosCliente must
            ' already have run.
            pedidoGeral.Item(pedidoGeral.Count - 1).DadosCliente.DadosEndereco = endereco
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one payment line per app payment, then one VOUCHER line per benefit that carries an
    ''' IFOOD-sponsored amount. For example, a 40.00 card payment plus a benefit sponsored with 5.00
    ''' gives two lines, 40.00 and 5.00. Afterwards it maps the delivery method strings onto the
    ''' internal enums.
    ''' </summary>
    Private Sub PreencheFormaPagamento(ByVal pedidoGeral As List(Of cls_pedido_geral), ByVal pedidoApp As cls_produto_ifood)
        Try
            Dim formaPagto As cls_forma_pagamento

            For i = 0 To pedidoApp.payments.Count - 1
                formaPagto = New cls_forma_pagamento
                With formaPagto
                    .descricao = pedidoApp.payments(i).name
                    .integracao_codigo_pagamento = pedidoApp.payments(i).code
                    ' Only the text "true" marks the payment as online; any other value becomes
                    ' offline.
                    If pedidoApp.payments(i).prepaid = "true" Then

                        .pagamentoOnline = True
                    Else
                        .pagamentoOnline = False
                    End If
                    .troco = pedidoApp.payments(i).changeFor
                    .valor = pedidoApp.payments(i).value
                    .bandeiraCartao = pedidoApp.payments(i).issuer
                    .transacaoCartao = pedidoApp.payments(i).transaction
                End With
                pedidoGeral.Item(pedidoGeral.Count - 1).FormaPagamento.Add(formaPagto)
            Next

            If pedidoApp.benefits.Count > 0 Then
                For i = 0 To pedidoApp.benefits.Count - 1
                    ' Only the IFOOD share of the benefit becomes a payment. Merchant-funded
                    ' shares are handled in PreencheIdentificacaoPedido and PreencheProdutos.
                    If pedidoApp.benefits.Item(i).sponsorshipValues.IFOOD > 0 Then
                        formaPagto = New cls_forma_pagamento
                        With formaPagto
                            .descricao = "VOUCHER"
                            .integracao_codigo_pagamento = "VOUCHER"
                            .pagamentoOnline = True
                            .troco = 0.0
                            .valor = pedidoApp.benefits.Item(i).sponsorshipValues.IFOOD
                            .bandeiraCartao = "VOUCHER"
                            .transacaoCartao = "VOUCHER"
                        End With

                        pedidoGeral.Item(pedidoGeral.Count - 1).FormaPagamento.Add(formaPagto)
                    End If
                Next
            End If
            'delivery method
            pedidoGeral.Item(pedidoGeral.Count - 1).modoEntrega.id = deliveryMethodIdEnum.DEFAULT_IFOOD
            Select Case pedidoApp.deliveryMethod.deliveredBy
                Case "MERCHANT"
                    pedidoGeral.Item(pedidoGeral.Count - 1).modoEntrega.deliveredBy = deliveredByEnum.MERCHANT
                Case "IFOOD"
                    pedidoGeral.Item(pedidoGeral.Count - 1).modoEntrega.deliveredBy = deliveredByEnum.IFOOD
                Case "NOT_APPLICABLE"
                    pedidoGeral.Item(pedidoGeral.Count - 1).modoEntrega.deliveredBy = deliveredByEnum.NOT_APPLICABLE
            End Select
            Select Case pedidoApp.deliveryMethod.mode
                Case "DELIVERY"
                    pedidoGeral.Item(pedidoGeral.Count - 1).modoEntrega.mode = deliveryMethodModeEnum.DELIVERY
                Case "TAKEOUT"
                    pedidoGeral.Item(pedidoGeral.Count - 1).modoEntrega.mode = deliveryMethodModeEnum.TAKEOUT
                Case "INDOOR"
                    pedidoGeral.Item(pedidoGeral.Count - 1).modoEntrega.mode = deliveryMethodModeEnum.INDOOR
            End Select
            Select Case pedidoApp.deliveryMethod.id
                Case "DEFAULT"
                    pedidoGeral.Item(pedidoGeral.Count - 1).modoEntrega.id = deliveryMethodIdEnum.DEFAULT_IFOOD
                Case "ECONOMIC"
                    pedidoGeral.Item(pedidoGeral.Count - 1).modoEntrega.id = deliveryMethodIdEnum.ECONOMIC
                Case "PICKUP_AREA"
                    pedidoGeral.Item(pedidoGeral.Count - 1).modoEntrega.id = deliveryMethodIdEnum.PICKUP_AREA
            End Select
            ' Times and value are copied as received, with no conversion.
            pedidoGeral.Item(pedidoGeral.Count - 1).modoEntrega.maxTime = pedidoApp.deliveryMethod.maxTime
            pedidoGeral.Item(pedidoGeral.Count - 1).modoEntrega.minTime = pedidoApp.deliveryMethod.minTime
            pedidoGeral.Item(pedidoGeral.Count - 1).modoEntrega.value = pedidoApp.deliveryMethod.value
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the order header: dates, references, type, delivery fee and total. It also applies
    ''' merchant-funded benefits. CART amounts are subtracted from the total, and DELIVERY_FEE
    ''' amounts are subtracted from pedidoApp.deliveryFee itself, so later readers of pedidoApp see
    ''' the reduced fee.
    ''' </summary>
    Private Sub PreencheIdentificacaoPedido(ByVal pedidoGeral As List(Of cls_pedido_geral), ByVal pedidoApp As cls_produto_ifood)

        Dim valorBeneficios As Decimal = 0.0
        Dim valorDescontoTaxaEntrega As Decimal = 0.0
        Dim temDescontoTaxaEntrega As Boolean = False

        Try
            ' Set before any test, so the two-hour shift below applies whenever the preparation
            ' start time is a valid date.
            temDescontoTaxaEntrega = True
            For i = 0 To pedidoApp.benefits.Count - 1
                ' Both sums count only benefits with a positive MERCHANT share. For example, CART
                ' benefits of 3.00 and 2.00 give valorBeneficios 5.00.
                If pedidoApp.benefits.Item(i).Target = "CART" And pedidoApp.benefits.Item(i).sponsorshipValues.MERCHANT > 0 Then
                    valorBeneficios = valorBeneficios + pedidoApp.benefits.Item(i).sponsorshipValues.MERCHANT
                End If
                If pedidoApp.benefits.Item(i).Target = "DELIVERY_FEE" And pedidoApp.benefits.Item(i).sponsorshipValues.MERCHANT > 0 Then
                    valorDescontoTaxaEntrega = valorDescontoTaxaEntrega + pedidoApp.benefits.Item(i).sponsorshipValues.MERCHANT
                End If
            Next

            If valorDescontoTaxaEntrega > 0 Then
                'SE O VALOR PAGO DA TAXA NÃO FOR IGUAL O VALOR ABSORVIDO PELO ESTABELECIMENTO
                pedidoApp.deliveryFee -= valorDescontoTaxaEntrega
                ' The fee is floored at zero. For example, a fee of 6.00 with an 8.00 merchant
                ' discount gives -2.00, which becomes 0.00.
                If pedidoApp.deliveryFee < 0 Then
                    pedidoApp.deliveryFee = 0.0
                End If
            End If

            With pedidoGeral.Item(pedidoGeral.Count - 1)
                ' Only sets the flag for TAKEOUT and never clears it, so other modes leave it
                ' unchanged.
                If pedidoApp.deliveryMethod.mode = "TAKEOUT" Then
                    .retiradaBalcao = True
                End If
                If pedidoApp.scheduled Then
                    .agendamento = True
                Else
                    .agendamento = False
                End If

                ' If the text does not parse as a date, the field is left untouched instead of
                ' raising an error.
                If IsDate(pedidoApp.deliveryDateTime) Then
                    .dataEntregaPedido = pedidoApp.deliveryDateTime
                End If

                If IsDate(pedidoApp.preparationStartDateTime) Then
                    If temDescontoTaxaEntrega Then
                        ' Moves the start time two hours earlier (14:00 becomes 12:00) and writes
                        ' it back into pedidoApp before copying it.
                        pedidoApp.preparationStartDateTime = CDate(pedidoApp.preparationStartDateTime).AddHours(-2)
                    End If

                    .dataInicioPreparo = pedidoApp.preparationStartDateTime
                End If
                ' TryParse writes straight into dataPedido. When parsing fails, IIf assigns
                ' Nothing instead.
                .dataPedido = IIf(DateTime.TryParse(pedidoApp.createdAt, .dataPedido), .dataPedido, Nothing)
                .identificacaoPedido = pedidoApp.localizer.id
                .idReferenciaInterno = pedidoApp.id
                'IDENTIFICADOR USADO PELO IFOOD
                .numeroPedidoPlayer = pedidoApp.shortReference
                .numeroReferencia = pedidoApp.id
                .referencia = pedidoApp.reference
                .subtotal = pedidoApp.subTotal
                .taxaEntrega = pedidoApp.deliveryFee
                ' Any type other than exactly "DELIVERY", including an empty one, is treated as
                ' TOGO.
                If pedidoApp.type = "DELIVERY" Then
                    .tipoPedido = TipoPedidoEnum.DELIVERY
                Else
                    .tipoPedido = TipoPedidoEnum.TOGO
                End If
                ' For example, a totalPrice of 50.00 with 5.00 of merchant CART benefits gives
                ' 45.00.
                .totalPedido = pedidoApp.totalPrice - valorBeneficios
                .playerApp = GwEnum.PlayerAppEnum.IFOOD
                .statusPedido = pedidoApp.statusPedido
                .numeroGuid = pedidoApp.reference
                .numeroPedido = pedidoApp.shortReference
                .numeroLocalizador = pedidoApp.localizer.id
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one product per order item, filled by the handler that matches its tipoProduto. An item
    ''' with any other type still adds a product, but with default values. It then attaches the
    ''' merchant-funded CART benefits, using the same filter as valorBeneficios in
    ''' PreencheIdentificacaoPedido. The listed benefits therefore match the amount taken off the
    ''' total.
    ''' </summary>
    Private Sub PreencheProdutos(ByVal pedidoGeral As List(Of cls_pedido_geral), ByVal pedidoApp As cls_produto_ifood)
        Try
            Dim produto As cls_produtos
            Dim quantidadeProduto As Decimal = 0.0
            Dim subTotal As Decimal = 0.0
            Dim observacao As String = ""

            For j = 0 To pedidoApp.items.Count - 1
                produto = New cls_produtos
                With produto
                    ' A pizza product gets only its subitems and the item's observations; its own
                    ' price fields come from the first pizza subitem.
                    If pedidoApp.items.Item(j).tipoProduto = TipoProdutoEnum.PIZZA Then
                        PreencheItemPizza(produto, pedidoApp.items.Item(j).subItems, pedidoApp.items.Item(j).observations)
                    End If
                    If pedidoApp.items.Item(j).tipoProduto = TipoProdutoEnum.COMBO Then
                        PreencheItemCombo(produto, pedidoApp.items.Item(j))
                    End If
                    If pedidoApp.items.Item(j).tipoProduto = TipoProdutoEnum.INTEIRO Then
                        PreencheItemInteiro(produto, pedidoApp.items.Item(j))
                    End If
                End With
                pedidoGeral.Item(pedidoGeral.Count - 1).Produtos.Add(produto)
            Next

            For i = 0 To pedidoApp.benefits.Count - 1
                If pedidoApp.benefits.Item(i).sponsorshipValues.MERCHANT > 0 And pedidoApp.benefits.Item(i).Target = "CART" Then
                    pedidoGeral.Item(pedidoGeral.Count - 1).beneficio.Add(pedidoApp.benefits.Item(i))
                End If
            Next
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the combo item's fields onto the product and turns each subitem into a Montagem line
    ''' with its own prices. Subtotal, total and total_com_servico all take totalPrice, so the
    ''' service value is stored but not added. The type is always set to COMBO.
    ''' </summary>
    Private Sub PreencheItemCombo(ByVal produto As cls_produtos, ByVal pedidoApp As cls_ItensPedido)

        Try
            Dim montagem As cls_produtos_montagem
            Dim adicionais As cls_produtos_adicionais
            Dim quantidadeProduto As Integer = 0
            Dim itemCombo As Boolean = False

            With produto
                .acrescimo = pedidoApp.addition
                ' A numeric externalCode becomes the product code; a non-numeric or empty code
                ' such as "ABC" becomes 0.
                If IsNumeric(pedidoApp.externalCode) Then
                    .codigo_produto = pedidoApp.externalCode
                Else
                    .codigo_produto = 0
                End If
                .desconto = pedidoApp.discount
                .descricao_produto = pedidoApp.name
                .observacao_pedido = pedidoApp.observations
                .quantidade = pedidoApp.quantity
                .servico = pedidoApp.taxaServico
                .subtotal = pedidoApp.totalPrice
                .total = pedidoApp.totalPrice
                .total_com_servico = pedidoApp.totalPrice
                .valor_unitario = pedidoApp.price
                .tipo_produto = GwDllMonitorPedido.TipoProdutoEnum.COMBO
                For i = 0 To pedidoApp.subItems.Count - 1
                    montagem = New cls_produtos_montagem
                    With montagem
                        .acrescimo = pedidoApp.subItems(i).addition
                        If IsNumeric(pedidoApp.subItems(i).externalCode) Then
                            .codigo_produto = pedidoApp.subItems(i).externalCode
                        Else
                            .codigo_produto = 0
                        End If
                        .desconto = pedidoApp.subItems(i).discount
                        .descricao_produto = pedidoApp.subItems(i).name
                        .observacao_pedido = pedidoApp.subItems(i).observations
                        .quantidade = pedidoApp.subItems(i).quantity
                        .servico = pedidoApp.subItems(i).taxaServico
                        .subtotal = pedidoApp.subItems(i).totalPrice
                        .total = pedidoApp.subItems(i).totalPrice
                        .total_com_servico = pedidoApp.subItems(i).totalPrice
                        .valor_unitario = pedidoApp.subItems(i).price
                    End With
                    produto.Montagem.Add(montagem)
                Next
            End With

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same field mapping as the combo handler, but keeps the item's own tipoProduto and
    ''' stores subitems as Adicionais instead of Montagem lines.
    ''' </summary>
    Private Sub PreencheItemInteiro(ByVal produto As cls_produtos, ByVal pedidoApp As cls_ItensPedido)
        Try
            Dim quantidadeProduto As Integer = 0
            Dim adicionais As cls_produtos_adicionais
            Dim itemCombo As Boolean = False

            With produto
                .acrescimo = pedidoApp.addition
                If IsNumeric(pedidoApp.externalCode) Then
                    .codigo_produto = pedidoApp.externalCode
                Else
                    .codigo_produto = 0
                End If
                .desconto = pedidoApp.discount
                .descricao_produto = pedidoApp.name
                .observacao_pedido = pedidoApp.observations
                .quantidade = pedidoApp.quantity
                .servico = pedidoApp.taxaServico
                .subtotal = pedidoApp.totalPrice
                .total = pedidoApp.totalPrice
                .total_com_servico = pedidoApp.totalPrice
                .valor_unitario = pedidoApp.price
                .tipo_produto = pedidoApp.tipoProduto
                If pedidoApp.subItems.Count > 0 Then
                    For i = 0 To pedidoApp.subItems.Count - 1
                        adicionais = New cls_produtos_adicionais()
                        With adicionais
                            .acrescimo = pedidoApp.subItems(i).addition
                            If IsNumeric(pedidoApp.subItems(i).externalCode) Then
                                .codigo_produto = pedidoApp.subItems(i).externalCode
                            Else
                                .codigo_produto = 0
                            End If
                            .desconto = pedidoApp.subItems(i).discount
                            .descricao_produto = pedidoApp.subItems(i).name
                            .observacao_pedido = pedidoApp.subItems(i).observations
                            .quantidade = pedidoApp.subItems(i).quantity
                            .servico = pedidoApp.subItems(i).taxaServico
                            .subtotal = pedidoApp.subItems(i).totalPrice
                            .total = pedidoApp.subItems(i).totalPrice
                            .total_com_servico = pedidoApp.subItems(i).totalPrice
                            .valor_unitario = pedidoApp.subItems(i).price
                        End With
                        produto.Adicionais.Add(adicionais)
                    Next
                End If
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a pizza from its subitems. The first subitem typed PIZZA or COMBO fills the product
    ''' itself, later ones become Montagem lines, and every other subitem becomes an extra. For
    ''' example, with item note "sem cebola" and subitems half A (note "bem passada"), half B and a
    ''' crust, the product is A with note "sem cebola bem passada", B is a Montagem line and the
    ''' crust is an extra. If no subitem is PIZZA or COMBO, the product fields stay at their
    ''' defaults.
    ''' </summary>
    Private Sub PreencheItemPizza(ByVal produto As cls_produtos, ByVal pedidoApp As List(Of cls_Subitens), ByVal observacaoPrincipal As String)
        Try
            Dim adicionais As cls_produtos_adicionais
            Dim quantidadeProduto As Integer = 0
            Dim temPizza As Boolean = False


            For i = 0 To pedidoApp.Count - 1
                If pedidoApp.Item(i).tipoProduto = GwDllMonitorPedido.TipoProdutoEnum.PIZZA Or pedidoApp.Item(i).tipoProduto = GwDllMonitorPedido.TipoProdutoEnum.COMBO Then
                    If temPizza = False Then
                        temPizza = True
                        With produto
                            .acrescimo = pedidoApp.Item(i).addition
                            If IsNumeric(pedidoApp.Item(i).externalCode) Then
                                .codigo_produto = pedidoApp.Item(i).externalCode
                            Else
                                .codigo_produto = 0
                            End If
                            .desconto = pedidoApp.Item(i).discount
                            .descricao_produto = pedidoApp.Item(i).name
                            .observacao_pedido = IIf(observacaoPrincipal <> "", observacaoPrincipal & " ", "") & pedidoApp.Item(i).observations
                            .quantidade = pedidoApp.Item(i).quantity
                            .servico = pedidoApp.Item(i).taxaServico
                            .subtotal = pedidoApp.Item(i).totalPrice
                            .total = pedidoApp.Item(i).totalPrice
                            .total_com_servico = pedidoApp.Item(i).totalPrice
                            .valor_unitario = pedidoApp.Item(i).price
                            ' Only a single-subitem list becomes INTEIRO; otherwise tipo_produto
                            ' is not set here.
                            If pedidoApp.Count = 1 Then
                                .tipo_produto = TipoProdutoEnum.INTEIRO
                            End If
                        End With
                    Else
                        With produto.Montagem
                            ' Later flavour lines always get an acrescimo of 0, while the first
                            ' flavour keeps its addition.
                            .Add(New cls_produtos_montagem With {
                                             .acrescimo = 0.0,
                                             .codigo_produto = IIf(IsNumeric(pedidoApp.Item(i).externalCode), pedidoApp.Item(i).externalCode, 0),
                                             .desconto = pedidoApp.Item(i).discount,
                                             .descricao_produto = pedidoApp.Item(i).name,
                                             .observacao_pedido = IIf(observacaoPrincipal <> "", observacaoPrincipal & " ", "") & pedidoApp.Item(i).observations,
                                             .quantidade = pedidoApp.Item(i).quantity,
                                             .servico = pedidoApp.Item(i).taxaServico,
                                             .subtotal = pedidoApp.Item(i).totalPrice,
                                             .total = pedidoApp.Item(i).totalPrice,
                                             .total_com_servico = pedidoApp.Item(i).totalPrice,
                                             .valor_unitario = pedidoApp.Item(i).price
                                        })
                        End With
                    End If
                    ' Clears the item note after the first pizza line, so it is prefixed only
                    ' once. Also clears the subitem's own observations in the caller's list.
                    observacaoPrincipal = ""
                    pedidoApp.Item(i).observations = ""
                Else
                    adicionais = New cls_produtos_adicionais()
                    With adicionais
                        ' Extras on a pizza also get an acrescimo of 0 whatever the app sent.
                        .acrescimo = 0.0
                        If IsNumeric(pedidoApp.Item(i).externalCode) Then
                            .codigo_produto = pedidoApp.Item(i).externalCode
                        Else
                            .codigo_produto = 0
                        End If
                        .desconto = pedidoApp.Item(i).discount
                        .descricao_produto = pedidoApp.Item(i).name
                        .observacao_pedido = pedidoApp.Item(i).observations
                        .quantidade = pedidoApp.Item(i).quantity
                        .servico = pedidoApp.Item(i).taxaServico
                        .subtotal = pedidoApp.Item(i).totalPrice
                        .total = pedidoApp.Item(i).totalPrice
                        .total_com_servico = pedidoApp.Item(i).totalPrice
                        .valor_unitario = pedidoApp.Item(i).price
                    End With
                    produto.Adicionais.Add(adicionais)
                End If
            Next


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Adds subitems as extras with pizza-share quantities. It counts the catalogue pizzas among
    ''' the subitems (n) and takes the share 1/n to three decimals, plus the leftover 1 - share*n.
    ''' For n = 3 that gives 0.333 and 0.001. The first subitem whose name contains "/" gets (0.333
    ''' + 0.001) times the main quantity and the leftover is then cleared. Later ones get 0.333, so
    ''' the shares add up to exactly 1.
    ''' </summary>
    Private Sub PreencheAdicionaisProduto(ByVal quantidadePrincipal As Decimal, ByVal observacaoProduto As String, ByVal produto As cls_produtos, ByVal pedidoApp As List(Of cls_Subitens))
        Try
            Dim adicionais As cls_produtos_adicionais
            Dim totalPrecoUnitario As Decimal = 0.0
            Dim totalPreco As Decimal = 0.0
            Dim qtdPedacos As Integer = VerificaPizzaQtdPedacos(pedidoApp)
            Dim quantidadeAdicionais As Integer = 0
            Dim quantidadeProduto As Decimal = 0.0
            Dim proporcao As Decimal = 0.0
            Dim valorOriginalPreco As Decimal = 0.0
            Dim qtdItensPizza As Integer = 1
            Dim valorDesconto As Decimal = 0.0


            If qtdPedacos > 0 Then
                proporcao = utilitarios.FormataMoedaBrasil(1 / qtdPedacos, True, 3)
                valorOriginalPreco = utilitarios.FormataMoedaBrasil(1 - (proporcao * qtdPedacos), True, 3)
                qtdItensPizza = Convert.ToInt32(quantidadePrincipal)
            End If


            'verifica se tem ítem com proporção de pizza

            For i = 0 To pedidoApp.Count - 1

                adicionais = New cls_produtos_adicionais
                totalPrecoUnitario = 0.0
                totalPreco = 0.0

                With adicionais
                    ' Code "10000" subitems are not extras. Their name is appended to the product
                    ' observation on a new line, and the text starts with a line break even when
                    ' the observation was empty.
                    If pedidoApp.Item(i).externalCode = "10000" Then
                        If produto.observacao_pedido <> "" Then
                            produto.observacao_pedido &= vbCrLf & utilitarios.RemoveAcentuacao(pedidoApp.Item(i).name, False, True, 0L, False, False, False, False, False)
                        Else
                            produto.observacao_pedido = vbCrLf & utilitarios.RemoveAcentuacao(pedidoApp.Item(i).name, False, True, 0L, False, False, False, False, False)
                        End If
                    Else
                        If IsNumeric(pedidoApp.Item(i).externalCode) Then
                            .codigo_produto = pedidoApp.Item(i).externalCode
                        End If
                        .descricao_produto = utilitarios.TrataTextoSemAcentuacaoComLimitador(utilitarios.RemoveAcentuacao(pedidoApp.Item(i).name, False, True, 0L, False, False, False, False, False), 100)
                        ' Only the subitem at index 0 receives the product observation. If that
                        ' subitem is a "10000" entry, no extra carries it.
                        If i = 0 Then
                            .observacao_pedido = observacaoProduto
                        Else
                            .observacao_pedido = ""
                        End If

                        If qtdPedacos > 0 Then
                            If InStr(pedidoApp.Item(i).name, "/") > 0 Then
                                quantidadeProduto = (proporcao + valorOriginalPreco) * quantidadePrincipal
                                valorOriginalPreco = 0
                            Else
                                quantidadeProduto = quantidadePrincipal
                            End If
                        Else
                            quantidadeProduto = quantidadePrincipal
                        End If

                        ' The unit value is the subitem's totalPrice. The subtotal is that price
                        ' times the share quantity, and the total adds addition and subtracts
                        ' discount. For example, 40.00 at 0.5 with a 2.00 discount gives a
                        ' subtotal of 20.00 and a total of 18.00.
                        .valor_unitario = pedidoApp.Item(i).totalPrice
                        .quantidade = quantidadeProduto

                        totalPrecoUnitario = utilitarios.FormataMoedaBrasil(pedidoApp.Item(i).totalPrice * quantidadeProduto, True, 2)
                        totalPreco = utilitarios.FormataMoedaBrasil(totalPrecoUnitario + pedidoApp.Item(i).addition - pedidoApp.Item(i).discount, True, 2)
                        .subtotal = totalPrecoUnitario
                        .desconto = pedidoApp.Item(i).discount
                        .acrescimo = pedidoApp.Item(i).addition
                        .total = totalPreco
                        .total_com_servico = totalPreco

                        produto.Adicionais.Add(adicionais)

                    End If
                End With

            Next

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Counts the subitems whose numeric externalCode is found in the catalogue for this store and
    ''' flagged as a pizza. Non-numeric codes and products not found are not counted, and each
    ''' counted code costs one database lookup.
    ''' </summary>
    Public Function VerificaPizzaQtdPedacos(ByVal pedidoApp As List(Of cls_Subitens)) As Integer
        Try
            Dim qtdPizza As Integer = 0
            If IsNothing(cadastroProdutos) Then
                cadastroProdutos = New GwCadastro.Operacoes
            End If
            ' Sets the store id on every call, taken from the first licence client.
            cadastroProdutos.Produtos.IdLoja = CInt(licenca.Cliente.Item(0).DadosFiscais.IdLoja)
            For i = 0 To pedidoApp.Count - 1
                If IsNumeric(pedidoApp.Item(i).externalCode) Then
                    cadastroProdutos.Produtos.DadosGerais.CodigoProduto = pedidoApp.Item(i).externalCode
                    If cadastroProdutos.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.GWSQL, True, True, False, False, "", False) Then
                        If cadastroProdutos.Produtos.DadosGerais.Pizza Then
                            qtdPizza += 1
                        End If
                    End If
                End If
            Next
            Return qtdPizza
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Uses the same catalogue lookup as VerificaPizzaQtdPedacos but stops at the first pizza
    ''' found, returning True if there is at least one.
    ''' </summary>
    Public Function VerificaPizza(ByVal pedidoApp As List(Of cls_Subitens)) As Boolean
        Try
            Dim temPizza As Boolean = False
            If IsNothing(cadastroProdutos) Then
                cadastroProdutos = New GwCadastro.Operacoes
            End If
            cadastroProdutos.Produtos.IdLoja = CInt(licenca.Cliente.Item(0).DadosFiscais.IdLoja)
            For i = 0 To pedidoApp.Count - 1
                If IsNumeric(pedidoApp.Item(i).externalCode) Then
                    cadastroProdutos.Produtos.DadosGerais.CodigoProduto = pedidoApp.Item(i).externalCode
                    If cadastroProdutos.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.GWSQL, True, True, False, False, "", False) Then
                        If cadastroProdutos.Produtos.DadosGerais.Pizza Then
                            temPizza = True
                            Exit For
                        End If
                    End If
                End If
            Next

            Return temPizza
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Runs the fill steps in the order they depend on: the customer step creates the entry and the
    ''' others write into it. It only ever returns True; any failure is rethrown, and the partly
    ''' filled entry stays in the list.
    ''' </summary>
    Public Function PreenchePedidoApp(ByVal pedidoGeral As List(Of cls_pedido_geral), ByVal pedidoApp As cls_produto_ifood) As Boolean
        Try
            Call PreencheDadosCliente(pedidoGeral, pedidoApp)
            Call PreencheDadosClienteEndereco(pedidoGeral, pedidoApp)
            Call PreencheFormaPagamento(pedidoGeral, pedidoApp)
            Call PreencheIdentificacaoPedido(pedidoGeral, pedidoApp)
            Call PreencheProdutos(pedidoGeral, pedidoApp)

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reloads the licence data, then looks up open cash register openings (fechado = 0) for this
    ''' store and register number, newest id first.
    ''' </summary>
    Public Function ObterNumeroAberturaCaixa() As Integer
        Try
            Dim numeroAbertura As Integer = 0
            Dim dt As DataTable
            Call licenca.ObterDadosLicenca()
            dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_abertura_caixa where fechado=0 and idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' AND numero_caixa='" & licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa & "' order by id desc", CytaRio.TipoConexaoBancoDados.GWSQL, "", "evrafen")

            ' Returns the id of the newest open opening, or 0 when the query returns Nothing or no
            ' rows.
            If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                numeroAbertura = CInt(dt.Rows(0).Item("id"))
            End If

            Return numeroAbertura
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
