Imports GwVendas
Imports Xunit

''' <summary>
''' Parking tickets (frm_estacionamento): a ticket is checked (ticket or plate, e-mail) before it is priced; the pricing
''' belongs to the parking operator's system ([URLS] ESTACIONAMENTO, played by stubs/EstacionamentoServidor): without one
''' the screen shows the code's own "could not process" message and lists nothing. (The counter's order-ready SMS is in
''' ClubeSmsTests.)
''' </summary>
Public Class BalcaoTests
    Inherits TestesMesas

    ''' <summary>Checks a ticket typed with its e-mail (the screen refuses each time); returns what the screen said.</summary>
    Private Shared Function Valida(ticket As String, email As String) As RespondeMensagens
        Dim mensagens As New RespondeMensagens()
        Using mensagens
            Using tela As New frm_estacionamento()
                mensagens.Textos.Clear()
                Teclas.Campo(Of Control)(tela, "txtTicketPlaca").Text = ticket
                If email IsNot Nothing Then Teclas.Campo(Of Control)(tela, "txtEmail").Text = email
                Assert.False(tela.Validar())
            End Using
        End Using
        Return mensagens
    End Function

    <Fact>
    Public Sub EstacionamentoSemTicket_Recusa()
        Assert.True(Valida("", Nothing).Disse("Ticket ou Placa não informado, operação cancelada!"))
    End Sub

    <Fact>
    Public Sub EstacionamentoEmailInvalido_Recusa()
        Assert.True(Valida("ABC1D23", "cliente-sem-arroba").Disse("Email inválido!"))
    End Sub

    <Fact>
    Public Sub Estacionamento_CalculoSemSistemaDeEstacionamento_NaoLista()
        Using mensagens As New RespondeMensagens()
            Using tela As New frm_estacionamento()
                mensagens.Textos.Clear()
                Teclas.Campo(Of Control)(tela, "txtTicketPlaca").Text = "ABC1D23"
                tela.CalcularTicket()
                Application.DoEvents()
                Assert.True(mensagens.Disse("Não foi possível processar o ticket!"), mensagens.ToString())
                Assert.True(mensagens.Disse("O sistema do estacionamento não está configurado neste computador."), mensagens.ToString())
                Assert.Empty(tela.tickets)
                Assert.True(tela.Enabled)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' A ticket parked 95 minutes, priced by the operator's system at its 10,00 an hour (two started hours) less its
    ''' agreement's 25 % (the agreements brought in as the settings' button does), received by the parking screen from the
    ''' receipt of card 12 (AbrirEstacionamento) and posted on the card's order as product 9991 at its price: the receipt's
    ''' load of the card and the launch's card checks re-read the licence file and refuse; behind each, the next steps on the
    ''' same data post the item and keep the ticket (the receipt's reload shows the card's two items in its totals), which
    ''' the parking report does not pay before the order is received
    ''' and the sale's payment then charges (RecebimentoEstacionamento); its vehicle requested.
    ''' </summary>
    <Fact>
    Public Sub Estacionamento_TicketPrecificadoPelaEntradaLancadoNoCartaoECobradoNaVenda()
        Dim utilitarios As New CytaRio.Funcoes
        ambiente.Consulta("UPDATE mirevel SET estacionamento_habilitado=1 WHERE idloja=@p0", AmbienteMesas.Loja)
        CType(AmbienteMesas.Global_("configuracao"), MireVel.Configuracao.Funcoes).ObterConfiguracao(0)
        ambiente.Vendas.InsereProduto(AmbienteMesas.Loja, 9991, "ESTACIONAMENTO", 0D)
        ' Card 12's open order 4401, as the card's launch leaves it.
        ambiente.Consulta("INSERT INTO gw_vendas(idloja,numero_caixa,numero_pedido,mesa,modulo,pedido_finalizado,baixa,excluido,datahora_pedido,codigo_produto," &
                          "descricao_produto,quantidade,valor_unitario,subtotal,total,total_com_servico) VALUES(@p0,@p1,4401,12,'CARTAO',1,0,0,NOW(),@p2,'SUCO DE LARANJA',1,8.5,8.5,8.5,8.5)",
                          AmbienteMesas.Loja, AmbienteMesas.NumeroCaixa, AmbienteMesas.Produto)
        Using servidor As New EstacionamentoServidor.Servidor(0, 10D, 15)
            servidor.Entrada("ABC1D23", Date.Now.AddMinutes(-95))
            servidor.AdicionaConvenio(New EstacionamentoServidor.Convenio With {.Id = "7", .Nome = "CINEMA", .Porcentagem = 25D})
            utilitarios.GravaArquivoINI("", "URLS", "ESTACIONAMENTO", servidor.Url)
            Try
                Dim valet As New GwValetDLL.cls_valet
                valet.valet.IdLoja = AmbienteMesas.Loja
                Assert.True(valet.AtualizarConvenios(), valet.valet.Json)
                Dim v = ambiente.VendasFuncoes
                ' The card's screen hands card 12 to its receipt.
                v.LancamentoDados.Modulo = CytaRio.ModuloSistema.CARTAO
                v.LancamentoDados.MesaCartao = 12
                Dim tickets As List(Of GwOffice.Models.gw_estacionamento) = Nothing, mostrado As String() = Nothing
                Using mensagens As New RespondeMensagens(), recebimento As New frm_recebimento_venda
                    recebimento.NovoFormLoad()
                    Assert.True(mensagens.Disse(SemLicenca), mensagens.ToString())
                    ' Behind the card's lock check: its order, as the load's next step finds it, and the card in the receipt's list.
                    v.LancamentoDados.NumeroPedido = v.MesaObterNumeroPedidoPelaMesa(12)
                    recebimento.IncluiNaListagemMesas()
                    mensagens.Textos.Clear()
                    Using janela As New OperaJanela(Of frm_estacionamento)(Sub(tela)
                                                                                mostrado = {Teclas.Campo(Of DevExpress.XtraLayout.LayoutControlItem)(tela, "lciMesaCartao").Text,
                                                                                            Teclas.Campo(Of Control)(tela, "lblMesaCartao").Text, Teclas.Campo(Of Control)(tela, "lblNumeroPedido").Text}
                                                                                Teclas.Campo(Of Control)(tela, "txtTicketPlaca").Text = "ABC1D23"
                                                                                Teclas.Campo(Of Control)(tela, "cboConvenios").Text = "CINEMA"
                                                                                tela.CalcularTicket()
                                                                                tela.Receber()
                                                                                tickets = tela.tickets.ToList()
                                                                            End Sub)
                        recebimento.AbrirEstacionamento()
                        Assert.Null(janela.Erro)
                    End Using
                    ' The screen shows the receipt's card and its order.
                    Assert.Equal({"Cartão", "12", "4401"}, mostrado)
                    ' The launch of the ticket (GravaProdutoVenda, SemSetor) stops at its card checks.
                    Assert.True(mensagens.Disse(SemLicenca), mensagens.ToString())
                    Dim ticket = tickets.Single()
                    Assert.InRange(ticket.permanencia_minutos, 95, 96)
                    Assert.Equal({20D, 5D, 15D}, {ticket.valor_subtotal, ticket.desconto, ticket.valor_total})
                    Assert.Equal(0, ambiente.Consulta("SELECT id FROM gw_vendas WHERE idloja=@p0 AND codigo_produto=9991", AmbienteMesas.Loja).Rows.Count)
                    ' Behind the launch's checks: the item, the order finished and the ticket kept, as the receipt goes on.
                    Assert.True(ambiente.LancaAposLicenca(TorvaBex.SetorLancamento.SemSetor, True))
                    v.MesaFinalizaPedido(True)
                    Assert.True(valet.GravarTickets(ticket), valet.valet.Json)
                    ' The receipt's reload of the card, past its lock check: the card in its list and both items' totals (the store charges no service).
                    recebimento.IncluiNaListagemMesas()
                    recebimento.CarregaValoresVendas()
                    Assert.Equal({"23,50", "0,00", "23,50"}, {recebimento.lblSubTotal.Text, recebimento.lblServico.Text, recebimento.lblTotal.Text})
                End Using
                Dim item = ambiente.Consulta("SELECT numero_pedido, mesa, descricao_produto, total, estacionamento_ticket_placa FROM gw_vendas WHERE idloja=@p0 AND codigo_produto=9991 AND excluido=0", AmbienteMesas.Loja).Rows.Cast(Of DataRow).Single()
                Assert.Equal({"4401", "12", "ESTACIONAMENTO", "15,00", "ABC1D23"}, {CStr(item(0)), CStr(item(1)), CStr(item(2)), CDec(item(3)).ToString("N2"), CStr(item(4))})
                ' The parking report: its list stops at the licence read; behind it, the list's rows as its query reads them. Paying
                ' the ticket from the report takes the card's module from the row and looks for the order's received items: the
                ' order is not received yet, so the report refuses and the ticket stays unpaid.
                mdl_formularios.relatorioSelecionado = GwOffice.EnumGw.DescricaoPerfilEnum.TelaControleEstacionamento
                Using mensagens As New RespondeMensagens(), relatorio As New frm_relatorio_base(GwOffice.EnumGw.DescricaoPerfilEnum.TelaControleEstacionamento, OpcaoAberturaMenuEnum.ABERTURA_SISTEMA)
                    relatorio.NovoFormLoad()
                    Assert.True(mensagens.Disse(SemLicenca), mensagens.ToString())
                    Assert.Null(relatorio.grdControlRelatorio.DataSource)
                    relatorio.grdControlRelatorio.DataSource = ambiente.Consulta("SELECT *, if(finalizado=0, 'NAO', 'SIM') AS recebido FROM gw_estacionamento WHERE idloja=@p0 AND excluido=0 order by numero_pedido", AmbienteMesas.Loja)
                    mensagens.Textos.Clear()
                    Dim pagar = relatorio.tcMenu.Groups(0).Items.Cast(Of DevExpress.XtraEditors.TileItem)().Single(Function(t) CStr(t.Tag) = "PAGAMENTO TICKET")
                    AmbienteMesas.Chama(relatorio, "eventoMenuTile", pagar, New DevExpress.XtraEditors.TileItemEventArgs With {.Item = pagar})
                    Assert.True(mensagens.Disse("Ticket não encontrado ou não recebido!"), mensagens.ToString())
                End Using
                Assert.Equal(0, CInt(ambiente.Consulta("SELECT finalizado FROM gw_estacionamento WHERE idloja=@p0 AND excluido=0", AmbienteMesas.Loja).Rows(0)(0)))
                Using recebimento As New frm_recebimento_venda
                    recebimento.RecebimentoEstacionamento(4401, "ESPECIE")
                End Using
                Dim cobrado = ambiente.Consulta("SELECT valor_total, finalizado, forma_pagamento FROM gw_estacionamento WHERE idloja=@p0 AND excluido=0", AmbienteMesas.Loja).Rows.Cast(Of DataRow).Single()
                Assert.Equal(15D, CDec(cobrado("valor_total")))
                Assert.Equal(1, CInt(cobrado("finalizado")))
                Assert.Equal("ESPECIE", CStr(cobrado("forma_pagamento")))
                ' The report screen's vehicle request for the ticket reaches the operator's system.
                Assert.True(ambiente.VendasFuncoes.SolicitarManobrista("ABC1D23", 4401))
                Assert.Equal(4401L, servidor.Solicitacoes.Single(Function(s) s.TicketPlaca = "ABC1D23").NumeroPedido)
            Finally
                utilitarios.GravaArquivoINI("", "URLS", "ESTACIONAMENTO", "")
            End Try
        End Using
    End Sub
End Class
