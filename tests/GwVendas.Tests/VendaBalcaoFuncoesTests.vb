Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Layout.Events
Imports GwVendas
Imports Xunit

''' <summary>
''' The counter sale's own keys, store 9762, till 3, each screen opened as the program opens it (module tile, fiscal check,
''' open till): receiving on the keyboard screen (F9), its list of orders by password (Ctrl+I), and on the touch screen the new
''' sale (F3), the ticked item's delete and the function tiles. The counter's names VENDA and SMS are the engine's BALCAO.
''' </summary>
Public Class VendaBalcaoFuncoesTests
    Inherits TestesEspeciais

    Private Const Loja As Integer = 9762
    Private Const NumeroCaixa As Integer = 3

    Public Sub New()
        MyBase.New(Loja, NumeroCaixa)
        InsereProdutos("BEBIDAS", 1, (501, "SUCO DE LARANJA", 8.5D))
        InsereProdutos("PRATOS", 2, (502, "PICANHA NA CHAPA", 80D))
        ' The store's payment form as the registration screen saves it: cash.
        ambiente.Consulta("DELETE FROM gw_formas_recebimento WHERE idloja=@p0", Loja)
        ambiente.Consulta("INSERT INTO gw_formas_recebimento(idloja,descricao,tipo,excluido,plano1,plano2,plano3,plano4,banco,portal,posicao,pagamento_oline,gravar_ecf) " &
                          "VALUES(@p0,'DINHEIRO','ESPECIE',0,'','','','','','0','1','0','0')", Loja)
    End Sub

    Public Overrides Sub Dispose()
        ambiente.Consulta("DELETE FROM gw_formas_recebimento WHERE idloja=@p0", Loja)
        MyBase.Dispose()
    End Sub

    ''' <summary>The items (code, quantity) typed on the keyboard counter: code, Enter, quantity, Enter.</summary>
    Private Shared Sub Digita(tela As frm_mesa_cartao_balcao_teclado, ParamArray itens As Integer())
        For i = 0 To itens.Length - 1 Step 2
            AmbienteEspeciais.Digita(tela.txtCodigoProduto, itens(i).ToString)
            AmbienteEspeciais.Tecla(tela.txtCodigoProduto, Keys.Enter)
            AmbienteEspeciais.Digita(tela.txtQtd, itens(i + 1).ToString)
            AmbienteEspeciais.Tecla(tela.txtQtd, Keys.Enter)
        Next
    End Sub

    ''' <summary>
    ''' Two juices and a steak typed, F9: the receipt screen opens with the sale's 97,00; 100,00 in cash leaves 3,00 change, and
    ''' closing the sale asks for confirmation, then the engine's close (BaixaRecebimento) re-reads the licence file and stops:
    ''' the code's message, the sale left open.
    ''' </summary>
    <Fact>
    Public Sub Teclado_F9RecebeEmDinheiroAteALeituraDaLicenca()
        Using mensagens As New RespondeMensagens(DialogResult.Yes), vigia As New Vigia(60)
            Dim tela = AmbienteEspeciais.AbreTeclado(ambiente, Loja, NumeroCaixa, "BalcãoTeclado", mensagens)
            Digita(tela, 501, 2, 502, 1)
            Lancados(2, mensagens)
            mensagens.Textos.Clear()
            Dim total = "", troco = ""
            Using recebimento As New OperaJanela(Of frm_recebimento_venda)(
                Sub(f)
                    total = f.lblTotal.Text
                    f.tvFormasPagamento.FocusedRowHandle = 0
                    f.txtValor.Text = "100"
                    f.GravaFormaPagamento()
                    troco = f.lblTroco.Text
                    f.BaixaRecebimento()
                End Sub)
                AmbienteEspeciais.Tecla(tela, Keys.F9)
                Assert.True(recebimento.Executou, "o recebimento não abriu: " & mensagens.ToString)
                If recebimento.Erro IsNot Nothing Then Throw recebimento.Erro
            End Using
            Assert.Equal("97,00", total)
            Assert.Equal("3,00", troco)
            Dim pago = ambiente.Consulta("SELECT descricao, valor FROM gw_caixa_detalha WHERE idloja=@p0 AND excluido=0", Loja)
            Assert.Equal("DINHEIRO", pago.Rows(0)("descricao").ToString)
            Assert.True(mensagens.Disse("Você confirma a baixa desta conta?"), mensagens.ToString)
            Assert.True(mensagens.Disse("Arquivo de licença não foi encontrado!"), mensagens.ToString)
            Assert.Equal(0, CInt(ambiente.Consulta("SELECT MAX(baixa) FROM gw_vendas WHERE idloja=@p0", Loja).Rows(0)(0)))
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub

    ''' <summary>A counter order received and waiting for its SMS (what the receipt leaves): its password, customer and phone.</summary>
    Private Sub PedidoRecebido(numeroPedido As Integer, senha As Integer, cliente As String)
        ambiente.Consulta("INSERT INTO gw_vendas (idloja, numero_caixa, numero_terminal_lancamento, numero_pedido, senha_pedido, modulo, codigo_produto, descricao_produto, quantidade, quantidade_texto, " &
                          "valor_unitario, subtotal, total, servico, total_com_servico, excluido, baixa, pedido_finalizado, codigo_cliente, nome_completo_cliente, ddd, telefone, sms_enviado, datahora_pedido, tipo_produto) " &
                          "VALUES (@p0, @p1, @p1, @p2, @p3, 'BALCAO', 501, 'SUCO DE LARANJA', 1, '1', 8.5, 8.5, 8.5, 0, 8.5, 0, 1, 1, @p2, @p4, '21', '988887777', 0, NOW(), 'NORMAL')",
                          Loja, NumeroCaixa, numeroPedido, senha, cliente)
    End Sub

    ''' <summary>
    ''' Ctrl+I on the keyboard counter opens the password control, which lists the counter's received orders waiting for their SMS
    ''' by password; closed, the counter goes on: a product typed is posted on the counter.
    ''' </summary>
    <Fact>
    Public Sub Teclado_CtrlIListaAsSenhasEOBalcaoSegueLancando()
        PedidoRecebido(7001, 41, "JOAO LIMA")
        PedidoRecebido(7002, 42, "MARIA REIS")
        Using mensagens As New RespondeMensagens(DialogResult.OK), vigia As New Vigia(60)
            Dim tela = AmbienteEspeciais.AbreTeclado(ambiente, Loja, NumeroCaixa, "BalcãoTeclado", mensagens)
            mensagens.Textos.Clear()
            Dim senhas As New List(Of String)
            Using controle As New OperaJanela(Of frm_sms_controle_senha_balcao)(
                Sub(f)
                    For i = 0 To f.grdViewPedidoPendente.RowCount - 1
                        senhas.Add(f.grdViewPedidoPendente.GetRowCellValue(i, "senha_pedido").ToString & " " & f.grdViewPedidoPendente.GetRowCellValue(i, "nome_completo_cliente").ToString)
                    Next
                    f.Fechar()
                End Sub)
                AmbienteEspeciais.Tecla(tela, Keys.I Or Keys.Control)
                Assert.True(controle.Executou, "o controle de senha não abriu: " & mensagens.ToString)
                If controle.Erro IsNot Nothing Then Throw controle.Erro
            End Using
            Assert.Equal({"41 JOAO LIMA", "42 MARIA REIS"}, senhas.OrderBy(Function(t) t).ToArray())
            Assert.False(mensagens.Disse("Módulo não homologado!"), mensagens.ToString)
            Digita(tela, 502, 1)
            Dim itens = ambiente.Consulta("SELECT codigo_produto, modulo FROM gw_vendas WHERE idloja=@p0 AND baixa=0 AND excluido=0", Loja)
            Assert.True(itens.Rows.Count = 1, "não lançou: " & mensagens.ToString)
            Assert.Equal(502, CInt(itens.Rows(0)("codigo_produto")))
            Assert.Equal("BALCAO", itens.Rows(0)("modulo").ToString)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub

    ''' <summary>The counter touch screen with a juice and a steak tapped on its tiles.</summary>
    Private Function TouchComDoisItens(mensagens As RespondeMensagens) As frm_mesa_cartao_balcao_touch
        Dim tela = AmbienteEspeciais.AbreBalcaoTouch(ambiente, Loja, NumeroCaixa, mensagens)
        Dim tiles = mdl_formularios.form_touch_sub_prod_obs
        AmbienteEspeciais.Toca(tiles.tcSubGrupos, "BEBIDAS")
        AmbienteEspeciais.Toca(tiles.tcProdutos, "SUCO DE LARANJA")
        AmbienteEspeciais.Toca(tiles.tcSubGrupos, "PRATOS")
        AmbienteEspeciais.Toca(tiles.tcProdutos, "PICANHA NA CHAPA")
        Lancados(2, mensagens)
        Assert.Equal(2, tela.ltViewProdutos.RowCount)
        Return tela
    End Function

    ''' <summary>
    ''' F3 on the touch counter with two items asks whether to cancel the pending sale; Yes deletes both (the reason of a delete
    ''' while posting) and leaves an empty counter sale, whose module the screen shows.
    ''' </summary>
    <Fact>
    Public Sub Touch_F3PerguntaELimpaAVenda()
        Using mensagens As New RespondeMensagens(DialogResult.Yes), vigia As New Vigia(60)
            Dim tela = TouchComDoisItens(mensagens)
            AmbienteEspeciais.Tecla(tela, Keys.F3)
            Assert.True(mensagens.Disse("Existe uma venda pendente, você deseja realmente cancelar?"), mensagens.ToString)
            Lancados(0, mensagens)
            Assert.Equal(2, ambiente.Consulta("SELECT id FROM gw_vendas WHERE idloja=@p0 AND excluido=1 AND motivo_exclusao='EXCLUSÃO NO LANÇAMENTO DO PRODUTO'", Loja).Rows.Count)
            Assert.Equal(0, tela.ltViewProdutos.RowCount)
            Assert.Equal("Balcao", tela.lcilblNumeroMesaCartao.Text.Trim)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub

    ''' <summary>The delete button of the steak's card on the touch counter ticks it and deletes it; the juice stays.</summary>
    <Fact>
    Public Sub Touch_ExcluirOCardMarcado()
        Using mensagens As New RespondeMensagens(DialogResult.Yes), vigia As New Vigia(60)
            Dim tela = TouchComDoisItens(mensagens)
            Dim linha = Enumerable.Range(0, tela.ltViewProdutos.RowCount).First(Function(i) CInt(tela.ltViewProdutos.GetRowCellValue(i, "codigo_produto")) = 502)
            tela.ManipulaEventosBotoesCard(tela.columnBtnExcluirProdutos, New CardClickEventArgs(New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0), linha))
            Application.DoEvents()
            Dim itens = Lancados(1, mensagens)
            Assert.Equal(501, CInt(itens.Rows(0)("codigo_produto")))
            Assert.Equal(1, tela.ltViewProdutos.RowCount)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub

    ''' <summary>
    ''' The touch screen's tile bar holds OPERAÇÕES and CAIXA, each with the functions of its drop-down; touching CAIXA opens its
    ''' drop-down, and touching CONTROLE DE ESPERA there opens the waiting orders; with that screen closed (the drop-down still
    ''' open), CAIXA touched again opens its drop-down once more, with no message, and the function runs again.
    ''' </summary>
    <Fact>
    Public Sub Touch_TilesDeFuncoesAbremAFuncao()
        Using mensagens As New RespondeMensagens(DialogResult.OK), vigia As New Vigia(60)
            Dim tela = AmbienteEspeciais.AbreBalcaoTouch(ambiente, Loja, NumeroCaixa, mensagens)
            Dim barra = Teclas.Controles(tela).OfType(Of TileBar).Single(Function(b) b.Parent Is tela)
            Dim grupos = barra.Groups.Cast(Of TileGroup).SelectMany(Function(g) g.Items.Cast(Of TileBarItem)).ToList()
            Dim funcoes = Function(grupo As TileBarItem) AmbienteEspeciais.Tiles(CType(grupo.DropDownControl.Controls(0), TileBar)).ToArray()
            Assert.Equal({"OPERAÇÕES", "CAIXA"}, grupos.Select(Function(g) g.Text).ToArray())
            Assert.Equal({"CONTROLE PENDURA", "PAGAMENTO/RETIRADA", "TROCO EXTRA", "CUPONS", "MENU FISCAL", "MENU ELEVADO"}, funcoes(grupos(0)))
            Assert.Equal({"NOVA VENDA", "RECEBER", "DESCONTO", "CONTROLE DE ESPERA", "TEF ADM", "FECHAMENTO DE CAIXA", "REIMPRESSÃO FECHAMENTO"}, funcoes(grupos(1)))
            For vez = 1 To 2
                AmbienteEspeciais.Toca(barra, "CAIXA")
                Assert.True(grupos(1).DropDownControl.Visible, "o menu CAIXA não abriu na vez " & vez & ": " & mensagens.ToString)
                Using espera As New OperaJanela(Of frm_controle_espera)(Sub(f) f.Hide())
                    AmbienteEspeciais.Toca(CType(grupos(1).DropDownControl.Controls(0), TileBar), "CONTROLE DE ESPERA")
                    Assert.True(espera.Executou, "o controle de espera não abriu na vez " & vez & ": " & mensagens.ToString)
                End Using
            Next
            Assert.False(mensagens.Disse("Cydarel"), mensagens.ToString)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub
End Class
