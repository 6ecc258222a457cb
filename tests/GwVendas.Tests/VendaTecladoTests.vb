Imports GwVendas
Imports Xunit

''' <summary>
''' The keyboard sale's product search (frm_pesquisa_produtos) behind the licence check: the operator types part of a name, the
''' form lists the matching products and confirming one hands its code back to the sales screen. Store 9720, till 3.
''' </summary>
Public Class VendaTecladoTests
    Inherits TestesEspeciais

    Private Const Loja As Integer = 9720
    Private Const NumeroCaixa As Integer = 3
    Private Const Operador As Integer = 7

    Public Sub New()
        MyBase.New(Loja, NumeroCaixa)
        ambiente.InsereProduto(Loja, 501, "SUCO DE LARANJA", 8.5D)
        ambiente.InsereProduto(Loja, 502, "PICANHA NA CHAPA", 80D)
        ambiente.InsereProduto(Loja, 503, "SUCO DE UVA", 9D)
    End Sub

    ''' <summary>Typing "SUCO" lists the two juices; confirming the focused one gives its code and hides the form.</summary>
    <Fact>
    Public Sub Pesquisa_TextoDigitadoListaEConfirmaOProduto()
        Using mensagens As New RespondeMensagens(DialogResult.OK), vigia As New Vigia(60)
            ambiente.InsereAbertura(Loja, NumeroCaixa, Operador, "ANA SOUZA", 0D)
            AmbienteGwVendas.CarregaSistema(ambiente, Loja, NumeroCaixa)
            AmbienteGwVendas.EntraComo(ambiente, Operador)
            Dim pesquisa As New frm_pesquisa_produtos
            pesquisa.Show()
            Application.DoEvents()
            pesquisa.gwTxtPesquisa.txt.Text = "SUCO"
            Application.DoEvents()
            Dim lista = TryCast(pesquisa.grdControlProdutos.DataSource, DataTable)
            Assert.True(lista IsNot Nothing, "sem lista: " & String.Join(" / ", mensagens.Textos) & AmbienteGwVendas.Impresso("C:\EvraFen\GwErros.log"))
            Assert.Equal(2, lista.Rows.Count)
            Assert.Equal("Informe sua Pesquisa Itens(2)", pesquisa.lciTxtPesquisa.Text)
            pesquisa.tvProdutos.FocusedRowHandle = 0
            Dim codigo = CDbl(pesquisa.tvProdutos.GetFocusedDataRow()("codigo"))
            ' What the confirm button, F5, Enter and a double click on the list all call.
            pesquisa.ConfirmaProduto()
            Assert.Equal(codigo, pesquisa.codigoSelecionado)
            Assert.Contains(codigo, {501.0, 503.0})
            Assert.False(pesquisa.Visible)
            pesquisa.Dispose()
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub
End Class
