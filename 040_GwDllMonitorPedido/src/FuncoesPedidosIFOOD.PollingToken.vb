' Records order events pulled from the iFood order API into the gw_vendas_ifood MySQL table, and
' manages the OAuth token used for those calls. GravaPolling finds or creates the row for a
' correlationId. It then writes either the full order held in listaPedidos or only a code and
' status pair, chosen by the event type. ObterCodePolling and ObterCodePollingTexto turn event
' code strings into the enum and into display text. GerarToken reuses a token stored in
' gw_market_place_token while it is under 30 minutes old for the same user; otherwise it deletes
' the stored row, requests a new token, stores the raw response, and relies on trataRetornoIFood
' to decide which HTTP statuses count as success.
Imports GwLicenca.Gw
Imports CytaRio
Imports RestSharp
Imports System.Net
Imports Newtonsoft.Json
Imports TorvaBex
Imports MireVel
Imports GwCadastro
Imports GwEnum
Imports GwDllImpressor

Partial Public Class FuncoesPedidosIFOOD

    ''' <summary>
    ''' Returns True once the step for setor has run, including setors with no matching Case.
    ''' Returns False only when the row cannot be found even after inserting it. listaPedidos must
    ''' be loaded before any call, because the customer phone is read from it up front, and
    ''' IMPORTADO reads all its order, address and payment fields. Any exception is rethrown as a
    ''' plain Exception carrying only the original message.
    ''' </summary>
    Public Function GravaPolling(setor As StatusPollingEnum, correlationId As String, eventoPollingLinha As cls_evento_polling, Optional json As String = "", Optional player As PlayerAppEnum = PlayerAppEnum.IFOOD) As Boolean
        Try
            ' Loads the license data on first use, because IdLoja from its first client is needed
            ' by the insert below and by the token methods.
            If licenca.Cliente.Count <= 0 Then
                licenca.ObterDadosLicenca()
            End If
            Dim dadosSelect As DataTable = New DataTable
            Dim idPedido As Integer = 0
            Dim IntegradoText As String = ""
            Dim PagamentoOnline As Boolean = False
            Dim PagamentoOnlineTexto As String = ""
            Dim DescontoParcial = 0D
            Dim DescontoTotal = 0D
            Dim totalPedido = 0D
            Dim trocopara = 0D
            ' Read before the Select Case, so listaPedidos.customer must be set even for
            ' status-only events.
            Dim telefone = listaPedidos.customer.phone
            ' Find-or-create keyed by correlationId, so every event for the same order updates one
            ' row.
            dadosSelect = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas_ifood where correlationId='" & TextoSql(correlationId) & "'", TipoConexaoBancoDados.GestorDePedidos,, "evrafen")
            If dadosSelect.Rows.Count > 0 Then
                idPedido = dadosSelect.Rows(0).Item("id")
            Else
                ' A new row holds only store, correlationId, import time and the original JSON;
                ' the Select Case below fills the remaining columns.
                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_vendas_ifood (idloja,correlationId,data_importacao,json_original) values ('" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "','" & TextoSql(correlationId) & "','" & utilitarios.ObterDataHoraPadraoMysql & "','" & TextoSql(listaPedidos.jsonOriginal) & "')", TipoConexaoBancoDados.GestorDePedidos,, "evrafen")
                ' Selected again to obtain the id generated by the insert.
                dadosSelect = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas_ifood where correlationId='" & TextoSql(correlationId) & "'", TipoConexaoBancoDados.GestorDePedidos,, "evrafen")
                If dadosSelect.Rows.Count > 0 Then
                    idPedido = dadosSelect.Rows(0).Item("id")
                Else
                    Return False
                End If
            End If
            Select Case setor
                Case StatusPollingEnum.PLACED
                    ' PLACED takes code, creation time and id from the event itself rather than
                    ' from listaPedidos. It derives status through ObterCodePollingTexto, so an
                    ' unmapped code stores an empty status.
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_ifood set code='" & TextoSql(eventoPollingLinha.Code) & "',createdAt='" & utilitarios.FormataDataHoraMysql(eventoPollingLinha.CreatedAt) & "',id_pedido='" & TextoSql(eventoPollingLinha.Id) & "',status='" & ObterCodePollingTexto(eventoPollingLinha.Code) & "' where id='" & idPedido & "'", TipoConexaoBancoDados.GestorDePedidos,, "evrafen")
                Case StatusPollingEnum.IMPORTADO
                    Select Case player
                        ' IFOOD keeps the plain phone, while IFOOD_2 appends the localizer id; for
                        ' example, phone 11999 with localizer 123 gives 11999ID:123.
                        Case PlayerAppEnum.IFOOD
                        Case PlayerAppEnum.IFOOD_2
                            telefone = listaPedidos.customer.phone & "ID:" & listaPedidos.localizer.id.ToString
                    End Select

                    ' Builds one "name R$ value" line per named payment, joining them with
                    ' newlines, and skips payments with no name entirely. Any prepaid payment sets
                    ' PagamentoOnline, and within the loop the text follows the last named
                    ' payment.
                    For index = 0 To listaPedidos.payments.Count - 1
                        If listaPedidos.payments(index).name <> Nothing Then
                            If IntegradoText = "" Then
                                IntegradoText = listaPedidos.payments(index).name & " R$ " & utilitarios.FormataMoedaBrasil(listaPedidos.payments(index).value, True)
                            Else
                                IntegradoText &= vbNewLine & listaPedidos.payments(index).name & " R$ " & utilitarios.FormataMoedaBrasil(listaPedidos.payments(index).value, True)
                            End If
                            If listaPedidos.payments(index).prepaid = True Or listaPedidos.payments(index).prepaid = "1" Then
                                PagamentoOnline = True
                                PagamentoOnlineTexto = "PAGAMENTO JÁ REALIZADO"
                            Else
                                PagamentoOnlineTexto = "PAGAMENTO PENDENTE"
                            End If
                        End If

                    Next
                    ' One named payment with prepaid False marks the whole order as pending, whatever
                    ' order the loop saw the payments in. Without this the text would reflect only
                    ' the last named payment.
                    If listaPedidos.payments.Any(Function(x) x.name <> Nothing AndAlso x.prepaid = False) Then
                        PagamentoOnline = False
                        PagamentoOnlineTexto = "PAGAMENTO PENDENTE"
                    End If
                    ' An empty integration company defaults to IFOOD; this changes listaPedidos
                    ' itself, so later reads see the default too.
                    If listaPedidos.empresaIntegracao = "" Then
                        listaPedidos.empresaIntegracao = "IFOOD"
                    End If
                    ' tmpIfood and tmpEmpresa sum the discount shares paid by the platform and by
                    ' the merchant across all benefits; both stay 0 when there are no benefits.
                    Dim tmpEmpresa = 0D
                    Dim tmpIfood = 0D
                    DescontoParcial = 0
                    DescontoTotal = 0
                    If listaPedidos.benefits.Count > 0 Then
                        For index2 = 0 To listaPedidos.benefits.Count - 1
                            tmpIfood += listaPedidos.benefits(index2).sponsorshipValues.IFOOD
                            tmpEmpresa += listaPedidos.benefits(index2).sponsorshipValues.MERCHANT
                        Next
                    End If
                    ' For example, totalPrice 50 with benefits worth IFOOD 5 and MERCHANT 3 stores
                    ' a total of 42, while subtotal and delivery fee are stored unchanged.
                    totalPedido = listaPedidos.totalPrice - (tmpIfood + tmpEmpresa)
                    ' Change-for is taken only from the first payment; with no payments it stays
                    ' 0.
                    If listaPedidos.payments.Count > 0 Then
                        trocopara = listaPedidos.payments(0).changeFor
                    End If
                    ' A missing preparation start falls back to now, so datahora_preparo always
                    ' receives a date; the default is also kept on listaPedidos.
                    If IsNothing(listaPedidos.preparationStartDateTime) Then
                        listaPedidos.preparationStartDateTime = DateTime.Now
                    End If
                    ' Overwrites every order column in one update, and createdAt here is the
                    ' import time, not the event time. Names and address parts are stripped of
                    ' accents and cut to 99 characters, and the payment text is cut to 199 via
                    ' Mid. Single quotes are removed from json before escaping. pagamento_online
                    ' is concatenated as a bare Boolean, giving True or False in the SQL.
                    ' retirada_balcao is 1 for TAKEOUT or INDOOR and 0 otherwise. desconto_parcial
                    ' and desconto_total come from listaPedidos, not from the local variables of
                    ' the same name.
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_ifood set createdAt='" & utilitarios.ObterDataHoraPadraoMysql & "'" &
                                                             ",id_pedido='" & TextoSql(listaPedidos.id) & "'" &
                                                             ",codigo_cliente='" & TextoSql(listaPedidos.customer.id) & "'" &
                                                             ",nome_cliente='" & TextoSql(utilitarios.TrataTextoSemAcentuacaoComLimitador(listaPedidos.customer.name, 99)) & "'" &
                                                             ",subtotal='" & utilitarios.FormataMoedaMysql(CDbl(listaPedidos.subTotal), 2) & "'" &
                                                             ",taxa='" & utilitarios.FormataMoedaMysql(CDbl(listaPedidos.deliveryFee), 2) & "'" &
                                                             ",total='" & utilitarios.FormataMoedaMysql(totalPedido, 2) & "'" &
                                                             ",telefone='" & TextoSql(telefone) & "'" &
                                                             ",numero_pedido_ifood='" & TextoSql(listaPedidos.shortReference) & "'" &
                                                             ",previsao_entrega='" & utilitarios.FormataDataHoraMysql(listaPedidos.deliveryDateTime) & "'" &
                                                             ",endereco='" & TextoSql(utilitarios.TrataTextoSemAcentuacaoComLimitador(listaPedidos.deliveryAddress.formattedAddress, 99)) & "'" &
                                                             ",endereco_numero='" & TextoSql(utilitarios.TrataTextoSemAcentuacaoComLimitador(listaPedidos.deliveryAddress.streetNumber, 99)) & "'" &
                                                             ",cidade='" & TextoSql(utilitarios.TrataTextoSemAcentuacaoComLimitador(listaPedidos.deliveryAddress.city, 99)) & "'" &
                                                             ",bairro='" & TextoSql(utilitarios.TrataTextoSemAcentuacaoComLimitador(listaPedidos.deliveryAddress.neighborhood, 99)) & "'" &
                                                             ",cep='" & TextoSql(listaPedidos.deliveryAddress.postalCode) & "'" &
                                                             ",complemento='" & TextoSql(utilitarios.TrataTextoSemAcentuacaoComLimitador(listaPedidos.deliveryAddress.complement, 99)) & "'" &
                                                             ",referencia='" & TextoSql(utilitarios.TrataTextoSemAcentuacaoComLimitador(listaPedidos.deliveryAddress.reference, 99)) & "'" &
                                                             ",pagamento='" & TextoSql(Mid(IntegradoText, 1, 199)) & "'" &
                                                             ",cpf='" & TextoSql(listaPedidos.customer.taxPayerIdentificationNumber) & "'" &
                                                             ",json='" & TextoSql(Replace(json, "'", "")) & "'" &
                                                             ",troco_para='" & utilitarios.FormataMoedaMysql(CDbl(trocopara), 2) & "'" &
                                                             ",pagamento_online=" & PagamentoOnline &
                                                             ",pagamento_online_texto='" & PagamentoOnlineTexto & "'" &
                                                             ",empresa='" & TextoSql(listaPedidos.empresaIntegracao) & "'" &
                                                             ",retirada_balcao='" & IIf(listaPedidos.deliveryMethod.mode = "TAKEOUT" Or listaPedidos.deliveryMethod.mode = "INDOOR", 1, 0) & "'" &
                                                             ",desconto_empresa='" & utilitarios.FormataMoedaMysql(CDbl(tmpEmpresa), 2) & "'" &
                                                             ",desconto_ifood='" & utilitarios.FormataMoedaMysql(CDbl(tmpIfood), 2) & "'" &
                                                             ",player='" & player.ToString & "'" &
                                                             ",agendado=" & listaPedidos.scheduled &
                                                             ",numero_mesa='" & TextoSql(listaPedidos.deliveryMethod.table) & "'" &
                                                             ",ocorrencia_texto='" & TextoSql(utilitarios.RemoveAcentuacao(listaPedidos.ocorrencia)) & "'" &
                                                             ",datahora_preparo='" & utilitarios.FormataDataHoraMysql(listaPedidos.preparationStartDateTime) & "'" &
                                                             ",codigo_coleta='" & TextoSql(listaPedidos.pickupCode) & "'" &
                                                             ",app_id='" & TextoSql(listaPedidos.appId) & "'" &
                                                             ",desconto_parcial='" & utilitarios.FormataMoedaMysql(listaPedidos.DescontoParcial, 2) & "'" &
                                                             ",desconto_total='" & utilitarios.FormataMoedaMysql(listaPedidos.DescontoTotal, 2) & "'" &
                                                             ",nome_loja='" & TextoSql(utilitarios.RemoveAcentuacao(listaPedidos.NomeLoja)) & "'" &
                                                             " where id='" & idPedido & "'",
                                                             TipoConexaoBancoDados.GestorDePedidos,, "evrafen")
                ' Each status-only case writes a fixed code and status pair and touches no other
                ' column.
                Case StatusPollingEnum.INTEGRATED
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_ifood set code='INTEGRATED',status='Pendente' where id='" & idPedido & "'", TipoConexaoBancoDados.GestorDePedidos,, "evrafen")
                Case StatusPollingEnum.CONFIRMED
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_ifood set code='CONFIRMED',status='Em Preparo' where id='" & idPedido & "'", TipoConexaoBancoDados.GestorDePedidos,, "evrafen")
                Case StatusPollingEnum.DISPATCHED
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_ifood set code='DISPATCHED',status='Despachado' where id='" & idPedido & "'", TipoConexaoBancoDados.GestorDePedidos,, "evrafen")
                Case StatusPollingEnum.DELIVERED
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_ifood set code='DELIVERED',status='Entregue' where id='" & idPedido & "'", TipoConexaoBancoDados.GestorDePedidos,, "evrafen")
                ' READY_TO_PICKUP is stored as CONCLUDED, so the two events cannot be told apart
                ' afterwards in the table.
                Case StatusPollingEnum.CONCLUDED, StatusPollingEnum.READY_TO_PICKUP
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_ifood set code='CONCLUDED',status='Concluído' where id='" & idPedido & "'", TipoConexaoBancoDados.GestorDePedidos,, "evrafen")
                Case StatusPollingEnum.CANCELLED
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_ifood set code='CANCELLED',status='Cancelado' where id='" & idPedido & "'", TipoConexaoBancoDados.GestorDePedidos,, "evrafen")
                Case StatusPollingEnum.CONSUMER_CANCELLATION_REQUESTED
                    ' The code<>'CANCELLED' guard keeps an already cancelled order from moving
                    ' back to Em Disputa when a cancellation request arrives later.
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_ifood set code='CONSUMER_CANCELLATION_REQUESTED',status='Em Disputa' where code<>'CANCELLED' AND id='" & idPedido & "'", TipoConexaoBancoDados.GestorDePedidos,, "evrafen")
                ' NAO_HOMOLOGADO writes nothing, yet the method still returns True.
                Case StatusPollingEnum.NAO_HOMOLOGADO

            End Select
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Maps an event code string to its display status. PLACED and IMPORTADO both read Pendente,
    ''' and any unlisted code returns an empty string.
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
                    Return "Dispachado"
                Case "DELIVERED"
                    Return "Entregue"
                Case "CONCLUDED"
                    Return "Concluído"
            End Select
            Return ""
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Maps an event code string to StatusPollingEnum. Unlisted codes, including IMPORTADO, fall
    ''' back to PLACED, so callers cannot tell an unknown code from a real PLACED.
    ''' </summary>
    Public Function ObterCodePolling(codeEnum As String) As StatusPollingEnum
        Try
            Select Case codeEnum
                Case "PLACED"
                    Return StatusPollingEnum.PLACED
                Case "CONFIRMED"
                    Return StatusPollingEnum.CONFIRMED
                Case "INTEGRATED"
                    Return StatusPollingEnum.INTEGRATED
                Case "CANCELLED"
                    Return StatusPollingEnum.CANCELLED
                Case "DISPATCHED"
                    Return StatusPollingEnum.DISPATCHED
                Case "DELIVERED"
                    Return StatusPollingEnum.DELIVERED
                Case "CONCLUDED"
                    Return StatusPollingEnum.CONCLUDED
            End Select
            Return StatusPollingEnum.PLACED
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Classifies an API response. Statuses 200, 201, 202, 409 and 422 return True, so an
    ''' already-linked or conflicting resource is treated like success; every other status returns
    ''' False. Each case leaves a description in _ocorrencia for callers to show or log, and
    ''' unlisted statuses store the status name. GerarToken uses the True result to decide whether
    ''' the response body is a token.
    ''' </summary>
    Public Function trataRetornoIFood(response As IRestResponse) As Boolean
        Try
            Select Case response.StatusCode
                ' 422 and 429 are matched through numeric casts.
                Case CType(422, HttpStatusCode)
                    _ocorrencia = "Ja vinculado"
                    Return True
                Case HttpStatusCode.Conflict
                    _ocorrencia = "Conflict"
                    Return True
                Case HttpStatusCode.OK
                    _ocorrencia = "Indica que a requisição foi processada com sucesso, geralmente retornada no events:polling"
                    Return True
                Case HttpStatusCode.Created
                    _ocorrencia = "indica que os novos parâmetros foram recebido com sucesso."
                    Return True
                Case HttpStatusCode.Accepted
                    _ocorrencia = "Indica que o endpoint foi recebido e suas informações foram inseridas com sucesso."
                    Return True
                Case HttpStatusCode.BadRequest
                    _ocorrencia = "Geralmente ocorre quando o cliente envia uma requisição contendo um JSON inválido no body, order ou reference inválido ou ausência de campos obrigatórios. (exemplo: event sem o id)."
                    Return False
                Case HttpStatusCode.Unauthorized
                    _ocorrencia = "O Unauthorized ocorre por estar tentando realizar uma ação que o e-PDV não tem permissão, no geral, a chamada está correta e faltam as credenciais corretas. O mais comum é que as requisições para as APIs estejam sem o token de acesso ou o token está expirou."
                    Return False
                Case HttpStatusCode.Forbidden
                    _ocorrencia = "Ocorre quando o e-PDV não possui permissão de realizar a operação e nova requisição não resultará em sucesso. Exemplo: e-PDV tenta recuperar detalhes de um pedido que não pertence a nenhum restaurante sob seu controle"
                    Return False
                Case HttpStatusCode.NotFound
                    _ocorrencia = "Não é necessariamente um erro. O servidor pode responder com status 404 quando todos eventos já foram consumidos pelo e-PDV (events:polling). Outra situação onde 404 pode ocorrer é quando o servidor recebe um requisição sobre detalhes de um pedido não existente."
                    Return False
                Case CType(429, HttpStatusCode)
                    _ocorrencia = "O e-PDV excedeu o limite de requisições permitidas pelo IFood. Isto é necessário para assegurar a disponibilidade das APIs para todos os e-PDVs. O tempo recomendado para consultas via polling é a cada 45 segundos."
                    Return False
                Case HttpStatusCode.InternalServerError
                    _ocorrencia = "Mensagem de erro genérica quando uma condição inesperada foi encontrada."
                    Return False
                Case HttpStatusCode.ServiceUnavailable
                    _ocorrencia = "Indica que a API IFood está tendo problemas para responder as requisições dentro do tempo esperado ou está fora de serviço para manutenção."
                    Return False
                Case Else
                    _ocorrencia = response.StatusCode.ToString
                    Return False
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Loads the stored token for this store, company IFOOD and _userName; the token column holds
    ''' the raw JSON returned by the token endpoint. user_name, id and data are then set from their
    ''' own columns, which gives GerarToken the age and user for its reuse check and the id for
    ''' deletion. Returns Nothing when no row exists. licenca.Cliente must hold at least one entry.
    ''' </summary>
    Private Function ObtemTokenGerado() As cls_json_token
        Try

            Dim retorno As cls_json_token = New cls_json_token
            Dim de As DataTable = New DataTable
            de = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_market_place_token where idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "'and empresa='IFOOD' and user_name='" & TextoSql(_userName) & "'", TipoConexaoBancoDados.GestorDePedidos,, "evrafen")
            If de.Rows.Count > 0 Then
                retorno = JsonConvert.DeserializeObject(Of cls_json_token)(CStr(de.Rows.Item(0).Item("token")))
                retorno.UserName = CStr(de.Rows.Item(0).Item("user_name"))
                retorno.Id = CLng(de.Rows.Item(0).Item("id"))
                retorno.DataToken = CDate(de.Rows.Item(0).Item("data"))
            Else
                Return Nothing
            End If
            Return retorno
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' With gravar True, inserts the given JSON with the current time as data. With gravar False,
    ''' deletes the row whose id is in _token and ignores the token argument, so _token must already
    ''' hold the loaded row.
    ''' </summary>
    Private Function GravaExcluiToken(gravar As Boolean, token As String) As Boolean
        Try
            If gravar Then
                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_market_place_token (idloja,empresa,token,user_name,data) values ('" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "','IFOOD','" & TextoSql(token) & "','" & TextoSql(_userName) & "','" & utilitarios.ObterDataHoraPadraoMysql & "')", TipoConexaoBancoDados.GestorDePedidos,, "evrafen")
            Else
                utilitarios.RealizaConecaoMysqlDataTable("delete from gw_market_place_token where id='" & _token.Id & "'", TipoConexaoBancoDados.GestorDePedidos,, "evrafen")
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Escapes backslashes and single quotes for use inside quoted SQL literals; for example,
    ''' O'Brien\x becomes O''Brien\\x, and Nothing becomes an empty string through Convert.ToString.
    ''' </summary>
    Private Function TextoSql(valor As Object) As String
        Return Convert.ToString(valor).Replace("\", "\\").Replace("'", "''")
    End Function
    ''' <summary>
    ''' Makes sure _token holds a usable access token. Returns True when a cached token is reused or
    ''' a new one has a non-empty Access_token, and throws with the response body when the HTTP
    ''' status is not accepted.
    ''' </summary>
    Private Function GerarToken() As Boolean
        Dim Cliente As RestClient
        Dim request As RestRequest
        Dim response As IRestResponse
        Dim Tempo As Date
        Try
            Cliente = New RestClient(GwEnum.UrlIfoodPos & "/oauth/token")
            request = New RestRequest(Method.POST)
            Tempo = DateTime.Now
            ' Clearing both the client proxy and the process-wide WebRequest default makes the
            ' call go direct, whatever the system proxy settings are.
            Cliente.Proxy = Nothing
            _token = ObtemTokenGerado()
            ' Guarantees _token is not Nothing for the property reads below.
            If IsNothing(_token) Then _token = New cls_json_token
            ' Credentials are checked before any network call; an empty user name or password
            ' throws.
            If _userName = "" Or _passWord = "" Then
                Throw New Exception("Dados de identificação da loja no IFOOD não foi informado!")
            End If
            WebRequest.DefaultWebProxy = Nothing
            request.AddHeader("cache-control", "no-cache")
            request.AddHeader("accept", "application/json")
            request.AddHeader("content-type", "application/x-www-form-urlencoded")
            ' User name and password are percent-encoded, so characters such as & or = cannot
            ' split the form body.
            request.AddParameter("application/x-www-form-urlencoded", "client_id=YOUR_CLIENT_ID&client_secret=YOUR_CLIENT_SECRET&grant_type=password&username=" & Uri.EscapeDataString(_userName) & "&password=" & Uri.EscapeDataString(_passWord), ParameterType.RequestBody)

            ' A stored token with a positive expiry, saved less than 30 minutes ago for the same
            ' user, is reused without a request. For example, a token saved at 10:00 and checked
            ' at 10:20 is 20 minutes old, so True is returned. The check uses the fixed 30
            ' minutes, not Expires_in.
            If _token.Expires_in > 0 Then
                If (Tempo - _token.DataToken).TotalMinutes < 30 And _userName = _token.UserName Then
                    Return True
                End If
            End If
            ' The old row is deleted before the request, so if the request fails no stored token
            ' remains and the next call asks again.
            If _token.Id > 0 Then
                GravaExcluiToken(False, "")
            End If
            response = Cliente.Execute(request)
            If trataRetornoIFood(response) = True Then
                ' The stamped time and user apply to this in-memory token, while the raw response
                ' content is what gets stored; on reload, the row's own data column supplies the
                ' time.
                _token = JsonConvert.DeserializeObject(Of cls_json_token)(response.Content)
                _token.DataToken = DateTime.Now
                _token.UserName = _userName
                GravaExcluiToken(True, response.Content)

            Else
                Throw New Exception(response.Content)
            End If
            ' A success status with an empty Access_token returns False instead of throwing.
            If _token.Access_token <> "" Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
