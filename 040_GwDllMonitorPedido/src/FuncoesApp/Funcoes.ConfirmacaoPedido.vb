' Confirms delivery-app orders with each provider and mirrors their state into the gw_vendas_ifood
' MySQL table. ConfirmarPedidoAppProvedor picks the provider client from PlayerAppEnum and sends
' the confirmation. On success it marks the local row with AlterarStatusPedido and flags it as
' imported. AlterarStatusPedido stores both the status code and the Portuguese label returned by
' ObterCodePollingTexto. Provider clients such as iFoodMerchantV_1_0, deliveryDireto, OpenDelivery
' and RappiApp are shared fields created on first use, and PedidoPronto resets iFoodMerchantV_1_0
' so the next call builds a new one. SQL is built by interpolation, with each string value passed
' through EscaparValorSql.
Imports GwEnum
Imports MireVel.Configuracao
Imports GwLicenca
Imports CytaRio
Imports GwFiscal
Imports GwDllImpressor
Imports GwDllMonitorPedido.Runner.Runner
Imports System.Windows.Forms
Imports Newtonsoft.Json
Imports GwDllMonitorPedido.Delivery_Direto.DeliveryDiretoApi
Imports GwDllMonitorPedido.EvraFen.EvraFenApi
Imports GwDllMonitorPedido.Gw_Mobile.GwMobileApi
Imports GwDllMonitorPedido.Ifood.IFoodApi
Imports GwDllMonitorPedido.Ifood_Merchant_v1_0.IFoodApi
Imports GwDllMonitorPedido.Open_Delivery.OpenDeliveryApi
Imports GwDllMonitorPedido.OpenDelivery.Order
Imports GwKdsDll
Imports GwDllMonitorPedido.Rappi_App
Imports GwDllMonitorPedido.AnotaAi

Namespace FuncoesApp

Partial Public Class Funcoes

    ''' <summary>
    ''' Prepares a value for a single-quoted MySQL literal by doubling backslashes and single
    ''' quotes, e.g. O'Neil\A becomes O''Neil\\A. Nothing is returned unchanged and interpolates as
    ''' empty text.
    ''' </summary>
    Private Shared Function EscaparValorSql(valor As String) As String
        If valor Is Nothing Then Return valor
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Returns True when the provider accepted the confirmation. senhaPedido is used only by
    ''' EVRAFEN and APP_TERCEIROS, and confirmacaoManual only by IFOOD_2. importacaoAutomatica adds
    ''' an update that also forces code to CONFIRMED.
    ''' </summary>
    Public Function ConfirmarPedidoAppProvedor(ByVal appPedido As PlayerAppEnum, ByVal numeroReferencia As String, Optional ByVal importacaoAutomatica As Boolean = True, Optional senhaPedido As Long = 0, Optional confirmacaoManual As Boolean = False) As Boolean
        Try
            ' The Delivery Direto client is created lazily whatever the player, so the
            ' DELIVERY_DIRETO case can call it without a null check.
            If IsNothing(deliveryDireto) Then deliveryDireto = New cls_funcoes_delivery_direto
            ' Starts False, so a player not listed below, or a case with no matching
            ' DtAppTerceiros row, returns False and skips the success updates.
            Dim retorno As Boolean
            Select Case appPedido
                Case PlayerAppEnum.ANOTA_AI
                    ' Every ANOTA AI row sends the status change. The local row becomes CONFIRMED
                    ' whenever any of them accepts it, and the result is True only if one did.
                    Dim dtApps As DataRow() = configuracao.Geral.DtAppTerceiros.Select("empresa='ANOTA AI'")
                    For Each drApp In dtApps
                        Dim anotaAiObj As New cls_funcoes_pedido_anota_ai(CStr(drApp("merchant_id")))
                        If anotaAiObj.AlteraStatusPedido(AnotaAiStatusPedido.EM_PRODUCAO, numeroReferencia, "") Then
                            AlterarStatusPedido(StatusPollingEnum.CONFIRMED, numeroReferencia)
                            retorno = True
                        End If
                    Next

                Case PlayerAppEnum.EVRAFEN, PlayerAppEnum.APP_TERCEIROS
                    ' BaixaPedido receives the player and order password and decides the result
                    ' for both players. This case does not change the local status here.
                    retorno = evraFenApp.BaixaPedido(numeroReferencia, appPedido, senhaPedido)

                    ' Only EVRAFEN orders get the customer contact check. Its result is ignored
                    ' here.
                    If appPedido = PlayerAppEnum.EVRAFEN Then
                        AvisoSms(numeroReferencia)
                    End If

                Case PlayerAppEnum.IFOOD
                    retorno = ifood.Integration(numeroReferencia)

                Case PlayerAppEnum.GW_MOBILE
                    ' CInt throws on a non-numeric reference. The outer Catch turns that into a
                    ' plain Exception.
                    retorno = gwMobile.ConfirmaImportacao(CInt(numeroReferencia))

                Case PlayerAppEnum.DELIVERY_DIRETO
                    ' Result blocks until the call finishes. A failed task surfaces as
                    ' AggregateException, which the first Catch flattens.
                    retorno = deliveryDireto.AlterarStatusPedido(CInt(numeroReferencia), StatusPollingEnum.CONFIRMED).Result

                Case PlayerAppEnum.IFOOD_2
                    ' Manual path: the local row is updated only after iFood accepts SetConfirm.
                    ' The method's result then becomes the SetStartPreparation result, which
                    ' replaces the confirm result.
                    If confirmacaoManual Then
                        If IsNothing(iFoodMerchantV_1_0) Then iFoodMerchantV_1_0 = New cls_funcoes_ifood_merchant_api_v1_0

                        retorno = iFoodMerchantV_1_0.SetConfirm(numeroReferencia).Result
                        If retorno Then
                            ' INTEGRATED is written before CONFIRMED, so the row ends with code
                            ' CONFIRMED.
                            AlterarStatusPedido(StatusPollingEnum.INTEGRATED, numeroReferencia)
                            AlterarStatusPedido(StatusPollingEnum.CONFIRMED, numeroReferencia)

                            retorno = iFoodMerchantV_1_0.SetStartPreparation(numeroReferencia).Result
                            DescartarEventosIfoodAPI(numeroReferencia)
                        End If
                    Else
                        ' Automatic path: no SetConfirm call is sent, and the local row is marked
                        ' CONFIRMED before iFood is contacted. This True is replaced by
                        ' SetStartPreparation's result below, so a failed start leaves the row
                        ' CONFIRMED but returns False.
                        retorno = True
                        AlterarStatusPedido(StatusPollingEnum.INTEGRATED, numeroReferencia)
                        AlterarStatusPedido(StatusPollingEnum.CONFIRMED, numeroReferencia)

                        If IsNothing(iFoodMerchantV_1_0) Then iFoodMerchantV_1_0 = New cls_funcoes_ifood_merchant_api_v1_0
                        retorno = iFoodMerchantV_1_0.SetStartPreparation(numeroReferencia).Result
                        DescartarEventosIfoodAPI(numeroReferencia)
                    End If


                Case PlayerAppEnum.OPEN_DELIVERY
                    ' Every OPEN DELIVERY row re-reads the order, but the client is built only
                    ' once, from the first matching row's id. Once a confirmation succeeds, the
                    ' row's code is no longer PLACED, so later rows send nothing.
                    For Each dr As DataRow In configuracao.Geral.DtAppTerceiros.Rows
                        If dr("empresa") = "OPEN DELIVERY" Then
                            If IsNothing(OpenDelivery) Then OpenDelivery = ObterInstanciaOpenDelivery(CLng(dr("id")))

                            Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable($"SELECT json_original, code, ocorrencia FROM gw_vendas_ifood WHERE correlationId='{EscaparValorSql(numeroReferencia)}'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
                            If dt.Rows.Count > 0 Then
                                If Not IsDBNull(dt.Rows(0).Item("json_original")) Then
                                    ' Only an order still PLACED with ocorrencia 0 is sent.
                                    ' Anything else leaves retorno unchanged.
                                    If dt.Rows(0).Item("code") = "PLACED" AndAlso dt.Rows(0).Item("ocorrencia") = 0 Then
                                        Dim orderOpenDelivery As Order = JsonConvert.DeserializeObject(Of Order)(CStr(dt.Rows(0).Item("json_original")))
                                        retorno = OpenDelivery.AlterarStatus(orderOpenDelivery, StatusPollingEnum.CONFIRMED)
                                        If retorno Then AlterarStatusPedido(StatusPollingEnum.CONFIRMED, numeroReferencia)
                                    End If
                                End If
                            End If
                        End If
                    Next
                Case PlayerAppEnum.RAPPI
                    ' The company name is compared case-insensitively here, unlike the other
                    ' lookups. With several RAPPI rows, each one sends a confirmation and the last
                    ' result wins.
                    For Each dr As DataRow In configuracao.Geral.DtAppTerceiros.Rows
                        If String.Equals(CStr(dr("empresa")), "RAPPI", StringComparison.CurrentCultureIgnoreCase) Then
                            If IsNothing(RappiApp) Then RappiApp = ObterInstanciaRappi(CLng(dr("id")))

                            retorno = RappiApp.ConfirmarPedido(numeroReferencia)
                            If retorno Then AlterarStatusPedido(StatusPollingEnum.CONFIRMED, numeroReferencia)
                        End If
                    Next
            End Select

            ' And evaluates both operands. Because both are Booleans, the result matches AndAlso.
            If retorno And importacaoAutomatica Then
                utilitarios.RealizaConecaoMysqlDataTable($"update gw_vendas_ifood Set pedido_importado=1, code='CONFIRMED' where correlationId='{EscaparValorSql(numeroReferencia)}'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
            End If

            If retorno Then
                ' AND binds tighter than OR, so this matches rows where correlationId and player
                ' match, or where id_pedido and player match.
                utilitarios.RealizaConecaoMysqlDataTable($"update gw_vendas_ifood Set pedido_importado=1 where correlationId='{EscaparValorSql(numeroReferencia)}' and player='{appPedido.ToString}' or (id_pedido='{EscaparValorSql(numeroReferencia)}' and player='{appPedido.ToString}')", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
            End If
            ' Runs whether or not the confirmation succeeded. It flags only the ocorrencia 0 row,
            ' and only when _ocorrencia is empty.
            If String.IsNullOrEmpty([_ocorrencia]) Then
                utilitarios.RealizaConecaoMysqlDataTable($"update gw_vendas_ifood Set importado=1 where correlationId='{EscaparValorSql(numeroReferencia)}' AND ocorrencia=0", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
            End If
            Return retorno
        Catch ex As AggregateException
            ' Inner messages are joined with no separator. The new Exception carries only that
            ' text, not the inner exceptions.
            Dim erro As AggregateException = ex
            Dim _mensagemErro As String = ""
            If Not IsNothing(erro.InnerExceptions) Then
                For Each iex In erro.InnerExceptions
                    _mensagemErro += iex.Message
                Next
                Throw New Exception(_mensagemErro)
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True when a local sale row for this reference exists with setor or app EVRAFEN. The
    ''' table depends on VersaoSistema. An empty reference returns False, and any exception is
    ''' swallowed, so the function returns its default False.
    ''' </summary>
    Public Function AvisoSms(ByVal numeroReferencia As String) As Boolean
        Try
            Dim dt As New DataTable
            If numeroReferencia = "" Then
                Return False
            End If
            If VersaoSistema = VersaoSistemaEnum.NOVA Then
                dt = utilitarios.RealizaConecaoMysqlDataTable($"select nome_cliente,ddd,telefone from gw_vendas where integracao_guid='{EscaparValorSql(numeroReferencia)}' and setor_lancamento='EVRAFEN'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
            Else
                dt = utilitarios.RealizaConecaoMysqlDataTable($"select nome_cliente,ddd,telefone from gw_pedidodelivery_local where integracao_guid='{EscaparValorSql(numeroReferencia)}' and app_web='EVRAFEN'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
            End If
            If dt.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Turns a stored code into the label written to the status column. PLACED and IMPORTADO both
    ''' map to Pendente, and any unknown code gives an empty string. Exceptions are rethrown with
    ''' only their message.
    ''' </summary>
    Public Function ObterCodePollingTexto(codeEnum As String) As String
        Try
            Select Case codeEnum
                Case "PLACED"
                    Return "Pendente"
                Case "IMPORTADO"
                    Return "Pendente"
                Case "CONFIRMED"
                    Return "Em Preparo"
                Case "INTEGRATED"
                    Return "Integrado"
                Case "CANCELLED"
                    Return "Cancelado"
                Case "DISPATCHED"
                    Return "Despachado"
                Case "DELIVERED"
                    Return "Entregue"
                Case "CONCLUDED"
                    Return "Concluído"
                ' Compared through the enum's name, so this case matches the text
                ' AlterarStatusPedido produces with status.ToString.
                Case StatusPollingEnum.CONSUMER_CANCELLATION_REQUESTED.ToString()
                    Return "Em Disputa"
                Case Else
                    Return ""
            End Select

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Writes the code and its label to every gw_vendas_ifood row whose correlationId matches. A
    ''' status not listed below changes nothing. For example, CONFIRMED stores code CONFIRMED and
    ''' status Em Preparo.
    ''' </summary>
    Public Sub AlterarStatusPedido(status As StatusPollingEnum, numeroReferencia As String)
        Try
            Select Case status
                Case StatusPollingEnum.INTEGRATED
                    utilitarios.RealizaConecaoMysqlDataTable($"update gw_vendas_ifood set code='INTEGRATED',status='{ObterCodePollingTexto(status.ToString)}' where correlationId='{EscaparValorSql(numeroReferencia)}'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
                Case StatusPollingEnum.CONFIRMED
                    utilitarios.RealizaConecaoMysqlDataTable($"update gw_vendas_ifood set code='CONFIRMED',status='{ObterCodePollingTexto(status.ToString)}' where correlationId='{EscaparValorSql(numeroReferencia)}'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
                Case StatusPollingEnum.DISPATCHED
                    utilitarios.RealizaConecaoMysqlDataTable($"update gw_vendas_ifood set code='DISPATCHED',status='{ObterCodePollingTexto(status.ToString)}' where correlationId='{EscaparValorSql(numeroReferencia)}'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
                Case StatusPollingEnum.DELIVERED
                    utilitarios.RealizaConecaoMysqlDataTable($"update gw_vendas_ifood set code='DELIVERED',status='{ObterCodePollingTexto(status.ToString)}' where correlationId='{EscaparValorSql(numeroReferencia)}'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
                Case StatusPollingEnum.CONCLUDED
                    utilitarios.RealizaConecaoMysqlDataTable($"update gw_vendas_ifood set code='CONCLUDED',status='{ObterCodePollingTexto(status.ToString)}' where correlationId='{EscaparValorSql(numeroReferencia)}'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
                Case StatusPollingEnum.CANCELLED
                    utilitarios.RealizaConecaoMysqlDataTable($"update gw_vendas_ifood set code='CANCELLED',status='{ObterCodePollingTexto(status.ToString)}' where correlationId='{EscaparValorSql(numeroReferencia)}'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
                Case StatusPollingEnum.PLACED
                    utilitarios.RealizaConecaoMysqlDataTable($"update gw_vendas_ifood set code='{status.ToString()}',status='{ObterCodePollingTexto(status.ToString)}' where correlationId='{EscaparValorSql(numeroReferencia)}'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
                Case StatusPollingEnum.CONSUMER_CANCELLATION_REQUESTED
                    ' Skips rows already CANCELLED, so a cancelled order is not moved back to Em
                    ' Disputa.
                    utilitarios.RealizaConecaoMysqlDataTable($"update gw_vendas_ifood set code='{status.ToString()}',status='{ObterCodePollingTexto(status.ToString)}' where code<>'CANCELLED' AND correlationId='{EscaparValorSql(numeroReferencia)}'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
            End Select
        Catch ex As Exception
            Throw (ex)
        End Try
    End Sub

    ''' <summary>
    ''' Polls every pending iFood event, keeps those whose orderId equals this order, and
    ''' acknowledges them synchronously. For example, 5 polled events with 2 for this order
    ''' acknowledge only those 2. It returns True whenever no exception occurs, including when
    ''' nothing matched.
    ''' </summary>
    Public Function DescartarEventosIfoodAPI(numeroPedidoIfood As String) As Boolean
        Try
            If IsNothing(iFoodMerchantV_1_0) Then iFoodMerchantV_1_0 = New cls_funcoes_ifood_merchant_api_v1_0
            ' Passing Nothing to GetPolling fetches without a filter, which is why the list is
            ' filtered locally next.
            Dim retorno As List(Of GwEnum.RetornoIFood.RespostaPolling) = iFoodMerchantV_1_0.GetPolling(Nothing).Result
            If Not IsNothing(retorno) Then
                retorno = retorno.FindAll(Function(c) c.orderId = numeroPedidoIfood)

                If retorno.Count > 0 Then
                    ' WaitAll blocks until the acknowledgment task finishes, so a failure is
                    ' raised here and rethrown.
                    Task.WaitAll(iFoodMerchantV_1_0.Acknowledgment(retorno))
                End If
            End If

        Catch ex As Exception
            Throw (ex)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Inserts one fee-history row for the order. taxa_sem_desconto receives the customer fee,
    ''' taxa_com_desconto the order fee, and taxa_desconto the absolute difference. It also stores
    ''' the cash-opening number from cls_utilitarios_local and the store id of the first license
    ''' client.
    ''' </summary>
    Private Sub GravarHistoricoTaxa(pedido As cls_pedido_geral)
        Try
            Dim utilitariosLocal As New cls_utilitarios_local
            ' Order fee minus customer fee. E.g. order 10.00 and customer 8.00 give 2.00. Order
            ' 5.00 and customer 8.00 give -3.00, and the negative value is made positive below.
            Dim diferencaTaxa As Double = Convert.ToDouble(pedido.taxaEntrega - pedido.DadosCliente.taxaEntrega)
            If diferencaTaxa < 0 Then
                ' A negative difference stores the discount amount instead, so with the figures
                ' above taxa_desconto becomes 3.00.
                diferencaTaxa = -diferencaTaxa
            End If
            utilitarios.RealizaConecaoMysqlDataTable($"INSERT INTO gw_vendas_taxas_historico(codigo_cliente,nome_cliente,taxa_sem_desconto,taxa_com_desconto,taxa_desconto,numero_pedido_sistema,id_pedido_integracao," &
                                                         $"numero_abertura,datahora_pedido,data_base,idloja)" &
                                                         $"VALUES({pedido.DadosCliente.codigo_cliente},'{EscaparValorSql(pedido.DadosCliente.nome_completo_cliente)}','{utilitarios.FormataMoedaMysql(Convert.ToDouble(pedido.DadosCliente.taxaEntrega), 2, True)}'," &
                                                         $"'{utilitarios.FormataMoedaMysql(Convert.ToDouble(pedido.taxaEntrega), 2, True)}','{utilitarios.FormataMoedaMysql(diferencaTaxa, 2, True)}',{pedido.numeroPedido},'{EscaparValorSql(pedido.identificacaoPedido)}',{utilitariosLocal.ObterNumeroAberturaCaixa()}," &
                                                         $"'{utilitarios.FormataDataHoraMysql(pedido.dataPedido)}','{utilitarios.FormataDataMysql(pedido.dataPedido)}',{licenca.Cliente(0).DadosFiscais.IdLoja})", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
        Catch ex As Exception
            ' A bare Throw rethrows the original exception with its stack trace intact.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Reports an order as ready to the provider. The IFOOD path blocks on its task with GetResult
    ''' even inside this Async method. IFOOD_2 awaits SetReadToPickup. Other players return False.
    ''' </summary>
    Public Async Function PedidoPronto(ByVal playerPronto As PlayerAppEnum, ByVal correlationId As String) As Task(Of Boolean)
        Try
            Select Case playerPronto
                Case PlayerAppEnum.IFOOD
                    Return ifood.PedidoPronto(correlationId).GetAwaiter().GetResult()

                Case PlayerAppEnum.IFOOD_2
                    If IsNothing(iFoodMerchantV_1_0) Then iFoodMerchantV_1_0 = New cls_funcoes_ifood_merchant_api_v1_0
                    ' ConfigureAwait(False) lets the continuation run without returning to the
                    ' calling context, such as the Windows Forms thread.
                    Dim retorno As Boolean = Await iFoodMerchantV_1_0.SetReadToPickup(correlationId).ConfigureAwait(False)
                    If retorno Then
                        ' On success the local row becomes CONCLUDED and this order's pending
                        ' events are acknowledged, still using the current client before it is
                        ' cleared.
                        AlterarStatusPedido(StatusPollingEnum.CONCLUDED, correlationId)
                        DescartarEventosIfoodAPI(correlationId)
                        iFoodMerchantV_1_0 = Nothing
                        Return True
                    Else
                        iFoodMerchantV_1_0 = Nothing
                        Return False
                    End If
                Case Else
                    ' Every exit except the IFOOD path clears the shared iFood client, so the next
                    ' IFOOD_2 call creates a fresh instance.
                    iFoodMerchantV_1_0 = Nothing
                    Return False
            End Select
        Catch ex As Exception
            iFoodMerchantV_1_0 = Nothing
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class

End Namespace
