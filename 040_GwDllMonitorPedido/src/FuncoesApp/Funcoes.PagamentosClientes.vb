' Turns an incoming app order (cls_pedido_geral) into local records: it checks payment methods and
' products, finds or creates the customer, assigns order and control numbers, and posts each
' payment to the cash register. The methods share state through the vendas, cadastros and licenca
' objects and the _ocorrencia string, so each call reads what earlier calls left there. For
' example, InserePagamento and GravaPagamentoVersaoAntiga read cadastros.Cliente and the numbers
' that GeraNumeroControle puts in vendas.LancamentoDados. Validation problems are appended, one
' per line, to both _ocorrencia and pedido.ocorrencia instead of being thrown. The file also
' answers cancellation requests through the merchant API client and reads store status and blocked
' products from MySQL tables.
Imports GwCadastro
Imports GwEnum.Enuns
Imports GwLicenca.Gw
Imports CytaRio
Imports TorvaBex

Namespace FuncoesApp
Partial Public Class Funcoes

    ''' <summary>
    ''' Posts one cash-register receipt for each payment entry of the order. The first entry whose
    ''' form of receipt cannot be loaded, or whose valor is not positive, throws and ends the loop.
    ''' Receipts already posted for earlier entries are not undone.
    ''' </summary>
    Private Sub InserePagamento(pedido As cls_pedido_geral)
        Try

            Dim statusFormaRecebimento As Boolean = False
            Dim msgFormaRecebimentoNaoVinculada As String = ""

            Dim CampoFormaPesquisa As OpcaoConsultaFormaRecebimentoEnum

            ' If the till check reports the till closed, or the check itself throws, the movement
            ' base date becomes now. When the till is open, the date already set is kept.
            Try
                If vendas.Abertura.VerificaCaixaAberto(0) = False Then
                    vendas.Abertura.DataBaseMovimento = Date.Now
                End If

            Catch ex As Exception
                vendas.Abertura.DataBaseMovimento = Date.Now
            End Try


            ' App names default to the enum member's name, so RAPPI is stored as "RAPPI". IFOOD_2
            ' is overridden to "IFOOD", so both of those players are recorded under one name.
            vendas.LancamentoDados.AppFantasia = pedido.playerApp.ToString

            vendas.LancamentoDados.AppRazao = pedido.playerApp.ToString

            If pedido.playerApp = PlayerAppEnum.IFOOD_2 Then
                vendas.LancamentoDados.AppFantasia = "IFOOD"

                vendas.LancamentoDados.AppRazao = "IFOOD"
            End If
            vendas.LancamentoDados.AppNumeroPedido = pedido.numeroGuid

            'numero de identificação curto
            vendas.LancamentoDados.IdPedidoIdentificacao = pedido.numeroLocalizador

            ' The store id is set once, before the loop, and stays in place for every
            ' form-of-receipt lookup below.
            cadastros.FormasRecebimento.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            For y = 0 To pedido.FormaPagamento.Count - 1

                cadastros.FormasRecebimento.IntegracaoCodigo = pedido.FormaPagamento(y).integracao_codigo_pagamento

                ' A numeric code of zero or less is blanked so it counts as no code. For example,
                ' "0" and "-5" become "", while "12" and non-numeric text stay as they are. This
                ' affects only cadastros, not the order entry.
                If IsNumeric(cadastros.FormasRecebimento.IntegracaoCodigo) Then
                    If CInt(cadastros.FormasRecebimento.IntegracaoCodigo) <= 0 Then
                        cadastros.FormasRecebimento.IntegracaoCodigo = ""
                    End If

                End If

                ' Chooses the field used for the lookup. Most players search by external app code,
                ' with description and type loaded. IFOOD uses its own field. GW_MOBILE uses the
                ' IFOOD field only when a code survived the blanking above. A player not listed
                ' keeps whatever value CampoFormaPesquisa already holds from an earlier iteration.
                Select Case pedido.playerApp
                    Case PlayerAppEnum.DELIVERY_DIRETO, PlayerAppEnum.ANOTA_AI, PlayerAppEnum.IFOOD_2, PlayerAppEnum.OPEN_DELIVERY, PlayerAppEnum.RAPPI
                        CampoFormaPesquisa = OpcaoConsultaFormaRecebimentoEnum.CODIGO_APP_EXTERNO

                        cadastros.FormasRecebimento.Descricao = pedido.FormaPagamento(y).descricao

                        cadastros.FormasRecebimento.Tipo = pedido.FormaPagamento(y).tipo


                    Case PlayerAppEnum.EVRAFEN, PlayerAppEnum.APP_TERCEIROS

                        CampoFormaPesquisa = OpcaoConsultaFormaRecebimentoEnum.CODIGO_APP_EXTERNO
                        cadastros.FormasRecebimento.Descricao = pedido.FormaPagamento(y).descricao

                        cadastros.FormasRecebimento.Tipo = pedido.FormaPagamento(y).tipo

                    Case PlayerAppEnum.IFOOD
                        CampoFormaPesquisa = OpcaoConsultaFormaRecebimentoEnum.IFOOD

                        cadastros.FormasRecebimento.Descricao = pedido.FormaPagamento(y).descricao

                        cadastros.FormasRecebimento.Tipo = pedido.FormaPagamento(y).tipo


                    Case PlayerAppEnum.GW_MOBILE
                        If cadastros.FormasRecebimento.IntegracaoCodigo = "" Then
                            CampoFormaPesquisa = OpcaoConsultaFormaRecebimentoEnum.CODIGO_APP_EXTERNO

                            cadastros.FormasRecebimento.Descricao = pedido.FormaPagamento(y).descricao

                            cadastros.FormasRecebimento.Tipo = pedido.FormaPagamento(y).tipo
                        Else
                            CampoFormaPesquisa = OpcaoConsultaFormaRecebimentoEnum.IFOOD
                        End If

                End Select

                ' Both conditions are required: the lookup must succeed and the amount must be
                ' positive. If either fails, the Else branch throws and the rest of the entries
                ' are not processed.
                If cadastros.FormasRecebimento.CarregaVariaveisFormaRecebimento(CampoFormaPesquisa) AndAlso pedido.FormaPagamento(y).valor > 0 Then

                    ' When troco exceeds valor, troco is posted as the amount: valor 50 with troco
                    ' 100 posts 100. Otherwise valor is posted and the entry's troco is zeroed on
                    ' the order. GravaPagamentoVersaoAntiga later reads troco from the first
                    ' entry.
                    If pedido.FormaPagamento(y).troco > pedido.FormaPagamento(y).valor Then
                        vendas.Recebimento.Valor = pedido.FormaPagamento(y).troco
                    Else
                        vendas.Recebimento.Valor = pedido.FormaPagamento(y).valor
                        pedido.FormaPagamento(y).troco = 0
                    End If

                    vendas.Recebimento.pagoOnline = pedido.FormaPagamento(y).pagamentoOnline

                    If pedido.FormaPagamento(y).pagamentoOnline = True Then
                        vendas.Recebimento.TextoPagamento = "PAGO"
                    Else
                        vendas.Recebimento.TextoPagamento = "PENDENTE"
                    End If
                    ' A single offline entry anywhere in the order marks every receipt PENDENTE,
                    ' so "PAGO" survives only when all entries are online. Example: an online card
                    ' entry plus a cash entry are both posted as PENDENTE.
                    If pedido.FormaPagamento.Any(Function(p) p.pagamentoOnline = False) Then
                        vendas.Recebimento.TextoPagamento = "PENDENTE"
                    End If

                    vendas.Recebimento.IdCadastro = cadastros.FormasRecebimento.IdFormaRecebimento

                    ' The customer code comes from cadastros.Cliente, so the customer must already
                    ' be loaded there, as InsereCliente leaves it.
                    vendas.Recebimento.CodigoCliente = cadastros.Cliente.CodigoCliente

                    vendas.Recebimento.TransacaoId = pedido.FormaPagamento(y).transacaoCartao


                    ' Self-service orders post under the Cartao module with attendant 9997 and the
                    ' table of the first product, so Produtos must have at least one item. Every
                    ' other tipoApp posts as DELIVERY with table 0.
                    Select Case pedido.tipoApp
                        Case TipoApp.AUTO_ATENDIMENTO

                            vendas.LancamentoDados.Modulo = ModuloSistema.Cartao
                            vendas.LancamentoDados.CodigoAtendente = 9997
                            vendas.LancamentoDados.NomeAtendente = "GW AUTO ATENDIMENTO"
                            vendas.LancamentoDados.MesaCartao = pedido.Produtos(0).mesa


                            Exit Select
                        Case Else

                            vendas.LancamentoDados.Modulo = ModuloSistema.DELIVERY
                            vendas.LancamentoDados.CodigoAtendente = 9999
                            vendas.LancamentoDados.NomeAtendente = "MONITOR DE PEDIDO GW"
                            vendas.LancamentoDados.MesaCartao = 0

                            Exit Select
                    End Select

                    ' The opening operator and NumeroFechamento 0 are reassigned before every
                    ' GravaRecebimentoCaixa call, one call per qualifying entry.
                    vendas.Abertura.CodigoOperadorAbertura = 9999

                    vendas.Abertura.NomeCompletoOperadorAbertura = "MONITOR DE PEDIDO GW"

                    vendas.Abertura.NumeroFechamento = 0

                    vendas.GravaRecebimentoCaixa(False)

                Else
                    Throw New Exception("Forma de pagamento com valor zerado: " & pedido.FormaPagamento(y).descricao & " Código: " & pedido.FormaPagamento(y).integracao_codigo_pagamento)
                End If

            Next

            ' Only the ANTIGA version also writes one summary record, after all receipts have been
            ' posted.
            If _versaoSistema = VersaoSistemaEnum.ANTIGA Then

                GravaPagamentoVersaoAntiga(pedido)
            End If


            ' Any error while recording the number of people is discarded. The payments already
            ' posted stand and the method returns normally.
            Try
                vendas.GravaNumeroPessoas(False, False)

            Catch ex As Exception

            End Try


        Catch ex As Exception
            ' Rethrows with only the message text, so callers see a plain Exception with the
            ' original message.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one cls_recebimento_pagamento_delivery that summarises the order for the legacy
    ''' schema. The description, change and card transaction are taken from the first payment entry
    ''' only.
    ''' </summary>
    Private Sub GravaPagamentoVersaoAntiga(pedido As cls_pedido_geral)
        Try
            Dim lancamento As cls_recebimento_pagamento_delivery = New cls_recebimento_pagamento_delivery
            ' Only a self-service order with no payments returns early. Any other order needs at
            ' least one payment entry, because FormaPagamento(0) is read below.
            If pedido.FormaPagamento.Count <= 0 And pedido.tipoApp = TipoApp.AUTO_ATENDIMENTO Then
                Exit Sub
            End If

            ' When no customer is loaded yet, the app's customer code is used as the local CODIGO.
            ' If that lookup fails, the method throws.
            If cadastros.Cliente.CodigoCliente <= 0 Then

                cadastros.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

                cadastros.Cliente.CodigoCliente = pedido.DadosCliente.codigoClienteApp

                If cadastros.Cliente.CarregaVariavelCliente(OpcaoPesquisaCliente.CODIGO) = False Then
                    Throw New Exception("Não foi possível obter os dados do cliente")
                End If

            End If

            ' For IFOOD_2 the order total is replaced on pedido itself by the sum of the payment
            ' values. For example, entries of 30 and 20.5 set totalPedido to 50.5, whatever total
            ' arrived with the order.
            If pedido.playerApp = PlayerAppEnum.IFOOD_2 Then
                pedido.totalPedido = 0
                For Each forma As cls_forma_pagamento In pedido.FormaPagamento
                    pedido.totalPedido += forma.valor


                Next

            End If

            With lancamento

                If pedido.playerApp = PlayerAppEnum.IFOOD_2 Then
                    .app_web = "IFOOD"

                Else
                    .app_web = pedido.playerApp.ToString
                End If

                .codigo_cliente = cadastros.Cliente.CodigoCliente
                .codigo_operador = 9999
                .cod_pag = 0
                .formaweb = pedido.FormaPagamento(0).descricao

                .nome_operador = "GERENCIADOR WEB"
                ' Both numbers come from vendas.LancamentoDados, as filled by GeraNumeroControle.
                ' CInt throws an overflow error if the control number exceeds the Int32 range.
                .numero_controle = CInt(vendas.LancamentoDados.NumeroControleDelivery)
                .numero_pedido = vendas.LancamentoDados.NumeroPedido
                If pedido.identificacaoPedido <> "" And pedido.identificacaoPedido <> "0" Then
                    .numero_portal_web = pedido.numeroPedidoPlayer
                Else
                    .numero_portal_web = pedido.numeroPedidoPlayer
                End If

                .obsweb = ""
                .pedido_web = True
                .previsao_entrega = pedido.dataEntregaPedido
                .retira_balcao = pedido.retiradaBalcao
                .taxa_entrega = pedido.taxaEntrega
                ' The whole minutes between the order time and now. An order placed at 19:10 and
                ' processed at 19:52 gives 42.
                .tempo_entrega = CInt(DateDiff(DateInterval.Minute, pedido.dataPedido, Now))
                .total_desconto = 0
                .total_geral = pedido.totalPedido
                .total_pedido = pedido.totalPedido
                .troco = pedido.FormaPagamento(0).troco
                .cpfCnpj = pedido.DadosCliente.cpf_cnpj

                .DadosCartaoCredito.cartao_Tid = pedido.FormaPagamento(0).transacaoCartao

            End With

            ' The record is saved before any automatic settlement, so the settlement receives the
            ' same lancamento object that was just written.
            vendas.DeliveryGravaPagamentoVersaoAntiga(lancamento)


            ' Automatic settlement runs only for GW_MOBILE orders, and only when baixaAutomatica
            ' is True.
            Select Case pedido.playerApp
                Case PlayerAppEnum.GW_MOBILE

                    If baixaAutomatica = True Then
                        vendas.DeliveryBaixaAutomaticaVersaoAntiga(lancamento)
                    End If

            End Select


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' TEMPO_REAL orders reuse the order and control numbers already linked to the current customer
    ''' and generate only what is missing. Every other tipoApp always gets a fresh pair. The final
    ''' numbers are copied back onto pedido.
    ''' </summary>
    Private Sub GeraNumeroControle(pedido As cls_pedido_geral)
        Try

            Select Case pedido.tipoApp

                Case TipoApp.TEMPO_REAL

                    vendas.LancamentoDados.CodigoCliente = cadastros.Cliente.CodigoCliente

                    ' The Boolean argument is True only on the ANTIGA version. IIf returns Object,
                    ' which is converted to Boolean for the call.
                    Dim numeroPedido As Long = vendas.DeliveryObterNumeroPedidoPeloCodigoDoCliente(IIf(_versaoSistema = VersaoSistemaEnum.ANTIGA, True, False))

                    ' With no existing order number, a new order number is generated first and
                    ' then a new control number.
                    If numeroPedido <= 0 Then

                        vendas.GeraNumeroPedido()

                        vendas.DeliveryGeraNumeroControle()

                    Else

                        vendas.LancamentoDados.NumeroPedido = numeroPedido

                        ' An existing order number with no control number keeps the order number
                        ' and receives a newly generated control number.
                        Dim nCtlPedido As Long = vendas.DeliveryObterNumeroControlePeloCodigoDoCliente(IIf(_versaoSistema = VersaoSistemaEnum.ANTIGA, True, False))

                        If nCtlPedido <= 0 Then

                            vendas.DeliveryGeraNumeroControle()

                        Else
                            vendas.LancamentoDados.NumeroControleDelivery = nCtlPedido
                        End If


                    End If

                Case Else


                    vendas.GeraNumeroPedido()

                    vendas.DeliveryGeraNumeroControle()


            End Select

            ' Copies the numbers back so that callers, and the other methods reading pedido, see
            ' the values now held in LancamentoDados.
            pedido.numeroPedido = vendas.LancamentoDados.NumeroPedido

            pedido.numeroControle = vendas.LancamentoDados.NumeroControleDelivery

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Checks each payment entry against the store's registered forms of receipt. An unmatched
    ''' entry becomes an occurrence message rather than an exception. For the external-code players,
    ''' a missing form is created before the final check. The entries are modified in place:
    ''' non-positive codes are blanked and an empty tipo gets a default.
    ''' </summary>
    Private Sub ValidaFormaPagamento(pedido As cls_pedido_geral)
        Try
            Dim CampoFormaPesquisa As OpcaoConsultaFormaRecebimentoEnum

            cadastros.FormasRecebimento.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            For y = 0 To pedido.FormaPagamento.Count - 1

                ' The raw code is copied to cadastros before the blanking below, which changes
                ' only the order entry. The cleaned code is copied back to cadastros only for the
                ' IFOOD players, further down.
                cadastros.FormasRecebimento.IntegracaoCodigo = pedido.FormaPagamento(y).integracao_codigo_pagamento

                If IsNumeric(pedido.FormaPagamento(y).integracao_codigo_pagamento) Then
                    If CInt(pedido.FormaPagamento(y).integracao_codigo_pagamento) <= 0 Then
                        pedido.FormaPagamento(y).integracao_codigo_pagamento = ""
                    End If

                End If

                ' For a String, comparing with Nothing is also true for "". A description of
                ' "DINHEIRO" gets tipo "ESPECIE", and any other description gets "CREDITO".
                If pedido.FormaPagamento(y).tipo = Nothing Then
                    Select Case pedido.FormaPagamento(y).descricao

                        Case "DINHEIRO"
                            pedido.FormaPagamento(y).tipo = "ESPECIE"

                        Case Else
                            pedido.FormaPagamento(y).tipo = "CREDITO"

                    End Select

                End If

                Select Case pedido.playerApp
                    Case PlayerAppEnum.GW_MOBILE

                        If pedido.FormaPagamento(y).integracao_codigo_pagamento <> "" Then
                            CampoFormaPesquisa = OpcaoConsultaFormaRecebimentoEnum.IFOOD
                        Else
                            CampoFormaPesquisa = OpcaoConsultaFormaRecebimentoEnum.CODIGO_APP_EXTERNO

                            cadastros.FormasRecebimento.Descricao = pedido.FormaPagamento(y).descricao

                            cadastros.FormasRecebimento.Tipo = pedido.FormaPagamento(y).tipo
                        End If

                    ' For these players, a form not found by external code is registered under the
                    ' same description and type, with Ordenacao 9999. The lookup further down then
                    ' runs against that new record.
                    Case PlayerAppEnum.EVRAFEN, PlayerAppEnum.APP_TERCEIROS, PlayerAppEnum.DELIVERY_DIRETO, PlayerAppEnum.ANOTA_AI, PlayerAppEnum.IFOOD_2, PlayerAppEnum.OPEN_DELIVERY, PlayerAppEnum.RAPPI

                        CampoFormaPesquisa = OpcaoConsultaFormaRecebimentoEnum.CODIGO_APP_EXTERNO
                        cadastros.FormasRecebimento.Descricao = pedido.FormaPagamento(y).descricao

                        cadastros.FormasRecebimento.Tipo = pedido.FormaPagamento(y).tipo
                        If cadastros.FormasRecebimento.CarregaVariaveisFormaRecebimento(CampoFormaPesquisa) = False Then
                            cadastros.FormasRecebimento.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                            cadastros.FormasRecebimento.Descricao = pedido.FormaPagamento(y).descricao
                            cadastros.FormasRecebimento.Tipo = pedido.FormaPagamento(y).tipo
                            cadastros.FormasRecebimento.Ordenacao = 9999
                            cadastros.FormasRecebimento.GravarFormasRecebimento(0)

                        End If

                    Case PlayerAppEnum.IFOOD
                        CampoFormaPesquisa = OpcaoConsultaFormaRecebimentoEnum.IFOOD

                End Select

                ' For both IFOOD players, the entry's cleaned code replaces the raw one before the
                ' final lookup.
                Select Case pedido.playerApp
                    Case PlayerAppEnum.IFOOD, PlayerAppEnum.IFOOD_2

                        cadastros.FormasRecebimento.IntegracaoCodigo = pedido.FormaPagamento(y).integracao_codigo_pagamento


                End Select

                ' A failed final lookup appends the same message to both _ocorrencia and
                ' pedido.ocorrencia. The first message has no leading newline, so two unmatched
                ' entries produce two lines.
                If cadastros.FormasRecebimento.CarregaVariaveisFormaRecebimento(CampoFormaPesquisa) = False Then
                    If _ocorrencia = "" Then
                        _ocorrencia = "Forma de Recebimento " & pedido.FormaPagamento(y).descricao & " - Código: " & pedido.FormaPagamento(y).integracao_codigo_pagamento & " Não Vinculada no cadastro"
                    Else
                        _ocorrencia &= vbNewLine & "Forma de Recebimento " & pedido.FormaPagamento(y).descricao & " - Código: " & pedido.FormaPagamento(y).integracao_codigo_pagamento & " Não Vinculada no cadastro"
                    End If

                    If pedido.ocorrencia = "" Then
                        pedido.ocorrencia = "Forma de Recebimento " & pedido.FormaPagamento(y).descricao & " - Código: " & pedido.FormaPagamento(y).integracao_codigo_pagamento & " Não Vinculada no cadastro"


                    Else
                        pedido.ocorrencia &= vbNewLine & "Forma de Recebimento " & pedido.FormaPagamento(y).descricao & " - Código: " & pedido.FormaPagamento(y).integracao_codigo_pagamento & " Não Vinculada no cadastro"
                    End If

                End If

            Next

            Select Case pedido.tipoApp
                Case TipoApp.TEMPO_REAL

            End Select


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Records an occurrence, without throwing, when an item has no positive product code or its
    ''' code is not found by the sale-product search. Codes 10000 and 10001 return before any check.
    ''' </summary>
    Private Sub VerificaProdutoCadastrado(codigoProduto As Long, descricaoProduto As String, pedido As cls_pedido_geral)
        Try

            If codigoProduto = 10000 Or codigoProduto = 10001 Then
                Exit Sub
            End If

            cadastros.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            If codigoProduto > 0 Then
                cadastros.Produtos.DadosGerais.CodigoProduto = codigoProduto

                ' A False result from the search on the evrafen connection is what marks the code
                ' as not registered.
                If cadastros.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.evrafen, True, False, False, False, "", False) = False Then

                    If _ocorrencia = "" Then
                        _ocorrencia = "Produto não encontrado no cadastro código: " & codigoProduto
                    Else
                        _ocorrencia &= vbNewLine & "Produto não encontrado no cadastro código: " & codigoProduto
                    End If

                    If pedido.ocorrencia = "" Then
                        pedido.ocorrencia = "Produto não encontrado no cadastro código: " & codigoProduto


                    Else
                        pedido.ocorrencia &= vbNewLine & "Produto não encontrado no cadastro código: " & codigoProduto
                    End If

                End If
            Else
                If _ocorrencia = "" Then
                    _ocorrencia = "Item: " & descricaoProduto & " Não informado o código do produto"
                Else
                    _ocorrencia &= vbNewLine & "Item: " & descricaoProduto & " Não informado o código do produto"
                End If

                If pedido.ocorrencia = "" Then
                    pedido.ocorrencia = "Item: " & descricaoProduto & " Não informado o código do produto"


                Else
                    pedido.ocorrencia &= vbNewLine & "Item: " & descricaoProduto & " Não informado o código do produto"
                End If

            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Finds the local customer through a series of searches and then overwrites its fields with
    ''' the app's data. The customer's addresses are replaced by one address, the record is saved
    ''' and reloaded by code, and the resulting code is written back into cliente.codigo_cliente.
    ''' </summary>
    Private Sub InsereCliente(cliente As cls_dados_cliente, playerApp As PlayerAppEnum)
        Try
            Dim db As cls_cliente_endereco = New cls_cliente_endereco
            Dim campoPesquisa As OpcaoPesquisaCliente = OpcaoPesquisaCliente.CODIGO

            cadastros.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            cadastros.Cliente.IfoodId = cliente.codigoClienteApp

            ' For IFOOD, RAPPI, IFOOD_2 and AIQFOME, the first search is by phone and a phone is
            ' required, otherwise the method throws. Other players search by CODIGO. A phone
            ' longer than 9 characters loses its first two: an 11-digit value keeps its last 9
            ' digits, and a 9-digit value is kept whole.
            Select Case playerApp

                Case PlayerAppEnum.IFOOD, PlayerAppEnum.RAPPI, PlayerAppEnum.IFOOD_2, PlayerAppEnum.AIQFOME

                    campoPesquisa = OpcaoPesquisaCliente.TELEFONE
                    cadastros.Cliente.DddAtivo = cliente.ddd
                    cadastros.Cliente.DddPesquisa = cliente.ddd

                    If IsNothing(cliente.telefone) = False Then
                        cadastros.Cliente.TelefoneAtivo = If(cliente.telefone.Length > 9, cliente.telefone.Substring(2), cliente.telefone)
                        cadastros.Cliente.TelefonePesquisa = If(cliente.telefone.Length > 9, cliente.telefone.Substring(2), cliente.telefone)
                    Else
                        Throw New Exception("Telefone do cliente não informado!")
                    End If


            End Select

            cadastros.Cliente.CarregaVariavelCliente(campoPesquisa)

            ' Each fallback runs only while CodigoCliente is still not positive. CPF/CNPJ is tried
            ' if cadastros.Cliente holds one, then phone if TelefonePesquisa is set. If neither
            ' matches, the code stays non-positive.
            If cadastros.Cliente.CodigoCliente <= 0 Then
                If String.IsNullOrEmpty(cadastros.Cliente.CpfCnpj) = False Then
                    campoPesquisa = OpcaoPesquisaCliente.CPF_CNPJ
                    cadastros.Cliente.CarregaVariavelCliente(campoPesquisa)
                End If

            End If


            If cadastros.Cliente.CodigoCliente <= 0 Then
                If String.IsNullOrEmpty(cadastros.Cliente.TelefonePesquisa) = False Then

                    campoPesquisa = OpcaoPesquisaCliente.TELEFONE
                    cadastros.Cliente.CarregaVariavelCliente(campoPesquisa)
                End If

            End If
            ' From here the app data overwrites the loaded record, so a matched customer takes the
            ' app's name, phone, CPF/CNPJ, delivery fee and the fixed operator.
            cadastros.Cliente.IfoodId = cliente.codigoClienteApp

            cadastros.Cliente.ValorTaxaEntrega = cliente.taxaEntrega
            cadastros.Cliente.DddPesquisa = cliente.ddd
            cadastros.Cliente.DddAtivo = cliente.ddd
            ' When the app sends no phone, the phone already held for the search is kept.
            ' Otherwise the same trimming to the last 9 characters applies.
            cadastros.Cliente.TelefonePesquisa = If(IsNothing(cliente.telefone), cadastros.Cliente.TelefonePesquisa, If(cliente.telefone.Length > 9, cliente.telefone.Substring(2), cliente.telefone))
            cadastros.Cliente.Nome = cliente.nome_cliente
            cadastros.Cliente.Sobrenome = cliente.sobrenome_cliente
            cadastros.Cliente.NomeCompleto = cliente.nome_completo_cliente


            cadastros.Cliente.CodigoOperador = 9999
            cadastros.Cliente.NomeOperador = "MONITOR DE PEDIDOS GW"
            cadastros.Cliente.TipoCliente = "FISICA"
            cadastros.Cliente.CpfCnpj = cliente.cpf_cnpj

            With db

                .Ativo = True
                .Bairro = cliente.DadosEndereco.bairro
                .Cep = cliente.DadosEndereco.cep
                .Cidade = cliente.DadosEndereco.cidade
                .Complemento = cliente.DadosEndereco.complemento_endereco
                .Endereco = cliente.DadosEndereco.endereco
                .Estado = cliente.DadosEndereco.uf
                .Latitude = cliente.DadosEndereco.cliente_latitude
                .Longitude = cliente.DadosEndereco.cliente_longitude
                .Numero = cliente.DadosEndereco.endereco_numero
                .Uf = cliente.DadosEndereco.uf
                .Referencia = cliente.DadosEndereco.obs_endereco
                .ValorTaxaEntrega = cliente.taxaEntrega

            End With

            ' The address list is created if absent and then cleared, so the saved customer holds
            ' exactly this one address.
            If IsNothing(cadastros.Cliente.Endereco) Then
                cadastros.Cliente.Endereco = New List(Of cls_cliente_endereco)
            End If

            cadastros.Cliente.Endereco.Clear()


            cadastros.Cliente.Endereco.Add(db)

            ' GravaCliente returns the customer code, which is then reloaded by CODIGO. If the
            ' reload fails, the method throws.
            cadastros.Cliente.CodigoCliente = cadastros.Cliente.GravaCliente()

            If cadastros.Cliente.CarregaVariavelCliente(OpcaoPesquisaCliente.CODIGO) = False Then
                Throw New Exception("Não foi possível obter os dados do cliente!")

            End If

            cliente.codigo_cliente = cadastros.Cliente.CodigoCliente

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Creates the merchant API client on first use and reuses it afterwards. When confirma is True
    ''' the cancellation is accepted; otherwise it is denied. Reading .Result blocks the calling
    ''' thread until the request's task completes.
    ''' </summary>
    Public Function ConfirmarCancelamentoCliente(numeroPedidoIfood As String, Optional confirma As Boolean = True) As Boolean
        Try

            If IsNothing(iFoodMerchantV_1_0) Then
                iFoodMerchantV_1_0 = New cls_funcoes_ifood_merchant_api_v1_0

            End If

            If confirma Then
                Return iFoodMerchantV_1_0.SetAcceptCancellation(numeroPedidoIfood).Result

            End If

            Return iFoodMerchantV_1_0.SetDenyCancellation(numeroPedidoIfood).Result

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Looks up the row for this store and app. When a row exists, StatusEmpresa and
    ''' MotivoFechamento are taken from its fechada and motivo columns and the function returns
    ''' True. With no row it returns False and leaves both untouched.
    ''' </summary>
    Public Function CarregaVariaveisEmpresa(app As String) As Boolean
        Try

            Dim tabela As New DataTable
            ' Backslashes in app are doubled first, then single quotes are doubled. For example,
            ' O'X becomes O''X inside the quoted literal.
            tabela = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas_ifood_empresa where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and app='" & Replace(Replace(app, "\", "\\"), "'", "''") & "'", CytaRio.TipoConexaoBancoDados.evrafen, "", "evrafen")

            If tabela.Rows.Count > 0 Then

                StatusEmpresa = tabela.Rows(0)("fechada")
                MotivoFechamento = tabela.Rows(0)("motivo")

                Return True
            End If

            Return False

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns this store's rows whose status is 'Bloqueado', ordered by id ascending.
    ''' </summary>
    Public Function CarregaListagemProdutosBloqueados() As DataTable
        Try

            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas_ifood_produto where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and status='Bloqueado' order by id asc", CytaRio.TipoConexaoBancoDados.evrafen, "", "evrafen")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


End Class
End Namespace
