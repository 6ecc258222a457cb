' Obtains iFood merchant API access tokens, stores them, and uses them for merchant queries.
' ObterTokenD makes the OAuth token request, either an authorization-code exchange or a
' refresh-token grant, and returns the expiry, access token and refresh token in a dictionary.
' ObterToken uses the stored configuration and the server time to pick the grant, writes any new
' token pair to the mirevel_app table, and sets the shared _token field. The public query methods
' call ObterToken first, then ChamarApi, and blank _token afterwards, so each query looks up its
' token again.
Imports GwCadastro
Imports MireVel
Imports GwEnum
Imports GwLicenca
Imports CytaRio
Imports Newtonsoft.Json
Imports RestSharp
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports Newtonsoft.Json.Linq

Partial Public Class cls_funcoes_ifood_merchant_api_v1_0
    Inherits cls_acoes_ifood_api


    ''' <summary>
    ''' Returns Nothing when the response has no "content" entry. Otherwise it returns a dictionary
    ''' with the keys data_expira_token, token and refreshToken, which ObterToken reads by name.
    ''' </summary>
    Private Async Function ObterTokenD(Optional refresh As Boolean = False) As Task(Of Dictionary(Of String, Object))
        Dim retorno As Dictionary(Of String, Object)
        Try
            ' Both authorization-code settings are checked even when refresh is True, so a refresh
            ' also fails if either of them is blank.
            If String.IsNullOrEmpty(configuracoes.Geral.IfoodAuthorizationCodeVerifier) Then
                Throw New Exception("authorizationCodeVerifier não pode ser nula ou uma string vazia! Verifique a configuração.")
            End If
            If String.IsNullOrEmpty(configuracoes.Geral.IfoodAuthorizationCode) Then
                Throw New Exception("authorizationCode não pode ser nula ou uma string vazia! Verifique a configuração.")
            End If

            Dim pa As New Dictionary(Of String, Object)
            pa.Add("clientId", clientId)
            pa.Add("clientSecret", clientSecret)
            ' The refresh grant sends only the stored refresh token, while the authorization_code
            ' grant sends the code and its verifier instead.
            If refresh = True Then
                pa.Add("grantType", "refresh_token")
                pa.Add("refreshToken", configuracoes.Geral.ifood_refreshToken)
            Else
                pa.Add("grantType", "authorization_code")
                pa.Add("authorizationCodeVerifier", configuracoes.Geral.IfoodAuthorizationCodeVerifier)
                pa.Add("authorizationCode", configuracoes.Geral.IfoodAuthorizationCode)
            End If
            ' The parameters go as a form-encoded POST body. The returned dictionary holds the
            ' parsed body under "content" and the response headers under "header".
            Dim retornoD = Await ChamarApi(GwEnum.UrlIfoodMerchant & "/authentication/v1.0/oauth/token", New GwEnum.RetornoIFood.RespostaOauthToken(), pa, Method.POST, "application/x-www-form-urlencoded", Nothing).ConfigureAwait(False)
            If Not IsNothing(retornoD) AndAlso retornoD.ContainsKey("content") Then
                Dim resposta As GwEnum.RetornoIFood.RespostaOauthToken = retornoD("content")
                Dim detalhes As Dictionary(Of String, Object) = retornoD("header")
                Dim dataExpira As DateTime = DateTime.MinValue
                ' An "expires" header takes priority over the body. Otherwise expiry is the server
                ' time plus expiriesIn seconds, so 13:00 plus 21600 gives 19:00. If neither
                ' applies, the value stays DateTime.MinValue.
                If detalhes.ContainsKey("expires") Then
                    dataExpira = TimeZoneInfo.ConvertTimeToUtc(detalhes("expires"))
                Else
                    If IsNumeric(resposta.expiriesIn) Then
                        utilitarios.ObterDataHoraServidor(False)
                        dataExpira = utilitarios.DataHoraServidor
                        dataExpira = dataExpira.AddSeconds(resposta.expiriesIn)
                    End If
                End If
                If IsNothing(dataExpira) Then
                    Throw New Exception("Não foi possível obter data de Expiração do Token!")
                End If
                retorno = New Dictionary(Of String, Object)
                retorno.Add("data_expira_token", dataExpira)
                retorno.Add("token", resposta.accessToken)
                retorno.Add("refreshToken", resposta.refreshToken)
                retornoD = retorno
                Return retornoD
            End If
        Catch ex As WebApiException
            Throw ex
        Catch ex As Exception
            Throw ex
        End Try
        Return Nothing
    End Function

    Private Async Function ObterToken() As Task
        Try
            Dim retorno As Dictionary(Of String, Object) = Nothing

            ' With no stored token, or with the refresh token past its expiry, a full
            ' authorization-code exchange is made. A token within 30 minutes of expiry is
            ' refreshed: with expiry at 14:00 and server time 13:40, the time passes the 13:30
            ' threshold. Otherwise retorno stays Nothing and the stored token is reused.
            If String.IsNullOrEmpty(configuracoes.Geral.IfoodToken) Then
                retorno = Await ObterTokenD().ConfigureAwait(False)
            Else
                utilitarios.ObterDataHoraServidor(False)
                If utilitarios.DataHoraServidor > configuracoes.Geral.IfoodDataExpiracaoRefreshToken Then
                    retorno = Await ObterTokenD().ConfigureAwait(False)
                ElseIf utilitarios.DataHoraServidor > configuracoes.Geral.IfoodDataExpiraToken.AddMinutes(-30) Then
                    retorno = Await ObterTokenD(True).ConfigureAwait(False)
                End If
            End If
            If Not IsNothing(retorno) Then
                If retorno.ContainsKey("token") Then
                    ' _token is only assigned when both keys are present, and null values are
                    ' stored as empty strings.
                    If retorno.ContainsKey("refreshToken") Then
                        If IsNothing(retorno("token")) Then retorno("token") = ""
                        If IsNothing(retorno("refreshToken")) Then retorno("refreshToken") = ""
                        ' The refresh token's expiry is stored in
                        ' ifood_data_expiracao_refresh_token as the access token's expiry plus
                        ' seven days.
                        Dim dataRefresh As Date = CDate(retorno("data_expira_token")).AddDays(7)
                        ' Values are placed straight into the SQL text, so backslashes and single
                        ' quotes are doubled first. The update only touches non-deleted rows for
                        ' the configured user code and the licensed store.
                        utilitarios.RealizaConecaoMysqlDataTable("UPDATE mirevel_app SET ifood_token='" & retorno("token").ToString.Replace("\", "\\").Replace("'", "''") & "'," _
                                                    & "ifood_data_expiracao_token='" & utilitarios.FormataDataHoraMysql(CDate(retorno("data_expira_token"))) & "',ifood_refresh_token='" & retorno("refreshToken").ToString.Replace("\", "\\").Replace("'", "''") & "'," _
                                                    & "ifood_data_expiracao_refresh_token='" & utilitarios.FormataDataHoraMysql(dataRefresh) & "' WHERE ifood_userCode='" & CStr(configuracoes.Geral.IfoodUserCode).Replace("\", "\\").Replace("'", "''") & "' AND idloja=" & licenca.Cliente(0).DadosFiscais.IdLoja & " AND excluido=0", TipoConexaoBancoDados.Local, "", "evrafen")
                        _token = retorno("token")
                    End If
                End If
            Else
                _token = configuracoes.Geral.IfoodToken
            End If
        Catch ex As WebApiException
            Throw ex
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Async Function ListarMerchants() As Task(Of List(Of GwEnum.RetornoIFood.RespostaMerchants))
        Dim retorno As List(Of GwEnum.RetornoIFood.RespostaMerchants) = Nothing
        Dim retornoD As Dictionary(Of String, Object)
        Try
            ' ObterToken runs before the request so that _token holds a current token.
            Await ObterToken().ConfigureAwait(False)
            retornoD = Await ChamarApi(GwEnum.UrlIfoodMerchant & "/merchant/v1.0/merchants", New List(Of GwEnum.RetornoIFood.RespostaMerchants), Nothing, Method.GET, "application/x-www-form-urlencoded", Nothing).ConfigureAwait(False)
            If Not IsNothing(retornoD) Then
                If retornoD.ContainsKey("content") Then
                    retorno = retornoD("content")
                End If
            End If
            ' _token is cleared both on success and in the catch block, so no token is kept
            ' between public calls.
            _token = ""
        Catch ex As Exception
            _token = ""
            Throw ex
        End Try
        Return retorno
    End Function

    Public Async Function ObterInformacoesMerchant(merchantId As String) As Task(Of GwEnum.RetornoIFood.RespostaDetalhesMerchant)
        If String.IsNullOrEmpty(merchantId) Then Throw New Exception("MerchantId não informado!")
        Dim retorno As GwEnum.RetornoIFood.RespostaDetalhesMerchant = Nothing
        Dim retornoD As Dictionary(Of String, Object)
        Try
            If String.IsNullOrEmpty(merchantId) Then Throw New Exception("merchantId não informado!")
            Await ObterToken().ConfigureAwait(False)
            ' The merchant id goes directly into the path. The result stays Nothing when no
            ' "content" entry comes back.
            retornoD = Await ChamarApi($"{GwEnum.UrlIfoodMerchant}/merchant/v1.0/merchants/{merchantId}", New GwEnum.RetornoIFood.RespostaDetalhesMerchant(), Nothing, Method.GET, "application/x-www-form-urlencoded", Nothing).ConfigureAwait(False)
            If Not IsNothing(retornoD) Then
                If retornoD.ContainsKey("content") Then
                    retorno = retornoD("content")
                End If
            End If
            _token = ""
        Catch ex As Exception
            _token = ""
            Throw ex
        End Try
        Return retorno
    End Function

End Class
