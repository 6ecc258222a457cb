Imports System.IO
Imports System.Security.Cryptography.X509Certificates
Imports Xunit

''' <summary>
''' The certificate list (048 frm_certificado_listagem), as ObterListaCertificado opens it: the certificates installed in the
''' user's store, and the one chosen goes back to the caller. A self-signed certificate of the test's own (openssl) is put in
''' the store and taken out again.
''' </summary>
Public Class CertificadoListagemTests

    <Fact>
    Public Sub CertificadoInstalado_Listado_EEscolhidoVoltaAoChamador()
        Dim pasta = Path.Combine(Path.GetTempPath(), "FISCAL4_cert_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(pasta)
        Dim certificado = CriaCertificado(pasta, "LOJA CERTIFICADA 9820:11222333000181")
        Dim loja As New X509Store(StoreName.My, StoreLocation.CurrentUser)
        loja.Open(OpenFlags.ReadWrite)
        loja.Add(certificado)
        Try
            Using mensagens As New RespondeMensagens(), tela As New GwFiscal.frm_certificado_listagem
                tela.NovoFormLoad()
                Dim vista = CType(GetType(GwFiscal.frm_certificado_listagem).GetProperty("grdViewCert", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(tela), DevExpress.XtraGrid.Views.Grid.GridView)
                Dim linha = -1
                For i = 0 To vista.RowCount - 1
                    If CType(vista.GetRow(i), ACBrLib.Core.DFe.InfoCertificado).NumeroSerie = certificado.GetSerialNumberString() Then linha = i
                Next
                Assert.True(linha >= 0, "certificado instalado fora da lista")
                vista.FocusedRowHandle = linha
                tela.Selecionar()

                Assert.NotNull(tela.certificado)
                Assert.Equal("11222333000181", tela.certificado.cnpj)
                Assert.Equal("LOJA CERTIFICADA 9820", tela.certificado.razaoSocial)
                Assert.Equal(certificado.GetSerialNumberString(), tela.certificado.numeroSerie)
                Assert.Empty(mensagens.Textos)
            End Using
        Finally
            loja.Remove(certificado)
            loja.Close()
            Directory.Delete(pasta, True)
        End Try
    End Sub

    Private Shared Function CriaCertificado(pasta As String, nome As String) As X509Certificate2
        Dim chave = Path.Combine(pasta, "chave.pem"), cert = Path.Combine(pasta, "cert.pem")
        Using processo = Process.Start(New ProcessStartInfo("openssl", "req -x509 -newkey rsa:2048 -nodes -days 30 -subj ""/CN=" & nome & """ -keyout """ & chave & """ -out """ & cert & """") With {.UseShellExecute = False, .RedirectStandardError = True})
            processo.StandardError.ReadToEnd()
            processo.WaitForExit()
        End Using
        Return New X509Certificate2(cert)
    End Function
End Class
