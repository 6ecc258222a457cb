Imports System.Reflection
Imports DevExpress.XtraEditors
Imports GwVendas
Imports Xunit

''' <summary>
''' Selling on the touch screen (frm_mesa_cartao_balcao_touch with its embedded frm_touch_subgrupos_produtos_obs) behind the
''' licence check, opened as the program opens it: module chosen on frm_selecao_modulos, fiscal check, till already open, sales
''' screen. Store 9714, till 3; the kitchen's printer is a printer of the Windows spooler (its stand-in writes spool_impressao.txt).
''' </summary>
Public Class VendaTouchTests
    Inherits TestesEspeciais

    Private Const Loja As Integer = 9714
    Private Const NumeroCaixa As Integer = 3
    Private Const Operador As Integer = 7

    Public Sub New()
        MyBase.New(Loja, NumeroCaixa)
        InsereProdutos("PRATOS", 1, (502, "PICANHA NA CHAPA", 80D))
        InsereProdutos("BEBIDAS", 2, (501, "SUCO DE LARANJA", 8.5D), (503, "AGUA SEM GAS", 4D))
        AmbienteGwVendas.CadastraImpressoraSetor(ambiente, Loja, NumeroCaixa, "COZINHA", "IMPRESSORA_COZINHA")
    End Sub

    ''' <summary>The module's screen as the program reaches it: tile chosen, fiscal check, open till, sales screen shown.</summary>
    Private Function AbreTela(modulo As String, mensagens As RespondeMensagens) As frm_mesa_cartao_balcao_touch
        ambiente.InsereAbertura(Loja, NumeroCaixa, Operador, "ANA SOUZA", 0D)
        AmbienteGwVendas.CarregaSistema(ambiente, Loja, NumeroCaixa)
        AmbienteGwVendas.EntraComo(ambiente, Operador)
        ' The table and card modules ask for the number on their keypad as the screen starts; it is answered by the test.
        Using teclado As New OperaJanela(Of frm_teclado_lancamento_mesa_cartao)(Sub(f) f.Fechar())
            AmbienteGwVendas.EscolheModulo(modulo)
            AmbienteGwVendas.Espera(Function() mdl_formularios.form_mesa_cartao_balcao_touch IsNot Nothing AndAlso mdl_formularios.form_mesa_cartao_balcao_touch.Visible)
            AmbienteGwVendas.Espera(Function() teclado.Executou OrElse modulo.StartsWith("Balcão"), 5000)
            AmbienteGwVendas.Espera(Function() False, 300)
        End Using
        Assert.True(mdl_formularios.form_mesa_cartao_balcao_touch IsNot Nothing, "sem tela: " & String.Join(" / ", mensagens.Textos) & AmbienteGwVendas.Impresso("C:\EvraFen\GwErros.log"))
        Assert.True(mdl_formularios.form_mesa_cartao_balcao_touch.Visible)
        Return mdl_formularios.form_mesa_cartao_balcao_touch
    End Function

    Private Function Itens() As DataTable
        Return ambiente.Consulta("SELECT codigo_produto, descricao_produto, quantidade, total, mesa, modulo, local_impressao, impressao, pedido_finalizado FROM gw_vendas WHERE idloja=@p0 AND excluido=0 ORDER BY id", Loja)
    End Function

    ''' <summary>
    ''' Each touch screen opens as the module's tile opens it (table, card, counter; the table's and card's keypad closed with no
    ''' number) with no error box: the embedded tiles form sets the cart's up/down buttons (PosicaoScrollCarrinho) once the
    ''' screen is there, and the screen lists its sale in a module the engine handles. The one box left is the code's own: the
    ''' favourite sub-groups (CardapioFavorito.CarregaListagemFavorito) re-read the licence file.
    ''' </summary>
    <Theory>
    <InlineData("MesaTouch")>
    <InlineData("CartãoTouch")>
    <InlineData("BalcãoTouch")>
    Public Sub TelaTouchAbreSemCaixaDeErro(modulo As String)
        Using mensagens As New RespondeMensagens(DialogResult.OK), vigia As New Vigia(60)
            AbreTela(modulo, mensagens)
            Assert.True(mensagens.Textos.All(Function(t) t.Contains("Arquivo de licença não foi encontrado!")), mensagens.ToString)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub

    ''' <summary>
    ''' A table: the screen's keypad takes the table number, but confirming it re-reads the licence file itself
    ''' (Vendas.MesaVerificaMesaCartaoFechada), so on this PC it stops with the code's licence message and keeps no table.
    ''' </summary>
    <Fact>
    Public Sub Mesa_TecladoDaMesaRelêALicencaERecusa()
        Using mensagens As New RespondeMensagens(DialogResult.OK), vigia As New Vigia(60)
            AbreTela("MesaTouch", mensagens)
            Dim lancamento As New frm_teclado_lancamento_mesa_cartao
            Using passos As New OperaJanela(Of frm_teclado_lancamento_mesa_cartao)(
                Sub(f)
                    f.txtMesa.Text = "12"
                    f.btnConfirma.PerformClick()
                    If f.Visible Then f.Fechar()
                End Sub)
                lancamento.ShowDialog()
            End Using
            Assert.Contains(mensagens.Textos, Function(t) t.Contains("Arquivo de licença não foi encontrado!"))
            Assert.Equal(0, mdl_formularios.vendasFuncoes.LancamentoDados.MesaCartao)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub

    ''' <summary>
    ''' A table past its keypad (the state ValidaLancamento leaves): a product tile posts through Vendas.GravaProdutoVenda, whose
    ''' table check (MesaValidaMesaCartao) re-reads the licence file: the code's message, and nothing is posted.
    ''' </summary>
    <Fact>
    Public Sub Mesa_ProdutoTocadoRelêALicencaENaoLanca()
        Using mensagens As New RespondeMensagens(DialogResult.OK), vigia As New Vigia(60)
            AbreTela("MesaTouch", mensagens)
            AmbienteGwVendas.AposTecladoMesaCartao(CytaRio.ModuloSistema.MESA, 12)
            Dim tiles = mdl_formularios.form_touch_sub_prod_obs
            AmbienteEspeciais.Toca(tiles.tcSubGrupos, "PRATOS")
            AmbienteEspeciais.Toca(tiles.tcProdutos, "PICANHA NA CHAPA")
            Assert.Contains(mensagens.Textos, Function(t) t.Contains("Arquivo de licença não foi encontrado!"))
            Assert.Equal(0, Itens().Rows.Count)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub

    ''' <summary>
    ''' The counter: subgroup and product tiles post the items (GravaProdutoVenda of the tiles form, then the engine's), the plus
    ''' button sets the quantity of the next one, and the cart of the sales screen lists them with their total.
    ''' </summary>
    <Fact>
    Public Sub Balcao_TilesEQuantidadeLancamOsItens()
        Using mensagens As New RespondeMensagens(DialogResult.OK), vigia As New Vigia(60)
            Dim tela = AbreTela("BalcãoTouch", mensagens)
            Dim tiles = mdl_formularios.form_touch_sub_prod_obs

            AmbienteEspeciais.Toca(tiles.tcSubGrupos, "PRATOS")
            AmbienteEspeciais.Toca(tiles.tcProdutos, "PICANHA NA CHAPA")
            AmbienteEspeciais.Toca(tiles.tcSubGrupos, "BEBIDAS")
            tiles.btnMais.PerformClick()
            Assert.Equal("2", tiles.lblQtdPadrao.Text)
            AmbienteEspeciais.Toca(tiles.tcProdutos, "SUCO DE LARANJA")

            Dim itens = Me.Itens()
            Assert.True(itens.Rows.Count = 2, "itens: " & itens.Rows.Count & " / " & String.Join(" / ", mensagens.Textos))
            Assert.Equal("PICANHA NA CHAPA", itens.Rows(0)("descricao_produto"))
            Assert.Equal(1.0, CDbl(itens.Rows(0)("quantidade")))
            Assert.Equal("SUCO DE LARANJA", itens.Rows(1)("descricao_produto"))
            Assert.Equal(2.0, CDbl(itens.Rows(1)("quantidade")))
            Assert.Equal(17.0, CDbl(itens.Rows(1)("total")), 2)
            Assert.All(itens.Rows.Cast(Of DataRow), Sub(r) Assert.Equal("BALCAO", r("modulo").ToString))
            Assert.Equal(2, tela.ltViewProdutos.RowCount)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub

    ''' <summary>
    ''' Finishing a table's order with the screen's finish button (btnFinalizar, RealizaRecebimento): the table's two pending
    ''' items (the rows a post leaves on table 12: the post itself re-reads the licence, see above) are listed; the finish
    ''' (Vendas.MesaFinalizaPedido) marks them finished, queues the kitchen order (gw_impressor) and asks for the bill (No);
    ''' the print service's pass (VerificaPendenciaImpressor, as 050's ChecagemImpressao runs it) prints it on the kitchen's
    ''' printer. This store keeps no table status (Gwconfig.ini DESABILITAR_CONTROLE_STATUS=1): with it, releasing the table
    ''' re-reads the licence file and stops there.
    ''' </summary>
    <Fact>
    Public Sub Mesa_BotaoFinalizarMandaOPedidoParaAImpressoraDaCozinha()
        Call New CytaRio.Funcoes().GravaArquivoINI("", "SERVIDOR", "DESABILITAR_CONTROLE_STATUS", "1")
        Using mensagens As New RespondeMensagens(DialogResult.No), vigia As New Vigia(60)
            Dim tela = AbreTela("MesaTouch", mensagens)
            ItemPendenteNaMesa(12, 502, "PICANHA NA CHAPA", 1, 80D)
            ItemPendenteNaMesa(12, 501, "SUCO DE LARANJA", 2, 17D)
            AmbienteGwVendas.AposTecladoMesaCartao(CytaRio.ModuloSistema.MESA, 12)
            Assert.Equal(2, tela.ltViewProdutos.RowCount)

            tela.btnFinalizar.PerformClick()
            Assert.True(mensagens.Disse("Necessário realizar o fechamento da conta"), mensagens.ToString & AmbienteGwVendas.Impresso("C:\EvraFen\GwErros.log"))
            Assert.True(Itens().Rows.Cast(Of DataRow).All(Function(r) r("pedido_finalizado").ToString = "1"))
            Assert.Equal(1, ambiente.Consulta("SELECT * FROM gw_impressor WHERE idloja=@p0", Loja).Rows.Count)

            mdl_formularios.impressor.VerificaPendenciaImpressor()
            Dim impresso = IO.File.ReadAllText(IO.Path.Combine(ambiente.Pasta, "spool_impressao.txt"))
            Assert.Contains("=== IMPRESSORA_COZINHA", impresso)
            Assert.Contains("PICANHA NA CHAPA", impresso)
            Assert.Contains("SUCO DE LARANJA", impresso)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub

    ''' <summary>An item pending on a table as the table post leaves it (order not finished, not printed).</summary>
    Private Sub ItemPendenteNaMesa(mesa As Integer, codigo As Integer, descricao As String, quantidade As Double, total As Decimal)
        ambiente.Consulta("INSERT INTO gw_vendas (idloja, numero_caixa, numero_terminal_lancamento, numero_pedido, mesa, modulo, codigo_produto, descricao_produto, quantidade, quantidade_texto, " &
                          "valor_unitario, subtotal, total, servico, total_com_servico, local_impressao, impressao, impressao_qtd, excluido, baixa, pedido_finalizado, codigo_atendente, nome_atendente, datahora_pedido, tipo_produto) " &
                          "VALUES (@p0, @p1, @p1, 8801, @p2, 'MESA', @p3, @p4, @p5, @p6, @p7, @p8, @p8, 0, @p8, 'COZINHA', 0, 0, 0, 0, 0, @p9, 'ANA SOUZA', NOW(), 'NORMAL')",
                          Loja, NumeroCaixa, CStr(mesa), codigo, descricao, quantidade, CStr(quantidade), total / CDec(quantidade), total, Operador)
    End Sub
End Class
