' Checks that Urls takes its addresses from the [URLS] section of the configuration file in the
' current folder, and otherwise uses addresses on 127.0.0.1. The test switches to a new empty
' temporary folder, reads the default, then writes the file and reads again. Finally restores the
' folder and deletes it.
Imports System.IO
Imports GwEnum
Imports Xunit

Public Class UrlsTests

    <Fact>
    Public Sub EnderecosVemDaSecaoUrlsDoGwconfigEOsAusentesFicamNestaMaquina()
        Dim pasta = Path.Combine(Path.GetTempPath(), "gwenum-urls-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(pasta)
        Dim anterior = Environment.CurrentDirectory
        Try
            Environment.CurrentDirectory = pasta
            Assert.Equal("http://127.0.0.1:5000/office", Urls.UrlProvedorBase)

            File.WriteAllText(Urls.ArquivoConfiguracao,
                              "[SERVIDOR]" & vbCrLf & "SERVER=127.0.0.1" & vbCrLf & "PROVEDOR=http://outro/office/" & vbCrLf &
                              "[URLS]" & vbCrLf & "PROVEDOR=http://127.0.0.1:8081/office/" & vbCrLf & "SMTP_PORTA=2525" & vbCrLf & "EVEREST_VENDAS=" & vbCrLf)
            ' The PROVEDOR key under [URLS] wins over the one under [SERVIDOR], and its trailing
            ' slash is dropped.
            Assert.Equal("http://127.0.0.1:8081/office", Urls.UrlProvedorBase)
            Assert.Equal(Urls.UrlProvedorBase, UrlsProvedor.UrlProvedorBase)
            Assert.Equal("http://127.0.0.1:8081/office/AutoAtendimento/", New Urls().UrlProvedorEvraFenApp)
            Assert.Equal(2525, Urls.emailServidorSmtpPorta)
            ' EVEREST_VENDAS is empty in the file, so the local address is used.
            Assert.Equal("http://127.0.0.1:5000/everest/vendas/", Urls.everestVendas)
        Finally
            Environment.CurrentDirectory = anterior
            Directory.Delete(pasta, True)
        End Try
    End Sub

End Class
