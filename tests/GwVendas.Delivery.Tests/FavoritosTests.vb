Imports Xunit
Imports GwVendas
Imports GwVendas.Delivery.Tests.AmbienteDelivery

''' <summary>
''' Menu favourites (frm_favoritos_cardapio, opened as the touch screen's CardapioFavorito opens it): the store's sub-groups and
''' their products as tiles; the favourites engine (TorvaBex.cls_cardapio_favorito) re-reads the licence file on every call.
''' </summary>
Public Class FavoritosTests
    Inherits TestesDelivery

    Public Sub New(a As AmbienteDelivery)
        MyBase.New(a)
        For Each tabela In {"gw_produto", "gw_grupo", "gw_venda_favorito"}
            ambiente.Banco.Consulta("DELETE FROM " & tabela & " WHERE idloja=@p0", Loja)
        Next
        ambiente.Banco.InsereProduto(Loja, 101, "PIZZA CALABRESA", 45D)
        ambiente.Banco.InsereProduto(Loja, 102, "PIZZA MUSSARELA", 42D)
        ambiente.Banco.InsereProduto(Loja, 201, "GUARANA LATA", 6D)
        AmbienteGwVendas.InsereSubGrupo(ambiente.Banco, Loja, "PIZZAS", 1, "COZINHA", 101, 102)
        AmbienteGwVendas.InsereSubGrupo(ambiente.Banco, Loja, "BEBIDAS", 2, "BAR", 201)
        ambiente.MarcaLog()
    End Sub

    Private Shared Function Textos(tiles As DevExpress.XtraEditors.TileControl) As String()
        Return tiles.Groups(0).Items.Cast(Of DevExpress.XtraEditors.TileItem).Select(Function(t) CStr(t.Tag)).ToArray()
    End Function

    ''' <summary>
    ''' The screen opens on the store's sub-groups (in their order) and the first one's products, the products checked and
    ''' saved under a title: the engine's save re-reads the licence file and refuses; nothing is saved.
    ''' </summary>
    <Fact>
    Public Sub Favoritos_ListaSubgruposEProdutosEParaNaLicencaAoGravar()
        Using form As New frm_favoritos_cardapio
            form.Show()
            AmbienteGwVendas.Espera(Function() form.tcSubGrupo.Groups.Count > 0, 3000)
            Assert.DoesNotContain("NullReferenceException", ambiente.ErrosGravados())
            Assert.Equal({"PIZZAS", "BEBIDAS"}, Textos(form.tcSubGrupo))
            Assert.Equal({"101", "102"}, Textos(form.tcProdutoCardapio))
            ' A tile control starts with 5 rows (its default).
            form.tcProdutoCardapio.Groups(0).Items(0).Checked = True
            form.cboTitulos.cbo.Text = "NOITE"
            ambiente.MarcaLog()
            Clica(form, "btnGravar_Click")
            form.Fechar()
        End Using
        Assert.Contains(SemLicenca, ambiente.ErrosGravados())
        Assert.Contains("cls_cardapio_favorito.GravaFavorito", ambiente.ErrosGravados())
        Assert.Equal(0, ambiente.Banco.Consulta("SELECT id FROM gw_venda_favorito WHERE idloja=@p0", Loja).Rows.Count)
    End Sub

    ''' <summary>Products checked but no title: the code's own "Necessário informar o título do favorito!", and the engine is not called.</summary>
    <Fact>
    Public Sub FavoritoSemTitulo_PedeOTitulo()
        Using form As New frm_favoritos_cardapio
            form.Show()
            AmbienteGwVendas.Espera(Function() form.tcProdutoCardapio.Groups.Count > 0, 3000)
            form.tcProdutoCardapio.Groups(0).Items(1).Checked = True
            form.cboTitulos.cbo.Text = ""
            ambiente.MarcaLog()
            Clica(form, "btnGravar_Click")
            form.Fechar()
        End Using
        Assert.Contains(mensagens.Textos, Function(t) t.Contains("Necessário informar o título do favorito!"))
        ambiente.SemErros()
    End Sub
End Class
