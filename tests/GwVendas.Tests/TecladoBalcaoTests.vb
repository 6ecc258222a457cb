Imports System.Reflection
Imports GwVendas
Imports Xunit

''' <summary>
''' Selling on the keyboard screen (frm_mesa_cartao_balcao_teclado), store 9743, till 3, opened as the program opens it (module
''' tile, fiscal check, open till): on the counter the product code and quantity are typed and Enter posts the item to the
''' cart; a text in the code field opens the product search; on a table the number typed goes to the table check, which
''' re-reads the licence file.
''' </summary>
Public Class TecladoBalcaoTests
    Inherits TestesEspeciais

    Private Const Loja As Integer = 9743
    Private Const NumeroCaixa As Integer = 3

    Public Sub New()
        MyBase.New(Loja, NumeroCaixa)
        InsereProdutos("BEBIDAS", 1, (501, "SUCO DE LARANJA", 8.5D))
        InsereProdutos("PRATOS", 2, (502, "PICANHA NA CHAPA", 80D))
        InserePizzas()
    End Sub

    ''' <summary>Code 501 (the description shows), Enter, quantity 3, Enter: 3 juices are posted on the counter and the cart lists them.</summary>
    <Fact>
    Public Sub Balcao_CodigoEQuantidadeLancamOItem()
        Using mensagens As New RespondeMensagens(DialogResult.OK), vigia As New Vigia(60)
            Dim tela = AmbienteEspeciais.AbreTeclado(ambiente, Loja, NumeroCaixa, "BalcãoTeclado", mensagens)
            AmbienteEspeciais.Digita(tela.txtCodigoProduto, "501")
            Assert.Equal("Suco De Laranja", tela.lblDescricaoProduto.Text)
            AmbienteEspeciais.Tecla(tela.txtCodigoProduto, Keys.Enter)
            AmbienteEspeciais.Digita(tela.txtQtd, "3")
            AmbienteEspeciais.Tecla(tela.txtQtd, Keys.Enter)

            Dim itens = Lancados(1, mensagens)
            Assert.Equal(501, CInt(itens.Rows(0)("codigo_produto")))
            Assert.Equal(3.0, CDbl(itens.Rows(0)("quantidade")))
            Assert.Equal(25.5, CDbl(itens.Rows(0)("total")), 2)
            Assert.Equal("BALCAO", itens.Rows(0)("modulo").ToString)
            Assert.Equal(1, tela.grdViewProdutos.RowCount)
            Assert.Equal("R$ 25,50", tela.lblTotal.Text.Trim)
            ' The fields are cleared for the next item.
            Assert.Equal("", tela.txtCodigoProduto.Text)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub

    ''' <summary>A name in the code field opens the product search with it; the product chosen there is posted (quantity left empty: 1).</summary>
    <Fact>
    Public Sub Balcao_NomeNoCodigoAbreAPesquisaEOEscolhidoELancado()
        Using mensagens As New RespondeMensagens(DialogResult.OK), vigia As New Vigia(60)
            Dim tela = AmbienteEspeciais.AbreTeclado(ambiente, Loja, NumeroCaixa, "BalcãoTeclado", mensagens)
            Dim listados As Integer = -1
            Using pesquisa As New OperaJanela(Of frm_pesquisa_produtos)(
                Sub(f)
                    listados = CType(f.grdControlProdutos.DataSource, DataTable).Rows.Count
                    f.tvProdutos.FocusedRowHandle = 0
                    f.ConfirmaProduto()
                End Sub)
                AmbienteEspeciais.Digita(tela.txtCodigoProduto, "PICANHA")
                Assert.True(pesquisa.Executou, "a pesquisa não abriu: " & mensagens.ToString)
                If pesquisa.Erro IsNot Nothing Then Throw pesquisa.Erro
            End Using
            Assert.Equal(1, listados)
            Assert.Equal("502", tela.txtCodigoProduto.Text)
            AmbienteEspeciais.Tecla(tela.txtQtd, Keys.Enter)

            Dim itens = Lancados(1, mensagens)
            Assert.Equal("PICANHA NA CHAPA", itens.Rows(0)("descricao_produto").ToString)
            Assert.Equal(1.0, CDbl(itens.Rows(0)("quantidade")))
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub

    ''' <summary>
    ''' A pizza's code on the keyboard counter opens the pizza builder (frm_pizza_lancamento_touch with the keyboard's code field)
    ''' with the pizza as its first flavour; a second flavour tapped and the finish confirmed (the keyboard screen asks) post
    ''' the two halves. (The screen's check that enables its pizza button re-reads the licence file as it loads and is logged.)
    ''' </summary>
    <Fact>
    Public Sub Balcao_PizzaPeloCodigoAbreAMontagemELanca()
        Using mensagens As New RespondeMensagens(DialogResult.Yes), vigia As New Vigia(60)
            Dim tela = AmbienteEspeciais.AbreTeclado(ambiente, Loja, NumeroCaixa, "BalcãoTeclado", mensagens)
            Assert.Contains("VerificaProdutoComPizzaHabilitado", AmbienteGwVendas.Impresso("C:\EvraFen\GwErros.log"))
            Assert.True(LancaPizzaPeloCodigo(tela), "a montagem não abriu: " & mensagens.ToString)
            Assert.True(mensagens.Disse("Você confirma a finalização deste produto?"), mensagens.ToString)
            Dim itens = AmbienteEspeciais.Itens(ambiente, Loja)
            Assert.Equal({701, 702}, itens.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("codigo_produto"))).OrderBy(Function(c) c).ToArray())
            Assert.All(itens.Rows.Cast(Of DataRow), Sub(r) Assert.Equal(0.5, CDbl(r("quantidade"))))
            Assert.Equal(45.0, itens.Rows.Cast(Of DataRow).Sum(Function(r) CDbl(r("total"))), 2)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub

    ''' <summary>
    ''' The table keyboard screen: the table number typed goes to the table check, which re-reads the licence file
    ''' (its block and closed-table checks in Vendas): the code's licence message, no table listed, nothing posted.
    ''' </summary>
    <Fact>
    Public Sub Mesa_NumeroDaMesaRelêALicencaERecusa()
        Using mensagens As New RespondeMensagens(DialogResult.OK), vigia As New Vigia(60)
            Dim tela = AmbienteEspeciais.AbreTeclado(ambiente, Loja, NumeroCaixa, "MesaTeclado", mensagens)
            mensagens.Textos.Clear()
            AmbienteEspeciais.Digita(tela.txtMesa, "12")
            AmbienteEspeciais.Tecla(tela.txtMesa, Keys.Enter)
            Assert.True(mensagens.Disse("Arquivo de licença não foi encontrado!"), mensagens.ToString)
            Assert.Equal(0, tela.grdViewProdutos.RowCount)
            Assert.Equal(0, AmbienteEspeciais.Itens(ambiente, Loja).Rows.Count)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub
End Class
