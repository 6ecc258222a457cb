Imports Xunit

''' <summary>
''' The CNPJ lookup (048 frm_consulta_cnpj -> Emissor.Funcoes.GetConsultarCnpj with the state, the CNPJ typed and the store):
''' the lookup builds its own NF-e component, which loads the store's configuration and the licence file itself; with no
''' licence file here it ends in the code's refusal, before any request reaches the tax authority. Store 9823.
''' </summary>
Public Class ConsultaCnpjTests
    Implements IDisposable

    Private ReadOnly ambiente As New AmbienteFiscal()

    Public Sub Dispose() Implements IDisposable.Dispose
        ambiente.Dispose()
    End Sub

    <Fact>
    Public Sub ConsultaSemArquivoDeLicenca_Recusada()
        Dim erro = Assert.ThrowsAny(Of Exception)(Sub() ambiente.NovoEmissor().GetConsultarCnpj("SP", "11222333000181", 9823))
        Assert.Contains("licença", erro.Message)
    End Sub
End Class
