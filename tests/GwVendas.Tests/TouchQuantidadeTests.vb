Imports System.Reflection
Imports GwVendas
Imports Xunit

''' <summary>
''' The quantity keypad of the counter touch screen (frm_teclado_touch_qtd_produto, opened by touching the default quantity of
''' frm_touch_subgrupos_produtos_obs), store 9801, till 3: the quantity typed on its keys is the next product tile's quantity.
''' </summary>
Public Class TouchQuantidadeTests
    Inherits TestesEspeciais

    Private Const Loja As Integer = 9801
    Private Const NumeroCaixa As Integer = 3

    Public Sub New()
        MyBase.New(Loja, NumeroCaixa)
        InsereProdutos("PRATOS", 1, (502, "PICANHA NA CHAPA", 80D))
    End Sub

    ''' <summary>The operator touches the default quantity (the label's Click).</summary>
    Private Shared Sub TocaQuantidade(tiles As frm_touch_subgrupos_produtos_obs)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tiles.lblQtdPadrao, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>The quantity typed in the keypad's field and Enter (its KeyDown handler, as the keypad's confirm key sends it).</summary>
    Private Shared Sub Digita(campo As Control, texto As String)
        campo.Text = texto
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(campo, {New KeyEventArgs(Keys.Enter)})
        Application.DoEvents()
    End Sub

    ''' <summary>3 typed in the keypad and confirmed: the default quantity shows 3 and the next product tile posts 3 of it (240,00) on the counter.</summary>
    <Fact>
    Public Sub Balcao_TecladoDeQuantidadeDefineOProximoItem()
        Using mensagens As New RespondeMensagens(DialogResult.OK), vigia As New Vigia(60)
            Dim tela = AmbienteEspeciais.AbreBalcaoTouch(ambiente, Loja, NumeroCaixa, mensagens)
            Dim tiles = mdl_formularios.form_touch_sub_prod_obs
            Dim estado As String = ""
            Using teclado As New OperaJanela(Of frm_teclado_touch_qtd_produto)(
                Sub(f)
                    Digita(f.txtQuantidade, "3")
                    estado = f.txtQuantidade.Text & "/" & f.DialogResult.ToString & "/" & f.Quantidade
                End Sub)
                TocaQuantidade(tiles)
                Assert.True(teclado.Executou, "o teclado não abriu: " & mensagens.ToString)
                If teclado.Erro IsNot Nothing Then Throw teclado.Erro
            End Using
            Assert.True(tiles.lblQtdPadrao.Text = "3", estado & " " & mensagens.ToString)
            AmbienteEspeciais.Toca(tiles.tcSubGrupos, "PRATOS")
            AmbienteEspeciais.Toca(tiles.tcProdutos, "PICANHA NA CHAPA")

            Dim itens = Lancados(1, mensagens)
            Assert.Equal(3.0, CDbl(itens.Rows(0)("quantidade")))
            Assert.Equal(240.0, CDbl(itens.Rows(0)("total")), 2)
            Assert.Equal("BALCAO", itens.Rows(0)("modulo").ToString)
            Assert.Equal(1, tela.ltViewProdutos.RowCount)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub

    ''' <summary>A zero confirmed on the keypad: the code's "Quantidade inválida!", and the default quantity stays 1.</summary>
    <Fact>
    Public Sub Balcao_QuantidadeZeroEInvalida()
        Using mensagens As New RespondeMensagens(DialogResult.OK), vigia As New Vigia(60)
            AmbienteEspeciais.AbreBalcaoTouch(ambiente, Loja, NumeroCaixa, mensagens)
            Dim tiles = mdl_formularios.form_touch_sub_prod_obs
            Using teclado As New OperaJanela(Of frm_teclado_touch_qtd_produto)(
                Sub(f)
                    Digita(f.txtQuantidade, "0")
                End Sub)
                TocaQuantidade(tiles)
                Assert.True(teclado.Executou, "o teclado não abriu: " & mensagens.ToString)
                If teclado.Erro IsNot Nothing Then Throw teclado.Erro
            End Using
            Assert.True(mensagens.Disse("Quantidade inválida!"), mensagens.ToString)
            Assert.Equal("1", tiles.lblQtdPadrao.Text)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub

    ''' <summary>The keypad's back key with part of the quantity selected deletes that part only: 125 with the 2 selected gives 15.</summary>
    <Fact>
    Public Sub TecladoDeQuantidade_VoltarApagaSoOSelecionado()
        AmbienteGwVendas.CarregaSistema(ambiente, Loja, NumeroCaixa)
        Using tela As New frm_teclado_touch_qtd_produto()
            tela.NovoFormLoad("125")
            tela.Show()
            tela.txtQuantidade.SelectionStart = 1
            tela.txtQuantidade.SelectionLength = 1
            Teclas.Pressiona(Teclas.Campo(Of Form)(tela, "teclaLocal"), "VOLTAR")
            Assert.Equal("15", tela.txtQuantidade.Text)
        End Using
    End Sub
End Class
