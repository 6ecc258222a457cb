Imports System.Net
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports RestSharp

' Funcoes: the calls to the vendor's server (GwEnum.Urls), the map look-ups and the delivery zones.
Partial Public Class Funcoes

#Region "Provedor"

    Private _linkModelosSatProvedor As String

    ''' <summary>
    ''' The folder on the vendor's server that lists and serves the SAT drivers (gw.php?acao=LISTAGEM DRIVER SAT):
    ''' the value set, else [URLS] MODELOS_SAT of Gwconfig.ini.
    ''' </summary>
    Public Property LinkModelosSatProvedor As String
        Get
            If String.IsNullOrEmpty(_linkModelosSatProvedor) Then Return GwEnum.Urls.Le("MODELOS_SAT", "http://127.0.0.1:5000/funcoes/")
            Return _linkModelosSatProvedor
        End Get
        Set(value As String)
            _linkModelosSatProvedor = value
        End Set
    End Property

    ''' <summary>
    ''' Sends the tables of ds to the vendor's server (POST &lt;UrlProvedorBase&gt;/api/SetDadosGerenciador, JSON
    ''' {idloja, setor, excluir, setores, dados}), for the store idLoja (0: the stores of the licence). True
    ''' when the server accepts them ({"status":true}); otherwise False, with the server's reason in Ocorrencia
    ''' ("Retorno Provedor Envio Fechamento: ..." for a refusal).
    ''' </summary>
    Public Function GerenciadorWebEnviaDadosProvedor(ds As DataSet, setor As SetorEnvioFechamentoEnum, excluir As Boolean, idLoja As Long,
                                                     setores As Object) As Task(Of Boolean)
        Return Task.Run(Function() EnviaDadosProvedor(ds, setor, excluir, idLoja, setores))
    End Function

    Private Function EnviaDadosProvedor(ds As DataSet, setor As SetorEnvioFechamentoEnum, excluir As Boolean, idLoja As Long, setores As Object) As Boolean
        Try
            If ds Is Nothing OrElse ds.Tables.Count = 0 Then Throw New Exception("Nenhum dado para enviar ao provedor!")
            Dim corpo As New JObject From {
                {"idloja", idLoja},
                {"setor", setor.ToString()},
                {"excluir", excluir},
                {"setores", If(setores Is Nothing, JValue.CreateNull(), JToken.FromObject(setores))},
                {"dados", JToken.FromObject(ds)}}
            Dim req As New RestRequest(Method.POST)
            req.AddHeader("Content-Type", "application/json")
            req.AddParameter("application/json", corpo.ToString(Formatting.None), ParameterType.RequestBody)
            Dim r As IRestResponse = WebService(GwEnum.Urls.UrlProvedorBase.TrimEnd("/"c) & "/api/SetDadosGerenciador", req)
            If r.ErrorException IsNot Nothing Then Throw New Exception("Provedor não respondeu: " & r.ErrorException.Message)
            Dim retorno As GwEnum.Retorno.Geral = Nothing
            Try
                retorno = JsonConvert.DeserializeObject(Of GwEnum.Retorno.Geral)(If(r.Content, ""))
            Catch ex As JsonException
            End Try
            If Not r.IsSuccessful OrElse retorno Is Nothing OrElse retorno.status <> GwEnum.Enuns.TipoRetornoApi.Sucesso Then
                Dim motivo As String = If(retorno IsNot Nothing AndAlso Not String.IsNullOrEmpty(retorno.msg), retorno.msg, CInt(r.StatusCode) & " " & r.StatusDescription)
                _ocorrencia = "Retorno Provedor Envio Fechamento: " & motivo
                Return False
            End If
            _ocorrencia = ""
            Return True
        Catch ex As Exception
            GravaErroGeral(ex, ModuloSistema.GERAL, False)
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function

#End Region

#Region "Mapa"

    ''' <summary>
    ''' Looks up the latitude and longitude of the address in mapa (and, with obterDistanciaDaEmpresa, its
    ''' distance from the store): Google's geocoding and distance-matrix API ([URLS] MAPA_GOOGLE, with
    ''' chaveGoogle as key) or an OpenStreetMap search service ([URLS] MAPA_OPENSTREET; the distance is then
    ''' the straight line). mapa comes back with latitude/longitude (decimal point), distanciaTexto,
    ''' distanciaTempoTexto and retorno = TipoRetornoApi.Sucesso, or retorno Falha and the reason in msg.
    ''' </summary>
    Public Function MapaObterLatLog(mapa As GwEnum.Requisicoes.Mapa, opcao As GwEnum.Enuns.MapaEmpresa) As Task(Of GwEnum.Requisicoes.Mapa)
        Return Task.Run(Function() MapaConsulta(mapa, opcao))
    End Function

    Private Function MapaConsulta(mapa As GwEnum.Requisicoes.Mapa, opcao As GwEnum.Enuns.MapaEmpresa) As GwEnum.Requisicoes.Mapa
        If mapa Is Nothing Then mapa = New GwEnum.Requisicoes.Mapa
        Dim inv As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
        Try
            Dim endereco As String = String.Join(", ", {mapa.endereco & " " & mapa.numero, mapa.bairro, mapa.cidade}.
                                                 Select(Function(t) If(t, "").Trim()).Where(Function(t) t <> ""))
            If endereco = "" Then Throw New Exception("Endereço não informado!")
            If opcao = GwEnum.Enuns.MapaEmpresa.OpenStreet Then
                Dim url As String = GwEnum.Urls.Le("MAPA_OPENSTREET", "http://127.0.0.1:5000/nominatim/")
                Dim r As IRestResponse = WebService(url & "search?format=json&limit=1&q=" & Uri.EscapeDataString(endereco), New RestRequest(Method.GET), 15000)
                If r.ErrorException IsNot Nothing Then Throw r.ErrorException
                If Not r.IsSuccessful Then Throw New Exception("Serviço de mapa respondeu " & CInt(r.StatusCode) & " " & r.StatusDescription)
                Dim lista As JArray = JArray.Parse(r.Content)
                If lista.Count = 0 Then Throw New Exception("Endereço não encontrado!")
                mapa.latitude = lista(0)("lat").ToString()
                mapa.longitude = lista(0)("lon").ToString()
                If mapa.obterDistanciaDaEmpresa AndAlso Not String.IsNullOrEmpty(mapa.EmpresaLatitude) AndAlso Not String.IsNullOrEmpty(mapa.EmpresaLongitude) Then
                    Dim km As Double = DistanciaKm(CDbl(ConverteNumero(mapa.EmpresaLatitude)), CDbl(ConverteNumero(mapa.EmpresaLongitude)),
                                                   CDbl(ConverteNumero(mapa.latitude)), CDbl(ConverteNumero(mapa.longitude)))
                    mapa.distanciaTexto = km.ToString("0.0", inv) & " km"
                End If
            Else
                If String.IsNullOrEmpty(mapa.chaveGoogle) Then Throw New Exception("Chave do Google Maps não informada!")
                Dim url As String = GwEnum.Urls.Le("MAPA_GOOGLE", "http://127.0.0.1:5000/maps/api/")
                Dim chave As String = "&key=" & Uri.EscapeDataString(mapa.chaveGoogle)
                Dim r As IRestResponse = WebService(url & "geocode/json?address=" & Uri.EscapeDataString(endereco) & chave, New RestRequest(Method.GET), 15000)
                If r.ErrorException IsNot Nothing Then Throw r.ErrorException
                Dim geo As JObject = JObject.Parse(r.Content)
                If CStr(geo("status")) <> "OK" Then Throw New Exception("Google Maps: " & CStr(geo("status")) & " " & CStr(geo("error_message")))
                Dim local As JToken = geo("results")(0)("geometry")("location")
                mapa.latitude = CDbl(local("lat")).ToString(inv)
                mapa.longitude = CDbl(local("lng")).ToString(inv)
                If mapa.obterDistanciaDaEmpresa Then
                    Dim origem As String = If(Not String.IsNullOrEmpty(mapa.EmpresaLatitude) AndAlso Not String.IsNullOrEmpty(mapa.EmpresaLongitude),
                                              mapa.EmpresaLatitude & "," & mapa.EmpresaLongitude,
                                              mapa.EmpresaEndereco & " " & mapa.EmpresaNumero & ", " & mapa.EmpresaBairro & ", " & mapa.EmpresaCidade)
                    r = WebService(url & "distancematrix/json?origins=" & Uri.EscapeDataString(origem) & "&destinations=" & mapa.latitude & "," & mapa.longitude & chave,
                                   New RestRequest(Method.GET), 15000)
                    If r.ErrorException IsNot Nothing Then Throw r.ErrorException
                    Dim elemento As JToken = JObject.Parse(r.Content)("rows")(0)("elements")(0)
                    If CStr(elemento("status")) <> "OK" Then Throw New Exception("Google Maps: distância " & CStr(elemento("status")))
                    mapa.distanciaTexto = CStr(elemento("distance")("text"))
                    mapa.distanciaTempoTexto = CStr(elemento("duration")("text"))
                End If
            End If
            ' retorno holds a TipoRetornoApi value, which callers compare with TipoRetornoApi.Sucesso.
            mapa.retorno = GwEnum.Enuns.TipoRetornoApi.Sucesso
            mapa.msg = ""
        Catch ex As Exception
            mapa.retorno = GwEnum.Enuns.TipoRetornoApi.Falha
            mapa.msg = ex.Message
        End Try
        Return mapa
    End Function

    ''' <summary>The great-circle distance in km between two points given in degrees.</summary>
    Private Shared Function DistanciaKm(lat1 As Double, lng1 As Double, lat2 As Double, lng2 As Double) As Double
        Dim rad As Func(Of Double, Double) = Function(g) g * Math.PI / 180.0
        Dim a As Double = Math.Sin(rad(lat2 - lat1) / 2) ^ 2 + Math.Cos(rad(lat1)) * Math.Cos(rad(lat2)) * Math.Sin(rad(lng2 - lng1) / 2) ^ 2
        Return 6371.0 * 2 * Math.Atan2(Math.Sqrt(a), Math.Sqrt(1 - a))
    End Function

    ''' <summary>
    ''' True when the point lies inside the delivery zone area, the polygon that gw_config_delivery_area.area
    ''' holds as "lat|lng@lat|lng@..." (decimal comma or point). An area of fewer than three points holds none.
    ''' </summary>
    Public Function LocalizacaoDentroDaZonaDeEntrega(latitude As Double, longitude As Double, area As String) As Boolean
        Dim pontos As New List(Of Double())
        For Each par In If(area, "").Split({"@"c}, StringSplitOptions.RemoveEmptyEntries)
            Dim c As String() = par.Split("|"c)
            If c.Length > 1 AndAlso c(0).Trim() <> "" AndAlso c(1).Trim() <> "" Then pontos.Add({CDbl(ConverteNumero(c(0))), CDbl(ConverteNumero(c(1)))})
        Next
        If pontos.Count < 3 Then Return False
        ' Ray casting: count the edges that a ray from the point (towards growing longitude) crosses.
        Dim dentro As Boolean = False
        Dim j As Integer = pontos.Count - 1
        For i As Integer = 0 To pontos.Count - 1
            Dim pi As Double() = pontos(i), pj As Double() = pontos(j)
            If (pi(0) > latitude) <> (pj(0) > latitude) AndAlso
               longitude < (pj(1) - pi(1)) * (latitude - pi(0)) / (pj(0) - pi(0)) + pi(1) Then dentro = Not dentro
            j = i
        Next
        Return dentro
    End Function

#End Region

End Class
