Imports System.IO
Imports System.Net
Imports System.Net.NetworkInformation
Imports System.ServiceProcess
Imports RestSharp

' Funcoes: web calls (RestSharp), machine data, versions, Windows services, forms, enums and conversions.
Partial Public Class Funcoes

#Region "Web"

    ''' <summary>Runs a RestSharp request against url; tempoLimite in ms (0 = default). Returns the response as it came.</summary>
    Public Function WebService(url As String, requisicao As RestRequest, Optional tempoLimite As Object = 0, Optional usarProxy As Boolean = False) As IRestResponse
        ServicePointManager.SecurityProtocol = ServicePointManager.SecurityProtocol Or SecurityProtocolType.Tls12
        Dim cliente As New RestClient(url)
        Dim limite As Integer = 0
        If tempoLimite IsNot Nothing AndAlso TypeOf tempoLimite IsNot [Enum] Then Integer.TryParse(tempoLimite.ToString(), limite)
        If limite > 0 Then cliente.Timeout = limite
        If usarProxy Then cliente.Proxy = ObterProxy()
        Return cliente.Execute(requisicao)
    End Function

    ''' <summary>
    ''' Sends conteudo to url with the given method through HttpClient, typed as tipoConteudo when given; Authorization gets
    ''' token when given.
    ''' </summary>
    Public Async Function WebServiceAsync(url As String, conteudo As System.Net.Http.HttpContent, metodo As System.Net.Http.HttpMethod, Optional tipoConteudo As String = "", Optional token As String = "") As Task(Of System.Net.Http.HttpResponseMessage)
        Using cliente As New System.Net.Http.HttpClient()
            Dim req As New System.Net.Http.HttpRequestMessage(metodo, url)
            If conteudo IsNot Nothing AndAlso metodo IsNot System.Net.Http.HttpMethod.Get Then req.Content = conteudo
            If req.Content IsNot Nothing AndAlso Not String.IsNullOrEmpty(tipoConteudo) Then req.Content.Headers.ContentType = New System.Net.Http.Headers.MediaTypeHeaderValue(tipoConteudo)
            If Not String.IsNullOrEmpty(token) Then req.Headers.TryAddWithoutValidation("Authorization", token)
            Return Await cliente.SendAsync(req).ConfigureAwait(False)
        End Using
    End Function

    ''' <summary>
    ''' Posts (or gets) parametros to url, a dictionary as a form unless tipoConteudo is JSON, and returns the JSON answer's
    ''' keys and its StatusCode; on success also "header" (the answer's headers, names in lower case) and "content" (the answer
    ''' as resposta's type, resposta filled). The iFood merchant API's address goes to [URLS] IFOOD_MERCHANT.
    ''' </summary>
    Public Function ChamarApi(url As String, resposta As Object, parametros As Object, Optional metodo As String = "POST", Optional tipoConteudo As String = "", Optional cabecalhos As Dictionary(Of String, String) = Nothing) As Dictionary(Of String, Object)
        url = url.Replace("https://merchant-api.ifood.com.br", GwEnum.UrlIfoodMerchant)
        Dim req As New RestRequest(If(String.Equals(metodo, "GET", StringComparison.OrdinalIgnoreCase), Method.GET, Method.POST))
        If TypeOf parametros Is IDictionary AndAlso tipoConteudo <> "application/json" Then
            For Each k As DictionaryEntry In CType(parametros, IDictionary)
                req.AddParameter(k.Key.ToString(), If(k.Value, "").ToString())
            Next
        ElseIf parametros IsNot Nothing Then
            req.AddJsonBody(parametros)
        End If
        If cabecalhos IsNot Nothing Then
            For Each c In cabecalhos
                req.AddHeader(c.Key, c.Value)
            Next
        End If
        Dim r As IRestResponse = WebService(url, req)
        If r.ErrorException IsNot Nothing Then Throw r.ErrorException
        Dim corpo As String = If(r.Content, "").Trim()
        Dim dic As Dictionary(Of String, Object) = If(corpo.StartsWith("{"), Newtonsoft.Json.JsonConvert.DeserializeObject(Of Dictionary(Of String, Object))(corpo), Nothing)
        If dic Is Nothing Then dic = New Dictionary(Of String, Object)
        dic("StatusCode") = CInt(r.StatusCode)
        If resposta IsNot Nothing AndAlso corpo <> "" AndAlso corpo.StartsWith("[") = TypeOf resposta Is IList Then Newtonsoft.Json.JsonConvert.PopulateObject(corpo, resposta)
        If r.IsSuccessful Then
            Dim cabecalhosResposta As New Dictionary(Of String, Object)
            For Each h In r.Headers
                cabecalhosResposta(h.Name.ToLower()) = h.Value
            Next
            dic("header") = cabecalhosResposta
            If resposta IsNot Nothing AndAlso corpo <> "" Then dic("content") = resposta
        End If
        Return dic
    End Function

    Public Function ChamarApiAsync(url As String, resposta As Object, parametros As Object, Optional metodo As String = "POST", Optional tipoConteudo As String = "", Optional cabecalhos As Dictionary(Of String, String) = Nothing) As Task(Of Dictionary(Of String, Object))
        Return Task.Run(Function() ChamarApi(url, resposta, parametros, metodo, tipoConteudo, cabecalhos))
    End Function

    ''' <summary>Calls the provider's address (POST or GET) and returns the body text; errors reach the caller.</summary>
    Public Function ConexaoPadraoProvedorRetornoJson(url As String, Optional lancarErro As Boolean = True, Optional metodo As metodoConexaoEnum = metodoConexaoEnum.POST_PROT) As String
        Dim req As New RestRequest(If(metodo = metodoConexaoEnum.GET_PROT, Method.GET, Method.POST))
        Dim r As IRestResponse = WebService(url, req)
        If lancarErro AndAlso r.ErrorException IsNot Nothing Then Throw r.ErrorException
        If lancarErro AndAlso Not r.IsSuccessful Then Throw New Exception("Provedor respondeu " & CInt(r.StatusCode) & " " & r.StatusDescription)
        Return r.Content
    End Function

    ''' <summary>A short link through the TinyURL service ([URLS] ENCURTADOR of Gwconfig.ini); the link itself when the service fails.</summary>
    Public Function GeraLinkCurtoTiny(link As String) As String
        Try
            Dim r As IRestResponse = WebService(GwEnum.Urls.Le("ENCURTADOR", "https://tinyurl.com/api-create.php") & "?url=" & Uri.EscapeDataString(link), New RestRequest(Method.GET), 10000)
            If r.IsSuccessful AndAlso Not String.IsNullOrEmpty(r.Content) AndAlso r.Content.StartsWith("http") Then Return r.Content.Trim()
        Catch ex As Exception
            _ocorrencia = ex.Message
        End Try
        Return link
    End Function

    ''' <summary>True when an outside host ([URLS] INTERNET of Gwconfig.ini) answers over HTTP.</summary>
    Public Function ValidaConexaoInternet() As Boolean
        Try
            Dim req As HttpWebRequest = CType(WebRequest.Create(GwEnum.Urls.Le("INTERNET", "http://www.google.com")), HttpWebRequest)
            req.Timeout = 5000
            Using resp = req.GetResponse()
            End Using
            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' This machine's public IP address as the echo service of [URLS] IP_INTERNET (Gwconfig.ini) sees it;
    ''' "" when no service is set or it does not answer.
    ''' </summary>
    Public Function ObterIpDeInternet() As String
        Try
            Dim url As String = LeArquivoINI("", "URLS", "IP_INTERNET", "").Trim()
            If url = "" Then Return ""
            Dim r As IRestResponse = WebService(url, New RestRequest(Method.GET), 5000)
            If r.IsSuccessful Then Return r.Content.Trim()
        Catch
        End Try
        Return ""
    End Function

    ''' <summary>The proxy of the system settings, with the current user's credentials.</summary>
    Public Function ObterProxy() As IWebProxy
        Dim proxy As IWebProxy = WebRequest.GetSystemWebProxy()
        proxy.Credentials = CredentialCache.DefaultCredentials
        Return proxy
    End Function

#End Region

#Region "Máquina"

    ''' <summary>The MAC address of the first active network card (12 hex digits), "" when there is none.</summary>
    Public Function getMacAddress() As String
        Dim macs As List(Of String) = ListagemMacs()
        Return If(macs.Count > 0, macs(0), "")
    End Function

    Private Function ListagemMacs() As List(Of String)
        Dim lista As New List(Of String)
        For Each nic In NetworkInterface.GetAllNetworkInterfaces()
            If nic.NetworkInterfaceType = NetworkInterfaceType.Loopback Then Continue For
            Dim mac As String = nic.GetPhysicalAddress().ToString()
            If mac = "" OrElse mac.Trim("0"c) = "" Then Continue For
            If nic.OperationalStatus = OperationalStatus.Up Then lista.Insert(0, mac) Else lista.Add(mac)
        Next
        Return lista
    End Function

    ''' <summary>True when mac is the address of any network card of this machine.</summary>
    Public Function ComparaListagemMacs(mac As String) As Boolean
        If String.IsNullOrEmpty(mac) Then Return False
        Dim procurado As String = mac.Replace("-", "").Replace(":", "").ToUpperInvariant()
        Return ListagemMacs().Exists(Function(m) m.ToUpperInvariant() = procurado)
    End Function

    Public Function GetComputerName() As String
        Return Environment.MachineName
    End Function

    ''' <summary>Turns on ClearType font smoothing for the user (SPI_SETFONTSMOOTHINGTYPE); nothing where the call is missing.</summary>
    Public Sub HabilitarClearType()
        Try
            SystemParametersInfo(&H4B, 0, New IntPtr(1), 3)
            SystemParametersInfo(&H200B, 0, New IntPtr(2), 3)
        Catch ex As Exception When TypeOf ex Is DllNotFoundException OrElse TypeOf ex Is EntryPointNotFoundException
        End Try
    End Sub

    Private Declare Function SystemParametersInfo Lib "user32" Alias "SystemParametersInfoA" (uAction As Integer, uParam As Integer, lpvParam As IntPtr, fuWinIni As Integer) As Integer

    ''' <summary>Brings a form to the front and gives it the focus.</summary>
    Public Sub FocaFormulario(formulario As Form)
        If formulario Is Nothing OrElse formulario.IsDisposed Then Exit Sub
        If formulario.WindowState = FormWindowState.Minimized Then formulario.WindowState = FormWindowState.Normal
        formulario.TopMost = True
        formulario.BringToFront()
        formulario.Activate()
        formulario.Focus()
        formulario.TopMost = False
    End Sub

    ''' <summary>The image scaled to percentual % of its size with the given interpolation.</summary>
    Public Function ImagemReduzTamanhoArquivo(imagem As Image, percentual As Integer, Optional interpolacao As Drawing2D.InterpolationMode = Drawing2D.InterpolationMode.Default) As Image
        If imagem Is Nothing OrElse percentual <= 0 Then Return imagem
        Dim largura As Integer = Math.Max(1, imagem.Width * percentual \ 100), altura As Integer = Math.Max(1, imagem.Height * percentual \ 100)
        Dim resultado As New Bitmap(largura, altura)
        Using g As Graphics = Graphics.FromImage(resultado)
            g.InterpolationMode = interpolacao
            g.DrawImage(imagem, 0, 0, largura, altura)
        End Using
        Return resultado
    End Function

    ''' <summary>The fingerprint reader of the part (cls_biometria), made on first use.</summary>
    Public ReadOnly Property Biometria As cls_biometria
        Get
            If _biometria Is Nothing Then _biometria = New cls_biometria()
            Return _biometria
        End Get
    End Property

#End Region

#Region "Versão"

    ''' <summary>The version of the program that runs (major.minor.build.revision).</summary>
    Public Function ObterVersaoSistema() As String
        Dim a As Reflection.Assembly = If(Reflection.Assembly.GetEntryAssembly(), Reflection.Assembly.GetExecutingAssembly())
        Return a.GetName().Version.ToString()
    End Function

    Public Property VersaoSistema As String
        Get
            If _versaoSistema = "" Then Return ObterVersaoSistema()
            Return _versaoSistema
        End Get
        Set(value As String)
            _versaoSistema = value
        End Set
    End Property

    Public ReadOnly Property VersaoSistemaCompleto As String
        Get
            Return "Versão " & VersaoSistema
        End Get
    End Property

    Public ReadOnly Property VersaoSistemaSomenteNumero As String
        Get
            Return VersaoSistema.Replace(".", "")
        End Get
    End Property

    ''' <summary>The version that the server's database records (mirevel.versao_sistema); "" when unknown.</summary>
    Public ReadOnly Property VersaoServidor As String
        Get
            Try
                Dim dt As DataTable = RealizaConecaoMysqlDataTable("SELECT versao_sistema FROM mirevel LIMIT 1")
                If dt.Rows.Count > 0 Then Return dt.Rows(0)(0).ToString()
            Catch
            End Try
            Return ""
        End Get
    End Property

    ''' <summary>True when the server records a newer version than the one that runs.</summary>
    Public Function TemAtualizacao() As Boolean
        Dim servidor As Version = Nothing, local As Version = Nothing
        If Not Version.TryParse(VersaoServidor, servidor) OrElse Not Version.TryParse(ObterVersaoSistema(), local) Then Return False
        Return servidor > local
    End Function

#End Region

#Region "Serviços do Windows"

    Private Sub FalhaServico(nome As String, ex As Exception, lancar As Boolean)
        GravaErroGeral(New Exception("Serviço " & nome & ": " & ex.Message, ex), ModuloSistema.GERAL, False)
        If lancar Then Throw New Exception("Serviço " & nome & ": " & ex.Message, ex)
    End Sub

    ''' <summary>Starts a Windows service and waits up to 30 s; a failure is logged (and thrown when lancarErro).</summary>
    Public Function ServiceStart(nome As String, Optional lancarErro As Boolean = False) As Boolean
        Try
            Using sc As New ServiceController(nome)
                If sc.Status <> ServiceControllerStatus.Running Then
                    sc.Start()
                    sc.WaitForStatus(ServiceControllerStatus.Running, TimeSpan.FromSeconds(30))
                End If
            End Using
            Return True
        Catch ex As Exception
            FalhaServico(nome, ex, lancarErro)
            Return False
        End Try
    End Function

    Public Function ServiceStop(nome As String, Optional lancarErro As Boolean = False) As Boolean
        Try
            Using sc As New ServiceController(nome)
                If sc.Status <> ServiceControllerStatus.Stopped Then
                    sc.Stop()
                    sc.WaitForStatus(ServiceControllerStatus.Stopped, TimeSpan.FromSeconds(30))
                End If
            End Using
            Return True
        Catch ex As Exception
            FalhaServico(nome, ex, lancarErro)
            Return False
        End Try
    End Function

    ''' <summary>Installs programa as the Windows service nome through nssm.exe of the program folder.</summary>
    Public Function ServiceInstall(nome As String, programa As String) As Boolean
        Try
            Dim nssm As String = Application.StartupPath & "\nssm.exe"
            If Not File.Exists(nssm) Then Throw New FileNotFoundException("nssm.exe não encontrado", nssm)
            Using p As Process = Process.Start(New ProcessStartInfo(nssm, "install " & nome & " """ & programa & """") With {.UseShellExecute = False, .CreateNoWindow = True})
                p.WaitForExit()
                If p.ExitCode <> 0 Then Throw New Exception("nssm terminou com código " & p.ExitCode)
            End Using
            Return True
        Catch ex As Exception
            FalhaServico(nome, ex, False)
            Return False
        End Try
    End Function

    ''' <summary>Installs the notification service (node GwServer\GwNotificacao\index.js) and starts it.</summary>
    Public Sub InstalacaoServicoNotificacao()
        Dim pasta As String = Application.StartupPath & "\GwServer\GwNotificacao"
        If Not Directory.Exists(pasta) Then Throw New DirectoryNotFoundException(pasta)
        If ServiceInstall("fenritixnotificaes", "node """ & pasta & "\index.js""") Then ServiceStart("fenritixnotificaes", True)
    End Sub

    ''' <summary>Starts GwGerenciadorWeb.exe of the program folder when it is not running.</summary>
    Public Sub AcionaGerenciadorWebServidor()
        If Process.GetProcessesByName("GwGerenciadorWeb").Length > 0 Then Exit Sub
        Dim programa As String = Application.StartupPath & "\GwGerenciadorWeb.exe"
        If File.Exists(programa) Then Process.Start(programa)
    End Sub

    ''' <summary>Starts the programs that go with the till (GwImpressor.exe) when they exist and are not running.</summary>
    Public Sub AbreSistemasPadroes()
        For Each nome In {"GwImpressor"}
            If Process.GetProcessesByName(nome).Length > 0 Then Continue For
            Dim programa As String = Application.StartupPath & "\" & nome & ".exe"
            If File.Exists(programa) Then Process.Start(programa)
        Next
    End Sub

    ''' <summary>Turns the print spool on or off for this till (gw_config_cx.impressor_ativo).</summary>
    Public Sub AtivarDesativaImpressor(ativar As Boolean)
        ExecutaConsulta("UPDATE gw_config_cx SET impressor_ativo=@a WHERE maquina=@m", {New MySql.Data.MySqlClient.MySqlParameter("@a", If(ativar, 1, 0)), New MySql.Data.MySqlClient.MySqlParameter("@m", Environment.MachineName)})
    End Sub

#End Region

#Region "Conversões"

    ''' <summary>One object of T per row, its public properties filled from the columns of the same name.</summary>
    Public Function ConvertDataTableToListObject(Of T As New)(tabela As DataTable) As List(Of T)
        Dim lista As New List(Of T)
        If tabela Is Nothing Then Return lista
        For Each r As DataRow In tabela.Rows
            lista.Add(ConvertDataRowToObject(Of T)(r))
        Next
        Return lista
    End Function

    Public Function ConvertDataRowToObject(Of T As New)(linha As DataRow) As T
        Dim obj As New T
        For Each p In GetType(T).GetProperties()
            If Not p.CanWrite OrElse Not linha.Table.Columns.Contains(p.Name) Then Continue For
            Dim valor As Object = linha(p.Name)
            If IsDBNull(valor) Then Continue For
            Dim destino As Type = If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType)
            ' A date kept as text is blank where none was given (a customer saved without a birthday): it stays unset.
            If destino Is GetType(Date) AndAlso TypeOf valor Is String AndAlso String.IsNullOrWhiteSpace(CStr(valor)) Then Continue For
            If destino.IsEnum Then
                valor = If(TypeOf valor Is String, [Enum].Parse(destino, CStr(valor), True), [Enum].ToObject(destino, valor))
            ElseIf destino Is GetType(Boolean) Then
                valor = Convert.ToInt64(valor) <> 0
            ElseIf destino Is GetType(TimeSpan) AndAlso Not TypeOf valor Is TimeSpan Then
                valor = TimeSpan.Parse(valor.ToString())
            ElseIf Not destino.IsAssignableFrom(valor.GetType()) Then
                valor = Convert.ChangeType(valor, destino, Globalization.CultureInfo.InvariantCulture)
            End If
            p.SetValue(obj, valor, Nothing)
        Next
        Return obj
    End Function

    ''' <summary>A table with one column per public property of the items and one row per item.</summary>
    Public Function ConvertListObjectToDataTable(lista As IEnumerable) As DataTable
        Dim dt As New DataTable
        Dim props As Reflection.PropertyInfo() = Nothing
        For Each item In lista
            If props Is Nothing Then
                props = item.GetType().GetProperties().Where(Function(p) p.GetIndexParameters().Length = 0).ToArray()
                For Each p In props
                    dt.Columns.Add(p.Name, If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType))
                Next
            End If
            dt.Rows.Add(props.Select(Function(p) If(p.GetValue(item, Nothing), DBNull.Value)).ToArray())
        Next
        Return dt
    End Function

    Public Function ConvertDataRowInDictionary(linha As DataRow) As Dictionary(Of String, Object)
        Dim dic As New Dictionary(Of String, Object)
        For Each c As DataColumn In linha.Table.Columns
            dic(c.ColumnName) = linha(c)
        Next
        Return dic
    End Function

    ''' <summary>The Description attribute of an enum value (its name when it has none).</summary>
    Public Function GetDescricaoEnum(valor As Object) As String
        If valor Is Nothing Then Return ""
        Dim campo = valor.GetType().GetField(valor.ToString())
        If campo IsNot Nothing Then
            Dim attr = CType(Attribute.GetCustomAttribute(campo, GetType(ComponentModel.DescriptionAttribute)), ComponentModel.DescriptionAttribute)
            If attr IsNot Nothing Then Return attr.Description
        End If
        Return valor.ToString()
    End Function

    ''' <summary>The value of T whose Description (or name) is descricao; an error when none is.</summary>
    Public Function GetEnumPelaDescricao(Of T)(descricao As String) As T
        For Each v In [Enum].GetValues(GetType(T))
            If String.Equals(GetDescricaoEnum(v), descricao, StringComparison.OrdinalIgnoreCase) OrElse String.Equals(v.ToString(), descricao, StringComparison.OrdinalIgnoreCase) Then Return CType(v, T)
        Next
        Throw New ArgumentException("Descrição não encontrada em " & GetType(T).Name & ": " & descricao)
    End Function

    ''' <summary>The ModeloBalanca value whose name is the text stored in the settings (NENHUM... as declared).</summary>
    Public Function GetModeloBalancaEnum(modelo As Object) As ModeloBalanca
        Dim texto As String = If(modelo, "").ToString().Replace(" ", "_")
        For Each v As ModeloBalanca In [Enum].GetValues(GetType(ModeloBalanca))
            If String.Equals(v.ToString(), texto, StringComparison.OrdinalIgnoreCase) Then Return v
        Next
        Dim n As Integer
        If Integer.TryParse(texto, n) Then Return CType(n, ModeloBalanca)
        Return CType(0, ModeloBalanca)
    End Function

#End Region

End Class
