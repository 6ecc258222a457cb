' Keeps the local MySQL records of delivery-app orders and store status in step with the apps, and
' builds configured clients for some of them. For iFood cancellation negotiations,
' TratarPedidoCancelamento stores each dispute and settlement event once in gw_ifood_negociacao.
' TratarCancelamentoParcial then reads the stored dispute back through
' ObterHandshakeDisputeImportado and removes the cancelled items and their value from the sale.
' Store open/closed changes and product blocking go to the app first and are then recorded
' locally. The queries here that filter by store read licenca.Cliente(0), so the licence loaded by
' the constructor must hold at least one client.
Imports MireVel
Imports Newtonsoft.Json
Imports GwEnum
Imports GwDllMonitorPedido.Ifood.Renegociacao
Imports GwCadastro
Imports TorvaBex
Imports CytaRio
Imports GwDllImpressor
Imports GwFiscal
Imports GwLicenca
Imports GwKdsDll
Imports GwDllMonitorPedido.Ifood.Responses.v1.Orders

Namespace FuncoesApp
Partial Public Class Funcoes
    ''' <summary>
    ''' Created by the constructor. The results of its Statuses and AlteraStatusProduto calls decide
    ''' whether an iFood status change is recorded locally.
    ''' </summary>
    Private ifood As FuncoesPedidosIFOOD
    Private gwMobile As cls_gw_mobile_funcoes
    Private evraFenApp As cls_pedido_evrafen
    Private deliveryDireto As cls_funcoes_delivery_direto
    Private iFoodMerchantV_1_0 As cls_funcoes_ifood_merchant_api_v1_0
    Private OpenDelivery As cls_funcoes_open_delivery
    Public AnotaAiPlayer As cls_funcoes_pedido_anota_ai
    Public RappiApp As cls_funcoes_rappi
    ''' <summary>
    ''' The constructor loads it with ObterConfiguracao(0). AlteraStatusProduto walks its
    ''' Geral.DtAppTerceiros rows, and the ObterInstancia methods reload it for a given id before
    ''' reading the Ifood-named settings.
    ''' </summary>
    Private configuracao As New MireVel.Configuracao.Funcoes
    ''' <summary>
    ''' The constructor loads the licence data. The IdLoja of Cliente(0) tags every row written to
    ''' gw_ifood_negociacao and gw_vendas_ifood_empresa here.
    ''' </summary>
    Private licenca As New GwLicenca.Gw.Licenca
    Public pedidos As List(Of cls_pedido_geral)
    Public pagamentosPos As List(Of EvraFenPagamentoModel)

    Private cadastros As New GwCadastro.Operacoes
    Private vendas As New TorvaBex.Vendas
    Private utilitarios As New CytaRio.Funcoes
    Private impressor As New GwDllImpressor.Impressor

    Public listaPedidos As New cls_produto_ifood
    Public CadastroApp As New cls_cadastro_geral
    Private fiscal As GwFiscal.Emissor.Funcoes
    Private kds As GwKdsDll.cls_venda
    Private _versaoSistema As GwEnum.Enuns.VersaoSistemaEnum
    Private _ocorrencia As String
    Private _naoControlarTaxaEntrega As Boolean
    Dim iFoodToken As String = ""
    Public MotivoFechamento As String
    Public StatusEmpresa As Boolean
    Public importacaoAutomatica As Boolean
    Public imprimirPedido As Boolean
    Public imprimirExpedicao As Boolean
    Public baixaAutomatica As Boolean
    Public imprimirDanfe As Boolean
    ''' <summary>
    ''' Returns the stored dispute for disputeId, or Nothing when no row exists; only the first
    ''' row's metadata JSON is parsed. The tipo filter uses the enum name, which must equal the
    ''' literal 'HANDSHAKE_DISPUTE' that TratarPedidoCancelamento writes, or stored disputes are
    ''' never found.
    ''' </summary>
    Public Function ObterHandshakeDisputeImportado(disputeId As String) As HandshakeDispute
        Try
            Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_ifood_negociacao WHERE id_disputa='" & TextoSql(disputeId) & "' AND tipo='" & StatusPollingEnum.HANDSHAKE_DISPUTE.ToString & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If dt.Rows.Count > 0 Then
                Dim handsahke = JsonConvert.DeserializeObject(Of HandshakeDispute)(CStr(dt.Rows(0)("metadata")))
                Return handsahke

            End If
        Catch ex As Exception
            Throw ex
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The settlement counterpart of ObterHandshakeDisputeImportado. The enum name must match the
    ''' literal 'HANDSHAKE_SETTLEMENT' used on insert.
    ''' </summary>
    Public Function ObterHandshakeSettellmentImportado(disputeId As String) As HandshakeSettlement
        Try
            Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_ifood_negociacao WHERE id_disputa='" & TextoSql(disputeId) & "' AND tipo='" & StatusPollingEnum.HANDSHAKE_SETTLEMENT.ToString & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If dt.Rows.Count > 0 Then
                Dim handsahke = JsonConvert.DeserializeObject(Of HandshakeSettlement)(CStr(dt.Rows(0)("metadata")))
                Return handsahke

            End If
        Catch ex As Exception
            Throw ex
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Prepares a value for a single-quoted MySQL literal by doubling backslashes and single
    ''' quotes; for example a\'b becomes a\\''b. Every string built into the SQL in this class
    ''' passes through here, except numbers and the Boolean flag.
    ''' </summary>
    Private Shared Function TextoSql(valor As Object) As String
        Dim texto As String = Convert.ToString(valor)
        If texto Is Nothing Then Return ""
        Return texto.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Rewrites the order's non-voucher DELIVERY payment rows after a partial cancellation. For
    ''' example, rows with total_venda 30 and 20 give totalVenda 50, and a cancellation worth 12
    ''' gives 38 for subtotal_venda and total_venda. If there is no payment row, nothing changes.
    ''' </summary>
    Private Sub AlteraPagamentoCancelamentoParcial(venda As DataTable, totalCancelamento As Integer)
        ' venda must have at least one row, because the numero_pedido of its first row identifies
        ' the payment rows.
        Dim dtFormaPagamento As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_caixa_detalha WHERE tipo<>'VOUCHER' AND modulo='DELIVERY' AND numero_pedido='" & TextoSql(venda.Rows(0)("numero_pedido")) & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
        If dtFormaPagamento.Rows.Count > 0 Then
            Dim totalVenda = dtFormaPagamento.Select().Sum(Function(drLinha As DataRow) CDec(drLinha("total_venda")))
            ' ConvertInteiroParaMoeda turns the integer sum of the iFood amounts into a decimal
            ' amount before the subtraction.
            Dim totalCancel = utilitarios.ConvertInteiroParaMoeda(totalCancelamento)
            Dim novoValorVenda = totalVenda - totalCancel
            Dim novoValorFormaPagamento = novoValorVenda + CDec(dtFormaPagamento.Rows(0)("total_venda"))
            Dim nVenda = utilitarios.FormataMoedaMysql(novoValorVenda, 2, True)
            Dim nFormap = utilitarios.FormataMoedaMysql(novoValorFormaPagamento, 2, True)
            ' The WHERE clause repeats the select's filter, so every matching payment row receives
            ' the same values.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_caixa_detalha SET valor_bruto='" & nFormap & "', subtotal_venda='" & nVenda & "',total_venda='" & nVenda & "',total_com_servico='" & nFormap & "' WHERE tipo<>'VOUCHER' AND modulo='DELIVERY' AND numero_pedido='" & TextoSql(venda.Rows(0)("numero_pedido")) & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
        End If


    End Sub
    ''' <summary>
    ''' Round-trips evento.metadata through JSON to get a typed HandshakeSettlement. The sale
    ''' changes only for an ACCEPTED settlement whose stored dispute is a PARTIAL_CANCELLATION; any
    ''' other status, a missing dispute or another action leaves it untouched.
    ''' </summary>
    Private Sub TratarCancelamentoParcial(evento As GwEnum.RetornoIFood.RespostaPolling)
        Try
            Dim settellmentJson = JsonConvert.SerializeObject(evento.metadata)
            Dim settellment As HandshakeSettlement = JsonConvert.DeserializeObject(Of HandshakeSettlement)(settellmentJson)
            Dim handsahke As HandshakeDispute
            If settellment.status = GwDllMonitorPedido.Ifood.Renegociacao.status.ACCEPTED Then
                ' The dispute must already be stored. TratarPedidoCancelamento inserts disputes
                ' before it calls this method for a settlement.
                handsahke = ObterHandshakeDisputeImportado(settellment.disputeId)
                If Not IsNothing(handsahke) Then
                    If handsahke.action = GwDllMonitorPedido.Ifood.Renegociacao.action.PARTIAL_CANCELLATION Then

                        ' Holds every gw_vendas line of the order. It supplies numero_pedido for
                        ' the payment update and is the in-memory table searched for the cancelled
                        ' items.
                        Dim dtPedido As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_vendas WHERE integracao_guid='" & TextoSql(evento.orderId) & "'",
                                                                                            TipoConexaoBancoDados.MYSQL,
                                                                                            "",
                                                                                            "evrafen")
                        If dtPedido.Rows.Count > 0 Then
                            'cancelar o item no pedido
                            Dim totalCancelamento = 0
                            ' For example, items of 1500 and 500 plus a garnish of 250 give 2250.
                            ' This total is applied to the payments before any line is flagged;
                            ' CInt rounds any fraction.
                            totalCancelamento += handsahke.metadata.items.Sum(Function(item As GwDllMonitorPedido.Ifood.Renegociacao.Item) CInt(item.amount.value))
                            totalCancelamento += handsahke.metadata.garnishItems.Sum(Function(item As GwDllMonitorPedido.Ifood.Renegociacao.GarnishItem) CInt(item.amount.value))
                            AlteraPagamentoCancelamentoParcial(dtPedido, totalCancelamento)
                            ' Each cancelled item flags only the first line whose codigo_produto
                            ' and quantidade match, setting excluido=1 instead of deleting it.
                            ' Items with no matching line are skipped.
                            For Each item In handsahke.metadata.items
                                Dim rows As DataRow() = dtPedido.Select("codigo_produto = " & item.externalCode & " AND quantidade=" & item.quantity)
                                If rows.Length > 0 Then utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_vendas SET excluido=1 WHERE id=" & rows(0)("id"), TipoConexaoBancoDados.MYSQL, "", "evrafen")
                            Next
                            For Each item In handsahke.metadata.garnishItems
                                Dim rows As DataRow() = dtPedido.Select("codigo_produto = " & item.externalCode & " AND quantidade=" & item.quantity)
                                If rows.Length > 0 Then utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_vendas SET excluido=1 WHERE id=" & rows(0)("id"), TipoConexaoBancoDados.MYSQL, "", "evrafen")
                            Next
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Handles every negotiation event attached to the order. Nothing happens when
    ''' CancelamentoIfood is Nothing or empty, and any error is rethrown.
    ''' </summary>
    Public Function TratarPedidoCancelamento(pedidoGw As cls_pedido_geral) As List(Of GwDllMonitorPedido.Ifood.Renegociacao.RenegociacaoViewModel)
        Dim Cancelamentos As New List(Of GwDllMonitorPedido.Ifood.Renegociacao.RenegociacaoViewModel)
        If Not IsNothing(pedidoGw.CancelamentoIfood) AndAlso pedidoGw.CancelamentoIfood.Count > 0 Then
            Try

                For Each n In pedidoGw.CancelamentoIfood
                    ' This event metadata JSON is stored in the metadata column for both row
                    ' kinds. It is what ObterHandshakeDisputeImportado and
                    ' ObterHandshakeSettellmentImportado later deserialize.
                    Dim settellmetJson = JsonConvert.SerializeObject(n.Evento.metadata)

                    If Not IsNothing(n.Handsahke) Then
                        ' Disputes are deduplicated by order, handshake type and store, so
                        ' repeated polls of the same dispute insert one row.
                        Dim jaImportado = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_ifood_negociacao WHERE guid_pedido='" & TextoSql(n.Evento.orderId) & "' AND handshake_type='" & TextoSql(n.Handsahke.handshakeType.ToString) & "' AND idloja='" & TextoSql(licenca.Cliente(0).DadosFiscais.IdLoja) & "'",
                                                     TipoConexaoBancoDados.MYSQL,
                                                     "",
                                                     "evrafen")
                        If jaImportado.Rows.Count <= 0 Then
                            utilitarios.RealizaConecaoMysqlDataTable("INSERT INTO gw_ifood_negociacao(idloja,guid_pedido,handshake_type,timeout_action,handshake_group,action,metadata,id_evento,id_disputa,tipo)VALUES('" & TextoSql(licenca.Cliente(0).DadosFiscais.IdLoja) & "','" & TextoSql(n.Evento.orderId) & "','" & TextoSql(n.Handsahke.handshakeType.ToString) & "','" & TextoSql(n.Handsahke.timeoutAction.ToString) & "','" & TextoSql(n.Handsahke.handshakeGroup.ToString) & "','" & TextoSql(n.Handsahke.action.ToString) & "','" & TextoSql(settellmetJson) & "','" & TextoSql(n.Evento.id) & "','" & TextoSql(n.Handsahke.disputeId) & "','HANDSHAKE_DISPUTE')", TipoConexaoBancoDados.MYSQL, "", "evrafen")
                        End If

                    End If
                    If Not IsNothing(n.Settellment) Then
                        ' Settlements are deduplicated by event id, store and dispute id.
                        Dim jaImportado = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_ifood_negociacao WHERE id_evento='" & TextoSql(n.Evento.id) & "' AND idloja='" & TextoSql(licenca.Cliente(0).DadosFiscais.IdLoja) & "' AND id_disputa='" & TextoSql(n.Settellment.disputeId) & "'",
                                                      TipoConexaoBancoDados.MYSQL,
                                                      "",
                                                      "evrafen")
                        If jaImportado.Rows.Count <= 0 Then
                            utilitarios.RealizaConecaoMysqlDataTable("INSERT INTO gw_ifood_negociacao(idloja,guid_pedido,id_evento,id_disputa,status,metadata,tipo)VALUES('" & TextoSql(licenca.Cliente(0).DadosFiscais.IdLoja) & "','" & TextoSql(n.Evento.orderId) & "','" & TextoSql(n.Evento.id) & "','" & TextoSql(n.Settellment.disputeId) & "','" & TextoSql(n.Settellment.status.ToString) & "','" & TextoSql(settellmetJson) & "','HANDSHAKE_SETTLEMENT')", TipoConexaoBancoDados.MYSQL, "", "evrafen")
                        End If
                        ' Runs after the insert above, whenever the element carries a settlement,
                        ' including when its row already existed.
                        TratarCancelamentoParcial(n.Evento)
                    End If
                    ' The Any test looks at the whole list, not at n. Once one event is
                    ' CONSUMER_CANCELLATION_REQUESTED, AlterarStatusPedido runs on every pass with
                    ' that pass's orderId.
                    If pedidoGw.CancelamentoIfood.Any(Function(v)
                                                          Return v.Evento.fullCode = StatusPollingEnum.CONSUMER_CANCELLATION_REQUESTED.ToString()
                                                      End Function) Then
                        AlterarStatusPedido(StatusPollingEnum.CONSUMER_CANCELLATION_REQUESTED, n.Evento.orderId)
                    End If
                    'Para verificar quando o logista altera o status
                    Dim negociacao = pedidoGw.CancelamentoIfood.FirstOrDefault(Function(v) v.Handsahke IsNot Nothing Or v.Settellment IsNot Nothing)
                    ' Only the first element holding a dispute or a settlement is checked. If it
                    ' is a settlement whose stored dispute is a full CANCELLATION and the
                    ' settlement was ACCEPTED, the order is set to CANCELLED.
                    If Not IsNothing(negociacao) AndAlso Not IsNothing(negociacao.Settellment) Then
                        Dim handsake = ObterHandshakeDisputeImportado(negociacao.Settellment.disputeId)
                        If Not IsNothing(handsake) AndAlso handsake.action = GwDllMonitorPedido.Ifood.Renegociacao.action.CANCELLATION Then
                            If negociacao.Settellment.status = GwDllMonitorPedido.Ifood.Renegociacao.status.ACCEPTED Then


                                AlterarStatusPedido(StatusPollingEnum.CANCELLED, n.Evento.orderId)
                            End If

                        End If
                    End If
                Next
            Catch ex As Exception
                Throw ex
            End Try
        End If
        Return Cancelamentos
    End Function

    ''' <summary>
    ''' Builds an Open Delivery client for configuration id. It reuses the Ifood-named settings
    ''' (IfoodObs, user name and password), and passes the stored token and its expiry date in.
    ''' </summary>
    Public Function ObterInstanciaOpenDelivery(id As Long) As cls_funcoes_open_delivery
        configuracao.ObterConfiguracaoIfood(id)
        Dim authentication As New GwDllMonitorPedido.OpenDelivery.Authentication.cls_access_token
        authentication.access_token = configuracao.Geral.IfoodToken
        authentication.expiries_date = configuracao.Geral.IfoodDataExpiraToken
        Dim ifood As New cls_funcoes_open_delivery(configuracao.Geral.IfoodObs, configuracao.Geral.IfoodUserName, configuracao.Geral.IfoodPassword, authentication)
        Return ifood
    End Function
    ''' <summary>
    ''' Builds the Rappi client from the user name and password stored under the Ifood-named
    ''' settings for configuration id.
    ''' </summary>
    Public Function ObterInstanciaRappi(id As Long) As cls_funcoes_rappi
        configuracao.ObterConfiguracaoIfood(id)
        Dim rappi As New cls_funcoes_rappi(configuracao.Geral.IfoodUserName, configuracao.Geral.IfoodPassword)
        Return rappi
    End Function
    Public Property NaoControlarTaxaEntrega As Boolean
        Get
            Return _naoControlarTaxaEntrega
        End Get
        Set(value As Boolean)
            _naoControlarTaxaEntrega = value
        End Set
    End Property

    ''' <summary>
    ''' AlteraStatusEmpresa and AlteraStatusProduto clear this at their start and put error text in
    ''' it. An empty value after those calls means no error was recorded.
    ''' </summary>
    Public Property Ocorrencia As String
        Get
            Return _ocorrencia
        End Get
        Set(value As String)
            _ocorrencia = value
        End Set
    End Property

    Public Property VersaoSistema() As VersaoSistemaEnum
        Get
            Return _versaoSistema
        End Get
        Set(value As VersaoSistemaEnum)
            _versaoSistema = value
        End Set
    End Property
    ''' <summary>
    ''' The configuration and licence are loaded before the app clients are created. deliveryDireto,
    ''' iFoodMerchantV_1_0, OpenDelivery, AnotaAiPlayer, RappiApp, fiscal and pedidos are not
    ''' created here.
    ''' </summary>
    Public Sub New()
        Me.configuracao.ObterConfiguracao(0)
        Me.licenca.ObterDadosLicenca()
        Me.ifood = New FuncoesPedidosIFOOD
        Me.gwMobile = New cls_gw_mobile_funcoes
        Me.evraFenApp = New cls_pedido_evrafen

        kds = New GwKdsDll.cls_venda
    End Sub
    ''' <summary>
    ''' Finds or creates the single row for this store and app, then stamps the date, reason and
    ''' closed flag on it. Returns True or throws.
    ''' </summary>
    Public Function GravaEmpresaStatus(fechada As Boolean, motivo As String, app As String) As Boolean
        Try
            Dim dtSelecao As New DataTable
            Dim idInserido As Integer = 0
            dtSelecao = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas_ifood_empresa where idloja='" & TextoSql(Me.licenca.Cliente(0).DadosFiscais.IdLoja) & "' and app='" & TextoSql(app) & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If dtSelecao.Rows.Count > 0 Then
                idInserido = dtSelecao.Rows(0).Item("id")
            Else
                'Inserir
                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_vendas_ifood_empresa (idloja,app) values ('" & TextoSql(Me.licenca.Cliente(0).DadosFiscais.IdLoja) & "','" & TextoSql(app) & "')", TipoConexaoBancoDados.MYSQL, "", "evrafen")

                ' Selects again to get the id of the row just inserted. If the row is still not
                ' found, the method throws instead of updating.
                dtSelecao = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas_ifood_empresa where idloja='" & TextoSql(Me.licenca.Cliente(0).DadosFiscais.IdLoja) & "' and app='" & TextoSql(app) & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
                If dtSelecao.Rows.Count > 0 Then
                    idInserido = dtSelecao.Rows(0).Item("id")
                Else
                    Throw New Exception("Não foi possível selecionar os dados da empresa na gravação do status!")
                End If
            End If
            ' Concatenating the Boolean writes True or False, which MySQL reads as boolean
            ' literals.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_ifood_empresa set data_operacao='" & utilitarios.ObterDataHoraPadraoMysql & "',motivo='" & TextoSql(motivo) & "',fechada=" & fechada & " where id='" & idInserido & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")

            Return True
        Catch ex As Exception
            ' Only the message is kept, so callers lose the original exception type and stack
            ' trace.
            Throw New Exception(ex.Message())
        End Try
    End Function
    Public Sub AlteraStatusEmpresa(app As String, statusEmpresa As GwDllMonitorPedido.StatusEmpresa, motivo As String)
        Try
            ' _ocorrencia is cleared so that callers read only this call's outcome. App names
            ' other than IFOOD and EVRAFEN do nothing.
            _ocorrencia = ""
            Select Case app
                Case "IFOOD"
                    ' FECHADO maps to UNAVAILABLE and any other status to AVAILABLE. When iFood
                    ' rejects the change, nothing is recorded locally.
                    If Not ifood.Statuses(IIf(statusEmpresa = GwDllMonitorPedido.StatusEmpresa.FECHADO, statusOperacaoLojaEnum.UNAVAILABLE, statusOperacaoLojaEnum.AVAILABLE), motivo) Then
                        _ocorrencia = "Erro ao mudar o status da loja!"
                        Exit Sub
                    End If
                    'Grava o status no 'gw_vendas_ifood_empresa'
                    GravaEmpresaStatus(statusEmpresa, motivo, app)
                Case "EVRAFEN"

                    ' The result of SetStatusEmpresa is not checked, so the local row is written
                    ' unless this call throws.
                    evraFenApp.SetStatusEmpresa(statusEmpresa, motivo)
                    'Grava o status no 'gw_vendas_ifood_empresa'
                    GravaEmpresaStatus(statusEmpresa, motivo, app)
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Applies the block or unblock to each third-party app listed in DtAppTerceiros. Each row runs
    ''' in its own Try, so a failing app adds its message to Ocorrencia and the next app is still
    ''' processed; only errors outside the loop are rethrown.
    ''' </summary>
    Public Sub AlteraStatusProduto(statusProduto As GwDllMonitorPedido.StatusProduto, codigoProduto As Long, descricao As String)
        Try
            _ocorrencia = ""
            For i As Long = 0 To (configuracao.Geral.DtAppTerceiros.Rows.Count) - 1

                Try
                    Select Case configuracao.Geral.DtAppTerceiros.Rows(i)("empresa")
                        Case "IFOOD"
                            'Faz a requisição para o ifood
                            If Not ifood.AlteraStatusProduto(IIf(statusProduto = GwDllMonitorPedido.StatusProduto.BLOQUEAR, statusOperacaoLojaEnum.UNAVAILABLE, statusOperacaoLojaEnum.AVAILABLE), codigoProduto, descricao) Then
                                ' This message is appended without the newline that the caught
                                ' exceptions at the end of the loop get.
                                _ocorrencia &= "Erro ao gravar o status do produto: " & descricao & " no ifood."
                            Else
                                ' Grava o ststus no 'gw_vendas_ifood_produtos'
                                GravaProdutoStatus(IIf(statusProduto = GwDllMonitorPedido.StatusProduto.BLOQUEAR, statusOperacaoLojaEnum.UNAVAILABLE, statusOperacaoLojaEnum.AVAILABLE), codigoProduto, descricao)
                            End If
                        Case "EVRAFEN"
                            'Faz a requisição para o evrafen
                            evraFenApp.SetStatusProduto(statusProduto, codigoProduto)
                            'Grava o ststus no 'gw_vendas_ifood_produtos'
                            GravaProdutoStatus(IIf(statusProduto = GwDllMonitorPedido.StatusProduto.BLOQUEAR, statusOperacaoLojaEnum.UNAVAILABLE, statusOperacaoLojaEnum.AVAILABLE), codigoProduto, descricao)
                    End Select
                Catch ex As Exception
                    _ocorrencia &= vbNewLine & ex.Message
                End Try
            Next
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
End Class
End Namespace
