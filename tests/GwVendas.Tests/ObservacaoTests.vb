Imports System.Reflection
Imports GwVendas
Imports Xunit

''' <summary>
''' Item notes (store 9744, till 3): on the keyboard screen's quantity "*" opens frm_observacao_edicao with the product's preset
''' notes; in a burger's assembly the note panel (frm_observacao_montagem) and its free-text note (frm_observacao); on the touch
''' screen the note tiles of frm_touch_subgrupos_produtos_obs, whose writing on a posted item re-reads the licence file.
''' </summary>
Public Class ObservacaoTests
    Inherits TestesEspeciais

    Private Const Loja As Integer = 9744
    Private Const NumeroCaixa As Integer = 3

    Public Sub New()
        MyBase.New(Loja, NumeroCaixa)
        InsereProdutos("BEBIDAS", 1, (501, "SUCO DE LARANJA", 8.5D))
        InsereProdutos("LANCHES", 2, (901, "X-SALADA", 25D), (902, "AO PONTO", 0D))
        AmbienteEspeciais.Observacoes(ambiente, Loja, "OBS BEBIDA", 501, "SEM GELO", "COM LIMAO")
        AmbienteEspeciais.Especial(ambiente, Loja, 901, hamburguer:=True, obrigatorio:="PONTO CARNE")
        AmbienteEspeciais.Obrigatorio(ambiente, Loja, "PONTO CARNE", "PONTO", 902, 1)
        AmbienteEspeciais.Observacoes(ambiente, Loja, "OBS LANCHE", 901, "SEM CEBOLA")
    End Sub

    Private Shared Sub Tecla(campo As Control, metodo As String, tecla As Keys)
        GetType(Control).GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(campo, {New KeyEventArgs(tecla)})
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Keyboard counter: code 501, Enter, then "*" in the quantity opens the notes editor with the juice's preset notes; the
    ''' operator taps "SEM GELO" and confirms; the note is in the screen's notes field and Enter posts the juice with it.
    ''' </summary>
    <Fact>
    Public Sub Teclado_AsteriscoDaQuantidadeAbreAsNotasEANotaVaiComOItem()
        Using mensagens As New RespondeMensagens(DialogResult.OK), vigia As New Vigia(60)
            ambiente.InsereAbertura(Loja, NumeroCaixa, 7, "ANA SOUZA", 0D)
            AmbienteGwVendas.CarregaSistema(ambiente, Loja, NumeroCaixa)
            AmbienteGwVendas.EntraComo(ambiente, 7)
            AmbienteGwVendas.EscolheModulo("BalcãoTeclado")
            AmbienteGwVendas.Espera(Function() mdl_formularios.form_mesa_cartao_balcao_teclado IsNot Nothing AndAlso mdl_formularios.form_mesa_cartao_balcao_teclado.Visible)
            Dim tela = mdl_formularios.form_mesa_cartao_balcao_teclado
            tela.txtCodigoProduto.Text = "501"
            Tecla(tela.txtCodigoProduto, "OnKeyUp", Keys.D1)
            Tecla(tela.txtCodigoProduto, "OnKeyDown", Keys.Enter)
            Dim notas As New List(Of String)
            Using edicao As New OperaJanela(Of frm_observacao_edicao)(
                Sub(f)
                    For i = 0 To f.tlViewObservacao.RowCount - 1
                        notas.Add(f.tlViewObservacao.GetDataRow(i)("obs").ToString)
                        If f.tlViewObservacao.GetDataRow(i)("obs").ToString = "SEM GELO" Then f.tlViewObservacao.FocusedRowHandle = i
                    Next
                    f.ObterDadosGrid()
                    f.btnConfirma.PerformClick()
                End Sub)
                Tecla(tela.txtQtd, "OnKeyDown", Keys.Multiply)
                Assert.True(edicao.Executou, "as notas não abriram: " & mensagens.ToString)
                If edicao.Erro IsNot Nothing Then Throw edicao.Erro
            End Using
            Assert.Equal({"SEM GELO", "COM LIMAO"}, notas.ToArray())
            Assert.Equal("SEM GELO", tela.cmbObservacoes.Text.Trim)
            Tecla(tela.cmbObservacoes, "OnKeyDown", Keys.Enter)

            Dim itens = Lancados(1, mensagens)
            Assert.Equal("SEM GELO", itens.Rows(0)("observacao_pedido").ToString.Trim)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub

    ''' <summary>
    ''' Burger assembly: with the sandwich's row chosen, its preset note tile "SEM CEBOLA" and a typed note "BEM QUENTE"
    ''' (the panel's add button opens frm_observacao) go on the sandwich; finishing posts them with it.
    ''' </summary>
    <Fact>
    Public Sub Montagem_NotaDoTileENotaDigitadaVaoComOLanche()
        Using mensagens As New RespondeMensagens(DialogResult.OK), vigia As New Vigia(90)
            AmbienteEspeciais.AbreBalcaoTouch(ambiente, Loja, NumeroCaixa, mensagens)
            Dim tiles = mdl_formularios.form_touch_sub_prod_obs
            Dim notasTile As New List(Of String)
            Using janela As New OperaJanela(Of frm_hamburguer_lancamento)(
                Sub(f)
                    AmbienteEspeciais.Toca(f.tbMenu, "OBRIGATÓRIO")
                    Dim obrig = mdl_formularios.form_pizza_obrigatorio_touch
                    If obrig.grdControlProdutos.DataSource Is Nothing Then obrig.NovoFormLoad()
                    For i = 0 To obrig.grdViewProdutos.RowCount - 1
                        Dim linha = obrig.grdViewProdutos.GetDataRow(i)
                        If linha IsNot Nothing AndAlso CDbl(linha("codigo")) = 902 Then obrig.grdViewProdutos.FocusedRowHandle = i
                    Next
                    obrig.GravaItemLancado()
                    AmbienteEspeciais.Toca(f.tbMenu, "ADICIONAIS")
                    ' The sandwich's row tapped in the item list: its note panel.
                    For i = 0 To f.tvProdutos.RowCount - 1
                        If CInt(f.tvProdutos.GetDataRow(i)("codigo")) = 901 Then f.tvProdutos.FocusedRowHandle = i
                    Next
                    f.SelecionaItemObs()
                    Dim painel = mdl_formularios.form_pizza_adicionais_touch.pcObservacao.Controls.OfType(Of frm_observacao_montagem)().Single()
                    notasTile.AddRange(AmbienteEspeciais.Tiles(painel.tcObs))
                    AmbienteEspeciais.Toca(painel.tcObs, "SEM CEBOLA")
                    Using livre As New OperaJanela(Of frm_observacao)(
                        Sub(o)
                            o.txtObs.Text = "BEM QUENTE"
                            o.btnGravar.PerformClick()
                        End Sub)
                        ' The button takes no focus, so PerformClick skips it: its Click is raised as a tap raises it.
                        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(painel.btnAdicionarObservacao, {EventArgs.Empty})
                        Assert.True(livre.Executou, "a nota livre não abriu")
                        If livre.Erro IsNot Nothing Then Throw livre.Erro
                    End Using
                    AmbienteEspeciais.Toca(f.tbMenu, "FINALIZAR")
                End Sub)
                AmbienteEspeciais.Toca(tiles.tcSubGrupos, "LANCHES")
                AmbienteEspeciais.Toca(tiles.tcProdutos, "X-SALADA")
                If janela.Erro IsNot Nothing Then Throw janela.Erro
            End Using
            Assert.Equal({"SEM CEBOLA"}, notasTile.Select(Function(t) t.ToUpperInvariant()).ToArray())
            Dim itens = AmbienteEspeciais.Itens(ambiente, Loja)
            Dim lanche = itens.Rows.Cast(Of DataRow).SingleOrDefault(Function(r) CInt(r("codigo_produto")) = 901)
            Assert.True(lanche IsNot Nothing, "itens: " & itens.Rows.Count & " " & mensagens.ToString)
            Assert.Equal("SEM CEBOLA BEM QUENTE", lanche("observacao_pedido").ToString.Trim)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub

    ''' <summary>
    ''' Touch counter: the drinks subgroup shows the juice's note tiles; the juice posted and focused in the cart, tapping "SEM GELO" writes the note on the cart's item through
    ''' Vendas.GravaObservacaoProdutoLancado, which re-reads the licence file: the code's licence message, no note written.
    ''' </summary>
    <Fact>
    Public Sub Touch_TileDeNotaRelêALicencaENaoGrava()
        Using mensagens As New RespondeMensagens(DialogResult.OK), vigia As New Vigia(60)
            Dim tela = AmbienteEspeciais.AbreBalcaoTouch(ambiente, Loja, NumeroCaixa, mensagens)
            Dim tiles = mdl_formularios.form_touch_sub_prod_obs
            AmbienteEspeciais.Toca(tiles.tcSubGrupos, "BEBIDAS")
            ' The subgroup's tiles come with the note tiles of its first product, the juice.
            Assert.Equal({"SEM GELO", "COM LIMAO"}, AmbienteEspeciais.Tiles(tiles.tcObservacao).Select(Function(t) t.ToUpperInvariant()).ToArray())
            AmbienteEspeciais.Toca(tiles.tcProdutos, "SUCO DE LARANJA")
            tela.ltViewProdutos.FocusedRowHandle = 0
            IO.File.WriteAllText("C:\EvraFen\GwErros.log", "")
            AmbienteEspeciais.Toca(tiles.tcObservacao, "SEM GELO")
            Assert.Contains("Arquivo de licença não foi encontrado!", AmbienteGwVendas.Impresso("C:\EvraFen\GwErros.log"))
            Dim itens = AmbienteEspeciais.Itens(ambiente, Loja)
            Assert.Equal(1, itens.Rows.Count)
            Assert.Equal("", itens.Rows(0)("observacao_pedido").ToString.Trim)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub
End Class
