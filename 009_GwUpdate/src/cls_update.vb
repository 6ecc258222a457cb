' Fetches an update package (GwUpdate.zip), either by download or from a file the caller names,
' and unpacks it into a temporary folder under the program folder. It then replaces the program
' files listed in the package, stopping services and killing the affected programs first and
' restarting the services afterwards. RealizaUpdate drives the run: it picks the download address
' from Gwconfig.ini, prepares the folder tree, gets the zip, extracts it and reads arquivos.json
' into listaArquivo, then stops, copies and restarts. listaArquivo, the status text and the two
' progress counters are state shared by these steps, and a caller reads the status and counters
' through properties. Ultilitarios runs nssm.exe to stop or start the services and has its own INI
' helpers tied to a fixed folder.
Imports System.IO
Imports Newtonsoft.Json
Imports Ionic.Zip
Imports System.Net

Public Class cls_update

#Region "Propriedades"
#Region "Privadas"
    ''' <summary>
    ''' Filled only by DeserializeListagemArquivos from arquivos.json; FechaProgramas,
    ''' AtualizaArquivos and AcionaNGen read it, so they must run after it. Each entry's arquivo is
    ''' a path relative to the program folder, and the same path is used under GwServer\Temp.
    ''' </summary>
    Dim listaArquivo As List(Of cls_listagem_arquivos)

    Private _caminhoUpdate As String
    ''' <summary>
    ''' Server name and port come from the [SERVIDOR] section of Gwconfig.ini via
    ''' ObterConfigServidor; the port stays a string because it is only concatenated into an
    ''' address.
    ''' </summary>
    Private _nomeServidor As String
    Private _portaWamp As String
    Private _caminhoCompletoServidorWamp As String
    Private _usuarioMysql As String
    Private _senhaMysql As String
    Private _statusTexto As String
    ''' <summary>
    ''' The counter and the maximum form one progress pair. RealizaUpdate steps the counter per
    ''' stage against the maximum of 11 set in the constructor, and AtualizaArquivos later rewrites
    ''' both per copied file.
    ''' </summary>
    Private _barraContadorAtual As Integer
    Private _barraMaximo As Integer
    Private _senhaMaster As String
#End Region

#Region "Publicas"
    ''' <summary>
    ''' Holds the value computed by GerarSenhaMaster; the constructor fills it, so a new instance
    ''' always carries the value for the current day.
    ''' </summary>
    Public Property senhaMaster() As String
        Get
            Return _senhaMaster
        End Get
        Set(ByVal value As String)
            _senhaMaster = value
        End Set
    End Property
    Public Property BarraMaximo() As Integer
        Get
            Return _barraMaximo
        End Get
        Set(ByVal value As Integer)
            _barraMaximo = value
        End Set
    End Property
    Public Property BarraContadorAtual() As Integer
        Get
            Return _barraContadorAtual
        End Get
        Set(ByVal value As Integer)
            _barraContadorAtual = value
        End Set
    End Property
    Public Property StatusTexto() As String
        Get
            Return _statusTexto
        End Get
        Set(ByVal value As String)
            _statusTexto = value
        End Set
    End Property
    Public Property SenhaMysql() As String
        Get
            Return _senhaMysql
        End Get
        Set(ByVal value As String)
            _senhaMysql = value
        End Set
    End Property

    Public Property UsuarioMysql() As String
        Get
            Return _usuarioMysql
        End Get
        Set(ByVal value As String)
            _usuarioMysql = value
        End Set
    End Property
    Public Property CaminhoCompletoServidorWamp() As String
        Get
            Return _caminhoCompletoServidorWamp
        End Get
        Set(ByVal value As String)
            _caminhoCompletoServidorWamp = value
        End Set
    End Property
    Public Property PortaWamp() As String
        Get
            Return _portaWamp
        End Get
        Set(ByVal value As String)
            _portaWamp = value
        End Set
    End Property
    Public Property NomeServidor() As String
        Get
            Return _nomeServidor
        End Get
        Set(ByVal value As String)
            _nomeServidor = value
        End Set
    End Property

    Public Property CaminhoUpdate() As String
        Get
            Return _caminhoUpdate
        End Get
        Set(ByVal value As String)
            _caminhoUpdate = value
        End Set
    End Property
#End Region
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Construtor
    ''' </summary>
    ''' <remarks></remarks>
    Sub New()
        ' Progress starts at stage 1 of 11. Any failure is rethrown as a new Exception carrying
        ' only the message, as every method here does, so the original exception type and stack
        ' trace are dropped.
        Try
            _barraContadorAtual = 1
            _barraMaximo = 11
            ''Deixa sempre a senha master atualizada
            GerarSenhaMaster()

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
#End Region

#Region "Métodos"

    ''' <summary>
    ''' Win32 INI readers and writers; Auto picks the Unicode or ANSI entry point to match the
    ''' platform.
    ''' </summary>
    Private Declare Auto Function GetPrivateProfileString Lib "Kernel32" Alias "GetPrivateProfileString" (ByVal lpAppName _
 As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder,
 ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    Private Declare Auto Function WritePrivateProfileString Lib "Kernel32" Alias "WritePrivateProfileString" (ByVal lpAppName _
     As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' Realiza o update do Sistema
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RealizaUpdate(Optional arquivoManual As String = "")
        ' The stages must keep this order. Temp is emptied before extraction, and the list must be
        ' loaded before programs are closed and files copied. Services are stopped before files
        ' are replaced and started again only afterwards.
        Try
            ''Define o caminho da barra de progress
            _barraContadorAtual = 1

            ''Parte 1 - Identifica o provedor destino
            _statusTexto = "Selecionando Provedor..."
            ' DoEvents lets pending window messages run so a form on the same thread can repaint
            ' the new status between blocking steps.
            Application.DoEvents()
            ConfiguraCaminhoDownload()

            ''Parte 2 - Cria as pastas padrões
            _barraContadorAtual += 1
            _statusTexto = "Diretórios padrões..."
            Application.DoEvents()
            CriaPastaPadraoSistema()

            ''Parte 3 - Baixa o arquivo padrão do update
            _barraContadorAtual += 1
            If String.IsNullOrEmpty(arquivoManual) Then
                ' IIf evaluates both branches, so the local-server text is built even when
                ' IsServer is True. IsServer also rereads the INI through ObterConfigServidor.
                _statusTexto = "Realizando download..." & IIf(IsServer() = True, "Provedor", "Servidor Local " & _caminhoUpdate)
            Else
                _statusTexto = "Realizando download...Manual: " & arquivoManual
            End If

            Application.DoEvents()

            ' On a download, the fetched zip is copied into Publish\Content\GwUpdate. With a
            ' manual file, that file is copied into both Update and Publish. Either way, the
            ' Update copy is the one extracted next.
            If arquivoManual = "" Then
                RealizaDownloadArquivo()
                File.Copy(CaminhoSistema("GwServer\Update\GwUpdate.zip"), CaminhoSistema("GwServer\Publish\Content\GwUpdate\GwUpdate.zip"), True)
            Else
                File.Copy(arquivoManual, CaminhoSistema("GwServer\Update\GwUpdate.zip"), True)
                File.Copy(arquivoManual, CaminhoSistema("GwServer\Publish\Content\GwUpdate\GwUpdate.zip"), True)
            End If

            ''Parte 4 - Descompacta o Arquivo Padrão
            _barraContadorAtual += 1
            _statusTexto = "Descompactando arquivos aguarde..."
            Application.DoEvents()
            ' Temp was recreated empty by CriaPastaPadraoSistema, so only this package's files,
            ' including arquivos.json, end up there.
            DescompactaArquivoZip(CaminhoSistema("GwServer\Update\GwUpdate.zip"), CaminhoSistema("GwServer\Temp"))
            Application.DoEvents()
            DeserializeListagemArquivos()

            ''Parte 5 - Fecha programas
            _barraContadorAtual += 1
            _statusTexto = "Fechando programas aguarde..."
            Application.DoEvents()

            ''Tenta Parar o Serviço
            ServiceStartStop(False)

            FechaProgramas()

            ''Parte 6 - Realiza a cópia dos arquivos
            _barraContadorAtual += 1
            _statusTexto = "Atualizando arquivos aguarde..."
            Application.DoEvents()
            AtualizaArquivos()
            ''Parte 7 - Inicia o serviço
            ServiceStartStop(True)
            Application.DoEvents()
            ' Runs last, after the files are in place, so native images are built from the new
            ' executables.
            AcionaNGen()

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each of the three services is handled in its own Try. One failing only writes its message to
    ''' the status text, and the loop goes on to the next name.
    ''' </summary>
    Sub ServiceStartStop(start As Boolean)
        Try
            ''Serviços instalados pelo GeradorBd
            For Each servico As String In {"GwImpressor.exe", "GwGerenciadorWeb.exe", "GwSat.exe"}
                Try
                    If start Then ServiceStart(servico) Else ServiceStop(servico)
                Catch exServico As Exception
                    ''Não envia o erro para continuar a atualização
                    _statusTexto = exServico.Message
                End Try
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Sub ServiceStop(servicename As String)
        Try
            ' A new Ultilitarios is created per call; it strips ".exe" and passes the bare name to
            ' nssm.
            Call New Ultilitarios().ServiceStop(servicename)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Sub ServiceStart(servicename As String)
        Try
            Call New Ultilitarios().ServiceStart(servicename)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Sub ServiceInstall(serviceName As String, descricao As String)
        Try
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Sub AcionaNGen()
        Try
            ''Gera as imagens nativas dos programas atualizados
            For Each item In listaArquivo.Where(Function(a) a.arquivo.EndsWith(".exe"))
                Try
                    ' ngen.exe is taken from the folder of the runtime running this process, and
                    ' the target path is quoted so spaces survive. Process.Start does not wait, so
                    ' several ngen runs may overlap.
                    Process.Start(Path.Combine(Runtime.InteropServices.RuntimeEnvironment.GetRuntimeDirectory(), "ngen.exe"), "install """ & CaminhoSistema(item.arquivo) & """")
                Catch exNgen As Exception
                    ''Não envia o erro para continuar a atualização
                    _statusTexto = exNgen.Message
                End Try
            Next
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Descompacta arquivo zip
    ''' </summary>
    ''' <param name="caminhoArquivo"></param>
    ''' <param name="diretorioDestino"></param>
    ''' <remarks></remarks>
    Public Sub DescompactaArquivoZip(caminhoArquivo As String, diretorioDestino As String)
        Try

            ' A missing zip stops the update here, before any program is closed or file touched.
            If File.Exists(caminhoArquivo) = False Then
                Throw New Exception("Arquivo não existe!")
            End If

            ''Se o diretório de destino não existe... Cria
            If Directory.Exists(diretorioDestino) = False Then
                Directory.CreateDirectory(diretorioDestino)
            End If

            Dim zip As ZipFile = ZipFile.Read(caminhoArquivo)
            For Each e As ZipEntry In zip
                ''Entrada cujo caminho sai da pasta de destino não é extraída
                If Not Path.GetFullPath(Path.Combine(diretorioDestino, e.FileName)).StartsWith(Path.GetFullPath(diretorioDestino).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar) Then Continue For
                ' Extract rebuilds the entry's folders under the destination and overwrites
                ' existing files without asking.
                e.Extract(diretorioDestino, ExtractExistingFileAction.OverwriteSilently)
            Next
            zip = Nothing

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Cria pastas padrões para o sistema
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CriaPastaPadraoSistema()
        Try

            ' Each folder is created only if absent, so reruns leave existing content alone.
            If Directory.Exists(CaminhoSistema("GwServer")) = False Then
                Directory.CreateDirectory(CaminhoSistema("GwServer"))
            End If

            If Directory.Exists(CaminhoSistema("GwServer\Publish")) = False Then
                Directory.CreateDirectory(CaminhoSistema("GwServer\Publish"))
            End If

            If Directory.Exists(CaminhoSistema("GwServer\Publish\Content")) = False Then
                Directory.CreateDirectory(CaminhoSistema("GwServer\Publish\Content"))
            End If

            If Directory.Exists(CaminhoSistema("GwServer\Publish\Content\GwUpdate")) = False Then
                Directory.CreateDirectory(CaminhoSistema("GwServer\Publish\Content\GwUpdate"))
            End If

            If Directory.Exists(CaminhoSistema("GwServer\Update")) = False Then
                Directory.CreateDirectory(CaminhoSistema("GwServer\Update"))
            End If

            ' Unlike the others, Temp is always deleted with its contents and recreated, so files
            ' from an earlier package can't be mistaken for new ones.
            If Directory.Exists(CaminhoSistema("GwServer\Temp")) = True Then
                System.IO.Directory.Delete(CaminhoSistema("GwServer\Temp"), True)
            End If

            Directory.CreateDirectory(CaminhoSistema("GwServer\Temp"))

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Private Sub AtualizaArquivos()
        Try

            Dim caminhoArquivoDestino As String = ""
            ''Itera sobre todos os arquivos da Lista
            For loopArquivo As Integer = 0 To listaArquivo.Count - 1

                ''Chama a barra de progresso
                If Not listaArquivo(loopArquivo).arquivo = "GwUpdate.exe" Then
                    ' Progress switches to a per-file scale here. For a list of 20 entries, the
                    ' fifth file sets the counter to 5 of maximum 20, and the text ends "5 de 20".
                    _barraMaximo = listaArquivo.Count
                    _barraContadorAtual = loopArquivo + 1
                    _statusTexto = "Atualizando arquivos aguarde..." & loopArquivo + 1 & " de " & listaArquivo.Count
                    Application.DoEvents()

                    Try
                        ''Se o arquivo existir, apaga
                        If File.Exists(CaminhoSistema(listaArquivo(loopArquivo).arquivo)) = True Then
                            File.Delete(CaminhoSistema(listaArquivo(loopArquivo).arquivo))
                        End If

                        System.Threading.Thread.Sleep(100)
                        File.Copy(CaminhoSistema("GwServer\Temp\" & listaArquivo(loopArquivo).arquivo), CaminhoSistema(listaArquivo(loopArquivo).arquivo), True)
                    Catch ex As Exception
                        ''Não eniado o erro para continuar as atualizações   
                    End Try
                End If

            Next

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Sub ObterConfigServidor()
        Try

            Dim dt As New DataTable

            ''Captura os dados do arquivo INI que já foi carregado em memória
            _nomeServidor = LeArquivoINI("", "SERVIDOR", "SERVER", "")
            ' Both values come from [SERVIDOR] in Gwconfig.ini with an empty default, so a missing
            ' key reads as "".
            _portaWamp = LeArquivoINI("", "SERVIDOR", "PORTAWAMP", "")

            ''Se não houver a porta grava como default, padrão no Wamp
            If _portaWamp = "" Then
                _portaWamp = "80"
            End If

            ''Se o não houver o nome do servidor grava como Padrão LOCALHOST
            If _nomeServidor = "" Then
                ' Writes defaults back to the INI only when SERVER is empty, so the next read
                ' finds LOCALHOST and port 80 already stored.
                GravaArquivoINI("", "SERVIDOR", "SERVER", "LOCALHOST")
                GravaArquivoINI("", "SERVIDOR", "PORTAWAMP", "80")
                ''Aloca o nome do servidor na variavel de retorno
                _nomeServidor = "LOCALHOST"

            End If

            ''Padrão NO Wamp
            _usuarioMysql = "root"
            _senhaMysql = "<MYSQL_PASSWORD>"
            _caminhoCompletoServidorWamp = "http://" & _nomeServidor & ":" & _portaWamp

            If _nomeServidor = "" Then
                Throw New Exception("Nome do servidor não foi configurado!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Private Sub DeserializeListagemArquivos()
        Try

            Dim strJson As String = ""

            ' arquivos.json comes from the extracted package; without it no file list exists, and
            ' the run stops before anything is closed.
            If File.Exists(CaminhoSistema("GwServer\Temp\arquivos.json")) = False Then
                Throw New Exception("Arquivo com a listagem não encontrada!")
            End If

            Dim arquivoLeitura As New StreamReader(CaminhoSistema("GwServer\Temp\arquivos.json"))
            strJson = arquivoLeitura.ReadToEnd()
            ''Obtem as configuração para verificar o local onde deve ser gravado o update
            ObterConfigServidor()

            ''Deserializa
            listaArquivo = JsonConvert.DeserializeObject(Of List(Of cls_listagem_arquivos))(strJson)

            ' An empty JSON array lands here and is reported as an invalid listing.
            If listaArquivo.Count <= 0 Then
                Throw New Exception("Listagem dos arquivos inválida!")
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fecha os programas listados no caminho que foi descompactado
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FechaProgramas()
        Try

            Dim componente As IO.FileInfo

            ''Fecha os arquivos exes
            For looparq As Integer = 0 To listaArquivo.Count - 1
                ' GetFileInfo only describes the path; the extension and name are taken from the
                ' Temp copy of each listed file.
                componente = My.Computer.FileSystem.GetFileInfo(CaminhoSistema("GwServer\Temp\" & listaArquivo(looparq).arquivo))

                ''Tenta fechar todos os arquivos que tem a extensao *.exe
                If componente.Extension = ".exe" Then
                    If Not componente.Name = "GwUpdate.exe" Then
                        FechaProgramas(componente.Name)
                    End If
                End If
            Next

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fecha programa pelo nome informando o nome exato do programa com sua extensão
    ''' </summary>
    ''' <param name="nomePrograma"></param>
    ''' <remarks></remarks>
    Sub FechaProgramas(nomePrograma As String)
        Try

            ' The process name must be given without extension: "GwSat.exe" becomes "GwSat".
            ' Replace here is case-sensitive, so ".EXE" is left in place.
            nomePrograma = Replace(nomePrograma, ".exe", "")
            nomePrograma = Replace(nomePrograma, "exe", "")
            ''Busca pela rocesso pelo nome
            Dim proc() As Process = Process.GetProcessesByName(nomePrograma)
            ' Every process with that name is killed, with a 200 ms pause after each. No process
            ' found means an empty array and nothing is done.
            For Each p As Process In proc
                ''Se achou fecha
                p.Kill()
                ''Espera 200 milisegundos
                System.Threading.Thread.Sleep(200)
            Next

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    Private Sub RealizaDownloadArquivo()
        Try

            ' "/GwUpdate.zip" is appended to whatever _caminhoUpdate holds. With the local-server
            ' address that ends in "?arquivo=GwUpdate", the text is added after the query string.
            DownLoadArquivo(_caminhoUpdate & "/GwUpdate.zip", CaminhoSistema("GwServer\Update\GwUpdate.zip"))

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True on success and otherwise throws, so callers never see False.
    ''' </summary>
    Public Function DownLoadArquivo(urlArquivo As String, diretorioDestino As String) As Boolean
        Try

            Dim client As New WebClient
            ' Setting Proxy to Nothing makes WebClient connect directly, ignoring any system
            ' proxy.
            client.Proxy = Nothing
            client.DownloadFile(urlArquivo, diretorioDestino)
            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Dados obtidos do Wamp Server
    ''' Configura o caminho do download
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ConfiguraCaminhoDownload()
        Try

            ''Obtem as configurações
            ObterConfigServidor()

            ''1 - Verifica o que será tratado
            If IsServer() = True Then
                _caminhoUpdate = UrlProvedorUpdate()
            Else
                ''Localiza o arquivo de update no servidor local do parceiro
                _caminhoUpdate = CaminhoCompletoServidorWamp + "/GwApiPdv/api/util/download/?arquivo=GwUpdate"
            End If

            ''Verifica se for informado o servidor configurações como provedor
            If LeArquivoINI("", "SERVIDOR", "PROVEDOR", "") = "PROVEDOR" Then
                _caminhoUpdate = UrlProvedorUpdate()
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Utilizar somente para gerar o arquivo em Aplicações Windows, pois em Web o Parâmetros sempre será no select
    ''' para verificar dia e mês
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GerarSenhaMaster() As Boolean
        Try

            ' Builds a six-digit string from two-digit day and month and the last two digits of
            ' the year, then multiplies it by 3 as a number. The first four characters of the
            ' result are kept. Example of the arithmetic: "123456" becomes 123456 × 3 = 370368,
            ' which keeps "3703".
            Dim dia As Single = Date.Now.Day
            Dim mes As Single = Date.Now.Month
            Dim ano As Single = Date.Now.Year

            Dim diaStr As String = dia.ToString("00")
            Dim mesStr As String = mes.ToString("00")
            Dim anoStr As String = ano.ToString("0000")
            anoStr = Mid(anoStr, 3, 2)

            Dim fullValue As String = diaStr & mesStr & anoStr

            ' CDbl drops any leading zero of the day, and the product is at most seven digits, so
            ' CStr gives plain digits with no exponent before Mid takes four.
            Dim dbl As Double = CDbl(fullValue)
            dbl *= 3

            fullValue = CStr(dbl)
            fullValue = Mid(fullValue, 1, 4)

            _senhaMaster = fullValue

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Retorna se é servidor local ou externo
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsServer() As Boolean
        Try

            Dim nCard As String = ""
            Dim nPlace As String = ""

            ObterConfigServidor()

            If UCase(_nomeServidor) = "LOCALHOST" Or _nomeServidor = "127.0.0.1" Then
                Return True
            End If

            nPlace = UCase(System.Net.Dns.GetHostName())
            ' Resolves the configured server name through DNS and compares its host name with this
            ' machine's name, both upper-cased. A name that can't be resolved throws, and that
            ' error is rethrown.
            nCard = UCase(System.Net.Dns.GetHostEntry(_nomeServidor).HostName)
            If Not nPlace = nCard Then
                Return False
            End If

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function ConsultaProvedorRetornoSemTratamento(urlProvedor As String) As String
        Try

            Dim client As New WebClient
            client.Proxy = Nothing

            ' Returns the whole response body as text with no parsing.
            Dim responseStream As IO.Stream = client.OpenRead(urlProvedor)
            Dim reader As New StreamReader(responseStream)

            Dim retornoUpdate As String = reader.ReadToEnd

            Return retornoUpdate

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' A file or folder in the program's folder, from a path whose folders are separated by "\" (on Windows the
    ''' same path as StartupPath & "\" & path; under Mono the folders are real folders, not one file name).
    ''' </summary>
    Public Function CaminhoSistema(caminhoRelativo As String) As String
        ' Backslashes become the platform separator before combining with the program folder. On
        ' Windows, "GwServer\Temp" yields StartupPath\GwServer\Temp. A rooted argument makes
        ' Path.Combine return it alone.
        Return Path.Combine(Application.StartupPath, caminhoRelativo.Replace("\"c, Path.DirectorySeparatorChar))
    End Function

    ''' <summary>
    ''' The provider's update address: [URLS] UPDATE of Gwconfig.ini, else the provider's own address.
    ''' </summary>
    Private Function UrlProvedorUpdate() As String
        ' Falls back to the built-in default address when [URLS] UPDATE is missing from
        ' Gwconfig.ini.
        Return LeArquivoINI("", "URLS", "UPDATE", "http://updates.example/download")
    End Function

    Function GravaArquivoINI(file_name As String, chavePai As String, campoFilho As String, valor As String) As Boolean
        Try
            ' An empty name means Gwconfig.ini in the program folder; any other name is taken
            ' relative to that folder.
            If file_name = "" Then
                file_name = CaminhoSistema("Gwconfig.ini")
            Else
                file_name = CaminhoSistema(file_name)
            End If
            Dim returnedString As New System.Text.StringBuilder(500)
            WritePrivateProfileString(chavePai, campoFilho, valor, file_name)
            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function LeArquivoINI(file_name As String, section_name As String, key_name As String, default_value As String) As String
        Try
            If file_name = "" Then
                file_name = CaminhoSistema("Gwconfig.ini")
            Else
                file_name = CaminhoSistema(file_name)
            End If
            Dim returnedString As New System.Text.StringBuilder(500)
            ' Values longer than the 500-character buffer are cut off. A missing file, section or
            ' key yields default_value.
            GetPrivateProfileString(section_name, key_name, default_value, returnedString, 500, file_name)
            Return returnedString.ToString()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

#End Region
End Class


''' <summary>
''' Service control through nssm.exe, plus INI helpers bound to a fixed folder on drive C rather
''' than the program folder.
''' </summary>
Public Class Ultilitarios

    Private Declare Auto Function GetPrivateProfileString Lib "Kernel32" Alias "GetPrivateProfileString" (ByVal lpAppName _
 As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder,
 ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    Private Declare Auto Function WritePrivateProfileString Lib "Kernel32" Alias "WritePrivateProfileString" (ByVal lpAppName _
     As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer

    Sub ServiceStop(servicename As String)
        Try

            servicename = servicename.Replace(".exe", "")
            Dim parameters As String = String.Format("stop {0}", servicename)
            ' nssm.exe is found by the usual Process.Start search, and the call returns without
            ' waiting for nssm to finish.
            System.Diagnostics.Process.Start("nssm.exe", parameters)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Sub ServiceStart(servicename As String)
        Try
            servicename = servicename.Replace(".exe", "")
            Dim parameters As String = String.Format("start {0}", servicename)
            System.Diagnostics.Process.Start("nssm.exe", parameters)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Function GravaArquivoINI(file_name As String, chavePai As String, campoFilho As String, valor As String) As Boolean
        Try
            If file_name = "" Then
                ' Same INI logic as cls_update.GravaArquivoINI, but the folder is fixed; a given
                ' name is appended to that folder as is.
                file_name = "c:\EvraFen\Gwconfig.ini"
            Else
                file_name = "C:\EvraFen\" & file_name
            End If
            Dim returnedString As New System.Text.StringBuilder(500)
            WritePrivateProfileString(chavePai, campoFilho, valor, file_name)
            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function LeArquivoINI(file_name As String, section_name As String, key_name As String, default_value As String) As String
        Try
            If file_name = "" Then
                file_name = "c:\EvraFen\Gwconfig.ini"
            Else
                file_name = "C:\EvraFen\" & file_name
            End If
            Dim returnedString As New System.Text.StringBuilder(500)
            ' Reads from the fixed folder with the same 500-character limit and default rule as
            ' cls_update.LeArquivoINI.
            GetPrivateProfileString(section_name, key_name, default_value, returnedString, 500, file_name)
            Return returnedString.ToString()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
