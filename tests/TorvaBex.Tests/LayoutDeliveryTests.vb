Imports Xunit

''' <summary>
''' A delivery order's item line (Vendas.FormataLinhaImpressao) in the store's order layout LAYOUT1: description in 24 columns,
''' then unit price, quantity and total, each in 8 (the default of 24 high-font columns). Store 9431, till 2.
''' </summary>
Public Class LayoutDeliveryTests
    Implements IDisposable

    Private Const Loja As Integer = 9431
    Private Const NumeroCaixa As Integer = 2
    Private ReadOnly ambiente As New AmbienteVendas()

    Public Sub New()
        ambiente.LimpaLoja(Loja)
        ambiente.CadastraConfiguracao(Loja, NumeroCaixa)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ambiente.LimpaLoja(Loja)
        ambiente.Dispose()
    End Sub

    <Fact>
    Public Sub Layout1_TotalDeDezMil_ImprimeALinhaEm48Colunas()
        Dim vendas = ambiente.NovaVendas(Loja, NumeroCaixa)
        Dim linha = vendas.FormataLinhaImpressao("BANQUETE 50 PESSOAS", 10000D, "1", 10000D, "LAYOUT1")
        Assert.Equal(48, linha.TrimEnd(vbCr, vbLf).Length)
        Assert.StartsWith("BANQUETE 50 PESSOAS", linha)
    End Sub

End Class
