Imports GwVendas
Imports Xunit

''' <summary>
''' Cancelling an item of a finished table order from the touch sale screen (store 9745, till 3): the card's delete button marks
''' the item and asks the reason on frm_motivo_cancelamento; the item is cancelled with that reason.
''' </summary>
Public Class CancelamentoItemTests
    Inherits TestesEspeciais

    Private Const Loja As Integer = 9745
    Private Const NumeroCaixa As Integer = 3

    Public Sub New()
        MyBase.New(Loja, NumeroCaixa)
        AmbienteGwVendas.InsereDireito(ambiente, Loja, "CAIXA", GwOffice.EnumGw.DescricaoPerfilEnum.CancelaVenda)
        InsereProdutos("PRATOS", 1, (501, "SUCO DE LARANJA", 8.5D), (502, "PICANHA NA CHAPA", 80D))
        ambiente.Consulta("DELETE FROM gw_estoque_perdas WHERE idloja=@p0", Loja)
        ' The kitchen is told of cancelled items (setting "print production cancellations").
        ambiente.Consulta("UPDATE mirevel SET imprimir_cancelamentoproducao='1' WHERE idloja=@p0", Loja)
    End Sub

    Public Overrides Sub Dispose()
        ambiente.Consulta("DELETE FROM gw_estoque_perdas WHERE idloja=@p0", Loja)
        MyBase.Dispose()
    End Sub

    ''' <summary>The table screen on table 12, whose order (juice and picanha) was finished and sent to the kitchen.</summary>
    Private Function AbreMesaComPedidoFinalizado(mensagens As RespondeMensagens) As frm_mesa_cartao_balcao_touch
        ambiente.InsereAbertura(Loja, NumeroCaixa, 7, "ANA SOUZA", 0D)
        AmbienteGwVendas.CarregaSistema(ambiente, Loja, NumeroCaixa)
        AmbienteGwVendas.EntraComo(ambiente, 7)
        Using teclado As New OperaJanela(Of frm_teclado_lancamento_mesa_cartao)(Sub(f) f.Fechar())
            AmbienteGwVendas.EscolheModulo("MesaTouch")
            AmbienteGwVendas.Espera(Function() mdl_formularios.form_mesa_cartao_balcao_touch IsNot Nothing AndAlso mdl_formularios.form_mesa_cartao_balcao_touch.Visible)
            AmbienteGwVendas.Espera(Function() teclado.Executou, 5000)
        End Using
        Dim tela = mdl_formularios.form_mesa_cartao_balcao_touch
        Assert.True(tela IsNot Nothing AndAlso tela.Visible, "sem tela: " & mensagens.ToString)
        For Each item In {New Object() {501, "SUCO DE LARANJA", 2.0, 17D}, New Object() {502, "PICANHA NA CHAPA", 1.0, 80D}}
            ambiente.Consulta("INSERT INTO gw_vendas (idloja, numero_caixa, numero_terminal_lancamento, numero_pedido, mesa, modulo, codigo_produto, descricao_produto, quantidade, quantidade_texto, " &
                              "valor_unitario, subtotal, total, servico, total_com_servico, local_impressao, impressao, impressao_qtd, excluido, baixa, pedido_finalizado, codigo_atendente, nome_atendente, datahora_pedido, tipo_produto, unidade_venda) " &
                              "VALUES (@p0, @p1, @p1, 8801, '12', 'MESA', @p2, @p3, @p4, @p5, @p6, @p7, @p7, 0, @p7, 'COZINHA', 1, 1, 0, 0, 1, 7, 'ANA SOUZA', NOW(), 'INTEIRO', 'UN')",
                              Loja, NumeroCaixa, item(0), item(1), item(2), CStr(item(2)), CDec(item(3)) / CDec(item(2)), item(3))
        Next
        AmbienteGwVendas.AposTecladoMesaCartao(CytaRio.ModuloSistema.MESA, 12)
        Assert.Equal(2, tela.ltViewProdutos.RowCount)
        Return tela
    End Function

    ''' <summary>The delete button of the cart card of the product, as a tap on it calls the screen.</summary>
    Private Shared Sub ExcluiCartao(tela As frm_mesa_cartao_balcao_touch, codigo As Integer)
        Dim linha = -1
        For i = 0 To tela.ltViewProdutos.RowCount - 1
            If CInt(tela.ltViewProdutos.GetDataRow(i)("codigo_produto")) = codigo Then linha = i
        Next
        Assert.True(linha >= 0, "sem o item " & codigo & " no carrinho")
        Dim coluna = tela.ltViewProdutos.Columns.Cast(Of DevExpress.XtraGrid.Columns.LayoutViewColumn)().First(Function(c) c.FieldName = tela.btnExcluirProdutos.FieldName)
        tela.ManipulaEventosBotoesCard(coluna, New DevExpress.XtraGrid.Views.Layout.Events.CardClickEventArgs(New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0), linha))
    End Sub

    Private Function Picanha() As DataRow
        Return ambiente.Consulta("SELECT excluido, motivo_exclusao, codigo_operador_exclusao FROM gw_vendas WHERE idloja=@p0 AND codigo_produto=502", Loja).Rows(0)
    End Function

    ''' <summary>
    ''' The picanha's delete button, reason "CLIENTE DESISTIU": the picanha is cancelled with it (and the operator), the juice
    ''' stays. The screen then prints the cancellation slip (Vendas.ImprimeComprovanteCancelamento), which re-reads the licence
    ''' file: the code's licence message, logged; its next step, the kitchen's cancellation (ImprimirCancelamentoProducao of the
    ''' table, as the screen calls it), goes to the print queue.
    ''' </summary>
    <Fact>
    Public Sub Item_CanceladoComOMotivoInformado()
        Using mensagens As New RespondeMensagens(DialogResult.OK), vigia As New Vigia(60)
            Dim tela = AbreMesaComPedidoFinalizado(mensagens)
            IO.File.WriteAllText("C:\EvraFen\GwErros.log", "")
            Using motivo As New OperaJanela(Of frm_motivo_cancelamento)(
                Sub(f)
                    f.txtMotivo.Text = "CLIENTE DESISTIU"
                    f.Gravar()
                End Sub)
                ExcluiCartao(tela, 502)
                Assert.True(motivo.Executou, "o motivo não foi pedido: " & mensagens.ToString)
                If motivo.Erro IsNot Nothing Then Throw motivo.Erro
            End Using
            Dim picanha = Me.Picanha()
            Assert.True(CInt(picanha("excluido")) = 1, "não excluído: " & mensagens.ToString & AmbienteGwVendas.Impresso("C:\EvraFen\GwErros.log"))
            Assert.Equal("CLIENTE DESISTIU", picanha("motivo_exclusao").ToString)
            Assert.Equal(7, CInt(picanha("codigo_operador_exclusao")))
            Assert.Equal(0, CInt(ambiente.Consulta("SELECT excluido FROM gw_vendas WHERE idloja=@p0 AND codigo_produto=501", Loja).Rows(0)(0)))
            Assert.Contains("Arquivo de licença não foi encontrado!", AmbienteGwVendas.Impresso("C:\EvraFen\GwErros.log"))
            Assert.True(mdl_formularios.vendasFuncoes.ImprimirCancelamentoProducao(12))
            Assert.Equal(1, ambiente.Consulta("SELECT id FROM gw_impressor WHERE idloja=@p0", Loja).Rows.Count)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub

    ''' <summary>Closing the reason dialog with no reason: the screen's "Motivo inválido!" and the item stays.</summary>
    <Fact>
    Public Sub Item_SemMotivoNaoECancelado()
        Using mensagens As New RespondeMensagens(DialogResult.OK), vigia As New Vigia(60)
            Dim tela = AbreMesaComPedidoFinalizado(mensagens)
            Using motivo As New OperaJanela(Of frm_motivo_cancelamento)(Sub(f) f.Fechar())
                ExcluiCartao(tela, 502)
                Assert.True(motivo.Executou, "o motivo não foi pedido: " & mensagens.ToString)
            End Using
            Assert.True(mensagens.Disse("Motivo inválido!"), mensagens.ToString)
            Assert.Equal(0, CInt(Picanha()("excluido")))
            Assert.Equal(0, ambiente.Consulta("SELECT id FROM gw_estoque_perdas WHERE idloja=@p0", Loja).Rows.Count)
            Assert.Empty(vigia.Abertas)
        End Using
    End Sub
End Class
