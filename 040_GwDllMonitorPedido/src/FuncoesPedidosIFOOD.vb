' Connects the point of sale to a remote order and catalogue API through RestSharp, and mirrors
' the resulting store and product states in local MySQL tables. The constructor loads
' configuration and licence data, then reads the merchant credentials, which ObterPedidos later
' requires to be non-empty. Order events queued in eventoPolling are fetched one at a time by
' Reference, deserialised into listaPedidos and converted into the shared pedidos list;
' PreparaPedidoParaClasseGeral does the same conversion for a JSON string already in hand. The
' status calls each get a token through GerarToken and send one request, and most of them repeat
' it once after HTTP 401; they record the new state locally or through GravaPolling only when
' trataRetornoIFood accepts the response. Every method except the constructor rethrows failures as
' a new Exception carrying only the message text.
Imports System.Net
Imports GwDllImpressor
Imports GwEnum
Imports CytaRio
Imports Newtonsoft.Json
Imports RestSharp

Partial Public Class FuncoesPedidosIFOOD

    Dim utilitarios As New Funcoes
    Dim cadastros As New GwCadastro.Operacoes
    Public vendas As New TorvaBex.Vendas
    Dim impressor As New Impressor
    Dim licenca As New GwLicenca.Gw.Licenca
    Dim configuracao As New MireVel.Configuracao.Funcoes
    Dim fiscal As New GwFiscal.Emissor.Funcoes

    ''' <summary>
    ''' Events waiting to be imported; BaixaPedidoIfood walks them in list order and passes each
    ''' CorrelationId and CodeEnum to Reference.
    ''' </summary>
    Public eventoPolling As New List(Of cls_evento_polling)
    ''' <summary>
    ''' Holds the last order payload deserialised by Reference or PreparaPedidoParaClasseGeral. Its
    ''' empresaIntegracao also decides whether Confirmation and Integration call the API at all, and
    ''' both methods write "IFOOD" into it when it is empty.
    ''' </summary>
    Public listaPedidos As New cls_produto_ifood
    Dim utilitariosLocal As New cls_utilitarios_local

    ''' <summary>
    ''' Bearer token whose Access_token is placed in the Authorization header of every API request,
    ''' read right after GerarToken returns True.
    ''' </summary>
    Private _token As cls_json_token
    Property Token() As cls_json_token
        Get
            Return Me._token
        End Get
        Set(ByVal value As cls_json_token)
            Me._token = value
        End Set
    End Property

    ''' <summary>
    ''' Text appended to the "Erro ao obter o Token" exception whenever GerarToken returns False.
    ''' </summary>
    Private _ocorrencia As String
    Property Ocorrencia() As String
        Get
            Return Me._ocorrencia
        End Get
        Set(ByVal value As String)
            Me._ocorrencia = value
        End Set
    End Property

    Private _versaoSistema As VersaoSistemaEnum
    Property VersaoSistema() As VersaoSistemaEnum
        Get
            Return Me._versaoSistema
        End Get
        Set(ByVal value As VersaoSistemaEnum)
            Me._versaoSistema = value
        End Set
    End Property

    ''' <summary>
    ''' Loaded from the fechada column by CarregaVariaveisEmpresa; True means the store is recorded
    ''' locally as closed, matching what Statuses writes for any status other than AVAILABLE.
    ''' </summary>
    Private _statusEmpresa As Boolean
    Property StatusEmpresa() As Boolean
        Get
            Return Me._statusEmpresa
        End Get
        Set(ByVal value As Boolean)
            Me._statusEmpresa = value
        End Set
    End Property

    ''' <summary>
    ''' Reason stored with the last store status change, loaded together with StatusEmpresa.
    ''' </summary>
    Private _motivoFechamento As String
    Property MotivoFechamento() As String
        Get
            Return Me._motivoFechamento
        End Get
        Set(ByVal value As String)
            Me._motivoFechamento = value
        End Set
    End Property

    Private _pedidosGwMobile As New cls_gw_mobile_pedido
    Property PedidosGwMobile() As cls_gw_mobile_pedido
        Get
            Return Me._pedidosGwMobile
        End Get
        Set(ByVal value As cls_gw_mobile_pedido)
            Me._pedidosGwMobile = value
        End Set
    End Property

    Dim pedidos As New List(Of cls_pedido_geral)

    ''' <summary>
    ''' Used unquoted inside the merchantIds JSON array in Prices, and as the merchant path segment
    ''' in Statuses and AlteraStatusProduto.
    ''' </summary>
    Private _merchandId As String
    Property MerchandId() As String
        Get
            Return Me._merchandId
        End Get
        Set(ByVal value As String)
            Me._merchandId = value
        End Set
    End Property

    Private _userName As String
    Property UserName() As String
        Get
            Return Me._userName
        End Get
        Set(ByVal value As String)
            Me._userName = value
        End Set
    End Property

    Private _passWord As String
    Property PassWord() As String
        Get
            Return Me._passWord
        End Get
        Set(ByVal value As String)
            Me._passWord = value
        End Set
    End Property

    ''' <summary>
    ''' Configuration and licence are loaded before the credential scan, so the merchant fields are
    ''' filled as soon as the object exists; exceptions from these calls propagate out of New.
    ''' </summary>
    Sub New()
        configuracao.ObterConfiguracao(0)
        licenca.ObterDadosLicenca()
        Me.ObterCredenciaisIFood()
    End Sub

    ''' <summary>
    ''' Copies merchant_id, user_name and password from the first DtAppTerceiros row whose empresa
    ''' column equals "IFOOD", then stops scanning. If no row matches, the three fields keep their
    ''' previous values (Nothing on a new object), and the function returns True either way.
    ''' </summary>
    Private Function ObterCredenciaisIFood() As Boolean
        Try
            Dim appIfood As Boolean = False
            ' Reloads configuration so that the scan reads the current DtAppTerceiros rows and not
            ' only those loaded in the constructor.
            configuracao.ObterConfiguracao(0)
            For i = 0 To configuracao.Geral.DtAppTerceiros.Rows.Count - 1
                If configuracao.Geral.DtAppTerceiros.Rows(i).Item("empresa") = "IFOOD" Then
                    Me._merchandId = configuracao.Geral.DtAppTerceiros.Rows(i).Item("merchant_id")
                    Me._userName = configuracao.Geral.DtAppTerceiros.Rows(i).Item("user_name")
                    Me._passWord = configuracao.Geral.DtAppTerceiros.Rows(i).Item("password")
                    appIfood = True
                    Exit For
                End If
            Next
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns a new list on each call. The list stays empty unless Polling returns True, in which
    ''' case every queued event is imported through BaixaPedidoIfood and the converted orders are
    ''' returned.
    ''' </summary>
    Public Function ObterPedidos() As List(Of cls_pedido_geral)
        Try
            ' In VB a Nothing string compares equal to "", so these checks reject credentials that
            ' were never found as well as blank ones.
            If _merchandId = "" Then
                Throw New Exception("Merchand ID não foi informado!")
            End If
            If _userName = "" Then
                Throw New Exception("Username não foi informado!")
            End If
            If _passWord = "" Then
                Throw New Exception("Password não foi informado!")
            End If

            ' Reset before polling so orders converted by an earlier call are not returned a
            ' second time.
            pedidos = New List(Of cls_pedido_geral)

            If Me.Polling Then
                If BaixaPedidoIfood() = True Then
                End If
            End If

            Return pedidos
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True whenever the loop completes, whatever each Reference call returned. An
    ''' exception from one event stops the loop, so the events after it are not imported in that
    ''' call.
    ''' </summary>
    Private Function BaixaPedidoIfood() As Boolean
        Try
            For h = 0 To eventoPolling.Count - 1
                Me.Reference(eventoPolling(h).CorrelationId, eventoPolling(h).CodeEnum)
            Next
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sends a new price for one SKU, taking effect two minutes after dataAlteracao. The result
    ''' depends only on trataRetornoIFood; nothing is stored locally.
    ''' </summary>
    Public Function Prices(codigoProduto As String, valorProduto As Decimal, dataAlteracao As DateTime) As Boolean
        Try

            Dim client As New RestClient($"{GwEnum.UrlIfoodPos}/v1.0/skus/{codigoProduto}/prices")
            Dim request As New RestRequest(Method.PATCH)
            Dim response As IRestResponse

            Dim json As String = ""

            ' Shifts the start time forward by two minutes before it is serialised, e.g. a value
            ' at 14:58 is sent as 15:00.
            dataAlteracao = dataAlteracao.AddMinutes(2)

            If Not Me.GerarToken() Then Throw New Exception("Erro ao obter o Token: " & _ocorrencia)
            client = New RestClient($"{GwEnum.UrlIfoodPos}/v1.0/skus/{codigoProduto}/prices")

            ' The JSON body is built by hand. The price is formatted by FormataMoedaMysql with 2
            ' decimals and sent as a quoted string. startDate uses the round-trip "O" format,
            ' which keeps fractional seconds and the DateTime's kind or offset. codigoProduto is
            ' quoted but not escaped, so it must not contain double quotes.
            json = "{""merchantIds"":[" & _merchandId & "],""externalCode"":""" & codigoProduto & """,""price"":""" & Me.utilitarios.FormataMoedaMysql(valorProduto, 2, True) & """,""startDate"":""" & dataAlteracao.ToString("O") & """}"
            request.Parameters.Clear()
            request.AddHeader("Authorization", "bearer " & Me._token.Access_token)
            request.AddHeader("cache-control", "no-cache")
            request.AddHeader("accept", "application/json")
            request.AddHeader("Content-Type", "application/json")
            request.AddParameter("application/json", json, ParameterType.RequestBody)
            response = client.Execute(request)

            ' On HTTP 401 the headers and body are added again and the request is sent once more;
            ' any other status goes straight to trataRetornoIFood.
            If response.StatusCode = HttpStatusCode.Unauthorized Then
                request.Parameters.Clear()
                request.AddHeader("Authorization", "bearer" & Me._token.Access_token)
                request.AddHeader("cache-control", "no-cache")
                request.AddHeader("accept", "application/json")
                request.AddHeader("Content-Type", "application/json")
                request.AddParameter("application/json", json, ParameterType.RequestBody)
                response = client.Execute(request)
            End If

            If trataRetornoIFood(response) Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sets a product's availability remotely, sending a FechamentoLoja body with the status name
    ''' and an empty reason, and then records the new state through GravaProdutoStatus.
    ''' </summary>
    Public Function AlteraStatusProduto(statusOperacao As statusOperacaoLojaEnum, codigoProduto As String, descricaoProduto As String) As Boolean
        Try

            Dim client As New RestClient($"{GwEnum.UrlIfoodPos}/v1.0/merchants/{Me._merchandId}/skus/{codigoProduto}")
            Dim request As New RestRequest(Method.PATCH)
            Dim response As IRestResponse

            Dim json As String = ""
            ' statusOperacao.ToString yields the enum member name (for example AVAILABLE), which
            ' becomes the status value in the body.
            Dim fechamento As New RequisicaoIFood.FechamentoLoja(statusOperacao.ToString, "")

            client.Proxy = Nothing

            If Not Me.GerarToken() Then Throw New Exception("Erro ao obter o Token: " & _ocorrencia)
            client = New RestClient($"{GwEnum.UrlIfoodPos}/v1.0/merchants/{Me._merchandId}/skus/{codigoProduto}")

            json = JsonConvert.SerializeObject(fechamento, Formatting.Indented)
            request.Parameters.Clear()
            request.AddHeader("Authorization", "bearer " & Me._token.Access_token)
            request.AddHeader("cache-control", "no-cache")
            request.AddHeader("accept", "application/json")
            request.AddHeader("Content-Type", "application/json")
            request.AddParameter("application/json", json, ParameterType.RequestBody)
            response = client.Execute(request)

            If response.StatusCode = HttpStatusCode.Unauthorized Then
                request.Parameters.Clear()
                request.AddHeader("Authorization", "bearer" & Me._token.Access_token)
                request.AddHeader("cache-control", "no-cache")
                request.AddHeader("accept", "application/json")
                request.AddHeader("Content-Type", "application/json")
                request.AddParameter("application/json", json, ParameterType.RequestBody)
                response = client.Execute(request)
            End If

            ' The local record is written only after the API accepted the change. codigoProduto
            ' must be numeric for CDec: "0123" is stored as 123. A non-numeric code throws here,
            ' after the remote change has already been applied.
            If trataRetornoIFood(response) Then
                Me.GravaProdutoStatus(statusOperacao, CDec(codigoProduto), descricaoProduto)
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns every locally recorded product with status Bloqueado for the licensed store, ordered
    ''' by ascending id. The store id comes from the first licence client.
    ''' </summary>
    Public Function CarregaListagemProdutosBloqueados() As DataTable
        Try
            If licenca.ObterDadosLicenca = False Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If

            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas_ifood_produto where idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and status='Bloqueado' order by id asc", TipoConexaoBancoDados.Local, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Find-or-create, then update. The method looks up the row for this store and product code and
    ''' inserts one if it is missing. It selects the row again to obtain the new id, then writes the
    ''' date, description and status. The method throws if the row still cannot be found after the
    ''' insert.
    ''' </summary>
    Public Function GravaProdutoStatus(statusOperacao As statusOperacaoLojaEnum, codigoProduto As Decimal, descricaoProduto As String) As Boolean
        Try
            If licenca.ObterDadosLicenca = False Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If

            Dim dtProduto As New DataTable
            Dim idProduto As Integer = 0

            dtProduto = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas_ifood_produto where idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and codigo_produto='" & codigoProduto & "'", TipoConexaoBancoDados.Local, "", "evrafen")
            If dtProduto.Rows.Count > 0 Then
                idProduto = dtProduto.Rows.Item(0).Item("id")
            Else
                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_vendas_ifood_produto (idloja,codigo_produto) values ('" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "','" & codigoProduto & "')", TipoConexaoBancoDados.Local, "", "evrafen")

                dtProduto = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas_ifood_produto where idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and codigo_produto='" & codigoProduto & "'", TipoConexaoBancoDados.Local, "", "evrafen")
                If dtProduto.Rows.Count > 0 Then
                    idProduto = dtProduto.Rows.Item(0).Item("id")
                Else
                    Throw New Exception("Não foi possível selecionar o id da gravação do status!")
                End If
            End If

            ' Backslashes and single quotes are doubled so the description stays a valid MySQL
            ' string literal, e.g. d'água becomes d''água. Any status other than AVAILABLE is
            ' stored as Bloqueado, so UNAVAILABLE and any other member both mean blocked.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_ifood_produto set data_operacao='" & utilitarios.ObterDataHoraPadraoMysql & "',descricao='" & Replace(Replace(descricaoProduto, "\", "\\"), "'", "''") & "',status='" & IIf(statusOperacao = statusOperacaoLojaEnum.AVAILABLE, "Desbloqueado", "Bloqueado") & "' where id='" & idProduto & "'", TipoConexaoBancoDados.Local, "", "evrafen")

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns False and leaves StatusEmpresa and MotivoFechamento unchanged when no row exists for
    ''' this store and app. Otherwise it copies both from the first matching row and returns True.
    ''' </summary>
    Public Function CarregaVariaveisEmpresa(app As String) As Boolean
        Try
            If licenca.ObterDadosLicenca = False Then
                Throw New Exception("Não foi possível obter os dados da Licença!")
            End If

            Dim dtEmpresa As New DataTable
            ' The app name is escaped the same way as the text columns elsewhere before it is
            ' placed in the WHERE clause.
            dtEmpresa = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas_ifood_empresa where idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and app='" & Replace(Replace(app, "\", "\\"), "'", "''") & "'", TipoConexaoBancoDados.Local, "", "evrafen")
            If dtEmpresa.Rows.Count > 0 Then
                _statusEmpresa = dtEmpresa.Rows.Item(0).Item("fechada")
                _motivoFechamento = dtEmpresa.Rows.Item(0).Item("motivo")
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Opens or closes the store remotely with a status and reason. After a successful response, it
    ''' records fechada as False only for AVAILABLE and True for every other status.
    ''' </summary>
    Public Function Statuses(statusOperacao As statusOperacaoLojaEnum, motivoRejeicao As String) As Boolean
        Try
            Dim client As New RestClient($"{GwEnum.UrlIfoodPos}/v1.0/merchants/{Me._merchandId}/statuses")
            Dim request As New RestRequest(Method.PUT)
            Dim response As IRestResponse

            Dim json As String = ""
            Dim fechamento As New RequisicaoIFood.FechamentoLoja(statusOperacao.ToString, motivoRejeicao)

            If Not Me.GerarToken() Then Throw New Exception("Erro ao obter o Token: " & _ocorrencia)
            client = New RestClient($"{GwEnum.UrlIfoodPos}/v1.0/merchants/{Me._merchandId}/statuses")

            json = JsonConvert.SerializeObject(fechamento, Formatting.Indented)
            request.Parameters.Clear()
            request.AddHeader("Authorization", "bearer" & Me._token.Access_token)
            request.AddHeader("cache-control", "no-cache")
            request.AddHeader("accept", "application/json")
            request.AddHeader("Content-Type", "application/json")
            request.AddParameter("application/json", json, ParameterType.RequestBody)
            response = client.Execute(request)

            If response.StatusCode = HttpStatusCode.Unauthorized Then
                request.Parameters.Clear()
                request.AddHeader("Authorization", "bearer " & Me._token.Access_token)
                request.AddHeader("cache-control", "no-cache")
                request.AddHeader("accept", "application/json")
                request.AddHeader("Content-Type", "application/json")
                request.AddParameter("application/json", json, ParameterType.RequestBody)
                response = client.Execute(request)
            End If

            If trataRetornoIFood(response) Then
                ' IIf evaluates both branches and returns Object, which is converted to the
                ' Boolean parameter; the reason is passed through unchanged.
                GravaEmpresaStatus(IIf(statusOperacao = statusOperacaoLojaEnum.AVAILABLE, False, True), motivoRejeicao)
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Keeps a single row per store (idloja). The row is created on first use and re-selected to
    ''' get its id, then its date, reason and closed flag are updated. The method throws if the row
    ''' cannot be found after the insert.
    ''' </summary>
    Public Function GravaEmpresaStatus(fechada As Boolean, motivo As String) As Boolean
        Try
            If licenca.ObterDadosLicenca = False Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If

            Dim dtEmpresa As New DataTable
            Dim idEmpresa As Integer = 0

            dtEmpresa = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas_ifood_empresa where idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "'", TipoConexaoBancoDados.Local, "", "evrafen")
            If dtEmpresa.Rows.Count > 0 Then
                idEmpresa = dtEmpresa.Rows.Item(0).Item("id")
            Else
                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_vendas_ifood_empresa (idloja) values ('" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "')", TipoConexaoBancoDados.Local, "", "evrafen")

                dtEmpresa = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas_ifood_empresa where idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "'", TipoConexaoBancoDados.Local, "", "evrafen")
                If dtEmpresa.Rows.Count > 0 Then
                    idEmpresa = dtEmpresa.Rows.Item(0).Item("id")
                Else
                    Throw New Exception("Não foi possível selecionar os dados da empresa na gravação do status!")
                End If
            End If

            ' A VB Boolean concatenated into a string becomes True or False, which MySQL reads as
            ' its TRUE and FALSE keywords, so fechada is written unquoted.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_ifood_empresa set data_operacao='" & utilitarios.ObterDataHoraPadraoMysql & "',motivo='" & Replace(Replace(motivo, "\", "\\"), "'", "''") & "',fechada=" & fechada & " where id='" & idEmpresa & "'", TipoConexaoBancoDados.Local, "", "evrafen")

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Rejects an order, sending the reason as "details". On success it logs the order as CANCELLED
    ''' through GravaPolling. Unlike the other status calls, this one has no second attempt after
    ''' HTTP 401.
    ''' </summary>
    Public Function Rejection(correlationId As String, motivoRejeicao As String) As Boolean
        Try

            Dim client As New RestClient($"{GwEnum.UrlIfoodPos}/v1.0/orders/{correlationId}/statuses/rejection")
            Dim request As New RestRequest(Method.POST)
            Dim response As IRestResponse

            Dim json As String = ""

            ' The reason is concatenated without escaping, so it must not contain double quotes or
            ' backslashes or the body stops being valid JSON.
            json = "{""details"":""" & motivoRejeicao & """}"
            If Not Me.GerarToken() Then Throw New Exception("Erro ao obter o Token: " & _ocorrencia)

            request.Parameters.Clear()
            request.AddHeader("Authorization", "bearer " & Me._token.Access_token)
            request.AddHeader("cache-control", "no-cache")
            request.AddHeader("accept", "application/json")
            request.AddHeader("Content-Type", "application/json")
            request.AddParameter("application/json", json, ParameterType.RequestBody)
            response = client.Execute(request)

            If trataRetornoIFood(response) Then
                GravaPolling(StatusPollingEnum.CANCELLED, correlationId, Nothing, "", PlayerAppEnum.IFOOD)
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Marks an order as delivered with a POST that has no body. On success it is logged as
    ''' DELIVERED.
    ''' </summary>
    Public Function Delivery(correlationId As String) As Boolean
        Try
            Dim client As New RestClient($"{GwEnum.UrlIfoodPos}/v1.0/orders/{correlationId}/statuses/delivery")
            Dim request As New RestRequest(Method.POST)
            Dim response As IRestResponse

            If Not Me.GerarToken() Then Throw New Exception("Erro ao obter o Token: " & _ocorrencia)

            request.Parameters.Clear()
            request.AddHeader("Authorization", "bearer" & Me._token.Access_token)
            request.AddHeader("cache-control", "no-cache")
            request.AddHeader("accept", "application/json")
            request.AddHeader("Content-Type", "application/json")
            response = client.Execute(request)

            If response.StatusCode = HttpStatusCode.Unauthorized Then
                request.Parameters.Clear()
                request.AddHeader("Authorization", "bearer " & Me._token.Access_token)
                request.AddHeader("cache-control", "no-cache")
                request.AddHeader("accept", "application/json")
                request.AddHeader("Content-Type", "application/json")
                response = client.Execute(request)
            End If

            If Me.trataRetornoIFood(response) Then
                GravaPolling(StatusPollingEnum.DELIVERED, correlationId, Nothing, "", PlayerAppEnum.IFOOD)
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Marks an order as dispatched with a POST that has no body. On success it is logged as
    ''' DISPATCHED.
    ''' </summary>
    Public Function Dispatch(correlationId As String) As Boolean
        Try
            Dim client As New RestClient($"{GwEnum.UrlIfoodPos}/v1.0/orders/{correlationId}/statuses/dispatch")
            Dim request As New RestRequest(Method.POST)
            Dim response As IRestResponse

            If Not Me.GerarToken() Then Throw New Exception("Erro ao obter o Token: " & _ocorrencia)

            request.Parameters.Clear()
            request.AddHeader("Authorization", "bearer" & Me._token.Access_token)
            request.AddHeader("cache-control", "no-cache")
            request.AddHeader("accept", "application/json")
            request.AddHeader("Content-Type", "application/json")
            response = client.Execute(request)

            If response.StatusCode = HttpStatusCode.Unauthorized Then
                ' The retry uses a new RestRequest, so the headers of the first attempt are not
                ' carried over.
                request = New RestRequest(Method.POST)
                request.Parameters.Clear()
                request.AddHeader("Authorization", "bearer " & Me._token.Access_token)
                request.AddHeader("cache-control", "no-cache")
                request.AddHeader("accept", "application/json")
                request.AddHeader("Content-Type", "application/json")
                response = client.Execute(request)
            End If

            If Me.trataRetornoIFood(response) Then
                GravaPolling(StatusPollingEnum.DISPATCHED, correlationId, Nothing, "", PlayerAppEnum.IFOOD)
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Acts only when empresaIntegracao is "IFOOD"; an empty value is first set to "IFOOD". Any
    ''' other value returns True with nothing sent or logged. A scheduled order (pedidoAgendado
    ''' True) skips the API call but is still logged as CONFIRMED, so the local state advances
    ''' without a remote confirmation.
    ''' </summary>
    Public Function Confirmation(correlationId As String, Optional pedidoAgendado As Boolean = False) As Boolean
        Try
            Dim client As New RestClient($"{GwEnum.UrlIfoodPos}/v1.0/orders/{correlationId}/statuses/confirmation")
            Dim request As New RestRequest(Method.POST)
            Dim response As IRestResponse

            If listaPedidos.empresaIntegracao = "" Then
                listaPedidos.empresaIntegracao = "IFOOD"
            End If

            Select Case listaPedidos.empresaIntegracao
                Case "IFOOD"
                    If pedidoAgendado Then
                    Else
                        If Not Me.GerarToken() Then Throw New Exception("Erro ao obter o Token: " & _ocorrencia)

                        request.Parameters.Clear()
                        request.AddHeader("Authorization", "bearer" & Me._token.Access_token)
                        request.AddHeader("cache-control", "no-cache")
                        request.AddHeader("accept", "application/json")
                        request.AddHeader("Content-Type", "application/json")
                        response = client.Execute(request)

                        If response.StatusCode = HttpStatusCode.Unauthorized Then
                            request = New RestRequest(Method.POST)
                            request.Parameters.Clear()
                            request.AddHeader("Authorization", "bearer " & Me._token.Access_token)
                            request.AddHeader("cache-control", "no-cache")
                            request.AddHeader("accept", "application/json")
                            request.AddHeader("Content-Type", "application/json")
                            response = client.Execute(request)
                        End If

                        ' A rejected confirmation returns False before GravaPolling, so the order
                        ' is not logged as CONFIRMED.
                        If Not trataRetornoIFood(response) Then
                            Return False
                        End If
                    End If

                    GravaPolling(StatusPollingEnum.CONFIRMED, correlationId, Nothing, "", PlayerAppEnum.IFOOD)
                    Return True
                Case Else
                    Return True
            End Select

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Integrates an order and then confirms it. Non-"IFOOD" integrations return True immediately.
    ''' After a successful response, INTEGRATED is logged before Confirmation is called, so both
    ''' states are written in that order.
    ''' </summary>
    Public Function Integration(correlationId As String) As Boolean
        Try
            Dim client As New RestClient($"{GwEnum.UrlIfoodPos}/v1.0/orders/{correlationId}/statuses/integration")
            Dim request As New RestRequest(Method.POST)
            Dim response As IRestResponse

            If listaPedidos.empresaIntegracao = "" Then
                listaPedidos.empresaIntegracao = "IFOOD"
            End If

            If listaPedidos.empresaIntegracao <> "IFOOD" Then
                Return True
            End If

            If Not Me.GerarToken() Then Throw New Exception("Erro ao obter o Token: " & _ocorrencia)

            request.Parameters.Clear()
            request.AddHeader("Authorization", "bearer " & Me._token.Access_token)
            request.AddHeader("cache-control", "no-cache")
            request.AddHeader("accept", "application/json")
            request.AddHeader("Content-Type", "application/json")
            response = client.Execute(request)

            If response.StatusCode = HttpStatusCode.Unauthorized Then
                request = New RestRequest(Method.POST)
                request.Parameters.Clear()
                request.AddHeader("Authorization", "bearer" & Me._token.Access_token)
                request.AddHeader("cache-control", "no-cache")
                request.AddHeader("accept", "application/json")
                request.AddHeader("Content-Type", "application/json")
                response = client.Execute(request)
            End If

            If Me.trataRetornoIFood(response) Then
                GravaPolling(StatusPollingEnum.INTEGRATED, correlationId, Nothing, "", PlayerAppEnum.IFOOD)
                ' The Boolean returned by Confirmation is ignored, so Integration returns True
                ' even if the confirmation is refused; only exceptions from Confirmation reach the
                ' caller.
                Confirmation(correlationId, False)
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fetches a full order from the v3.0 endpoint and stores it in listaPedidos. It logs the raw
    ''' JSON as IMPORTADO, and for new orders it converts the payload into pedidos. Returns False
    ''' only when trataRetornoIFood rejects the response.
    ''' </summary>
    Public Function Reference(correlationId As String, Optional statusPedido As StatusPollingEnum = StatusPollingEnum.PLACED) As Boolean
        Try
            Dim client As New RestClient($"{GwEnum.UrlIfoodPos}/v3.0/orders/{correlationId}")
            Dim request As New RestRequest(Method.GET)
            Dim response As IRestResponse
            Dim produtos As New cls_produtos

            If Not Me.GerarToken() Then Throw New Exception("Erro ao obter o Token: " & _ocorrencia)

            request.Parameters.Clear()
            request.AddHeader("Authorization", "Bearer " & Me._token.Access_token)
            request.AddHeader("cache-control", "no-cache")
            request.AddHeader("accept", "application/json")
            request.AddHeader("Content-Type", "application/json")
            response = client.Execute(request)

            If response.StatusCode = HttpStatusCode.Unauthorized Then
                request = New RestRequest(Method.GET)
                request.Parameters.Clear()
                request.AddHeader("Authorization", "Bearer" & Me._token.Access_token)
                request.AddHeader("cache-control", "no-cache")
                request.AddHeader("accept", "application/json")
                request.AddHeader("Content-Type", "application/json")
                response = client.Execute(request)
            End If

            If trataRetornoIFood(response) Then
                ' Replaces the shared listaPedidos, so a later Confirmation or Integration call
                ' reads the empresaIntegracao of this order.
                listaPedidos = JsonConvert.DeserializeObject(Of cls_produto_ifood)(response.Content)

                GravaPolling(StatusPollingEnum.IMPORTADO, correlationId, Nothing, response.Content, PlayerAppEnum.IFOOD)

                ' An INTEGRATED event is handled like PLACED, so the order is converted again. Any
                ' other status (for example CANCELLED) returns True after only the IMPORTADO log.
                If statusPedido = StatusPollingEnum.INTEGRATED Then
                    statusPedido = StatusPollingEnum.PLACED
                End If

                Select Case statusPedido
                    Case StatusPollingEnum.PLACED
                        ' TrataPedidosIFOOD runs before PreenchePedidoApp, so the payload is
                        ' processed before it is copied into the general order list.
                        Me.TrataPedidosIFOOD(listaPedidos, statusPedido)

                        utilitariosLocal.PreenchePedidoApp(pedidos, listaPedidos)
                    Case Else
                        Return True
                End Select

                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Converts an order JSON already in hand without any network call or polling log. Both
    ''' listaPedidos and pedidos are reset first, so the returned list starts empty before
    ''' PreenchePedidoApp fills it from this payload alone.
    ''' </summary>
    Public Function PreparaPedidoParaClasseGeral(json As String) As List(Of cls_pedido_geral)
        Try
            listaPedidos = New cls_produto_ifood
            pedidos = New List(Of cls_pedido_geral)

            listaPedidos = JsonConvert.DeserializeObject(Of cls_produto_ifood)(json)

            ' Uses the same PLACED path as Reference, so orders built from stored JSON go through
            ' identical processing.
            Me.TrataPedidosIFOOD(listaPedidos, StatusPollingEnum.PLACED)

            utilitariosLocal.PreenchePedidoApp(pedidos, listaPedidos)

            Return pedidos

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
