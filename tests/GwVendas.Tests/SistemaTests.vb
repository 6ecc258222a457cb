Imports GwVendas
Imports Xunit

Public Class SistemaTests
    Implements IDisposable

    Private Const Loja As Integer = 9711
    Private Const NumeroCaixa As Integer = 3
    Private ReadOnly ambiente As New AmbienteVendas()

    Public Sub New()
        ambiente.LimpaLoja(Loja)
        ambiente.CadastraConfiguracao(Loja, NumeroCaixa)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        AmbienteGwVendas.DescartaFormularios()
        ambiente.LimpaLoja(Loja)
        ambiente.Dispose()
    End Sub

    <Fact>
    Public Sub Carrega()
        AmbienteGwVendas.CarregaSistema(ambiente, Loja, NumeroCaixa)
        Assert.Equal(Loja, CInt(mdl_formularios.licenca.Cliente(0).DadosFiscais.IdLoja))
    End Sub
End Class
