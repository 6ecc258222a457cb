Imports Xunit

''' <summary>
''' Cards grouped on the receipt screen (gw_cartaoagrupado): Vendas.MesaAgrupaExcluir with a comma list of cards, which the
''' screen calls to take the listed cards out of their groups before it groups them again. Store 9432, till 2.
''' </summary>
Public Class AgrupamentoMesasTests
    Implements IDisposable

    Private Const Loja As Integer = 9432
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
    Public Sub DesagrupaLista_RetornaSucessoETiraOsCartoes()
        For Each cartao In {12, 15}
            ambiente.Consulta("INSERT INTO gw_cartaoagrupado(numero,cartao,datahora,codigo_operador,nome_operador,idloja) VALUES(77,@p0,NOW(),1,'ANA SOUZA',@p1)", cartao, Loja)
        Next
        Dim vendas = ambiente.NovaVendas(Loja, NumeroCaixa)
        Assert.True(vendas.MesaAgrupaExcluir("12, 15", False))
        Assert.Equal(0, ambiente.Consulta("SELECT cartao FROM gw_cartaoagrupado WHERE idloja=@p0", Loja).Rows.Count)
    End Sub

End Class
