Imports Xunit
Imports GwVendas

''' <summary>
''' The customer registration's address look-up by CEP: the load screen's internet check ([URLS] INTERNET) and the CEP service
''' ([URLS] CEP) both answered by the CEP stand-in on this machine.
''' </summary>
Public Class CepInternetTests
    Inherits TestesDelivery

    Public Sub New(a As AmbienteDelivery)
        MyBase.New(a)
    End Sub

    <Fact>
    Public Sub CepDoCadastro_ComInternet_PreencheOEndereco()
        Using servico As New CepService.CepServico()
            mdl_formularios.utilitarios.GravaArquivoINI("", "URLS", "CEP", servico.Url)
            mdl_formularios.utilitarios.GravaArquivoINI("", "URLS", "INTERNET", servico.Url & "01001000/json/")
            Try
                ' What frm_load_sistema.VerificaConexaoInternet sets for the screens.
                mdl_formularios.funcoesLocais.PossuiInternet = mdl_formularios.utilitarios.ValidaConexaoInternet()
                Dim form As New frm_cadastro_cliente
                mdl_formularios.form_cadastro_cliente = form
                form.NovoFormLoad()
                form.txtCep.Text = "20040002"
                form.ConsultaCep()

                Assert.Equal("Rua da Assembleia", form.txtEndereco.Text)
                Assert.Equal("Centro", form.txtBairro.Text)
                Assert.Equal("Rio de Janeiro", form.txtCidade.Text)
                Assert.Equal("3304557", form.lblIbge.Text)
                ambiente.SemErros()
                form.Dispose()
            Finally
                mdl_formularios.utilitarios.GravaArquivoINI("", "URLS", "INTERNET", "")
                mdl_formularios.funcoesLocais.PossuiInternet = False
            End Try
        End Using
    End Sub

End Class
