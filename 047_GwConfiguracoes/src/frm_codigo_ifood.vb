' Runs the code-entry step of linking a store to the iFood merchant API: it shows a user code and
' validation URL with an expiry countdown, takes the authorization code the user types back,
' exchanges it for tokens and lists the store's merchants. When the form is shown, NovoForm fills
' the fields and starts the timer. Concluir runs Validar, which finds the store's mirevel_app row,
' sets IdTabela and awaits ListarMerchants. ListarMerchants loads that configuration and awaits
' ObterToken, which calls ObterTokenD whenever a new or refreshed token is needed. Tokens are
' saved to mirevel_app and kept in _token only for the merchant request, and Fechar resets the
' shared state and hides the form rather than disposing it.
Imports GwEnum
Imports Newtonsoft.Json

Public Class frm_codigo_ifood
    Public Property CodeVerifier As String
        Get
            Return _codeVerifier
        End Get
        Set(value As String)
            _codeVerifier = value
        End Set
    End Property
    Public Property Token As String
        Get
            Return _token
        End Get
        Set(value As String)
            _token = value
        End Set
    End Property
    ''' <summary>
    ''' Callers must set this before showing the form, because an empty value makes NovoForm close
    ''' at once; it is also the key used to find the mirevel_app row in both SQL statements.
    ''' </summary>
    Public UserCode As String = Nothing
    Public urlValidacao As String = ""
    Private _authorizationCode As String
    ''' <summary>
    ''' Set to "" in NovoForm and to Nothing by Voltar, and set to the entered code only after
    ''' Validar has shown the merchant list, so the three values tell these outcomes apart.
    ''' </summary>
    Public Property AuthorizationCode As String
        Get
            Return _authorizationCode
        End Get
        Private Set(value As String)
            _authorizationCode = value
        End Set
    End Property
    ''' <summary>
    ''' Expiry time of the user code in seconds; TempoMaximo holds the same time in milliseconds.
    ''' </summary>
    Public TempoExpira%
    Dim TempoMaximo%
    Dim relogio As TimeSpan
    Public configuracoes As MireVel.Configuracao.Funcoes
    Dim _token As String
    Dim _codeVerifier As String
    ''' <summary>
    ''' Id of the mirevel_app row whose iFood configuration ObterConfiguracaoIfood loads; NovoForm
    ''' resets it to 0, and Validar sets it before listing merchants.
    ''' </summary>
    Public IdTabela As Int32 = 0
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub
    Private Sub NovoForm()
        Try
            If String.IsNullOrEmpty(UserCode) Then
                MessageBox.Show("Não foi possível obter userCode do iFood!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Fechar()
                Return
            End If

            ' Seconds to milliseconds, e.g. 600 becomes 600000.
            TempoMaximo = TempoExpira * 1000

            txtUserCode.Text = UserCode
            txtUrl.Text = urlValidacao
            txtCodigoAutorizacao.Text = ""
            AuthorizationCode = ""
            txtCodigoAutorizacao.Focus()

            IdTabela = 0

            IniciarRelogio()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub Fechar()
        Try
            UserCode = Nothing
            timerUserCode.Enabled = False
            txtUserCode.BackColor = Color.White
            lciUserCode.ContentVisible = True
            lciRelogio.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            lblMensagemRelogio.Text = "O Código expira em: "
            _token = ""
            _codeVerifier = ""

            If Me.Visible = True Then
                Me.Visible = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub IniciarRelogio()
        ' Milliseconds back to minutes, plus 59 seconds: TempoMaximo 600000 gives 600000/60000 =
        ' 10 minutes, so the countdown starts at 00:10:59.
        relogio = New TimeSpan(0, TempoMaximo / 60000, 59)
        timerUserCode.Enabled = True
    End Sub
    Public Sub LinkUrl()
        Try
            If String.IsNullOrEmpty(txtUrl.Text) Then
                Return
            End If
            Process.Start(txtUrl.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub frm_codigo_ifood_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        NovoForm()
    End Sub

    Private Sub timerUserCode_Tick(sender As Object, e As EventArgs) Handles timerUserCode.Tick
        ' Each tick takes one second off the countdown until it reaches zero; after that, every
        ' tick runs the expired branch again.
        If relogio > New TimeSpan(0, 0, 0) Then
            relogio = relogio.Subtract(New TimeSpan(0, 0, 1))
            lblMinutos.Text = relogio.ToString()
        Else
            txtUserCode.BackColor = Color.Red
            ' Toggling on every tick makes the user code blink once the countdown has run out.
            lciUserCode.ContentVisible = Not lciUserCode.ContentVisible
            lciRelogio.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lblMensagemRelogio.Text = "Atenção! Código de usuário expirou!"

        End If
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        AuthorizationCode = Nothing
        Fechar()
    End Sub

    Private Sub btnConcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnConcluir.ItemClick
        Validar()
    End Sub

    Private Sub btnUrl_Click(sender As Object, e As EventArgs) Handles btnUrl.Click
        LinkUrl()
    End Sub

    ''' <summary>
    ''' Builds the form fields for the OAuth token endpoint and returns a new dictionary with
    ''' data_expira_token, token and refreshToken. It returns Nothing when the call gives no result
    ''' or no "content" key.
    ''' </summary>
    Private Async Function ObterTokenD(Optional refresh As Boolean = False) As Task(Of Dictionary(Of String, Object))
        Try


            ' The verifier and the typed code are needed only for the authorization_code grant,
            ' but both checks also run on a refresh.
            If String.IsNullOrEmpty(_codeVerifier) Then Throw New Exception("authorizationCodeVerifier não pode ser nula ou uma string vazia! Verifique a configuração.")
            If String.IsNullOrEmpty(txtCodigoAutorizacao.Text) Then Throw New Exception("authorizationCode não pode ser nula ou uma string vazia! Verifique a configuração.")

            Dim parans1 As New Dictionary(Of String, Object)

            parans1.Add("clientId", configuracaoDll.Geral.IfoodClientID)
            parans1.Add("clientSecret", configuracaoDll.Geral.IfoodClientSecret)
            ' A refresh sends the stored refresh token; otherwise the typed code and its verifier
            ' are exchanged for new tokens.
            If refresh Then
                parans1.Add("grantType", "refresh_token")
                parans1.Add("refreshToken", configuracaoDll.Geral.ifood_refreshToken)
            Else
                parans1.Add("grantType", "authorization_code")
                parans1.Add("authorizationCodeVerifier", _codeVerifier)
                parans1.Add("authorizationCode", txtCodigoAutorizacao.Text)
            End If


            Dim retornoToken As Dictionary(Of String, Object) = Await CType(UtilitariosDll.ChamarApiAsync(
                "https://merchant-api.ifood.com.br/authentication/v1.0/oauth/token",
                New RetornoIFood.RespostaOauthToken(),
                parans1,
                "POST", "application/x-www-form-urlencoded", Nothing
            ), Task(Of Dictionary(Of String, Object))).ConfigureAwait(False)

            If Not IsNothing(retornoToken) Then
                If retornoToken.ContainsKey("content") Then
                    Dim tokenRetorno As RetornoIFood.RespostaOauthToken = retornoToken("content")
                    Dim header As Dictionary(Of String, Object) = retornoToken("header")
                    Dim dataExpiracao As Date = Nothing
                    ' An "expires" header takes precedence and is converted to UTC. Without it,
                    ' expiry is server time plus expiriesIn seconds, e.g. server time 10:00 and
                    ' 3600 gives 11:00.
                    If header.ContainsKey("expires") Then
                        dataExpiracao = TimeZoneInfo.ConvertTimeToUtc(CDate(header("expires")))
                    Else
                        If IsNumeric(tokenRetorno.expiriesIn) Then
                            UtilitariosDll.ObterDataHoraServidor(False)
                            dataExpiracao = UtilitariosDll.DataHoraServidor
                            dataExpiracao = dataExpiracao.AddSeconds(tokenRetorno.expiriesIn)
                        End If
                    End If

                    ' dataExpiracao stays at the default Date when neither source was usable, and
                    ' that counts as a failure.
                    If dataExpiracao = Nothing Then
                        Throw New Exception("Não foi possível obter data de Expiração do Token!")
                    Else

                        retornoToken = New Dictionary(Of String, Object)
                        retornoToken.Add("data_expira_token", dataExpiracao)
                        retornoToken.Add("token", tokenRetorno.accessToken)
                        retornoToken.Add("refreshToken", tokenRetorno.refreshToken)

                        Return retornoToken
                    End If
                End If

            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Decides whether a token must be fetched, saves any new one and leaves the token to use in
    ''' _token.
    ''' </summary>
    Private Async Function ObterToken() As Task


        Try

            Dim retorno As Dictionary(Of String, Object) = Nothing
            ' Creates the shared helper objects on demand, so this method does not depend on any
            ' earlier setup.
            If IsNothing(UtilitariosDll) Then
                UtilitariosDll = New CytaRio.Funcoes
            End If
            If IsNothing(LicencaGw) Then
                LicencaGw = New GwLicenca.Gw.Licenca()
            End If
            If IsNothing(configuracaoDll) Then
                configuracaoDll = New MireVel.Configuracao.Funcoes()
            End If

            LicencaGw.ObterDadosLicenca()


            If String.IsNullOrEmpty(configuracaoDll.Geral.IfoodToken) Then
                retorno = Await ObterTokenD().ConfigureAwait(False)
            Else

                UtilitariosDll.ObterDataHoraServidor(False)
                ' Seven days past the stored expiry needs a full authorization; past expiry but
                ' within seven days needs only a refresh. Example: expiry on day 10 gives a
                ' refresh on day 12 and a new authorization on day 18. Before expiry, retorno
                ' stays Nothing.
                If UtilitariosDll.DataHoraServidor > configuracaoDll.Geral.IfoodDataExpiraToken.AddDays(7) Then
                    retorno = Await ObterTokenD().ConfigureAwait(False)
                ElseIf UtilitariosDll.DataHoraServidor > configuracaoDll.Geral.IfoodDataExpiraToken Then
                    retorno = Await ObterTokenD(True).ConfigureAwait(False)
                End If
            End If

            ' With no new token, the stored configuration token is used as it is.
            If Not IsNothing(retorno) Then
                If retorno.ContainsKey("token") AndAlso retorno.ContainsKey("refreshToken") Then
                    If IsNothing(retorno("token")) Then
                        retorno("token") = ""
                    End If
                    If IsNothing(retorno("refreshToken")) Then
                        retorno("refreshToken") = ""
                    End If

                    ' The refresh token's expiry is recorded as seven days after the access
                    ' token's, which matches the seven-day window checked above.
                    Dim dataExpiraRefresh = CDate(retorno("data_expira_token")).AddDays(7)

                    ' String values pass through EscapeString and dates through
                    ' FormataDataHoraMysql before being concatenated; the update is limited to
                    ' this user code and store and skips rows marked excluido.
                    UtilitariosDll.RealizaConecaoMysqlDataTable("UPDATE mirevel_app SET ifood_token='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(retorno("token").ToString) &
                    "',ifood_data_expiracao_token='" & UtilitariosDll.FormataDataHoraMysql(CDate(retorno("data_expira_token"))) &
                    "',ifood_refresh_token='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(retorno("refreshToken").ToString) &
                    "',ifood_data_expiracao_refresh_token='" & UtilitariosDll.FormataDataHoraMysql(dataExpiraRefresh) &
                    "' WHERE ifood_userCode='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(UserCode, "")) & "' AND idloja=" & LicencaGw.Cliente(0).DadosFiscais.IdLoja & " AND excluido=0",
                    CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")

                    _token = retorno("token")
                End If
            Else
                _token = configuracaoDll.Geral.IfoodToken
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Returns the merchants visible to the current token, or Nothing when the response has no
    ''' "content".
    ''' </summary>
    Public Async Function ListarMerchants() As Task(Of List(Of RetornoIFood.RespostaMerchants))
        Try
            Dim retornolista As List(Of RetornoIFood.RespostaMerchants) = Nothing
            If IsNothing(UtilitariosDll) Then
                UtilitariosDll = New CytaRio.Funcoes
            End If
            If IsNothing(LicencaGw) Then
                LicencaGw = New GwLicenca.Gw.Licenca()
            End If

            LicencaGw.ObterDadosLicenca()

            ' Loads the configuration row chosen by IdTabela, so IdTabela must be set before this
            ' call.
            configuracaoDll.ObterConfiguracaoIfood(IdTabela)

            Await ObterToken().ConfigureAwait(False) 'Obtém o token'

            ' _token is only valid here after ObterToken has run.
            Dim headers = New Dictionary(Of String, String) From {
                {"Authorization", "Bearer " + _token}
            }

            Dim retorno As Dictionary(Of String, Object) = Await CType(UtilitariosDll.
            ChamarApiAsync("https://merchant-api.ifood.com.br/merchant/v1.0/merchants",
                               New List(Of RetornoIFood.RespostaMerchants), Nothing,
                               "GET", "application/x-www-form-urlencoded", headers), Task(Of Dictionary(Of String, Object))).ConfigureAwait(False)

            If Not IsNothing(retorno) AndAlso retorno.ContainsKey("content") Then

                retornolista = retorno("content")

            End If

            ' The token is cleared on success and on failure, so it is only kept for this one
            ' request.
            _token = ""
            Return retornolista
        Catch ex As Exception
            _token = ""
            Throw ex
        End Try


    End Function


    ''' <summary>
    ''' Async Sub, so any exception thrown in the Try block ends in the message box below rather
    ''' than reaching the caller.
    ''' </summary>
    Private Async Sub Validar()
        Try

            If String.IsNullOrEmpty(txtCodigoAutorizacao.Text) Then
                Throw New Exception("Código de Autorização inválido!")
            End If
            If txtCodigoAutorizacao.Text = "" Then
                Throw New Exception("Código de Autorização inválido!")
            End If
            Dim merchantsRetorno As List(Of RetornoIFood.RespostaMerchants)

            If IsNothing(form_lista_merchants_ifood) Then
                form_lista_merchants_ifood = New frm_lista_merchants_ifood()
            End If
            ' Indexing (0)("id") throws when no active row matches the user code and store; that
            ' error is shown by the Catch.
            Dim idRegTabela As Int32 = UtilitariosDll.RealizaConecaoMysqlDataTable("SELECT id FROM mirevel_app WHERE ifood_userCode='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(UserCode, "")) &
                                                           "' AND excluido=0 AND idloja='" & LicencaGw.Cliente(0).DadosFiscais.IdLoja & "' LIMIT 1",
                                                           CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")(0)("id")
            IdTabela = idRegTabela

            merchantsRetorno = Await ListarMerchants().ConfigureAwait(False)

            ' ConfigureAwait(False) means the code may resume off the UI thread, so the dialog and
            ' control access are marshalled back through BeginInvoke.
            Me.BeginInvoke(
                Sub()

                    form_lista_merchants_ifood.listaMerchants = merchantsRetorno
                    form_lista_merchants_ifood.IdRegistro = idRegTabela

                    ' Modal, so the configuration reload and closing below wait until the merchant
                    ' list is dismissed.
                    form_lista_merchants_ifood.ShowDialog()

                    ' Errors while reloading are ignored, so the form still records the code and
                    ' closes.
                    Try
                        configuracaoDll.ObterConfiguracaoIfood(idRegTabela)
                    Catch
                    End Try

                    AuthorizationCode = txtCodigoAutorizacao.Text
                    Fechar()
                End Sub)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
