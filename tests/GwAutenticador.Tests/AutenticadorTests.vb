' Puts frm_autenticador through a licence look-up that the licence server refuses, and through a
' blank key. Each test switches the process's working folder to a fresh temporary folder and
' writes the server and provider settings there. ConsultaChave shows the form, types the key, runs
' the look-up while RespondeMensagens collects the message boxes, and checks that the form is
' enabled again. Dispose restores the folder, stops the server and deletes the folder, in that
' order.
Imports System.IO
Imports Xunit

''' <summary>
''' frm_autenticador against the licence server's stand-in ([URLS] PROVEDOR of C:\EvraFen\Gwconfig.ini, in a working
''' folder of the test's own), which refuses every call: the look-up ends in the code's own message, the form is usable
''' again, and no licence file is written.
''' </summary>
Public Class AutenticadorTests
    Implements IDisposable

    Private ReadOnly _servidor As New LicencaServidor.ServidorLicenca()
    ''' <summary>
    ''' A GUID in the name gives each test instance its own folder.
    ''' </summary>
    Private ReadOnly _pasta As String = Path.Combine(Path.GetTempPath(), "GwAutenticador.Tests." & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Kept so Dispose can hand the process its old working folder back.
    ''' </summary>
    Private ReadOnly _pastaAnterior As String = Environment.CurrentDirectory

    Public Sub New()
        Directory.CreateDirectory(_pasta)
        Environment.CurrentDirectory = _pasta
        Dim utilitarios As New CytaRio.Funcoes
        utilitarios.GravaArquivoINI("", "SERVIDOR", "SERVER", "127.0.0.1")
        utilitarios.GravaArquivoINI("", "SERVIDOR", "PORTA", "3306")
        utilitarios.GravaArquivoINI("", "URLS", "PROVEDOR", _servidor.Url)
    End Sub

    Private Function ConsultaChave(chave As String) As List(Of String)
        Using mensagens As New RespondeMensagens(), form As New GwAutenticador.frm_autenticador
            form.Show()
            ' Lets the form finish loading before its key field is written.
            Application.DoEvents()
            form.Controls.Find("txtChave", True).Single().Text = chave
            form.ConsultaChaveSistema()
            Application.DoEvents()
            ' The form must be usable again after the look-up, refused or not.
            Assert.True(form.Enabled)
            Return mensagens.Textos
        End Using
    End Function

    <Fact>
    Public Sub ChaveConsultadaERecusadaPeloServidorDeLicencas()
        ' Leading and trailing spaces and lower case; the request below must carry the key trimmed
        ' and upper-cased.
        Dim mensagens = ConsultaChave(" abcd-1234 ")

        Assert.Contains(mensagens, Function(m) m.Contains(LicencaServidor.ServidorLicenca.MensagemRecusa))
        Dim pedido As String = Assert.Single(_servidor.Pedidos, Function(p) p.StartsWith("POST /api/sistema/GetLicenca "))
        Assert.Contains("ABCD-1234", pedido)
        ' A refused look-up leaves no licence file anywhere under the folder.
        Assert.Empty(Directory.GetFiles(_pasta, "*licenca.gws", SearchOption.AllDirectories))
    End Sub

    <Fact>
    Public Sub ChaveVaziaNaoConsultaOServidor()
        Dim mensagens = ConsultaChave("   ")

        Assert.Contains(mensagens, Function(m) m.Contains("Necessário informar a chave da Licença!"))
        ' A blank key stops before any licence request is sent.
        Assert.DoesNotContain(_servidor.Pedidos, Function(p) p.Contains("GetLicenca"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The folder is released as the current directory before it is deleted.
        Environment.CurrentDirectory = _pastaAnterior
        _servidor.Dispose()
        Directory.Delete(_pasta, True)
    End Sub

End Class
