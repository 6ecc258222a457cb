Imports GwVendas
Imports Xunit

''' <summary>
''' Building a pizza on the counter touch screen (store 9740, till 3): the pizza's product tile opens frm_pizza_lancamento_touch
''' with its flavour (frm_pizza_montagem_touch), required (frm_pizza_obrigatorio_touch) and add-on (frm_pizza_adicionais_touch)
''' pages; finishing it posts the pizza and its parts to the sale. Calabresa 40,00 and Mussarela 50,00 are flavours of the group
''' PIZZA GRANDE (at most 2 flavours), the crust a required choice, bacon an add-on.
''' </summary>
Public Class PizzaTests
    Inherits TestesEspeciais

    Private Const Loja As Integer = 9740
    Private Const NumeroCaixa As Integer = 3

    Public Sub New()
        MyBase.New(Loja, NumeroCaixa)
        InsereProdutos("PIZZAS", 1, (701, "PIZZA CALABRESA", 40D), (702, "PIZZA MUSSARELA", 50D), (705, "PIZZA PORTUGUESA", 45D))
        InsereProdutos("COMPLEMENTOS", 2, (703, "BORDA CATUPIRY", 8D), (704, "BACON EXTRA", 5D))
        For Each codigo In {701, 702, 705}
            AmbienteEspeciais.Especial(ambiente, Loja, codigo, pizza:=True, montagem:="PIZZA GRANDE", obrigatorio:="BORDAS", adicional:="EXTRAS")
        Next
        AmbienteEspeciais.Fracionado(ambiente, Loja, 701, 702, 705)
        AmbienteEspeciais.SaborPizza(ambiente, Loja, "PIZZA GRANDE", 701, 1, 2)
        AmbienteEspeciais.SaborPizza(ambiente, Loja, "PIZZA GRANDE", 702, 2, 2)
        AmbienteEspeciais.SaborPizza(ambiente, Loja, "PIZZA GRANDE", 705, 3, 2)
        AmbienteEspeciais.Obrigatorio(ambiente, Loja, "BORDAS", "BORDA", 703, 1)
        AmbienteEspeciais.Adicional(ambiente, Loja, "EXTRAS", 704, 1)
    End Sub

    ''' <summary>
    ''' Taps the pizza's tile on the counter screen and runs passos on the pizza form while it is open (its flavour page shows the
    ''' group's flavours; the tapped pizza is its first flavour).
    ''' </summary>
    Private Function MontaPizza(mensagens As RespondeMensagens, passos As Action(Of frm_pizza_lancamento_touch)) As frm_mesa_cartao_balcao_touch
        Return AmbienteEspeciais.MontaNoBalcao(ambiente, Loja, NumeroCaixa, mensagens, "PIZZAS", "PIZZA CALABRESA", "da pizza", passos)
    End Function

    ''' <summary>
    ''' Half Calabresa, half Mussarela, with the required crust and a bacon add-on: each flavour is half a pizza at half its price,
    ''' the parts are tied to the pizza (principal_id = montagem_id = obrigatorio_id = adicionais_id) and the cart shows the pizza.
    ''' </summary>
    <Fact>
    Public Sub Pizza_MeioAMeioComBordaEAdicionalChegaAoCarrinho()
        Using mensagens As New RespondeMensagens(DialogResult.OK), vigia As New Vigia(90)
            Dim listados As String = ""
            Dim tela = MontaPizza(mensagens,
                Sub(f)
                    AmbienteEspeciais.Toca(mdl_formularios.form_pizza_montagem_touch.tcProdutos, "PIZZA MUSSARELA")
                    AmbienteEspeciais.EscolheObrigatorio(f.tbMenu, 703)
                    AmbienteEspeciais.Toca(f.tbMenu, "ADICIONAIS")
                    AmbienteEspeciais.Toca(mdl_formularios.form_pizza_adicionais_touch.tcProdutos, "BACON EXTRA")
                    listados = f.lblTotal.Text.Trim & " " & f.tvProdutos.RowCount
                    AmbienteEspeciais.Toca(f.tbMenu, "FINALIZAR")
                End Sub)
            Assert.Equal("R$ 58,00 4", listados)
            Dim itens = Lancados(4, mensagens)
            Dim linha = Function(codigo As Integer) itens.Rows.Cast(Of DataRow).Single(Function(r) CInt(r("codigo_produto")) = codigo)
            Assert.Equal(0.5, CDbl(linha(701)("quantidade")))
            Assert.Equal(20.0, CDbl(linha(701)("total")), 2)
            Assert.Equal(25.0, CDbl(linha(702)("total")), 2)
            Assert.Equal("PIZZA", linha(701)("tipo_produto").ToString)
            Dim pizza = CLng(linha(701)("principal_id"))
            Assert.True(pizza > 0)
            Assert.Equal(pizza, CLng(linha(702)("montagem_id")))
            Assert.Equal(pizza, CLng(linha(703)("obrigatorio_id")))
            Assert.Equal(pizza, CLng(linha(704)("adicionais_id")))
            Assert.Equal(58.0, itens.Rows.Cast(Of DataRow).Sum(Function(r) CDbl(r("total"))), 2)
            ' The cart shows the pizza as one item that lists its parts.
            Assert.Equal(1, tela.ltViewProdutos.RowCount)
            Dim carrinho = CType(tela.grdControlProdutosCv.DataSource, DataTable).Rows(0)
            Assert.Equal(58.0, CDbl(carrinho("total")), 2)
            Assert.Contains("1/2 PIZZA MUSSARELA", carrinho("descricao_produto").ToString)
            Assert.Contains("BORDA CATUPIRY", carrinho("descricao_produto").ToString)
            Assert.False(mdl_formularios.form_pizza_lancamento_touch IsNot Nothing AndAlso mdl_formularios.form_pizza_lancamento_touch.Visible)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub

    ''' <summary>With "pizza by the dearest flavour" set, half Calabresa (40,00) and half Mussarela (50,00) cost 50,00: the form shows it and the sale carries the 5,00 gap as a surcharge.</summary>
    <Fact>
    Public Sub Pizza_PeloMaiorPrecoCustaOSaborMaisCaro()
        ambiente.Consulta("UPDATE mirevel SET pizza_maiorpreco='1' WHERE idloja=@p0", Loja)
        Using mensagens As New RespondeMensagens(DialogResult.OK), vigia As New Vigia(90)
            Dim total As String = ""
            MontaPizza(mensagens,
                Sub(f)
                    AmbienteEspeciais.Toca(mdl_formularios.form_pizza_montagem_touch.tcProdutos, "PIZZA MUSSARELA")
                    total = f.lblTotal.Text.Trim
                    AmbienteEspeciais.Toca(f.tbMenu, "FINALIZAR")
                End Sub)
            Dim itens = Lancados(2, mensagens)
            Assert.Equal(50.0, itens.Rows.Cast(Of DataRow).Sum(Function(r) CDbl(r("total"))), 2)
            Assert.Equal("R$ 50,00", total)
            Assert.Equal(5.0, itens.Rows.Cast(Of DataRow).Sum(Function(r) CDbl(r("acrescimo"))), 2)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub

    ''' <summary>The group takes at most 2 flavours: a third gets the code's message and stays out of the pizza.</summary>
    <Fact>
    Public Sub Pizza_TerceiroSaborAlemDoMaximoRecusado()
        Using mensagens As New RespondeMensagens(DialogResult.OK), vigia As New Vigia(90)
            Dim sabores As Integer = -1
            MontaPizza(mensagens,
                Sub(f)
                    AmbienteEspeciais.Toca(mdl_formularios.form_pizza_montagem_touch.tcProdutos, "PIZZA MUSSARELA")
                    AmbienteEspeciais.Toca(mdl_formularios.form_pizza_montagem_touch.tcProdutos, "PIZZA PORTUGUESA")
                    sabores = f.tvProdutos.RowCount
                    AmbienteEspeciais.Toca(f.tbMenu, "FINALIZAR")
                End Sub)
            Assert.True(mensagens.Disse("Quantidade máxima permitida excedida!"), mensagens.ToString)
            Assert.Equal(2, sabores)
            Dim itens = AmbienteEspeciais.Itens(ambiente, Loja)
            Assert.Equal({701, 702}, itens.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("codigo_produto"))).OrderBy(Function(c) c).ToArray())
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub

    ''' <summary>
    ''' Three flavours with the crust chosen between the second and the third: the shares still make one whole pizza (the third
    ''' flavour takes the rounding, 0,334).
    ''' </summary>
    <Fact>
    Public Sub Pizza_TresSaboresComBordaNoMeioSomamUmaPizza()
        ambiente.Consulta("UPDATE gw_produto_pizza_subgrupo SET qtd_maxima=3 WHERE idloja=@p0", Loja)
        Using mensagens As New RespondeMensagens(DialogResult.OK), vigia As New Vigia(90)
            Dim partes As Double = 0
            MontaPizza(mensagens,
                Sub(f)
                    AmbienteEspeciais.Toca(mdl_formularios.form_pizza_montagem_touch.tcProdutos, "PIZZA MUSSARELA")
                    AmbienteEspeciais.EscolheObrigatorio(f.tbMenu, 703)
                    AmbienteEspeciais.Toca(mdl_formularios.form_pizza_montagem_touch.tcProdutos, "PIZZA PORTUGUESA")
                    partes = mdl_formularios.vendasFuncoes.LancamentoDados.ListagemLancamento.Where(Function(i) i.SetorLancamento = "MONTAGEM").Sum(Function(i) CDbl(i.Quantidade))
                    AmbienteEspeciais.Toca(f.tbMenu, "FINALIZAR")
                End Sub)
            Assert.Equal(1.0, partes, 3)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub

    ''' <summary>
    ''' Editing the posted pizza from the counter touch screen (its edit of a special item, EditaProdutoEspecial): the pizza builder
    ''' opens on the posted pizza (idLancamentoEdicao), and its loader of the posted parts (Vendas.CarregaItensMontagem) re-reads
    ''' the licence file: the code's licence message, the builder lists nothing, and the posted rows stay as they were.
    ''' </summary>
    <Fact>
    Public Sub Pizza_EdicaoDaPizzaLancadaRelêALicenca()
        Using mensagens As New RespondeMensagens(DialogResult.OK), vigia As New Vigia(90)
            Dim tela = MontaPizza(mensagens,
                Sub(f)
                    AmbienteEspeciais.EscolheObrigatorio(f.tbMenu, 703)
                    AmbienteEspeciais.Toca(f.tbMenu, "FINALIZAR")
                End Sub)
            Dim antes = Lancados(2, mensagens)
            Dim pizza = CLng(antes.Rows(0)("principal_id"))
            mensagens.Textos.Clear()
            Dim listados As Integer = -1
            Dim edicao As Double = 0
            Using janela As New OperaJanela(Of frm_pizza_lancamento_touch)(
                Sub(f)
                    edicao = f.idLancamentoEdicao
                    listados = f.tvProdutos.RowCount
                End Sub)
                tela.EditaProdutoEspecial()
                Assert.True(janela.Executou, "a montagem não abriu: " & mensagens.ToString)
                If janela.Erro IsNot Nothing Then Throw janela.Erro
            End Using
            Assert.Equal(CDbl(pizza), edicao)
            Assert.Equal(0, listados)
            Assert.True(mensagens.Disse("licença"), mensagens.ToString)
            Dim depois = AmbienteEspeciais.Itens(ambiente, Loja)
            Assert.Equal(2, depois.Rows.Count)
            Assert.Equal(antes.Rows.Cast(Of DataRow).Sum(Function(r) CDbl(r("total"))), depois.Rows.Cast(Of DataRow).Sum(Function(r) CDbl(r("total"))), 2)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub

    ''' <summary>
    ''' The search inside the pizza builder: a name typed in its code field opens the product search with it (PesquisaProduto, as
    ''' the field's key does); the flavour chosen there comes back with its description. Adding it with Enter (GravaProdutoTeclado)
    ''' goes through the product's group checks, which re-read the licence file: the code's licence message, the flavour not added.
    ''' </summary>
    <Fact>
    Public Sub Pizza_PesquisaNaMontagemAchaOSaborEOLancamentoRelêALicenca()
        Using mensagens As New RespondeMensagens(DialogResult.OK), vigia As New Vigia(90)
            Dim descricao As String = ""
            Dim listados As Integer = -1
            Dim linhas As Integer = -1
            Dim disse As String = ""
            MontaPizza(mensagens,
                Sub(f)
                    Using pesquisa As New OperaJanela(Of frm_pesquisa_produtos)(
                        Sub(p)
                            listados = p.tvProdutos.RowCount
                            p.tvProdutos.FocusedRowHandle = 0
                            p.ConfirmaProduto()
                        End Sub)
                        f.txtCodigo.txt.Text = "PORTUGUESA"
                        f.PesquisaProduto()
                        If pesquisa.Erro IsNot Nothing Then Throw pesquisa.Erro
                    End Using
                    descricao = f.lblDescricao.Text & " " & f.txtCodigo.txt.Text
                    mensagens.Textos.Clear()
                    f.GravaProdutoTeclado()
                    disse = mensagens.ToString
                    linhas = f.tvProdutos.RowCount
                End Sub)
            Assert.Equal(1, listados)
            Assert.Equal("Pizza Portuguesa 705", descricao)
            Assert.Contains("Arquivo de licença não foi encontrado!", disse)
            Assert.Equal(1, linhas)
            Assert.Equal(0, AmbienteEspeciais.Itens(ambiente, Loja).Rows.Count)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub
End Class
