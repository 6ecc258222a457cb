Imports System.IO
Imports System.Net
Imports System.Text

' Funcoes: INI files (managed reader and writer), the error log, folders, downloads, uploads and zip files.
Partial Public Class Funcoes

    Private Shared ReadOnly _travaIni As New Object

#Region "INI"

    ''' <summary>
    ''' The file an INI name stands for: Gwconfig.ini when empty, the name itself when it is a full path,
    ''' otherwise the name inside the program folder.
    ''' </summary>
    Public Shared Function CaminhoArquivoIni(nomeArquivo As String) As String
        If String.IsNullOrEmpty(nomeArquivo) Then Return PastaSistema & "Gwconfig.ini"
        If nomeArquivo.Contains(":") OrElse nomeArquivo.StartsWith("\\") OrElse nomeArquivo.StartsWith("/") Then Return nomeArquivo
        Return PastaSistema & nomeArquivo
    End Function

    ''' <summary>The value of key in [section]; default_value when the file, section or key is missing.</summary>
    Public Function LeArquivoINI(ByVal file_name As String, ByVal section_name As String, ByVal key_name As String, Optional ByVal default_value As String = "") As String
        Dim arquivo As String = CaminhoArquivoIni(file_name)
        SyncLock _travaIni
            If Not File.Exists(arquivo) Then Return default_value
            Dim secaoAtual As String = Nothing
            For Each linhaBruta In File.ReadAllLines(arquivo, Encoding.UTF8)
                Dim linha As String = linhaBruta.Trim()
                If linha = "" OrElse linha.StartsWith(";") Then Continue For
                If linha.StartsWith("[") AndAlso linha.EndsWith("]") Then
                    secaoAtual = linha.Substring(1, linha.Length - 2).Trim()
                    Continue For
                End If
                If secaoAtual Is Nothing OrElse Not String.Equals(secaoAtual, section_name, StringComparison.OrdinalIgnoreCase) Then Continue For
                Dim igual As Integer = linha.IndexOf("="c)
                If igual < 0 Then Continue For
                If String.Equals(linha.Substring(0, igual).Trim(), key_name, StringComparison.OrdinalIgnoreCase) Then
                    Dim valor As String = linha.Substring(igual + 1).Trim()
                    If valor.Length >= 2 AndAlso valor.StartsWith("""") AndAlso valor.EndsWith("""") Then valor = valor.Substring(1, valor.Length - 2)
                    Return valor
                End If
            Next
        End SyncLock
        Return default_value
    End Function

    ''' <summary>Writes key=value in [section], creating the file and the section when missing; other lines stay.</summary>
    Public Function GravaArquivoINI(ByVal file_name As String, ByVal section_name As String, ByVal key_name As String, ByVal key_value As String) As Boolean
        Dim arquivo As String = CaminhoArquivoIni(file_name)
        SyncLock _travaIni
            Dim linhas As New List(Of String)
            If File.Exists(arquivo) Then linhas.AddRange(File.ReadAllLines(arquivo, Encoding.UTF8))
            Dim inicioSecao As Integer = -1, fimSecao As Integer = linhas.Count
            For i As Integer = 0 To linhas.Count - 1
                Dim l As String = linhas(i).Trim()
                If l.StartsWith("[") AndAlso l.EndsWith("]") Then
                    If inicioSecao >= 0 Then fimSecao = i : Exit For
                    If String.Equals(l.Substring(1, l.Length - 2).Trim(), section_name, StringComparison.OrdinalIgnoreCase) Then inicioSecao = i
                End If
            Next
            Dim novaLinha As String = key_name & "=" & If(key_value, "")
            If inicioSecao < 0 Then
                If linhas.Count > 0 AndAlso linhas(linhas.Count - 1).Trim() <> "" Then linhas.Add("")
                linhas.Add("[" & section_name & "]")
                linhas.Add(novaLinha)
            Else
                Dim gravado As Boolean = False
                For i As Integer = inicioSecao + 1 To fimSecao - 1
                    Dim l As String = linhas(i)
                    Dim igual As Integer = l.IndexOf("="c)
                    If igual > 0 AndAlso Not l.Trim().StartsWith(";") AndAlso String.Equals(l.Substring(0, igual).Trim(), key_name, StringComparison.OrdinalIgnoreCase) Then
                        linhas(i) = novaLinha
                        gravado = True
                        Exit For
                    End If
                Next
                If Not gravado Then
                    Dim pos As Integer = fimSecao
                    While pos - 1 > inicioSecao AndAlso linhas(pos - 1).Trim() = ""
                        pos -= 1
                    End While
                    linhas.Insert(pos, novaLinha)
                End If
            End If
            Dim pasta As String = Path.GetDirectoryName(arquivo)
            If Not String.IsNullOrEmpty(pasta) AndAlso Not Directory.Exists(pasta) Then Directory.CreateDirectory(pasta)
            File.WriteAllLines(arquivo, linhas, New UTF8Encoding(False))
        End SyncLock
        Return True
    End Function

#End Region

#Region "Log de erros"

    ''' <summary>The error log: GwErros.log in the program folder.</summary>
    Public Shared ReadOnly Property ArquivoLogErros As String
        Get
            Return PastaSistema & "GwErros.log"
        End Get
    End Property

    ''' <summary>
    ''' Appends the error (time, module, machine, message, origin) to the error log and keeps its text in
    ''' Ocorrencia; with exibirMensagem the user also sees it in a message box.
    ''' </summary>
    Public Sub GravaErroGeral(ByVal erro As Exception, Optional ByVal modulo As ModuloSistema = ModuloSistema.GERAL, Optional ByVal exibirMensagem As Boolean = False)
        If erro Is Nothing Then Exit Sub
        _ocorrencia = erro.Message
        Try
            Dim sb As New StringBuilder
            sb.Append(Date.Now.ToString("yyyy-MM-dd HH:mm:ss")).Append(" | ").Append(modulo.ToString()).Append(" | ").Append(Environment.MachineName).Append(" | ")
            sb.Append(erro.GetType().Name).Append(": ").Append(erro.Message.Replace(vbCr, " ").Replace(vbLf, " "))
            If erro.TargetSite IsNot Nothing Then sb.Append(" | ").Append(erro.TargetSite.DeclaringType?.FullName).Append(".").Append(erro.TargetSite.Name)
            If erro.InnerException IsNot Nothing Then sb.Append(" | interno: ").Append(erro.InnerException.Message)
            SyncLock _travaIni
                File.AppendAllText(ArquivoLogErros, sb.ToString() & Environment.NewLine, New UTF8Encoding(False))
            End SyncLock
        Catch
        End Try
        If exibirMensagem Then
            MessageBox.Show("Ocorreu um erro no sistema:" & vbCrLf & erro.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Public Sub GravaErroGeral(ByVal mensagem As String, Optional ByVal modulo As ModuloSistema = ModuloSistema.GERAL, Optional ByVal exibirMensagem As Boolean = False)
        GravaErroGeral(New Exception(mensagem), modulo, exibirMensagem)
    End Sub

#End Region

#Region "Pastas e arquivos"

    ''' <summary>Creates the folders the programs write to (Temp, Log, Sat, Certificado, Backup, Xml, pdf) in the program folder.</summary>
    Public Sub CriaPastaPadraoSistema()
        For Each pasta In {"Temp", "TempImg", "Log", "Sat", "Sat\NFSe", "Certificado", "Backup", "Xml", "pdf", "GwServer"}
            Dim caminho As String = Application.StartupPath & "\" & pasta
            If Not Directory.Exists(caminho) Then Directory.CreateDirectory(caminho)
        Next
    End Sub

    ''' <summary>Empties the Temp folder of the program; files in use stay.</summary>
    Public Sub ZeraPastaTemp()
        Dim pasta As String = Application.StartupPath & "\Temp"
        If Not Directory.Exists(pasta) Then Directory.CreateDirectory(pasta) : Exit Sub
        For Each arquivo In Directory.GetFiles(pasta)
            Try
                File.Delete(arquivo)
            Catch
            End Try
        Next
    End Sub

    ''' <summary>Lets the user pick a folder; returns it, or "" when cancelled.</summary>
    Public Function AbreDiretorio() As String
        Using dialogo As New FolderBrowserDialog()
            If dialogo.ShowDialog() = DialogResult.OK Then Return dialogo.SelectedPath
        End Using
        Return ""
    End Function

    ''' <summary>
    ''' Downloads origem (http(s)/ftp address, or a file path) to destino. False when it fails. An address on the vendor's
    ''' site (evrafen.com.br) goes to [URLS] SITE of Gwconfig.ini where that key is set.
    ''' </summary>
    Public Function DownLoadArquivo(origem As String, destino As String) As Boolean
        Try
            Dim site As RegularExpressions.Match = RegularExpressions.Regex.Match(origem, "^https?://(www\.)?evrafen\.com\.br", RegularExpressions.RegexOptions.IgnoreCase)
            If site.Success Then origem = GwEnum.Urls.Le("SITE", site.Value) & origem.Substring(site.Length)
            Dim pasta As String = Path.GetDirectoryName(destino)
            If Not String.IsNullOrEmpty(pasta) AndAlso Not Directory.Exists(pasta) Then Directory.CreateDirectory(pasta)
            If origem.StartsWith("http", StringComparison.OrdinalIgnoreCase) OrElse origem.StartsWith("ftp", StringComparison.OrdinalIgnoreCase) Then
                ServicePointManager.SecurityProtocol = ServicePointManager.SecurityProtocol Or SecurityProtocolType.Tls12
                Using cliente As New WebClient()
                    cliente.DownloadFile(origem.Replace("\", "/"), destino)
                End Using
            Else
                File.Copy(origem, destino, True)
            End If
            Return File.Exists(destino)
        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends a file to the server's web folder under pasta, through the PDV API's upload (api/util/UpLoadFile/?diretorio=),
    ''' which api/util/download/?arquivo= and /GwFuncoes/ serve back.
    ''' </summary>
    Public Function SalvaArquivoParaServidor(pasta As String, arquivo As String) As Boolean
        Return UpLoadArquivo(CaminhoCompletoServidorWamp & "/GwApiPdv/api/util/UpLoadFile/?diretorio=" & pasta.Replace("\", "/"), arquivo)
    End Function

    ''' <summary>Sends a file to the script at destino as a form POST (multipart/form-data, field "file", the file's name).</summary>
    Public Function UpLoadArquivo(destino As String, arquivo As String) As Boolean
        Try
            If Not File.Exists(arquivo) Then Return False
            Using cliente As New WebClient()
                cliente.UploadFile(destino.Replace("\", "/"), "POST", arquivo)
            End Using
            Return True
        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>Sends a file to an FTP server: url, user, password, remote folder, port, local file.</summary>
    Public Function UpLoadArquivoFtp(url As String, usuario As String, senha As String, pastaRemota As String, porta As Object, arquivo As String) As Boolean
        Try
            Dim endereco As String = url
            If Not endereco.StartsWith("ftp", StringComparison.OrdinalIgnoreCase) Then endereco = "ftp://" & endereco
            Dim u As New UriBuilder(endereco)
            If porta IsNot Nothing AndAlso Val(porta) > 0 Then u.Port = CInt(Val(porta))
            u.Path = (u.Path.TrimEnd("/"c) & "/" & pastaRemota.Replace("\", "/").Trim("/"c) & "/" & Path.GetFileName(arquivo)).Replace("//", "/")
            Dim req As FtpWebRequest = CType(WebRequest.Create(u.Uri), FtpWebRequest)
            req.Method = WebRequestMethods.Ftp.UploadFile
            req.Credentials = New NetworkCredential(usuario, senha)
            Dim dados As Byte() = File.ReadAllBytes(arquivo)
            Using s As Stream = req.GetRequestStream()
                s.Write(dados, 0, dados.Length)
            End Using
            Using resp = req.GetResponse()
            End Using
            Return True
        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>Creates a folder under the server's web folder (GwFuncoes) by an HTTP MKCOL; False when refused.</summary>
    Public Function CriaDiretorioServidorPastaRaizGwFuncoes(pasta As String) As Boolean
        Try
            Dim req As HttpWebRequest = CType(WebRequest.Create(CaminhoCompletoServidorWamp & "/GwFuncoes/" & pasta.Replace("\", "/")), HttpWebRequest)
            req.Method = "MKCOL"
            Using resp = req.GetResponse()
            End Using
            Return True
        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>Creates, in the local web server's folder (GwServer\www), the folders of the given path.</summary>
    Public Function CriaPastaProvedorIIS(pasta As String) As Boolean
        Dim caminho As String = Application.StartupPath & "\GwServer\www\" & pasta
        If Not Directory.Exists(caminho) Then Directory.CreateDirectory(caminho)
        Return True
    End Function

    ''' <summary>Unzips arquivoZip into pastaDestino, overwriting files.</summary>
    Public Sub DescompactaArquivoZip(arquivoZip As String, pastaDestino As String)
        If Not Directory.Exists(pastaDestino) Then Directory.CreateDirectory(pastaDestino)
        Using zip As Ionic.Zip.ZipFile = Ionic.Zip.ZipFile.Read(arquivoZip)
            zip.ExtractAll(pastaDestino, Ionic.Zip.ExtractExistingFileAction.OverwriteSilently)
        End Using
    End Sub

    ''' <summary>Zips origem (a file or a folder) into arquivoZip.</summary>
    Public Function CompactarArquivo(origem As String, arquivoZip As String) As Boolean
        Using zip As New Ionic.Zip.ZipFile()
            If Directory.Exists(origem) Then
                zip.AddDirectory(origem)
            Else
                zip.AddFile(origem, "")
            End If
            zip.Save(arquivoZip)
        End Using
        Return File.Exists(arquivoZip)
    End Function

#End Region

End Class
