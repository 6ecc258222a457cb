Imports CytaRio
Imports TorvaBex
Imports Xunit

''' <summary>
''' Receiving a counter sale on frm_recebimento_venda (payment tiles, the value field, GravaFormaPagamento, BaixaRecebimento).
''' Store 9502, till 5; the till's emitter is none (electronic coupon with SAT and NFC-e off).
''' </summary>
Public Class RecebimentoTests
    Implements IDisposable

    Private ReadOnly caixa As New AmbienteCaixa(9502, 5, 22, "DIEGO", "MOTA")

    Public Sub New()
        caixa.Ambiente.InsereProduto(caixa.Loja, 702, "PASTEL", 7.5D)
        caixa.DefineEmissor()
        caixa.AbreCaixa(100D)
        caixa.VendaNoBalcao(702, 2)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        caixa.Dispose()
    End Sub

    ''' <summary>Picks the payment tile at posicao, types the value and presses Enter's action.</summary>
    Private Shared Sub Paga(form As GwVendas.frm_recebimento_venda, posicao As Integer, valor As String)
        form.tvFormasPagamento.FocusedRowHandle = posicao
        form.txtValor.Text = valor
        form.GravaFormaPagamento()
    End Sub

    Private Function Pagamentos() As DataTable
        Return caixa.Ambiente.Consulta("SELECT descricao, tipo, valor FROM gw_caixa_detalha WHERE idloja=@p0 AND excluido=0 ORDER BY id", caixa.Loja)
    End Function

    ''' <summary>Cash and card on a 15,00 sale: each payment is a row of the till, the change falls to zero, and the close asks and then stops at the licence re-read.</summary>
    <Fact>
    Public Sub RecebeEmDinheiroECartao()
        Using mensagens As New RespondeMensagens()
            Dim form As New GwVendas.frm_recebimento_venda
            form.NovoFormLoad()
            Assert.Equal("15,00", form.lblTotal.Text)
            Assert.Equal("-15,00", form.lblTroco.Text)
            Paga(form, 0, "10")
            Assert.Equal("-5,00", form.lblTroco.Text)
            Paga(form, 1, "5")
            Assert.Equal("0,00", form.lblTroco.Text)
            Assert.Equal(2, form.tvLancadas.RowCount)
            Dim pagos = Pagamentos()
            Assert.Equal({"DINHEIRO", "VISA"}, pagos.Rows.Cast(Of DataRow).Select(Function(l) CStr(l("descricao"))).ToArray())
            Assert.Equal(15D, pagos.Rows.Cast(Of DataRow).Sum(Function(l) CDec(l("valor"))))

            form.BaixaRecebimento()
            Assert.True(mensagens.Disse("Você confirma a baixa desta conta?"))
            Assert.True(mensagens.Disse("Arquivo de licença não foi encontrado!"))
        End Using
        Assert.Equal(0, CInt(caixa.Ambiente.Consulta("SELECT baixa FROM gw_vendas WHERE idloja=@p0", caixa.Loja).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub PagamentoMenorQueOTotal_DizQueHaValoresPendentes()
        Using mensagens As New RespondeMensagens()
            Dim form As New GwVendas.frm_recebimento_venda
            form.NovoFormLoad()
            Paga(form, 0, "10")
            form.BaixaRecebimento()
            Assert.True(mensagens.Disse("Valores pendentes para a baixa!"))
            Assert.False(mensagens.Disse("Você confirma a baixa desta conta?"))
        End Using
    End Sub

    <Fact>
    Public Sub PagamentoAlemDoTotalQuitado_ERecusado()
        Using mensagens As New RespondeMensagens()
            Dim form As New GwVendas.frm_recebimento_venda
            form.NovoFormLoad()
            Paga(form, 0, "15")
            Paga(form, 1, "3")
            Assert.True(mensagens.Disse("Valor lançado já compõe o total da conta!"))
        End Using
        Assert.Equal(1, Pagamentos().Rows.Count)
    End Sub

    ''' <summary>200,00 on a 15,00 sale (over ten times the total) is asked about first; No leaves it unrecorded.</summary>
    <Fact>
    Public Sub PagamentoMuitoAcimaDoTotal_PedeConfirmacao()
        Using mensagens As New RespondeMensagens(DialogResult.No)
            Dim form As New GwVendas.frm_recebimento_venda
            form.NovoFormLoad()
            Paga(form, 0, "200")
            Assert.True(mensagens.Disse("superior ao total"), mensagens.ToString)
        End Using
        Assert.Equal(0, Pagamentos().Rows.Count)
    End Sub

    ''' <summary>Enter with no value on an unpaid sale takes the whole remainder in the chosen form.</summary>
    <Fact>
    Public Sub EnterSemValor_LancaORestante()
        Using mensagens As New RespondeMensagens()
            Dim form As New GwVendas.frm_recebimento_venda
            form.NovoFormLoad()
            Paga(form, 0, "4")
            Paga(form, 1, "")
        End Using
        Dim pagos = Pagamentos()
        Assert.Equal(2, pagos.Rows.Count)
        Assert.Equal(11D, CDec(pagos.Rows(1)("valor")))
    End Sub
    ''' <summary>
    ''' After the discount screen's 10% (Vendas.FinalizaDesconto, what frm_desconto_acrescimo confirms; opening it through
    ''' AbreDesconto re-reads the licence file) the receipt shows the discount and charges the discounted total.
    ''' </summary>
    <Fact>
    Public Sub DescontoNaVenda_ReceberCobraOTotalComDesconto()
        caixa.Vendas.FinalizaDesconto("", ModuloSistema.BALCAO, "", "", 10, "", "cliente antigo", 1.5D)
        Using New RespondeMensagens()
            Dim form As New GwVendas.frm_recebimento_venda
            form.NovoFormLoad()
            Assert.Equal("15,00", form.lblSubTotal.Text)
            Assert.Equal("1,50", form.lblDesconto.Text)
            Assert.Equal("13,50", form.lblTotal.Text)
            Assert.Equal("-13,50", form.lblTroco.Text)
        End Using
    End Sub

    ''' <summary>A table's receipt with the table-position setting on (the configuration screen's) shows the position field beside the table's.</summary>
    <Fact>
    Public Sub MesaComPosicao_MostraOCampoDaPosicao()
        CType(AmbienteCaixa.Obtem("configuracao"), MireVel.Configuracao.Funcoes).Geral.MesaPosicaoMesa = True
        caixa.Vendas.LancamentoDados.Modulo = ModuloSistema.MESA
        Using New RespondeMensagens()
            Dim form As New GwVendas.frm_recebimento_venda
            form.NovoFormLoad()
            Assert.Equal("Mesa", form.lciMesa.Text)
            Assert.Equal(DevExpress.XtraLayout.Utils.LayoutVisibility.Always, form.lciPosicao.Visibility)
        End Using
    End Sub
End Class

''' <summary>
''' Receiving card accounts on frm_recebimento_venda (cards typed into the listing, CarregaMesaCartaoBaixa). Store 9510, till 13;
''' cards 31 and 32 with 2 items of 6,00 each, posted by the counter engine and moved to the cards as the card screen leaves them.
''' </summary>
Public Class RecebimentoCartaoTests
    Implements IDisposable

    Private ReadOnly caixa As New AmbienteCaixa(9510, 13, 30, "RUI", "COSTA")

    Public Sub New()
        caixa.Ambiente.LimpaLoja(caixa.Loja, "gw_vendas_parcial_pagamento")
        caixa.Ambiente.InsereProduto(caixa.Loja, 710, "CHOPP", 6D)
        caixa.DefineEmissor()
        caixa.AbreCaixa(50D)
        For Each cartao In {31, 32}
            caixa.Vendas.LancamentoDados.NumeroPedido = 0
            caixa.VendaNoBalcao(710, 2)
            caixa.Ambiente.Consulta("UPDATE gw_vendas SET modulo='CARTAO', mesa=@p1, numero_mesa=@p1, pedido_finalizado=1 WHERE idloja=@p0 AND numero_pedido=@p2", caixa.Loja, cartao, caixa.Vendas.LancamentoDados.NumeroPedido)
        Next
        caixa.Vendas.Abertura.Modulo = ModuloSistema.CARTAO
        caixa.Vendas.LancamentoDados.Modulo = ModuloSistema.CARTAO
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        caixa.Ambiente.LimpaLoja(caixa.Loja, "gw_vendas_parcial_pagamento")
        caixa.Dispose()
    End Sub

    ''' <summary>
    ''' With card 31 listed, typing card 32, which a diner already paid part of (frm_pagamento_parcial's save), is refused before
    ''' the card's load goes on (to its lock check, which re-reads the licence file): that message alone, one settlement at a time.
    ''' </summary>
    <Fact>
    Public Sub CartaoComPagamentoParcial_NaoEntraNaListagem()
        ' A diner's part of card 32 paid in cash, as frm_pagamento_parcial's Gravar saves it.
        caixa.Vendas.LancamentoDados.MesaCartao = 32
        Dim pagamentos As New DataTable
        For Each coluna In {"idForma", "descricao", "tipo", "valor"}
            pagamentos.Columns.Add(coluna)
        Next
        pagamentos.Rows.Add("1", "DINHEIRO", "ESPECIE", "6")
        Assert.True(caixa.Vendas.MesaPagamentoParcialGravaFormaPagamento(pagamentos, 6D, "JOAO"))
        Using mensagens As New RespondeMensagens()
            Dim form As New GwVendas.frm_recebimento_venda
            form.NovoFormLoad()
            ' Card 31 in the listing as its load leaves it behind the licence re-reads (IncluiNaListagemMesas: one ungrouped card).
            Dim listagem As New DataTable
            listagem.Columns.Add("mesa", GetType(Integer))
            listagem.Columns.Add("modulo", GetType(String))
            listagem.Columns.Add("agrupado", GetType(Integer))
            listagem.Columns.Add("numero", GetType(Integer))
            listagem.Rows.Add(31, "CARTAO", 0, 0)
            form.grdControlMesas.DataSource = listagem
            form.txtMesa.Text = "32"
            Dim antes = mensagens.Textos.Count
            form.CarregaMesaCartaoBaixa()
            Dim ditas = mensagens.Textos.Skip(antes).ToList()
            Assert.True(ditas.Count = 1 AndAlso ditas(0).Contains("Nessa conta existe pagamento parcial"), mensagens.ToString())
            Assert.Equal(1, form.tlvMesasCartoes.RowCount)
        End Using
    End Sub
End Class
