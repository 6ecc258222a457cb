Imports GwDllMonitorPedido
Imports System.Reflection
Imports System.Runtime.Serialization
Imports Newtonsoft.Json
Imports Xunit

''' <summary>
''' The shared working folder, Gwconfig.ini and schema (tests/Comum/Ambiente.vb), the Gwconfig.ini's marketplace [URLS]
''' pointing at the stand-in (stubs/Marketplaces) started here. The merchant API class reads the licence file in its
''' constructor and refuses without it, so a test of a job builds the object the way the constructor leaves it after a valid
''' licence (its fields, the licence list filled in memory) and calls the methods the monitor calls after the check.
''' </summary>
Public NotInheritable Class AmbienteMarketplace
    Inherits Ambiente

    Public Const ClientId As String = "<IFOOD_CLIENT_ID>"
    Public Const ClientSecret As String = "<IFOOD_CLIENT_SECRET>"
    Public Const Verificador As String = "verificador-teste"
    Public Const CodigoAutorizacao As String = "codigo-teste"
    Public Const IdLoja As Integer = 940

    Public ReadOnly Marketplace As Marketplaces.MarketplacesServico

    Public Sub New()
        MyBase.New("GwDllMonitorPedido.Tests")
        Marketplace = NovoMarketplace()
    End Sub

    ''' <summary>
    ''' The stand-in on a free port, authorising the merchant's code, with the working folder's Gwconfig.ini [URLS] of every
    ''' marketplace (iFood, Anota AI, Rappi, Neemo, GW Mobile) pointing at it.
    ''' </summary>
    Public Shared Function NovoMarketplace() As Marketplaces.MarketplacesServico
        Dim marketplace = New Marketplaces.MarketplacesServico(ClientId, ClientSecret)
        marketplace.AutorizarCodigo(Verificador, CodigoAutorizacao)
        Dim utilitarios As New CytaRio.Funcoes
        For Each chave In {"IFOOD_MERCHANT", "IFOOD_POS", "ANOTA_AI", "RAPPI", "NEEMO", "GW_MOBILE"}
            utilitarios.GravaArquivoINI("", "URLS", chave, marketplace.Url)
        Next
        Return marketplace
    End Function

    ''' <summary>
    ''' An object of T whose constructor (with the arguments given) has run up to the point where it stops on the missing
    ''' licence file; the caller does the rest of its construction as its source does.
    ''' </summary>
    Public Shared Function AteALicenca(Of T)(ParamArray argumentos As Object()) As T
        Dim obj = FormatterServices.GetUninitializedObject(GetType(T))
        Try
            GetType(T).GetConstructor(argumentos.Select(Function(a) a.GetType()).ToArray()).Invoke(obj, argumentos)
        Catch ex As TargetInvocationException When ex.InnerException IsNot Nothing AndAlso ex.InnerException.Message.StartsWith("Arquivo de licença não foi encontrado!")
        End Try
        Return CType(obj, T)
    End Function

    ''' <summary>Per 040 class that stops on the licence file while it is made: the members its construction sets after that point.</summary>
    Private Shared ReadOnly RestoDaConstrucao As New Dictionary(Of Type, String()) From {
        {GetType(FuncoesApp.Funcoes), {"cadastros", "vendas", "utilitarios", "impressor", "listaPedidos", "CadastroApp", "ifood", "gwMobile", "evraFenApp", "kds"}},
        {GetType(FuncoesPedidosIFOOD), {"cadastros", "vendas", "impressor", "licenca", "configuracao", "fiscal", "eventoPolling", "listaPedidos",
                                        "utilitariosLocal", "_pedidosGwMobile", "pedidos"}},
        {GetType(cls_gw_mobile_funcoes), {"vendas", "listaPedidos", "utilitarios", "licenca", "ifood", "cadastroDll"}},
        {GetType(cls_pedido_evrafen), {"cadastro", "urls", "licenca", "utilitarios", "ifood", "config"}},
        {GetType(cls_cadastro_geral), {"vendas", "ifood", "configuracao", "licenca"}},
        {GetType(cls_utilitarios_local), {}}}

    ''' <summary>An object of tipo as the program holds it after the licence check (040's classes per RestoDaConstrucao; the others as AmbienteVendas makes them).</summary>
    Public Shared Function AposLicenca(tipo As Type, loja As Integer) As Object
        If Not RestoDaConstrucao.ContainsKey(tipo) Then
            Dim outro = AmbienteVendas.AposLicenca(tipo, loja)
            AmbienteVendas.PreencheLicencas(outro, loja, 1)
            Return outro
        End If
        Dim obj = FormatterServices.GetUninitializedObject(tipo)
        Try
            tipo.GetConstructor(Type.EmptyTypes).Invoke(obj, Nothing)
        Catch ex As TargetInvocationException When ex.InnerException IsNot Nothing AndAlso ex.InnerException.Message.StartsWith("Arquivo de licença não foi encontrado!")
        End Try
        For Each nome In RestoDaConstrucao(tipo)
            Dim f = tipo.GetField(nome, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
            If f.GetValue(obj) Is Nothing Then f.SetValue(obj, AposLicenca(f.FieldType, loja))
        Next
        PreencheLicencasDe(obj, loja)
        ' The constructor's statements after its fields: settings loaded, the licence data read (here in memory).
        Select Case tipo
            Case GetType(FuncoesApp.Funcoes)
                CType(ValorCampo(obj, "configuracao"), MireVel.Configuracao.Funcoes).ObterConfiguracao(0)
            Case GetType(FuncoesPedidosIFOOD)
                CType(ValorCampo(obj, "configuracao"), MireVel.Configuracao.Funcoes).ObterConfiguracao(0)
                tipo.GetMethod("ObterCredenciaisIFood", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(obj, Nothing)
            Case GetType(cls_cadastro_geral)
                CType(ValorCampo(obj, "configuracao"), MireVel.Configuracao.Funcoes).ObterConfiguracaoAsync().GetAwaiter().GetResult()
            Case GetType(cls_gw_mobile_funcoes)
                CType(ValorCampo(obj, "cadastroDll"), GwCadastro.Operacoes).Produtos.IdLoja = loja
            Case GetType(cls_pedido_evrafen)
                CType(ValorCampo(obj, "config"), MireVel.Configuracao.Funcoes).ObterConfiguracao(0)
                CType(ValorCampo(obj, "cadastro"), GwCadastro.Operacoes).Produtos.IdLoja = loja
        End Select
        Return obj
    End Function

    ''' <summary>The licence objects and settings held by obj's own fields, filled with this store as after a valid file.</summary>
    Public Shared Sub PreencheLicencasDe(obj As Object, loja As Integer)
        For Each f In obj.GetType().GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
            If f.FieldType Is GetType(GwLicenca.Gw.Licenca) AndAlso f.GetValue(obj) Is Nothing Then f.SetValue(obj, New GwLicenca.Gw.Licenca)
            If f.FieldType Is GetType(GwLicenca.Gw.Licenca) OrElse f.FieldType Is GetType(MireVel.Configuracao.Funcoes) Then
                AmbienteVendas.PreencheLicencas(f.GetValue(obj), loja, 1)
            End If
        Next
    End Sub

    Public Shared Function ValorCampo(obj As Object, nome As String) As Object
        Return obj.GetType().GetField(nome, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(obj)
    End Function

    ''' <summary>Sets a field of obj (any access level) by name.</summary>
    Public Shared Sub DefineCampo(obj As Object, nome As String, valor As Object)
        Campo(obj.GetType(), nome).SetValue(obj, valor)
    End Sub

    ''' <summary>
    ''' A cls_funcoes_ifood_merchant_api_v1_0 as its constructor leaves it after a valid licence: credentials read from the
    ''' ini, the licence list holding this store, the settings holding the merchant's authorization code (no token yet).
    ''' </summary>
    Public Shared Function NovaApiMerchant(Optional merchantId As String = "") As GwDllMonitorPedido.cls_funcoes_ifood_merchant_api_v1_0
        Dim tipo = GetType(GwDllMonitorPedido.cls_funcoes_ifood_merchant_api_v1_0)
        Dim api = CType(FormatterServices.GetUninitializedObject(tipo), GwDllMonitorPedido.cls_funcoes_ifood_merchant_api_v1_0)
        Dim licenca As New GwLicenca.Gw.Licenca()
        licenca.Cliente.Add(DadosLicenca(IdLoja))
        Dim configuracoes As New MireVel.Configuracao.Funcoes()
        configuracoes.Geral.IfoodAuthorizationCodeVerifier = Verificador
        configuracoes.Geral.IfoodAuthorizationCode = CodigoAutorizacao
        configuracoes.Geral.IfoodToken = ""
        configuracoes.Geral.IfoodMerchantId = merchantId
        configuracoes.Geral.IfoodUserCode = "usuario-teste"
        Dim settings As New JsonSerializerSettings With {.NullValueHandling = NullValueHandling.Ignore}
        Campo(tipo, "utilitarios").SetValue(api, New CytaRio.Funcoes)
        Campo(tipo, "configuracoes").SetValue(api, configuracoes)
        Campo(tipo, "licenca").SetValue(api, licenca)
        Campo(tipo, "settings").SetValue(api, settings)
        Campo(tipo, "jsonConf").SetValue(api, New JsonSerializerSettings With {.DateTimeZoneHandling = DateTimeZoneHandling.Local})
        Campo(tipo, "_token").SetValue(api, "")
        Campo(tipo, "MensagemErro").SetValue(api, "")
        tipo.GetMethod("ObterCredenciaisDesenvolvedor", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(api, Nothing)
        Return api
    End Function

    Private Shared Function Campo(tipo As Type, nome As String) As FieldInfo
        Dim f = tipo.GetField(nome, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
        If f Is Nothing Then Throw New MissingFieldException(tipo.Name, nome)
        Return f
    End Function

    ''' <summary>An order in the merchant API's shape, for the stand-in to hold.</summary>
    Public Shared Function PedidoJson(id As String, merchantId As String, displayId As String) As String
        Return "{""id"":""" & id & """,""displayId"":""" & displayId & """,""orderType"":""DELIVERY"",""salesChannel"":""IFOOD"",""orderTiming"":""IMMEDIATE""," &
               """createdAt"":""2026-12-14T12:00:00Z"",""merchant"":{""id"":""" & merchantId & """,""name"":""Loja Teste""}," &
               """customer"":{""id"":""c1"",""name"":""Cliente Teste"",""phone"":{""number"":""0800"",""localizer"":""12345678""}}," &
               """items"":[{""index"":1,""name"":""X-Burger"",""externalCode"":""101"",""quantity"":2,""unitPrice"":15.0,""price"":30.0,""totalPrice"":30.0}]," &
               """total"":{""subTotal"":30.0,""deliveryFee"":5.0,""additionalFees"":0,""benefits"":0,""orderAmount"":35.0}," &
               """delivery"":{""mode"":""DEFAULT"",""deliveredBy"":""MERCHANT"",""deliveryDateTime"":""2026-12-14T12:40:00Z"",""pickupCode"":""4321""," &
               """deliveryAddress"":{""streetName"":""Rua da Assembleia"",""streetNumber"":""10"",""neighborhood"":""Centro"",""city"":""Rio de Janeiro""," &
               """postalCode"":""20040002"",""complement"":"""",""reference"":"""",""coordinates"":{""latitude"":-22.9,""longitude"":-43.17}}}," &
               """payments"":{""prepaid"":35.0,""pending"":0,""methods"":[{""value"":35.0,""currency"":""BRL"",""method"":""CREDIT"",""type"":""ONLINE"",""prepaid"":true}]}}"
    End Function

    Public Overrides Sub Dispose()
        Marketplace.Dispose()
        MyBase.Dispose()
    End Sub
End Class
