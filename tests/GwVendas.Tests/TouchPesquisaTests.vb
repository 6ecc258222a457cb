Imports GwVendas
Imports Xunit

''' <summary>
''' The search box of the counter touch screen's tiles (frm_touch_subgrupos_produtos_obs.txtBtnPesquisa), store 9803, till 3: a
''' part of a name typed lists the matching products as tiles, and the touched one is posted.
''' </summary>
Public Class TouchPesquisaTests
    Inherits TestesEspeciais

    Private Const Loja As Integer = 9803
    Private Const NumeroCaixa As Integer = 3

    Public Sub New()
        MyBase.New(Loja, NumeroCaixa)
        InsereProdutos("BEBIDAS", 1, (501, "SUCO DE LARANJA", 8.5D))
        InsereProdutos("PRATOS", 2, (502, "PICANHA NA CHAPA", 80D), (503, "PICANHA ACEBOLADA", 85D))
    End Sub

    ''' <summary>"PICANHA" typed in the search box: the two picanhas are the product tiles; the touched one is posted on the counter.</summary>
    <Fact>
    Public Sub Balcao_PesquisaListaOsProdutosEOTocadoELancado()
        Using mensagens As New RespondeMensagens(DialogResult.OK), vigia As New Vigia(60)
            Dim tela = AmbienteEspeciais.AbreBalcaoTouch(ambiente, Loja, NumeroCaixa, mensagens)
            Dim tiles = mdl_formularios.form_touch_sub_prod_obs
            tiles.txtBtnPesquisa.Text = "PICANHA"
            Application.DoEvents()
            Dim listados = AmbienteEspeciais.Tiles(tiles.tcProdutos)
            Assert.True(listados.Count = 2, String.Join(" / ", listados) & " " & mensagens.ToString)
            Assert.All(listados, Sub(t) Assert.StartsWith("PICANHA", t, StringComparison.OrdinalIgnoreCase))
            AmbienteEspeciais.Toca(tiles.tcProdutos, "PICANHA ACEBOLADA")

            Dim itens = Lancados(1, mensagens)
            Assert.Equal(503, CInt(itens.Rows(0)("codigo_produto")))
            Assert.Equal(85.0, CDbl(itens.Rows(0)("total")), 2)
            Assert.Equal(1, tela.ltViewProdutos.RowCount)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub
End Class
