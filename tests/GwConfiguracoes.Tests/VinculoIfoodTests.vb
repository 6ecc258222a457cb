Imports System.Reflection
Imports GwConfiguracoes
Imports GwEnum.RetornoIFood
Imports Xunit

''' <summary>
''' Linking an IFOOD_2 store in 047 against the iFood stand-in ([URLS] IFOOD_MERCHANT): Integração's save asks for the store's
''' user code (cls_integracao.ObterCredenciaisMerchantV_1_0); the merchant grants it at the code's address; frm_codigo_ifood's
''' Concluir lists the merchants (ListarMerchants), which first reads the licence file and refuses; behind that read, the token
''' for the authorization code (ObterTokenD) and the merchant list it then asks for.
''' </summary>
Public Class VinculoIfoodTests

    <Fact>
    Public Sub LojaIfoodEhVinculadaPeloCodigoDeUsuario()
        Using ambiente As New AmbienteAposLicenca(), marketplace As New Marketplaces.MarketplacesServico("<IFOOD_CLIENT_ID>", "<IFOOD_CLIENT_SECRET>")
            Dim loja = AmbienteAposLicenca.Loja
            ambiente.LimpaLoja(loja, "mirevel_app")
            mdl_formulario.UtilitariosDll.GravaArquivoINI("", "URLS", "IFOOD_MERCHANT", marketplace.Url)
            marketplace.ColocarPedido("{""id"":""p-vinculo"",""merchant"":{""id"":""loja-ifood-1"",""name"":""Loja Vinculada""}}")

            Dim integracao = AmbienteAposLicenca.NovaConfiguracao().Integracao
            Dim resposta = CType(integracao.ObterCredenciaisMerchantV_1_0()("credenciais"), RespostaUserCode)
            Assert.False(String.IsNullOrEmpty(resposta.userCode))
            Assert.Equal(resposta.authorizationCodeVerifier, integracao.IfoodAuthorizationCodeVerifier)
            ' The pending app row that frm_integracao then writes, and the code the merchant is given at the code's address.
            ambiente.Consulta("INSERT INTO mirevel_app(idloja,empresa,ifood_userCode,ifood_authorizationCodeVerifier,ifood_token,ifood_refresh_token,user_name,merchant_id) " &
                              "VALUES(@p0,'IFOOD_2',@p1,@p2,'','','','')", loja, resposta.userCode, resposta.authorizationCodeVerifier)
            Dim codigo = CStr(Newtonsoft.Json.Linq.JObject.Parse(New Net.WebClient().DownloadString(resposta.verificationUrlComplete))("authorizationCode"))

            Dim tela As New frm_codigo_ifood With {.UserCode = resposta.userCode, .CodeVerifier = resposta.authorizationCodeVerifier}
            tela.IdTabela = CInt(ambiente.Consulta("SELECT id FROM mirevel_app WHERE idloja=@p0", loja).Rows(0)(0))
            CType(GetType(frm_codigo_ifood).GetProperty("txtCodigoAutorizacao", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(tela), Control).Text = codigo
            Dim ex = Assert.ThrowsAny(Of Exception)(Function() tela.ListarMerchants().GetAwaiter().GetResult())
            Assert.StartsWith(AmbienteAposLicenca.SemLicenca, ex.Message)

            mdl_formulario.configuracaoDll.ObterConfiguracao(0)
            Dim token = CType(GetType(frm_codigo_ifood).GetMethod("ObterTokenD", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tela, {False}), Task(Of Dictionary(Of String, Object))).Result
            Assert.False(String.IsNullOrEmpty(CStr(token("token"))))
            Assert.False(String.IsNullOrEmpty(CStr(token("refreshToken"))))
            Assert.True(CDate(token("data_expira_token")) > Date.Now)

            Dim lista = mdl_formulario.UtilitariosDll.ChamarApiAsync("https://merchant-api.ifood.com.br/merchant/v1.0/merchants", New List(Of RespostaMerchants), Nothing,
                                                                     "GET", "application/x-www-form-urlencoded", New Dictionary(Of String, String) From {{"Authorization", "Bearer " & CStr(token("token"))}}).Result
            Assert.Equal({"loja-ifood-1"}, CType(lista("content"), List(Of RespostaMerchants)).Select(Function(m) m.id).ToArray())
        End Using
    End Sub

End Class
