' Turns orders fetched from delivery apps into local sales and follows up on them. GravaPedido
' walks the shared pedidos list and, for each new order, runs a fixed chain: customer, control
' number, payment, products, counter handling, the imported flag, printing and provider
' confirmation. Per-order errors are gathered in _ocorrencia and raised once after the loop.
' GravaPagamentoPosterior attaches late payments from pagamentosPos to sales that already exist
' and reports them back to evraFenApp. Queries go through utilitarios against the local MySQL
' database, pick gw_vendas or gw_pedidodelivery_local by _versaoSistema, and take the store id
' from the first licence client.
Imports GwCadastro.Pessoas.Clientes2.Enderecos
Imports GwEnum.Enuns
Imports GwEnum.Requisicoes
Imports GwLicenca.Gw
Imports CytaRio

Namespace FuncoesApp
Partial Public Class Funcoes

    ''' <summary>
    ''' Builds a plain-text ticket header from the order's customer, address and order data, with
    ''' highlighted values wrapped in &lt;e&gt;...&lt;/e&gt;. Each line ends in vbCrLf, and a
    ''' doubled vbCrLf separates the sections. Any exception, such as DadosCliente or DadosEndereco
    ''' being Nothing, is swallowed and Nothing is returned, so callers must allow for a Nothing
    ''' header.
    ''' </summary>
    Public Function PreencheCabecalho(ByVal listagemPedido As cls_pedido_geral, ByVal selecaoEmpresa As PlayerAppEnum) As String
        Try
            Dim Cabecalho As String = ""
            ' The enum is printed by its member name, so EVRAFEN yields "<e>APP EVRAFEN</e>".
            Cabecalho &= "<e>APP " & selecaoEmpresa.ToString() & "</e>" & vbCrLf & vbCrLf
            Cabecalho &= "<e>DADOS DO CLIENTE</e>" & vbCrLf
            Cabecalho &= "Nome: <e>" & listagemPedido.DadosCliente.nome_completo_cliente & "</e>" & vbCrLf
            ' Area code and number are joined with a single space inside one tagged segment.
            Cabecalho &= "Telefone: <e>" & listagemPedido.DadosCliente.ddd & " " & listagemPedido.DadosCliente.telefone & "</e>" & vbCrLf
            ' Email and order date are the only data lines written without <e> tags.
            Cabecalho &= "Email: " & listagemPedido.DadosCliente.email & vbCrLf
            Cabecalho &= "Cpf/Cnpj:<e>" & listagemPedido.DadosCliente.cpf_cnpj & "</e>" & vbCrLf
            Cabecalho &= "Endereço" & vbCrLf
            Cabecalho &= "Cep: <e>" & listagemPedido.DadosCliente.DadosEndereco.cep & "</e>" & vbCrLf
            Cabecalho &= "Endereço: <e>" & listagemPedido.DadosCliente.DadosEndereco.endereco & " " & listagemPedido.DadosCliente.DadosEndereco.endereco_numero & "</e>" & vbCrLf
            Cabecalho &= "Complemento: <e>" & listagemPedido.DadosCliente.DadosEndereco.complemento_endereco & "</e>" & vbCrLf
            Cabecalho &= "Bairro: <e>" & listagemPedido.DadosCliente.DadosEndereco.bairro & "</e>" & vbCrLf
            Cabecalho &= "Cidade: <e>" & listagemPedido.DadosCliente.DadosEndereco.cidade & "</e>" & vbCrLf
            Cabecalho &= "Estado: <e>" & listagemPedido.DadosCliente.DadosEndereco.uf & "</e>" & vbCrLf & vbCrLf
            Cabecalho &= "<e>DADOS DO PEDIDO</e>" & vbCrLf
            Cabecalho &= "Nº Pedido: <e>" & listagemPedido.numeroPedidoPlayer & "</e>" & vbCrLf
            ' Custom pattern with HH, so times are on a 24-hour clock with no seconds.
            Cabecalho &= "Data Pedido: " & Format(listagemPedido.dataPedido, "dd/MM/yyyy HH:mm") & vbCrLf
            Cabecalho &= "Previsão: <e>" & Format(listagemPedido.dataEntregaPedido, "dd/MM/yyyy HH:mm") & "</e>" & vbCrLf
            Return Cabecalho
        Catch ex As Exception
        End Try
        ' Reached only when the Try block threw.
        Return Nothing
    End Function

    ''' <summary>
    ''' Records payments made after an order was already imported. An entry is considered only if it
    ''' has an integracao_guid. When no cash row carries that guid yet, the matching local sale is
    ''' looked up, and a minimal order holding just this payment is passed to InserePagamento. Every
    ''' entry with a guid is then reported through BaixaPagamentoPosterior, whether or not a payment
    ''' was inserted.
    ''' </summary>
    Public Sub GravaPagamentoPosterior()
        Try
            Dim dtCaixa As New DataTable
            Dim listaBaixa As List(Of BaixaPedidoEpp)
            Dim DtVenda As New DataTable
            If pagamentosPos.Count > 0 Then
                listaBaixa = New List(Of BaixaPedidoEpp)
                ' Licence data is loaded only when empty, because every query below reads
                ' Cliente(0).
                If licenca.Cliente.Count <= 0 Then
                    licenca.ObterDadosLicenca()
                End If
                For x As Integer = 0 To pagamentosPos.Count - 1
                    If pagamentosPos(x).integracao_guid <> "" Then
                        ' A non-deleted cash row with the same guid means this payment was already
                        ' recorded, so a repeated run does not insert it twice.
                        dtCaixa = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_caixa_detalha where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and integracao_guid='" & pagamentosPos(x).integracao_guid & "'", TipoConexaoBancoDados.Local, "", "evrafen")
                        If dtCaixa.Rows.Count <= 0 Then
                            ' The NOVA schema looks the sale up in gw_vendas by
                            ' integracao_numero_pedido within sector EVRAFEN. The older schema
                            ' reads gw_pedidodelivery_local and aliases numero_controle so both
                            ' queries return the same three columns.
                            If _versaoSistema = VersaoSistemaEnum.NOVA Then
                                DtVenda = utilitarios.RealizaConecaoMysqlDataTable("select numero_pedido,codigo_cliente,numero_controle_delivery from gw_vendas where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and integracao_numero_pedido='" & pagamentosPos(x).numero_pedido & "' and setor_lancamento='EVRAFEN' limit 0,1", TipoConexaoBancoDados.Local, "", "evrafen")
                            Else
                                DtVenda = utilitarios.RealizaConecaoMysqlDataTable("select numero_pedido,codigo_cliente,numero_controle as numero_controle_delivery from gw_pedidodelivery_local where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido_app='" & pagamentosPos(x).numero_pedido & "' limit 0,1", TipoConexaoBancoDados.Local, "", "evrafen")
                            End If
                            ' If no sale matches, nothing is inserted, but the entry is still
                            ' added to listaBaixa below.
                            If DtVenda.Rows.Count > 0 Then
                                Dim pedido As New cls_pedido_geral
                                Dim pagamento As New cls_forma_pagamento
                                ' The payment is marked online with zero change, and the app's
                                ' tipo fills both tipo and integracao_codigo_pagamento.
                                With pagamento
                                    .bandeiraCartao = ""
                                    .descricao = pagamentosPos(x).descricao
                                    .integracao_codigo_pagamento = pagamentosPos(x).tipo
                                    .transacaoCartao = pagamentosPos(x).tef_CodigoRedeAutorizada
                                    .troco = 0
                                    .pagamentoOnline = True
                                    .valor = pagamentosPos(x).valor
                                    .tipo = pagamentosPos(x).tipo
                                End With
                                pedido.FormaPagamento.Add(pagamento)
                                ' The app order number fills every identifier field. Only
                                ' numeroPedido comes from the local sale row.
                                pedido.identificacaoPedido = pagamentosPos(x).numero_pedido
                                pedido.idReferenciaInterno = pagamentosPos(x).numero_pedido
                                pedido.numeroControle = pagamentosPos(x).numero_pedido
                                pedido.numeroPedido = DtVenda.Rows(0).Item("numero_pedido")
                                pedido.numeroGuid = pagamentosPos(x).integracao_guid
                                pedido.numeroPedidoPlayer = pagamentosPos(x).numero_pedido
                                pedido.playerApp = PlayerAppEnum.EVRAFEN
                                pedido.numeroReferencia = pagamentosPos(x).numero_pedido
                                pedido.DadosCliente.codigoClienteApp = pagamentosPos(x).codigo_cliente
                                ' All order dates are set to the current time, since this object
                                ' only carries a payment.
                                pedido.dataEntregaPedido = Date.Now
                                pedido.dataInicioPreparo = Date.Now
                                pedido.dataPedido = Date.Now
                                pedido.taxaEntrega = 0
                                pedido.totalPedido = pagamentosPos(x).valor
                                ' The shared vendas and cadastros state is pointed at the found
                                ' sale and its customer before InserePagamento is called.
                                vendas.LancamentoDados.NumeroPedido = DtVenda.Rows(0).Item("numero_pedido")
                                vendas.LancamentoDados.NumeroControleDelivery = DtVenda.Rows(0).Item("numero_controle_delivery")
                                cadastros.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                                cadastros.Cliente.CodigoCliente = DtVenda.Rows(0).Item("codigo_cliente")
                                cadastros.Cliente.CarregaVariavelCliente(GwCadastro.OpcaoPesquisaCliente.CODIGO)
                                InserePagamento(pedido)
                            End If
                        End If
                        ' Added for every entry with a guid, including those skipped above because
                        ' the payment existed or no sale was found.
                        listaBaixa.Add(New BaixaPedidoEpp With {
                            .idloja = licenca.Cliente(0).DadosFiscais.IdLoja,
                            .numero_pedido = pagamentosPos(x).numero_pedido
                        })
                    End If
                Next
                ' The report call is made only when at least one entry had a guid.
                If listaBaixa.Count > 0 Then
                    evraFenApp.BaixaPagamentoPosterior(listaBaixa)
                End If
            End If
        Catch ex As Exception
            ' Rethrown as a plain Exception that carries only the original message.
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Flags an order as imported in gw_vendas_ifood, but only after confirming that a local sale
    ''' with that integracao_guid exists. The sale is matched on a source whose "_2" has been
    ''' removed from player, so "IFOOD_2" matches "IFOOD". The flag is set on rows whose id_pedido
    ''' or correlationId equals numPedido. Returns True only when the local sale was found; with a
    ''' _versaoSistema outside both cases, the table stays empty and False is returned.
    ''' </summary>
    Public Function DefinirPedidoComoImportado(ByVal numPedido As String, ByVal player As String) As Boolean
        Try
            Dim dtVendaGw As New DataTable
            Select Case _versaoSistema
                Case VersaoSistemaEnum.ANTIGA
                    dtVendaGw = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_pedidodelivery_local where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and integracao_guid='" & numPedido & "' and excluido=0 and app_web='" & Replace(player, "_2", "") & "' LIMIT 0,01", TipoConexaoBancoDados.Local, "", "evrafen")
                Case VersaoSistemaEnum.NOVA
                    dtVendaGw = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and integracao_guid='" & numPedido & "' and excluido=0 and setor_lancamento='" & Replace(player, "_2", "") & "' LIMIT 0,01", TipoConexaoBancoDados.Local, "", "evrafen")
            End Select
            If dtVendaGw.Rows.Count > 0 Then
                ' LIMIT 0,01 returns at most one row, so the update runs no more than once per
                ' call.
                For Each dr As DataRow In dtVendaGw.Rows
                    utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_vendas_ifood SET pedido_importado=1 WHERE (id_pedido='" & numPedido & "' AND idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "') OR (correlationId='" & numPedido & "' AND idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "')", TipoConexaoBancoDados.Local, "", "evrafen")
                Next
                Return True
            End If

            Return False
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Imports each polled order. Cancellation statuses for IFOOD_2 are forwarded first. A
    ''' CONFIRMED order missing locally is demoted to PLACED, and each PLACED order is either
    ''' imported, sent to error handling, or only confirmed if it already exists. One order's
    ''' failure is caught per order, so the remaining orders still run, and the collected messages
    ''' are thrown at the end.
    ''' </summary>
    Public Sub GravaPedido()
        Try
            If IsNothing(pedidos) Then
                Exit Sub
            End If
            If pedidos.Count <= 0 Then
                Exit Sub
            End If
            For x As Integer = 0 To pedidos.Count - 1
                ' Handling these cancellation statuses does not skip the order; it continues below
                ' only if its status is CONFIRMED or PLACED.
                If pedidos(x).playerApp = PlayerAppEnum.IFOOD_2 Then
                    If pedidos(x).statusPedido = StatusPollingEnum.CANCELLED Then
                        ' A cancellation is forwarded only when DescartarEventosIfoodAPI returns
                        ' True.
                        If DescartarEventosIfoodAPI(pedidos(x).numeroGuid) Then
                            AlterarStatusPedido(StatusPollingEnum.CANCELLED, pedidos(x).numeroGuid)
                        End If
                    End If
                    If pedidos(x).statusPedido = StatusPollingEnum.CONSUMER_CANCELLATION_REQUESTED Then
                        AlterarStatusPedido(StatusPollingEnum.CONSUMER_CANCELLATION_REQUESTED, pedidos(x).numeroGuid)
                    End If
                End If
                ' A confirmed order that was never recorded locally is turned into PLACED so the
                ' next block imports it; one that already exists skips that block.
                If pedidos(x).statusPedido = StatusPollingEnum.CONFIRMED Then
                    If Not vendas.DeliveryVerificaPedidoExistente(TorvaBex.OpcaoPesquisaProdutosVendidos.NUMERO_PEDIDO, pedidos(x).referencia, _versaoSistema, pedidos(x).playerApp.ToString, pedidos(x).identificacaoPedido, pedidos(x).sequencia, pedidos(x).tipoApp.ToString) Then
                        pedidos(x).statusPedido = StatusPollingEnum.PLACED
                    End If
                End If
                If pedidos(x).statusPedido = StatusPollingEnum.PLACED Then
                    Try
                        ' The same existence check is repeated before any write, so an order
                        ' recorded since the previous check is only confirmed at 205 or 213 and
                        ' never recorded twice.
                        If Not vendas.DeliveryVerificaPedidoExistente(TorvaBex.OpcaoPesquisaProdutosVendidos.NUMERO_PEDIDO, pedidos(x).referencia, _versaoSistema, pedidos(x).playerApp.ToString, pedidos(x).identificacaoPedido, pedidos(x).sequencia, pedidos(x).tipoApp.ToString) Then
                            ' Orders that fail validation go to TratamentoPedidoErro instead of
                            ' being recorded.
                            If ValidaDadosDoPedido(pedidos(x)) Then 'VERIFICAR A PRESENÇA DE DADOS PADRÕES
                                ' A fresh LancamentoDados keeps numbers from the previous order
                                ' out of this one, because later steps read
                                ' vendas.LancamentoDados.NumeroPedido.
                                vendas.LancamentoDados = New TorvaBex.cls_dados_lancamento
                                ' When importacaoAutomatica is False, a valid new order is neither
                                ' recorded nor confirmed in this call.
                                If importacaoAutomatica Then
                                    If Not vendas.DeliveryVerificaPedidoExistente(TorvaBex.OpcaoPesquisaProdutosVendidos.NUMERO_PEDIDO, pedidos(x).referencia, _versaoSistema, pedidos(x).playerApp.ToString, pedidos(x).identificacaoPedido, pedidos(x).sequencia, pedidos(x).tipoApp.ToString) Then

                                        ' The delivery fee is zeroed on both the order and its
                                        ' customer data, so later steps see zero wherever they
                                        ' read it.
                                        If _naoControlarTaxaEntrega = True Then
                                            pedidos(x).taxaEntrega = 0
                                            If Not IsNothing(pedidos(x).DadosCliente) Then
                                                pedidos(x).DadosCliente.taxaEntrega = 0

                                            End If
                                        End If
                                        ' These calls run in this fixed sequence, and all of them
                                        ' work on the same pedidos(x) and the shared vendas state.
                                        InsereCliente(pedidos(x).DadosCliente, pedidos(x).playerApp) 'Insere os dados do cliente
                                        GeraNumeroControle(pedidos(x))
                                        InserePagamento(pedidos(x)) 'Informa para o sistema o pagamento do pedido
                                        InsereProdutos(pedidos(x)) 'Informo os produtos ao sistema
                                        PedidoBalcao(pedidos(x))
                                        ' The imported flag is set right after the sale is
                                        ' written, before printing and confirmation.
                                        DefinirPedidoComoImportado(pedidos(x).identificacaoPedido, pedidos(x).playerApp.ToString)
                                        GravarHistoricoTaxa(pedidos(x))
                                        TratarPedidoCancelamento(pedidos(x))
                                        GravarNumeroPedidoTabelaIfood(pedidos(x))
                                        ' Printing errors are caught here, so a printer failure
                                        ' does not block the provider confirmation below.
                                        Try
                                            ' Scheduled orders are not printed now; they are
                                            ' marked Agendado, and MonitoraPedidoAgendado prints
                                            ' them once their preparation time arrives.
                                            If Not pedidos(x).agendamento Then
                                                ' Counter orders are left out because PedidoBalcao
                                                ' has already printed them.
                                                If imprimirPedido And pedidos(x).tipoApp <> TipoApp.BALCAO Then
                                                    AcionaImpressor(setorImpressaoEnum.FINALIZACAO_PEDIDO, pedidos(x))
                                                End If
                                            Else
                                                EditaStausImpressao(GwEnum.Enuns.statusImpressao.Agendado)
                                            End If
                                            If imprimirExpedicao Then
                                                AcionaImpressor(setorImpressaoEnum.EXPEDICAO, Nothing)
                                            End If
                                        Catch ex As Exception
                                            _ocorrencia = ex.Message
                                        End Try
                                        ' For counter orders, senhaPedido was just filled by
                                        ' PedidoBalcao, so the provider receives that password.
                                        ConfirmarPedidoAppProvedor(pedidos(x).playerApp, pedidos(x).numeroGuid, True, pedidos(x).senhaPedido, False)
                                        If baixaAutomatica Then
                                            ' GW_MOBILE orders never reach RealizaBaixaPedido.
                                            Select Case pedidos(x).playerApp
                                                Case PlayerAppEnum.GW_MOBILE
                                                Case Else
                                                    Try
                                                        RealizaBaixaPedido(pedidos(x).numeroPedidoPlayer, pedidos(x).taxaEntrega)
                                                    Catch ex As Exception
                                                        _ocorrencia = ex.Message
                                                    End Try
                                            End Select

                                        End If
                                        ' The KDS record uses the order number left in
                                        ' LancamentoDados by the steps above.
                                        vendas.GravarKds(vendas.LancamentoDados.NumeroPedido)
                                    Else
                                        ' The order was recorded between the checks, so it is only
                                        ' confirmed.
                                        ConfirmarPedidoAppProvedor(pedidos(x).playerApp, pedidos(x).numeroGuid, True, pedidos(x).senhaPedido, False)
                                    End If
                                End If
                            Else
                                'GRAVA PEDIDOS COM ERRO
                                TratamentoPedidoErro(pedidos(x), pedidos(x).playerApp)
                            End If
                        Else
                            ' The order already exists locally, so it is confirmed with password 0
                            ' and passed to cancellation handling without creating a second sale.
                            ConfirmarPedidoAppProvedor(pedidos(x).playerApp, pedidos(x).numeroGuid, True, 0L, False)
                            TratarPedidoCancelamento(pedidos(x))
                        End If
                        _ocorrencia = ""
                    Catch ex As AggregateException
                        DefinirPedidoComoImportado(pedidos(x).identificacaoPedido, pedidos(x).playerApp.ToString)
                        Dim msg As String = ""
                        If Not IsNothing(ex.InnerExceptions) Then
                            For Each e In ex.InnerExceptions
                                msg &= e.Message
                            Next
                            _ocorrencia &= "correlationId: " & pedidos(x).identificacaoPedido & vbCrLf
                            _ocorrencia &= msg
                        End If
                        Try
                            TratamentoPedidoErro(pedidos(x), pedidos(x).playerApp)
                        Catch ey As Exception
                        End Try
                    Catch ex As Exception
                        DefinirPedidoComoImportado(pedidos(x).identificacaoPedido, pedidos(x).playerApp.ToString)
                        _ocorrencia &= "correlationId: " & pedidos(x).identificacaoPedido & vbCrLf
                        _ocorrencia &= ex.Message
                        TratamentoPedidoErro(pedidos(x), pedidos(x).playerApp)
                    End Try
                End If
            Next
            ' All orders have been attempted at this point, so the collected messages surface as
            ' one exception.
            If _ocorrencia <> "" Then
                Throw New Exception(_ocorrencia)
            End If
        Catch ag As AggregateException
            Dim msg As String = ""
            If Not IsNothing(ag.InnerExceptions) Then
                For Each e In ag.InnerExceptions
                    msg &= e.Message
                Next
                Throw New Exception(msg)
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Links the provider record to the local sale by writing numeroPedido into the gw_vendas_ifood
    ''' row whose correlationId equals numeroGuid.
    ''' </summary>
    Private Sub GravarNumeroPedidoTabelaIfood(ByVal pedido As cls_pedido_geral)
        Try
            utilitarios.RealizaConecaoMysqlDataTable($"UPDATE gw_vendas_ifood SET numero_pedido_sistema='{pedido.numeroPedido}' WHERE correlationId='{pedido.numeroGuid}'", TipoConexaoBancoDados.Local, "", "evrafen")
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Applies only to BALCAO orders and always acts as operator 9997, "GW AUTO ATENDIMENTO". It
    ''' opens a cashier session for that operator if none is open, adjusts the sale for self-service
    ''' under that session, emits the fiscal coupon, concludes the sale and prints it. The password
    ''' is then copied back onto the order for the provider confirmation in GravaPedido.
    ''' </summary>
    Private Sub PedidoBalcao(ByVal pedido As cls_pedido_geral)
        Try
            If pedido.tipoApp = TipoApp.BALCAO Then
                If IsNothing(vendas) Then
                    vendas = New TorvaBex.Vendas
                End If
                ' The session is opened only when none is open for 9997, so consecutive counter
                ' orders share one session.
                If Not vendas.Abertura.VerificaCaixaAberto(9997) Then
                    vendas.Abertura.CodigoOperadorAbertura = 9997
                    vendas.Abertura.NomeOperadorAbertura = "GW AUTO ATENDIMENTO"
                    vendas.Abertura.NomeCompletoOperadorAbertura = "GW AUTO ATENDIMENTO"
                    vendas.Abertura.GravaAberturaCaixa(9997)
                End If
                vendas.AjustesAutoAtendimento(vendas.LancamentoDados.NumeroPedido, ModuloVendaEnum.venda, vendas.Abertura.NumeroFechamento)
                vendas.LancamentoDados.Modulo = CytaRio.ModuloSistema.Balcao
                Try
                    ' A coupon failure is logged, not thrown, so the sale is still concluded and
                    ' printed without a coupon.
                    vendas.fiscal.EmitirCupom(licenca.Cliente(0).DadosFiscais.IdLoja, GwFiscal.ModuloVenda.BALCAO, vendas.LancamentoDados.NumeroPedido, 0, 9997, "GW AUTO ATENDIMENTO", 0, 0)
                Catch ex As Exception
                    utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.MonitorPedido, False)
                End Try
                vendas.ConcluiBaixa(9997)
                vendas.ImprimePedido(True)
                pedido.senhaPedido = vendas.LancamentoDados.SenhaPedido
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Prints scheduled, unsettled orders whose datahora_preparo has passed, compared against the
    ''' current time as formatted for MySQL. Each row is loaded into LancamentoDados, marked
    ''' Pendente and sent to both printers. The NOVA query also filters on impressao=2 and groups by
    ''' sequencia; the older schema groups by numero_pedido.
    ''' </summary>
    Private Function MonitoraPedidoAgendado() As Boolean
        Try
            Dim dtPedidoDelivery As New DataTable
            Select Case _versaoSistema
                Case VersaoSistemaEnum.ANTIGA
                    dtPedidoDelivery = utilitarios.RealizaConecaoMysqlDataTable("select numero_pedido from gw_pedidodelivery_local where excluido=0 and baixa=0 and agendado=1 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and datahora_preparo<='" & utilitarios.ObterDataHoraPadraoMysql() & "' group by numero_pedido order by numero_pedido asc", TipoConexaoBancoDados.Local, "", "evrafen")
                Case VersaoSistemaEnum.NOVA
                    dtPedidoDelivery = utilitarios.RealizaConecaoMysqlDataTable("select sequencia,numero_pedido from gw_vendas where excluido=0 and baixa=0 and agendado=1 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and datahora_preparo<='" & utilitarios.ObterDataHoraPadraoMysql() & "' and impressao=2 group by sequencia order by sequencia asc", TipoConexaoBancoDados.Local, "", "evrafen")
            End Select
            ' LancamentoDados must be set before EditaStausImpressao and AcionaImpressor, because
            ' both work on the current order held there.
            For x As Long = 0 To dtPedidoDelivery.Rows.Count - 1
                Select Case _versaoSistema
                    Case VersaoSistemaEnum.ANTIGA
                        vendas.LancamentoDados.NumeroPedido = dtPedidoDelivery.Rows(x).Item("numero_pedido")
                    Case VersaoSistemaEnum.NOVA
                        vendas.LancamentoDados.NumeroSequenciaPedido = dtPedidoDelivery.Rows(x).Item("sequencia")
                        vendas.LancamentoDados.NumeroPedido = dtPedidoDelivery.Rows(x).Item("numero_pedido")
                End Select
                EditaStausImpressao(GwEnum.Enuns.statusImpressao.Pendente)
                AcionaImpressor(setorImpressaoEnum.FINALIZACAO_PEDIDO, Nothing)
                AcionaImpressor(setorImpressaoEnum.EXPEDICAO, Nothing)
                Select Case _versaoSistema
                    Case VersaoSistemaEnum.ANTIGA
                        ' In the older schema the agendado flag is cleared after printing, so the
                        ' row is not selected again.
                        utilitarios.RealizaConecaoMysqlDataTable("update gw_pedidodelivery_local set agendado=0 where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & dtPedidoDelivery.Rows(x).Item("numero_pedido") & "'", TipoConexaoBancoDados.Local, "", "evrafen")
                    Case VersaoSistemaEnum.NOVA
                End Select
            Next
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Sets the print status of the order currently in vendas.LancamentoDados, so callers must load
    ''' it first. The older schema writes the enum's numeric value to impressa by numero_pedido.
    ''' NOVA goes through vendas.Impressao keyed by sequence number, adding a waiting message only
    ''' for Aguardando.
    ''' </summary>
    Private Function EditaStausImpressao(ByVal status As GwEnum.Enuns.statusImpressao) As Boolean
        Try
            Select Case _versaoSistema
                Case VersaoSistemaEnum.ANTIGA
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_pedidodelivery_local set impressa=" & CInt(status) & " where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & vendas.LancamentoDados.NumeroPedido & "' and excluido=0", TipoConexaoBancoDados.Local, "", "evrafen")
                Case VersaoSistemaEnum.NOVA
                    vendas.Impressao.GravaStatusImpressao(vendas.LancamentoDados.NumeroSequenciaPedido, CInt(status), If(status = GwEnum.Enuns.statusImpressao.Aguardando, "Aguardando horario agendado...", ""))
            End Select
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Private Function RealizaBaixaPedido(ByVal numeroPedido As String, ByVal valorServico As Decimal) As Boolean
        Try
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Settles the current order in the older schema. It stamps gw_pedidodelivery_local with the
    ''' movement base date, cashier closing number and period, and sets baixa=1. It then sets
    ''' baixa=1 on the still-open cash and payment rows of the same order number. All three
    ''' statements are filtered by store and exclude deleted rows.
    ''' </summary>
    Private Function BaixaVersaoAntiga() As Boolean
        Try
            utilitarios.RealizaConecaoMysqlDataTable("update gw_pedidodelivery_local set data_base='" & utilitarios.FormataDataMysql(vendas.Abertura.DataBaseMovimento) & "',baixa=1,numero_abertura='" & vendas.Abertura.NumeroFechamento & "',periodo='" & vendas.Abertura.Periodo.ToString & "' where excluido=0 and numero_pedido='" & vendas.LancamentoDados.NumeroPedido & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", TipoConexaoBancoDados.Local, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_caixa_detalha set baixa=1 where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & vendas.LancamentoDados.NumeroPedido & "'", TipoConexaoBancoDados.Local, "", "evrafen")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_pagamento_delivery_local set baixa=1 where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & vendas.LancamentoDados.NumeroPedido & "'", TipoConexaoBancoDados.Local, "", "evrafen")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
End Namespace
