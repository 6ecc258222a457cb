Imports GwVendas
Imports Xunit

''' <summary>
''' A combo (frm_combo_lancamento with frm_combo_montagem: one item from each category) on the counter touch screen, store 9741.
''' The combo costs 30,00: one sandwich (X-Burger 20,00) and one drink (soda 6,00 or juice 8,00).
''' </summary>
Public Class ComboTests
    Inherits TestesEspeciais

    Private Const Loja As Integer = 9741
    Private Const NumeroCaixa As Integer = 3

    Public Sub New()
        MyBase.New(Loja, NumeroCaixa)
        InsereProdutos("COMBOS", 1, (801, "COMBO LANCHE", 30D))
        InsereProdutos("ITENS", 2, (802, "X-BURGER", 20D), (803, "REFRIGERANTE", 6D), (804, "SUCO NATURAL", 8D))
        AmbienteEspeciais.Especial(ambiente, Loja, 801, combo:=True, montagem:="COMBO LANCHE")
        AmbienteEspeciais.ItemCombo(ambiente, Loja, "COMBO LANCHE", "LANCHE", 1, 802, 1, 1D)
        AmbienteEspeciais.ItemCombo(ambiente, Loja, "COMBO LANCHE", "BEBIDA", 2, 803, 1, 1D)
        AmbienteEspeciais.ItemCombo(ambiente, Loja, "COMBO LANCHE", "BEBIDA", 2, 804, 2, 1D)
    End Sub

    ''' <summary>Taps the combo's tile and runs passos on the combo form while it is open.</summary>
    Private Function MontaCombo(mensagens As RespondeMensagens, passos As Action(Of frm_combo_lancamento)) As frm_mesa_cartao_balcao_touch
        Return AmbienteEspeciais.MontaNoBalcao(ambiente, Loja, NumeroCaixa, mensagens, "COMBOS", "COMBO LANCHE", "do combo", passos)
    End Function

    ''' <summary>The plus button of the item codigo on the assembly page's current category.</summary>
    Private Shared Sub Mais(codigo As Integer)
        Dim montagem = mdl_formularios.form_combo_montagem_touch
        For i = 0 To montagem.tvProdutos.RowCount - 1
            Dim linha = montagem.tvProdutos.GetDataRow(i)
            If linha IsNot Nothing AndAlso CInt(linha("codigo")) = codigo Then
                montagem.AlteraQuantidadeItem(True, i)
                Return
            End If
        Next
        Assert.Fail("sem o item " & codigo & " na categoria " & montagem.posicaoMontagem & ": " & montagem.tvProdutos.RowCount & " itens")
    End Sub

    ''' <summary>
    ''' X-Burger from the first category, soda from the second: the combo and its two items are posted tied together
    ''' (principal_id = montagem_id) and the combo's 30,00 is shared between the items; the cart shows one combo.
    ''' </summary>
    <Fact>
    Public Sub Combo_UmItemDeCadaCategoriaChegaAoCarrinho()
        Using mensagens As New RespondeMensagens(DialogResult.OK), vigia As New Vigia(90)
            Dim tela = MontaCombo(mensagens,
                Sub(f)
                    Mais(802)
                    mdl_formularios.form_combo_montagem_touch.btnProximo.PerformClick()
                    Mais(803)
                    AmbienteEspeciais.Toca(f.tbMenu, "FINALIZAR")
                End Sub)
            Dim itens = Lancados(3, mensagens)
            Dim linha = Function(codigo As Integer) itens.Rows.Cast(Of DataRow).Single(Function(r) CInt(r("codigo_produto")) = codigo)
            Assert.Equal("COMBO", linha(801)("tipo_produto").ToString)
            Dim combo = CLng(linha(801)("principal_id"))
            Assert.True(combo > 0)
            Assert.Equal(combo, CLng(linha(802)("montagem_id")))
            Assert.Equal(combo, CLng(linha(803)("montagem_id")))
            Assert.Equal(30.0, itens.Rows.Cast(Of DataRow).Sum(Function(r) CDbl(r("total"))), 2)
            Assert.Equal(1, tela.ltViewProdutos.RowCount)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub

    ''' <summary>Finishing with the drink category still empty posts nothing and goes back to the assembly page.</summary>
    <Fact>
    Public Sub Combo_CategoriaSemItemNaoFinaliza()
        Using mensagens As New RespondeMensagens(DialogResult.OK), vigia As New Vigia(90)
            Dim pagina As Object = Nothing
            MontaCombo(mensagens,
                Sub(f)
                    Mais(802)
                    AmbienteEspeciais.Toca(f.tbMenu, "FINALIZAR")
                    pagina = f.navFrame.SelectedPage
                    Assert.Same(f.pagMontagem, pagina)
                End Sub)
            Assert.Equal(0, AmbienteEspeciais.Itens(ambiente, Loja).Rows.Count)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub

    ''' <summary>The sandwich category takes one item: a second one gets the code's message and is not added.</summary>
    <Fact>
    Public Sub Combo_AlemDoMaximoDaCategoriaRecusado()
        Using mensagens As New RespondeMensagens(DialogResult.OK), vigia As New Vigia(90)
            Dim itensCombo As Integer = -1
            MontaCombo(mensagens,
                Sub(f)
                    Mais(802)
                    Mais(802)
                    itensCombo = mdl_formularios.vendasFuncoes.LancamentoDados.ListagemLancamento.Where(Function(x) x.SetorLancamento = "MONTAGEM").Sum(Function(x) CInt(x.Quantidade))
                    f.FecharForm(False)
                End Sub)
            Assert.True(mensagens.Disse("Quantidade superior ao permitido no grupo!"), mensagens.ToString)
            Assert.Equal(1, itensCombo)
            Assert.Equal(0, AmbienteEspeciais.Itens(ambiente, Loja).Rows.Count)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub
End Class

''' <summary>
''' A burger (frm_hamburguer_lancamento with the required and add-on pages) on the counter touch screen, store 9742: the
''' X-Salada (25,00) asks how the meat is done (required title PONTO) and takes an egg (3,00) as add-on.
''' </summary>
Public Class HamburguerTests
    Inherits TestesEspeciais

    Private Const Loja As Integer = 9742
    Private Const NumeroCaixa As Integer = 3

    Public Sub New()
        MyBase.New(Loja, NumeroCaixa)
        InsereProdutos("LANCHES", 1, (901, "X-SALADA", 25D))
        InsereProdutos("OPCOES", 2, (902, "AO PONTO", 0D), (903, "BEM PASSADO", 0D), (904, "OVO", 3D))
        AmbienteEspeciais.Especial(ambiente, Loja, 901, hamburguer:=True, obrigatorio:="PONTO CARNE", adicional:="EXTRAS LANCHE")
        AmbienteEspeciais.Obrigatorio(ambiente, Loja, "PONTO CARNE", "PONTO", 902, 1)
        AmbienteEspeciais.Obrigatorio(ambiente, Loja, "PONTO CARNE", "PONTO", 903, 2)
        AmbienteEspeciais.Adicional(ambiente, Loja, "EXTRAS LANCHE", 904, 1)
    End Sub

    Private Function MontaLanche(mensagens As RespondeMensagens, passos As Action(Of frm_hamburguer_lancamento)) As frm_mesa_cartao_balcao_touch
        Return AmbienteEspeciais.MontaNoBalcao(ambiente, Loja, NumeroCaixa, mensagens, "LANCHES", "X-SALADA", "do lanche", passos)
    End Function

    ''' <summary>
    ''' Well done (the required choice, tapped after the other choice of its title, which it replaces) and an egg: the burger,
    ''' its choice and its add-on are posted tied together, 28,00 in all.
    ''' </summary>
    <Fact>
    Public Sub Hamburguer_PontoEOvoChegamAoCarrinho()
        Using mensagens As New RespondeMensagens(DialogResult.OK), vigia As New Vigia(90)
            Dim tela = MontaLanche(mensagens,
                Sub(f)
                    AmbienteEspeciais.EscolheObrigatorio(f.tbMenu, 902)
                    AmbienteEspeciais.EscolheObrigatorio(f.tbMenu, 903)
                    AmbienteEspeciais.Toca(f.tbMenu, "ADICIONAIS")
                    AmbienteEspeciais.Toca(mdl_formularios.form_pizza_adicionais_touch.tcProdutos, "OVO")
                    AmbienteEspeciais.Toca(f.tbMenu, "FINALIZAR")
                End Sub)
            Dim itens = Lancados(3, mensagens)
            Dim linha = Function(codigo As Integer) itens.Rows.Cast(Of DataRow).Single(Function(r) CInt(r("codigo_produto")) = codigo)
            Assert.Equal("HAMBURGUER", linha(901)("tipo_produto").ToString)
            Dim lanche = CLng(linha(901)("principal_id"))
            Assert.True(lanche > 0)
            Assert.Equal(lanche, CLng(linha(903)("obrigatorio_id")))
            Assert.Equal(lanche, CLng(linha(904)("adicionais_id")))
            Assert.Equal(28.0, itens.Rows.Cast(Of DataRow).Sum(Function(r) CDbl(r("total"))), 2)
            Assert.Equal(1, tela.ltViewProdutos.RowCount)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub

    ''' <summary>Finishing without the required choice posts nothing and goes back to the required page.</summary>
    <Fact>
    Public Sub Hamburguer_SemOObrigatorioNaoFinaliza()
        Using mensagens As New RespondeMensagens(DialogResult.OK), vigia As New Vigia(90)
            MontaLanche(mensagens,
                Sub(f)
                    AmbienteEspeciais.Toca(f.tbMenu, "ADICIONAIS")
                    AmbienteEspeciais.Toca(mdl_formularios.form_pizza_adicionais_touch.tcProdutos, "OVO")
                    AmbienteEspeciais.Toca(f.tbMenu, "FINALIZAR")
                    Assert.Same(f.pagObrigatorio, f.navFrame.SelectedPage)
                End Sub)
            Assert.Equal(0, AmbienteEspeciais.Itens(ambiente, Loja).Rows.Count)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub
End Class
