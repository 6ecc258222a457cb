Imports System.Net
Imports System.Net.Mail
Imports GwEnum.Requisicoes
Imports Newtonsoft.Json
Imports RestSharp

' Funcoes: e-mail (SMTP), the e-mail form, SMS through the provider, and the address of a CEP.
Partial Public Class Funcoes

#Region "E-mail"

    ''' <summary>
    ''' Sends an HTML e-mail through the SMTP server smtp:porta, logging in with usuario/senha when
    ''' autenticacao (or, by default, whenever a user is given); destinatario and copia may hold several
    ''' addresses separated by ';' or ','. Errors reach the caller.
    ''' </summary>
    Public Sub EnviaEmail(remetente As String, destinatario As String, assunto As String, corpo As String, smtp As String, porta As Object,
                          usuario As String, senha As String, Optional anexos As List(Of Arquivos) = Nothing, Optional autenticacao As Object = Nothing,
                          Optional copia As String = "")
        Using mensagem As New MailMessage()
            mensagem.From = New MailAddress(remetente)
            For Each endereco In SeparaEnderecos(destinatario)
                mensagem.To.Add(endereco)
            Next
            For Each endereco In SeparaEnderecos(copia)
                mensagem.CC.Add(endereco)
            Next
            If mensagem.To.Count = 0 Then Throw New Exception("Destinatário inválido!")
            mensagem.Subject = If(assunto, "")
            mensagem.Body = If(corpo, "")
            mensagem.IsBodyHtml = True
            mensagem.BodyEncoding = Text.Encoding.UTF8
            mensagem.SubjectEncoding = Text.Encoding.UTF8
            If anexos IsNot Nothing Then
                For Each a In anexos
                    If a IsNot Nothing AndAlso Not String.IsNullOrEmpty(a.caminhoArquivo) Then mensagem.Attachments.Add(New Attachment(a.caminhoArquivo))
                Next
            End If
            Dim numeroPorta As Integer = 25
            If porta IsNot Nothing AndAlso Not IsDBNull(porta) Then Integer.TryParse(porta.ToString(), numeroPorta)
            Using cliente As New SmtpClient(smtp, numeroPorta)
                cliente.DeliveryMethod = SmtpDeliveryMethod.Network
                Dim autentica As Boolean = If(autenticacao Is Nothing OrElse IsDBNull(autenticacao), Not String.IsNullOrEmpty(usuario), CBool(autenticacao))
                cliente.UseDefaultCredentials = False
                If autentica Then cliente.Credentials = New NetworkCredential(usuario, senha)
                ' The usual submission ports (587, 465) take TLS; any other port sends as it is.
                cliente.EnableSsl = (numeroPorta = 587 OrElse numeroPorta = 465)
                cliente.Send(mensagem)
            End Using
        End Using
    End Sub

    Private Shared Function SeparaEnderecos(enderecos As String) As IEnumerable(Of String)
        If String.IsNullOrEmpty(enderecos) Then Return New String() {}
        Return enderecos.Split({";"c, ","c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(e) e.Trim()).Where(Function(e) e <> "")
    End Function

    ''' <summary>Opens the e-mail form with the attachments, body, recipient and subject given; the operator sends from it.</summary>
    Public Sub AbreEmail(idLoja As Long, codigoOperador As Integer, nomeOperador As String, arquivos As List(Of Arquivos), setor As GwEnum.Enuns.Email,
                         corpoEmail As String, destinatario As String, assunto As String)
        formEmail = New frm_email(idLoja, codigoOperador, nomeOperador, arquivos, setor, corpoEmail, destinatario, assunto)
        formEmail.ShowDialog()
    End Sub

#End Region

#Region "SMS"

    ''' <summary>
    ''' Sends an SMS through the provider (POST of the message as JSON to api/sistema/EnviarSms). True when
    ''' the provider answers status 1; otherwise False, with the reason in Ocorrencia.
    ''' </summary>
    Public Function EnviaSms(sms As cls_sms_envio) As Boolean
        Try
            If sms Is Nothing Then Throw New ArgumentNullException("sms")
            If String.IsNullOrEmpty(sms.Telefone) Then Throw New Exception("Telefone do SMS não informado!")
            If String.IsNullOrEmpty(sms.Data) Then sms.Data = ObterDataHoraPadraoMysql()
            Dim req As New RestRequest(Method.POST)
            req.AddHeader("Content-Type", "application/json")
            req.AddParameter("application/json", JsonConvert.SerializeObject(sms), ParameterType.RequestBody)
            Dim r As IRestResponse = WebService(GwEnum.Urls.UrlProvedorBase.TrimEnd("/"c) & "/api/sistema/EnviarSms", req)
            If r.ErrorException IsNot Nothing Then Throw r.ErrorException
            If Not r.IsSuccessful Then Throw New Exception("Provedor respondeu " & CInt(r.StatusCode) & " " & r.StatusDescription)
            Dim retorno As cls_retornoSms = JsonConvert.DeserializeObject(Of cls_retornoSms)(If(r.Content, ""))
            If retorno Is Nothing OrElse retorno.status <> 1 Then
                Throw New Exception(If(retorno Is Nothing, "Sem resposta do provedor", If(retorno.msgerror, retorno.msg)))
            End If
            _ocorrencia = ""
            Return True
        Catch ex As Exception
            GravaErroGeral(ex, ModuloSistema.GERAL, False)
            Return False
        End Try
    End Function

#End Region

#Region "CEP"

    ''' <summary>
    ''' The address of a CEP from the CEP web service (GET &lt;url&gt;&lt;cep&gt;/json/), whose base address is
    ''' [URLS] CEP in Gwconfig.ini. A CEP without 8 digits, or one the service does not know, gives an
    ''' exception with the reason.
    ''' </summary>
    Public Function ConsultaCep(cep As String) As cls_cep
        Dim numero As String = New String(If(cep, "").Where(Function(c) Char.IsDigit(c)).ToArray())
        If numero.Length <> 8 Then Throw New Exception("CEP inválido!")
        Dim url As String = LeArquivoINI("", "URLS", "CEP", "http://127.0.0.1:8088/ws/")
        If Not url.EndsWith("/") Then url &= "/"
        Dim r As IRestResponse = WebService(url & numero & "/json/", New RestRequest(Method.GET), 15000)
        If r.ErrorException IsNot Nothing Then Throw r.ErrorException
        If Not r.IsSuccessful Then Throw New Exception("Consulta do CEP respondeu " & CInt(r.StatusCode) & " " & r.StatusDescription)
        Dim resposta As Linq.JObject = Linq.JObject.Parse(r.Content)
        If resposta("erro") IsNot Nothing AndAlso resposta("erro").ToString().ToLowerInvariant() = "true" Then Throw New Exception("CEP não encontrado!")
        Return resposta.ToObject(Of cls_cep)()
    End Function

#End Region

End Class
