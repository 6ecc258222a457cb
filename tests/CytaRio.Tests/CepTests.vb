' Each fact gets a new CepServico and points the [URLS] CEP setting at its address, then calls
' ConsultaCep and checks either the returned fields or the error message.
Imports Xunit

' The CEP look-up of Funcoes through the code's web call, against the CEP stand-in (stubs/CepService) on 127.0.0.1,
' whose address is the [URLS] CEP setting of Gwconfig.ini.
Public Class CepTests
    Implements IDisposable

    Private ReadOnly utilitarios As New CytaRio.Funcoes
    Private ReadOnly _servico As New CepService.CepServico()

    Public Sub New()
        ' xUnit builds the class anew for every fact, so this rewrite makes each test use the URL
        ' of its own service object.
        utilitarios.GravaArquivoINI("", "URLS", "CEP", _servico.Url)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _servico.Dispose()
    End Sub

    <Fact>
    Public Sub ConsultaOEnderecoDoCep()
        Dim cep As CytaRio.cls_cep = utilitarios.ConsultaCep("01001-000")

        Assert.Equal("01001-000", cep.cep)
        Assert.Equal("Praça da Sé", cep.logradouro)
        Assert.Equal("Sé", cep.bairro)
        Assert.Equal("São Paulo", cep.localidade)
        Assert.Equal("SP", cep.uf)
        Assert.Equal("3550308", cep.ibge)
    End Sub

    <Fact>
    Public Sub CepDesconhecidoDaErro()
        Dim ex = Assert.ThrowsAny(Of Exception)(Function() utilitarios.ConsultaCep("99999999"))
        Assert.Equal("CEP não encontrado!", ex.Message)
    End Sub

    <Fact>
    Public Sub CepMalFormadoNemConsultaOServico()
        Dim ex = Assert.ThrowsAny(Of Exception)(Function() utilitarios.ConsultaCep("0100-100"))
        Assert.Equal("CEP inválido!", ex.Message)
        ' Zero requests on the service show that "0100-100", one digit short, is rejected before
        ' any web call is made.
        Assert.Equal(0, _servico.Consultas)
    End Sub
End Class
