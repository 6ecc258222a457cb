' Certificate saves from the fiscal screen are sent to a local web server and checked there. The
' constructor writes the server's port into PORTAWAMP and reloads the server settings, and Dispose
' puts 80 back and stops the server. Because of that, the upload and the later download both reach
' this server. The till's certificate is saved, read back as an address and fetched by that
' address. The store's certificate must be refused by the licence check first.
Imports System.IO
Imports System.Net
Imports GwConfiguracoes
Imports Xunit

''' <summary>
''' The certificates that the fiscal screen's save (frm_fiscal_nfce_nfe.Gravar) sends to the store's web server (the stand-in
''' stubs/ServidorClubeSms, reached through Gwconfig.ini PORTAWAMP): the till's multi NFC-e certificate (MireVel's GravarFiscal)
''' and the store's own (cls_fiscal_nfce_nfe.GravarCertificado, which reads the licence file first).
''' </summary>
Public Class CertificadoServidorTests
    Implements IClassFixture(Of AmbienteAposLicenca), IDisposable

    Private ReadOnly ambiente As AmbienteAposLicenca
    Private ReadOnly servidor As New ServidorClubeSms.Servidor()
    Private ReadOnly utilitarios As New CytaRio.Funcoes

    Public Sub New(a As AmbienteAposLicenca)
        ambiente = a
        ' ObterConfigServidor reloads the server settings after the write, so later server paths
        ' use this server's port.
        utilitarios.GravaArquivoINI("", "SERVIDOR", "PORTAWAMP", CStr(servidor.Porta))
        utilitarios.ObterConfigServidor()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Restoring 80 and reloading comes before the server stops, so other tests do not keep its
        ' address.
        utilitarios.GravaArquivoINI("", "SERVIDOR", "PORTAWAMP", "80")
        utilitarios.ObterConfigServidor()
        servidor.Dispose()
    End Sub

    <Fact>
    Public Sub CertificadoDoCaixaVaiAoServidorEVoltaPeloEnderecoGravado()
        Dim pfx = Path.Combine(ambiente.Pasta, "certificado-caixa.pfx")
        Dim conteudo = New Byte() {48, 130, 1, 2, 3, 13, 10, 45, 45, 255}
        File.WriteAllBytes(pfx, conteudo)
        Dim configuracao = AmbienteAposLicenca.NovaConfiguracaoDll()
        configuracao.ObterConfiguracao(0)

        configuracao.GravarFiscal(AmbienteAposLicenca.Loja, AmbienteAposLicenca.NumeroCaixa, True, "CHAVE", AmbienteAposLicenca.Loja, "FANTASIA", "RAZAO",
                                  "11222333000181", "123", "456", "1", "CSC", pfx, "senha", 7, "OPERADOR CONFIGURACAO", "")

        ' A new settings object makes the address come from the saved row, not from the object
        ' that did the save.
        Dim releitura = AmbienteAposLicenca.NovaConfiguracaoDll()
        Assert.True(releitura.ObterConfiguracao(0))
        Dim endereco = releitura.Caixa.NFCeCertificadoMult
        Assert.Matches("^/GwApiPdv/api/util/download/\?arquivo=Certificados/[0-9a-fA-F-]+\.pfx$", endereco)
        ' The text after "=" is the name the server stored, e.g. "?arquivo=Certificados/ab12.pfx"
        ' gives "Certificados/ab12.pfx".
        Assert.Equal(conteudo, servidor.Arquivo(endereco.Substring(endereco.IndexOf("=") + 1)))
        ' As the NFC-e's issue fetches it (CaminhoCompletoServidorWamp and the stored address).
        Using cliente As New WebClient()
            Assert.Equal(conteudo, cliente.DownloadData(utilitarios.CaminhoCompletoServidorWamp & endereco))
        End Using
    End Sub

    <Fact>
    Public Sub CertificadoDaLojaParaNaLicencaAntesDeEnviar()
        Dim pfx = Path.Combine(ambiente.Pasta, "certificado-loja.pfx")
        File.WriteAllBytes(pfx, {1, 2, 3})
        Dim fiscal As New cls_fiscal_nfce_nfe With {.IdLoja = AmbienteAposLicenca.Loja, .CaminhoCertificado = pfx, .CertificadoSenha = "senha"}

        ' With no licence file, the save throws before sending anything.
        Dim recusa = Assert.ThrowsAny(Of Exception)(Sub() fiscal.GravarCertificado())

        Assert.StartsWith(AmbienteAposLicenca.SemLicenca, recusa.Message)
    End Sub
End Class
