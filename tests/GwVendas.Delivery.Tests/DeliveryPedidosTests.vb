Imports Xunit
Imports GwVendas
Imports GwVendas.Delivery.Tests.AmbienteDelivery

''' <summary>
''' Finished delivery orders: finishing, the orders list with its counters and calendar, dispatch to a courier, the dispatch
''' print through the print queue and the label printer, and the write-off. The engine's list of orders
''' (TorvaBex.Vendas.DeliveryCarregaPedidos) and its finish / dispatch / payment steps re-read the licence file on every call:
''' they are tested to refuse with the code's own message; the screens' own steps after the list are driven with the rows
''' that list selects (ListaDoMotor).
''' </summary>
Public Class DeliveryPedidosTests
    Inherits TestesDelivery

    Public Sub New(a As AmbienteDelivery)
        MyBase.New(a, limpaDelivery:=True)
    End Sub

    ''' <summary>
    ''' The rows that the engine's list of orders (DeliveryCarregaPedidos, all statuses, one line an item) selects for this
    ''' store: finished delivery orders with their text columns; that step re-reads the licence file before its query.
    ''' </summary>
    Private Function ListaDoMotor() As DataTable
        Return ambiente.Banco.Consulta("SELECT *, IF(baixa=1,'SIM','NAO') AS baixa_texto, IF(delivery_expedido=1,'SIM','NAO') AS delivery_expedido_texto, " &
                                       "CONCAT('(',ddd,')',telefone) AS telefone_completo, " &
                                       "CONCAT(cep,'-',endereco,' Nº ',endereco_numero,' - ',complemento_endereco,' - ',bairro,' - ',cidade,' - ',uf) AS endereco_completo " &
                                       "FROM gw_vendas WHERE excluido=0 AND idloja=@p0 AND modulo='DELIVERY' AND pedido_finalizado=1 ORDER BY numero_controle_delivery ASC", Loja)
    End Function

    Private Function Coluna(sql As String, ParamArray valores As Object()) As Object
        Return ambiente.Banco.Consulta(sql, valores).Rows(0)(0)
    End Function

    ''' <summary>
    ''' The orders screen: its load of the orders refuses (licence); the orders that load brings are counted by situation
    ''' against the server clock (on time, near the limit, late, dispatched).
    ''' </summary>
    <Fact>
    Public Sub ListaDePedidos_ParaNaLicencaEContaOsPedidosPorSituacao()
        Dim agora = Date.Now
        ambiente.InserePedidoFinalizado(7001, 11, 1, "MARIA SOUZA", agora.AddMinutes(60), 45)
        ambiente.InserePedidoFinalizado(7002, 12, 2, "JOSE LIMA", agora.AddMinutes(-30), 30)
        ambiente.InserePedidoFinalizado(7003, 13, 3, "ANA REIS", agora.AddMinutes(5), 25)
        ambiente.InserePedidoFinalizado(7004, 14, 4, "RITA MELO", agora.AddMinutes(20), 52, expedido:=True)
        Dim form = ambiente.TelaPedidosRealizados()
        form.CarregaDadosPadroes()
        form.CarregaPedidos()
        Assert.Contains(SemLicenca, ambiente.ErrosGravados())
        Assert.Contains("DeliveryCarregaPedidos", ambiente.ErrosGravados())

        mdl_formularios.configuracao.Geral.DeliveryTempoLimiteAviso = 10
        AmbienteDelivery.Campo(Of DataTable)(form, "dtPedidos").Merge(ListaDoMotor())
        form.CarregaListagemPedidos()
        Assert.Equal("Pedidos" & vbCrLf & "4", form.lblPedidos.Text)
        Assert.Equal("Na Previsão" & vbCrLf & "1", form.lblPrevisao.Text)
        Assert.Equal("Limite(10m)" & vbCrLf & "1", form.lblLimite.Text)
        Assert.Equal("Atrasados" & vbCrLf & "1", form.lblAtrasados.Text)
        Assert.Equal("Expedidos" & vbCrLf & "1", form.lblTransito.Text)
        form.Dispose()
    End Sub

    ''' <summary>The orders screen listing the two finished orders 7001 (control 11) and 7002 (control 12), the first focused.</summary>
    Private Function TelaComDoisPedidos() As frm_delivery_pedido_realizados
        Dim id = ambiente.InsereCliente("21", "988887777", "MARIA", "SOUZA", 7.5D)
        ambiente.InserePedidoFinalizado(7001, 11, id, "MARIA SOUZA", Date.Now.AddMinutes(30), 45)
        ambiente.InserePedidoFinalizado(7002, 12, 2, "JOSE LIMA", Date.Now.AddMinutes(50), 30)
        Dim form = ambiente.TelaPedidosRealizados()
        form.CarregaDadosPadroes()
        AmbienteDelivery.Campo(Of DataTable)(form, "dtPedidos").Merge(ListaDoMotor())
        form.CarregaListagemPedidos()
        form.tvPedidos.FocusedRowHandle = 0
        ambiente.MarcaLog()
        Return form
    End Function

    ''' <summary>
    ''' Write-off (Baixa on the orders screen) of the focused order: the receipt screen opens on the order's control number
    ''' and finds the order by it (its lines carry it in numero_controle_delivery); the next step, the order's customer
    ''' (DeliveryRetornaCodigoCliente), re-reads the licence file and refuses. The order stays pending.
    ''' </summary>
    <Fact>
    Public Sub BaixaDoPedido_AchaOPedidoPeloControleEParaNaLicenca()
        Dim form = TelaComDoisPedidos()
        Dim mesa = ""
        Using janela As New OperaJanela(Of frm_recebimento_venda)(Sub(f)
                                                                      mesa = f.txtMesa.Text
                                                                      f.Hide()
                                                                  End Sub)
            form.BaixaPedido()
            Assert.True(janela.Executou)
        End Using
        Assert.Equal("11", mesa)
        Assert.Equal(7001, mdl_formularios.vendasFuncoes.LancamentoDados.NumeroPedido)
        Assert.DoesNotContain(mensagens.Textos, Function(t) t.Contains("Não foi possível obter o numero do pedido!"))
        Dim erros = ambiente.ErrosGravados()
        Assert.Contains(SemLicenca, erros)
        Assert.Contains("DeliveryRetornaCodigoCliente", erros)
        Assert.Equal(0, CInt(Coluna("SELECT baixa FROM gw_vendas WHERE idloja=@p0 AND numero_pedido=7001", Loja)))
        form.Dispose()
    End Sub

    ''' <summary>An order written off elsewhere after the list was loaded: its control number finds no open order, and the code says so.</summary>
    <Fact>
    Public Sub BaixaDePedidoJaBaixado_DizQueNaoObteveOPedido()
        Dim form = TelaComDoisPedidos()
        ambiente.Banco.Consulta("UPDATE gw_vendas SET baixa=1 WHERE idloja=@p0 AND numero_pedido=7001", Loja)
        Using janela As New OperaJanela(Of frm_recebimento_venda)(Sub(f) f.Hide())
            form.BaixaPedido()
            Assert.True(janela.Executou)
        End Using
        Assert.Contains(mensagens.Textos, Function(t) t.Contains("Não foi possível obter o numero do pedido!"))
        Assert.Equal(0, mdl_formularios.vendasFuncoes.LancamentoDados.NumeroPedido)
        form.Dispose()
    End Sub

    ''' <summary>The customer's own orders list (frm_delivery_listagem_pedidos_cliente): the engine's list re-reads the licence file and refuses; the list stays empty.</summary>
    <Fact>
    Public Sub PedidosDoCliente_ParaNaLicenca()
        Dim id = ambiente.InsereCliente("21", "988887777", "MARIA", "SOUZA", 7.5D)
        ambiente.InserePedidoFinalizado(7001, 11, id, "MARIA SOUZA", Date.Now.AddMinutes(30), 45)
        mdl_formularios.vendasFuncoes.LancamentoDados.CodigoCliente = id
        Using form As New frm_delivery_listagem_pedidos_cliente
            form.NovoFormLoad()
            Assert.Equal(0, form.tvPedidos.RowCount)
        End Using
        Assert.Contains(SemLicenca, ambiente.ErrosGravados())
        Assert.Contains("DeliveryCarregaPedidosDoClienteEspecifico", ambiente.ErrosGravados())
    End Sub

    ''' <summary>The month calendar of the orders screen: one appointment a day with orders due, with that day's count, and the month's total.</summary>
    <Fact>
    Public Sub CalendarioDoMes_UmCompromissoPorDiaComOTotal()
        Dim inicio = New Date(Date.Today.Year, Date.Today.Month, 1)
        ambiente.InserePedidoFinalizado(7001, 11, 1, "MARIA SOUZA", inicio.AddHours(19), 45)
        ambiente.InserePedidoFinalizado(7002, 12, 2, "JOSE LIMA", inicio.AddHours(20), 30)
        ambiente.InserePedidoFinalizado(7003, 13, 3, "ANA REIS", inicio.AddDays(3).AddHours(12), 25)
        ambiente.InserePedidoFinalizado(7004, 14, 4, "RITA MELO", inicio.AddMonths(1).AddHours(12), 52)
        Dim form = ambiente.TelaPedidosRealizados()
        form.CarregaPedidosCalendario()
        Dim compromissos = form.ssDataCalendario.Appointments.Cast(Of DevExpress.XtraScheduler.Appointment).ToList()
        Assert.True(compromissos.Count = 2, ambiente.ErrosGravados() & " | " & String.Join(";", compromissos.Select(Function(c) c.Subject)))
        Assert.Equal({"Pedidos Qtd: 2", "Pedidos Qtd: 1"}, compromissos.Select(Function(c) c.Subject).ToArray())
        Assert.Equal(inicio.AddDays(3), compromissos(1).Start.Date)
        Assert.EndsWith("Total Pedidos (3)", form.lciMes.Text)
        ambiente.SemErros()
        form.Dispose()
    End Sub

    Private Function OrdemDe(tabela As DataTable, numeroPedido As Integer) As Integer
        For i = 0 To tabela.Rows.Count - 1
            If CInt(tabela.Rows(i)("numero_pedido")) = numeroPedido Then Return i
        Next
        Return -1
    End Function

    ''' <summary>A courier of the store (the dispatch screen lists the operators of contract Entregador).</summary>
    Private Sub InsereEntregador(codigo As Integer, nome As String, sobrenome As String)
        ambiente.Banco.InsereOperador(Loja, codigo, nome, sobrenome)
        ambiente.Banco.Consulta("UPDATE gw_usuarios SET tipo_contrato='Entregador' WHERE idloja=@p0 AND codigo=@p1", Loja, codigo)
    End Sub

    ''' <summary>The dispatch screen with the store's couriers and the listed orders, the given order focused.</summary>
    Private Function TelaExpedicao(numeroPedido As Integer) As frm_delivery_expedicao
        Dim form As New frm_delivery_expedicao
        form.NovoFormLoad()
        Dim lista = ListaDoMotor()
        form.grdControlPedido.DataSource = lista
        form.tvPedido.FocusedRowHandle = OrdemDe(lista, numeroPedido)
        Return form
    End Function

    ''' <summary>
    ''' Dispatch: the store's couriers are listed; an order dispatched with the focused courier is confirmed, then the
    ''' engine's already-dispatched check re-reads the licence file and refuses: the order is not marked dispatched.
    ''' </summary>
    <Fact>
    Public Sub Expedicao_ListaEntregadoresEParaNaLicenca()
        InsereEntregador(951, "CARLOS", "MOTOBOY")
        ambiente.InserePedidoFinalizado(7001, 11, 1, "MARIA SOUZA", Date.Now.AddMinutes(40), 45)
        Using form = TelaExpedicao(7001)
            Assert.Equal(1, form.tvEntregador.RowCount)
            Assert.Equal("CARLOS", form.tvEntregador.GetRowCellValue(0, "nome").ToString)
            ambiente.MarcaLog()
            form.tvEntregador.FocusedRowHandle = 0
            form.Expedicao(False)
            Assert.True(form.Enabled)
        End Using
        Assert.Contains(mensagens.Textos, Function(t) t.Contains("Você confirma a expedição do Ctrl: 11") AndAlso t.Contains("CARLOS"))
        Assert.Contains(SemLicenca, ambiente.ErrosGravados())
        Assert.Contains("DeliveryVerificaSeJaFoiExpedido", ambiente.ErrosGravados())
        Assert.Equal(0, CInt(Coluna("SELECT delivery_expedido FROM gw_vendas WHERE idloja=@p0 AND numero_pedido=7001", Loja)))
    End Sub

    ''' <summary>
    ''' An iFood order dispatched while the store's "don't dispatch the order on the marketplace" setting is off: the dispatch goes on
    ''' to the marketplace, through the order monitor's objects, which read the licence file as they are made (the code's own message).
    ''' </summary>
    <Fact>
    Public Sub ExpedicaoDePedidoIfood_DespachaNoMarketplace()
        ambiente.InserePedidoFinalizado(7005, 15, 5, "LUIZ PRADO", Date.Now.AddMinutes(40), 35)
        ambiente.Banco.Consulta("UPDATE gw_vendas SET setor_lancamento='IFOOD', integracao_guid='6f1c2a90-5b7e-4d3a-9c1e-2b8f0d4e7a11' WHERE idloja=@p0 AND numero_pedido=7005", Loja)
        ambiente.Banco.Consulta("UPDATE mirevel SET delivery_nao_despachar_mktplace=0 WHERE idloja=@p0", Loja)
        mdl_formularios.configuracao.ObterConfiguracao(0)
        Using form = TelaExpedicao(7005)
            ambiente.MarcaLog()
            form.ExpedicaoAppExterno(form.tvPedido.GetFocusedDataRow())
        End Using
        Assert.Contains(SemLicenca, ambiente.ErrosGravados())
        Assert.Contains("GwLicenca.Gw.Licenca.ObterDadosLicenca", ambiente.ErrosGravados())
    End Sub

    ''' <summary>The label button of the dispatch screen (label printer on): the focused order's label goes to the label printer, as many copies as set.</summary>
    <Fact>
    Public Sub EtiquetaDaExpedicao_SaiNaEtiquetadora()
        ambiente.Banco.Consulta("UPDATE gw_config_cx SET delivery_expedicao_etiqueta=1, delivery_expedicao_etiqueta_qtd='2', delivery_expedicao_etiqueta_impressora='ETIQUETADORA_BALCAO' WHERE idloja=@p0 AND numero_caixa=@p1", Loja, Caixa)
        mdl_formularios.configuracao.ObterConfiguracao(0)
        ambiente.InserePedidoFinalizado(7002, 12, 2, "JOSE LIMA", Date.Now.AddMinutes(40), 30)
        IO.File.Delete("spool_impressao.txt")
        Using form = TelaExpedicao(7002)
            ambiente.MarcaLog()
            Clica(form, "btnEtiqueta_Click")
        End Using
        ambiente.SemErros()
        Dim texto = AmbienteGwVendas.Impresso("spool_impressao.txt")
        Assert.Contains("ETIQUETADORA_BALCAO", texto)
        Assert.Equal(2, texto.Split({"Pedido 7002"}, StringSplitOptions.None).Length - 1)
        Assert.Contains("JOSE LIMA", texto)
        Assert.Contains("RUA DAS FLORES, 10", texto)
        Assert.Contains("CENTRO - NITEROI/RJ", texto)
    End Sub

    ''' <summary>
    ''' The dispatch print (ImprimeExpedicao, which the finish, dispatch and write-off steps call after their engine step):
    ''' the request goes into the print queue (gw_impressor) and the queue's pass prints the order on the till's printer.
    ''' </summary>
    <Fact>
    Public Sub ImpressaoDaExpedicao_PassaPelaFilaESaiNaImpressoraDoCaixa()
        ambiente.Banco.Consulta("UPDATE gw_config_cx SET ip_caixa='IMPRESSORA_CAIXA', modelo_cx='GENERICA', comunicacao_caixa='SPOOLER', bip_caixa='NÃO', espaco_caixa=0, impressora_colunas=48 WHERE idloja=@p0 AND numero_caixa=@p1", Loja, Caixa)
        ambiente.InserePedidoFinalizado(7003, 13, 3, "ANA REIS", Date.Now.AddMinutes(40), 25)
        IO.File.Delete("spool_impressao.txt")
        With mdl_formularios.vendasFuncoes.LancamentoDados
            .Modulo = CytaRio.ModuloSistema.DELIVERY
            .NumeroPedido = 7003
        End With
        Assert.True(mdl_formularios.vendasFuncoes.ImprimeExpedicao())
        Assert.Equal("EXPEDICAO_VENDA", Coluna("SELECT solicitacao FROM gw_impressor WHERE idloja=@p0 AND numero_pedido=7003", Loja).ToString)
        AmbienteGwVendas.PreencheLicencaDe(mdl_formularios.impressor, Loja, Caixa)
        mdl_formularios.impressor.VerificaPendenciaImpressor()
        ambiente.SemErros()
        Dim texto = AmbienteGwVendas.Impresso("spool_impressao.txt")
        Assert.Contains("IMPRESSORA_CAIXA", texto)
        Assert.Contains("EXPEDICAO", texto)
        Assert.Contains("PIZZA CALABRESA", texto)
        Assert.Equal(0, ambiente.Banco.Consulta("SELECT id FROM gw_impressor WHERE idloja=@p0", Loja).Rows.Count)
    End Sub

    ''' <summary>The finish screen (frm_delivery_finaliza_pedido, as the delivery screen's FinalizaPedido opens it) on the customer's open order 7005 of 45,00.</summary>
    Private Function TelaFinalizacao(pago As Decimal) As frm_delivery_finaliza_pedido
        Dim id = ambiente.InsereCliente("21", "988887777", "MARIA", "SOUZA", 7.5D)
        ambiente.InserePedidoFinalizado(7005, 0, id, "MARIA SOUZA", Date.Now, 45, finalizado:=False)
        ambiente.Banco.Consulta("DELETE FROM gw_formas_recebimento WHERE idloja=@p0", Loja)
        ambiente.Banco.Consulta("INSERT INTO gw_formas_recebimento(idloja,descricao,tipo,posicao,excluido) VALUES(@p0,'DINHEIRO','ESPECIE',1,0),(@p0,'VOUCHER APP','VOUCHER',2,0)", Loja)
        If pago > 0 Then
            ' A payment as the payment step (GravaRecebimentoCaixa) records it for a delivery order.
            ambiente.Banco.Consulta("INSERT INTO gw_caixa_detalha(idloja,numero_caixa,codigo_cliente,numero_pedido,modulo,tipo,descricao,valor,excluido,fechado,baixa,datahora,data_base) " &
                                    "VALUES(@p0,@p1,@p2,7005,'DELIVERY','ESPECIE','DINHEIRO',@p3,0,0,0,NOW(),CURDATE())", Loja, Caixa, id, pago)
        End If
        With mdl_formularios.vendasFuncoes.LancamentoDados
            .Modulo = CytaRio.ModuloSistema.DELIVERY
            .NumeroPedido = 7005
            .CodigoCliente = id
        End With
        Dim form As New frm_delivery_finaliza_pedido
        mdl_formularios.form_delivery_finaliza = form
        form.NovoFormLoad()
        Return form
    End Function

    ''' <summary>
    ''' Finish of a paid order: its totals and the payment are shown, no change due; with a delivery time of 40 minutes and
    ''' confirmed, the order is finished (finalised, forecast = server time + 40 min) and the screen reports it finished. The
    ''' kitchen print that follows (ImprimePedido) re-reads the licence file: its refusal is shown and does not undo the finish.
    ''' </summary>
    <Fact>
    Public Sub FinalizacaoDoPedidoPago_FinalizaComAPrevisaoDeEntrega()
        Dim form = TelaFinalizacao(45D)
        Assert.True(form.lblSubTotal.Text = "45,00", ambiente.ErrosGravados() & " | " & String.Join(" || ", mensagens.Textos))
        Assert.Equal("45,00", form.lblTotal.Text)
        Assert.Equal("45,00", form.lblLancado.Text)
        Assert.Equal("0,00", form.lblTroco.Text)
        form.txtTempoEntrega.Text = "40"
        form.CalculaTempoEntrega()
        ambiente.SemErros()
        form.FinalizaPedido()
        Assert.True(form.pedidoFinalizado)
        Assert.Contains(mensagens.Textos, Function(t) t.Contains("Você confirma a finalzação deste pedido?"))
        Assert.Contains(mensagens.Textos, Function(t) t.Contains(SemLicenca))
        Dim pedido = ambiente.Banco.Consulta("SELECT pedido_finalizado, tempo_entrega, previsao_entrega, TIMESTAMPDIFF(SECOND, NOW(), previsao_entrega) AS falta FROM gw_vendas WHERE idloja=@p0 AND numero_pedido=7005", Loja).Rows(0)
        Assert.Equal(1, CInt(pedido("pedido_finalizado")))
        Assert.Equal(40, CInt(pedido("tempo_entrega")))
        Assert.InRange(CInt(pedido("falta")), 38 * 60, 40 * 60)
        ambiente.SemErros()
    End Sub

    ''' <summary>
    ''' Loyalty, with the loyalty app played by stubs/FidelidadeServidor ([URLS] FIDELIDADE): the delivery customer registered
    ''' as the registration screen sends him (its save of the customer re-reads the licence file before that step), a purchase
    ''' of 150,00 credited at the app's 10 %, a voucher of 10,00 he takes from his points redeemed on the finish screen as a
    ''' payment; the same voucher again is refused by the app and records nothing.
    ''' </summary>
    <Fact>
    Public Sub Fidelidade_ClienteCadastradoEVoucherResgatadoUmaVez()
        Dim utilitarios As New CytaRio.Funcoes
        Using app As New FidelidadeServidor.Servidor(0, 10D)
            utilitarios.GravaArquivoINI("", "URLS", "FIDELIDADE", app.Url)
            Try
                Dim fidelidade As New GwFidelidadeDll.Classes.Cls_fidelidade
                Assert.True(fidelidade.CadastrarCliente(New GwFidelidadeDll.Models.GwClienteModel With {.idLoja = Loja, .NomeCliente = "MARIA SOUZA", .CpfCnpj = "529.982.247-25",
                                                        .DDD = "21", .Telefone = "988887777", .Endereco = "RUA DAS FLORES, 10, "}, True), fidelidade.gwResponseJson.mensagem)
                Assert.True(fidelidade.AdicionarCredito(New GwFidelidadeDll.Models.GwClienteModel, New GwOffice.Models.gw_fidelidade With {
                                                        .idloja = Loja, .cpf_cnpj_cliente = "52998224725", .valor_compra = 150D, .numero_pedido = 7004}))
                Assert.Equal(15D, app.Cliente("52998224725").Pontos)
                Assert.Equal(15D, CDec(Coluna("SELECT pontos_cashback_credito FROM gw_fidelidade WHERE idloja=@p0 AND envio_pendente=0", Loja)))
                Dim voucher = app.EmiteVoucher("52998224725", 10D)
                Dim form = TelaFinalizacao(0D)
                ' The voucher payment form as the registration screen saves it.
                ambiente.Banco.Consulta("UPDATE gw_formas_recebimento SET plano1='',plano2='',plano3='',plano4='',banco='',portal='0',pagamento_oline='0',gravar_ecf='0' WHERE idloja=@p0", Loja)
                form.tvPagamentos.FocusedRowHandle = 1
                For vez = 1 To 2
                    form.txtVoucher.Text = voucher.NumVoucher
                    form.ValidarVoucher()
                Next
                Assert.Contains(mensagens.Textos, Function(t) t.Contains("Voucher já utilizado no pedido 7005!"))
                Dim pagos = ambiente.Banco.Consulta("SELECT descricao, valor FROM gw_caixa_detalha WHERE idloja=@p0 AND numero_pedido=7005 AND excluido=0", Loja)
                Assert.Equal("VOUCHER APP (PAGO)", CStr(pagos.Rows.Cast(Of DataRow).Single()("descricao")))
                Assert.Equal(10D, CDec(pagos.Rows(0)("valor")))
                Assert.Equal("-35,00", form.lblTroco.Text)
                ambiente.SemErros()
            Finally
                utilitarios.GravaArquivoINI("", "URLS", "FIDELIDADE", "")
                ambiente.Banco.Consulta("DELETE FROM gw_fidelidade WHERE idloja=@p0", Loja)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' The finish screen of order 7005 with a voucher of 10,00 of the loyalty app (stubs/FidelidadeServidor) redeemed as its
    ''' payment, as in the test above: the voucher's debit in gw_fidelidade and its payment row; app is already [URLS] FIDELIDADE.
    ''' </summary>
    Private Function TelaComVoucherPago(app As FidelidadeServidor.Servidor) As frm_delivery_finaliza_pedido
        Dim fidelidade As New GwFidelidadeDll.Classes.Cls_fidelidade
        Assert.True(fidelidade.CadastrarCliente(New GwFidelidadeDll.Models.GwClienteModel With {.idLoja = Loja, .NomeCliente = "MARIA SOUZA", .CpfCnpj = "529.982.247-25",
                                                .DDD = "21", .Telefone = "988887777", .Endereco = "RUA DAS FLORES, 10, "}, True), fidelidade.gwResponseJson.mensagem)
        Assert.True(fidelidade.AdicionarCredito(New GwFidelidadeDll.Models.GwClienteModel, New GwOffice.Models.gw_fidelidade With {
                                                .idloja = Loja, .cpf_cnpj_cliente = "52998224725", .valor_compra = 150D, .numero_pedido = 7004}))
        Dim voucher = app.EmiteVoucher("52998224725", 10D)
        Dim form = TelaFinalizacao(0D)
        ambiente.Banco.Consulta("UPDATE gw_formas_recebimento SET plano1='',plano2='',plano3='',plano4='',banco='',portal='0',pagamento_oline='0',gravar_ecf='0' WHERE idloja=@p0", Loja)
        form.tvPagamentos.FocusedRowHandle = 1
        form.txtVoucher.Text = voucher.NumVoucher
        form.ValidarVoucher()
        Assert.Equal("-35,00", form.lblTroco.Text)
        Assert.Equal(0, CInt(Coluna("SELECT excluido FROM gw_fidelidade WHERE idloja=@p0 AND tipo_operacao='DEBITO' AND numero_voucher=@p1", Loja, voucher.NumVoucher)))
        ambiente.SemErros()
        Return form
    End Function

    ''' <summary>
    ''' Removing the voucher payment while its reversal fails (gw_fidelidade out of reach: the database's own error) shows that
    ''' error and keeps the payment: its removal (which re-reads the licence file) is not reached.
    ''' </summary>
    <Fact>
    Public Sub VoucherSemEstorno_PagamentoNaoEExcluido()
        Dim utilitarios As New CytaRio.Funcoes
        Using app As New FidelidadeServidor.Servidor(0, 10D)
            utilitarios.GravaArquivoINI("", "URLS", "FIDELIDADE", app.Url)
            Try
                Dim form = TelaComVoucherPago(app)
                form.tvLancados.FocusedRowHandle = 0
                ambiente.Banco.Consulta("RENAME TABLE gw_fidelidade TO gw_fidelidade_fora")
                Try
                    form.DeletaFormaPagamentoLancada()
                Finally
                    ambiente.Banco.Consulta("RENAME TABLE gw_fidelidade_fora TO gw_fidelidade")
                End Try
                Assert.Contains(mensagens.Textos, Function(t) t.Contains("Você deseja realmente excluir este lançamento?"))
                Assert.Contains(mensagens.Textos, Function(t) t.Contains("gw_fidelidade"))
                ambiente.SemErros()
            Finally
                utilitarios.GravaArquivoINI("", "URLS", "FIDELIDADE", "")
                ambiente.Banco.Consulta("DELETE FROM gw_fidelidade WHERE idloja=@p0", Loja)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Novo (F3) with the voucher payment launched reverses the voucher with the loyalty service (its debit deleted) before the
    ''' payment's removal, which re-reads the licence file and refuses.
    ''' </summary>
    <Fact>
    Public Sub NovoComVoucherPago_EstornaOVoucher()
        Dim utilitarios As New CytaRio.Funcoes
        Using app As New FidelidadeServidor.Servidor(0, 10D)
            utilitarios.GravaArquivoINI("", "URLS", "FIDELIDADE", app.Url)
            Try
                Dim form = TelaComVoucherPago(app)
                form.CancelaPagamentoLancado()
                Assert.Equal(1, CInt(Coluna("SELECT excluido FROM gw_fidelidade WHERE idloja=@p0 AND tipo_operacao='DEBITO'", Loja)))
                Assert.Contains(SemLicenca, ambiente.ErrosGravados())
            Finally
                utilitarios.GravaArquivoINI("", "URLS", "FIDELIDADE", "")
                ambiente.Banco.Consulta("DELETE FROM gw_fidelidade WHERE idloja=@p0", Loja)
            End Try
        End Using
    End Sub

    ''' <summary>Finish of an order not paid: the amount still owed is shown and the code's own "Lançamento pendente!"; nothing is asked or finished.</summary>
    <Fact>
    Public Sub FinalizacaoSemPagamento_DaLancamentoPendente()
        Dim form = TelaFinalizacao(0D)
        Assert.Equal("-45,00", form.lblTroco.Text)
        form.FinalizaPedido()
        Assert.Equal({"Lançamento pendente!"}, mensagens.Textos.Select(Function(t) t.Split("|"c)(1).Trim()).ToArray())
        Assert.False(form.pedidoFinalizado)
        ambiente.SemErros()
        Assert.Equal(0, CInt(Coluna("SELECT pedido_finalizado FROM gw_vendas WHERE idloja=@p0 AND numero_pedido=7005", Loja)))
    End Sub

    ''' <summary>
    ''' Novo (F3) pressed on the finish screen before any payment, then the order paid in cash (45,00) and finished: the
    ''' screen shows the order's amounts again, and the finish records them with the payment, not zeros.
    ''' </summary>
    <Fact>
    Public Sub NovoSemPagamentoDepoisPago_FinalizaComOsValoresDoPedido()
        Dim form = TelaFinalizacao(0D)
        form.CancelaPagamentoLancado()
        Assert.Equal({"45,00", "45,00", "0,00", "-45,00"}, {form.lblSubTotal.Text, form.lblTotal.Text, form.lblLancado.Text, form.lblTroco.Text})
        ' The cash payment form as the registration screen saves it.
        ambiente.Banco.Consulta("UPDATE gw_formas_recebimento SET plano1='',plano2='',plano3='',plano4='',banco='',portal='0',pagamento_oline='0',gravar_ecf='0' WHERE idloja=@p0", Loja)
        form.tvPagamentos.FocusedRowHandle = 0
        form.txtValor.Text = "45,00"
        form.GravaFormaPagamento()
        Assert.Equal("0,00", form.lblTroco.Text)
        form.FinalizaPedido()
        Assert.True(form.pedidoFinalizado)
        Dim pago = ambiente.Banco.Consulta("SELECT subtotal_venda, total_venda, total_com_servico FROM gw_caixa_detalha WHERE idloja=@p0 AND numero_pedido=7005 AND excluido=0", Loja)
        Assert.Equal(1, pago.Rows.Count)
        Assert.Equal({45D, 45D, 45D}, {CDec(pago.Rows(0)("subtotal_venda")), CDec(pago.Rows(0)("total_venda")), CDec(pago.Rows(0)("total_com_servico"))})
    End Sub
End Class
