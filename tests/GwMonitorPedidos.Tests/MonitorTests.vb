Imports GwDllMonitorPedido
Imports GwDllMonitorPedido.Ifood.Renegociacao
Imports GwMonitorPedidos
Imports Newtonsoft.Json
Imports Xunit

''' <summary>
''' The order monitor's jobs (044 frm_monitor_pedidos and the screens it opens), from the state its start leaves after the licence
''' check, each as far as it runs before the code reads the licence file again, then the code's own refusal (kept by GravaErro in
''' mdl_funcoes.textoErroSistema, or said in a message box). The iFood orders come from the marketplace stand-in.
''' </summary>
Public Class MonitorTests

    Private Const Licenca As String = "Arquivo de licença não foi encontrado!"

    <Fact>
    Public Sub PedidoDoIfoodNoMonitorParaNaLicenca()
        Using ambiente As New AmbienteMonitor()
            ambiente.Marketplace.ColocarPedido(AmbienteMarketplace.PedidoJson("mon-1", AmbienteMonitor.MerchantId, "1944"))
            Dim monitor = ambiente.NovoMonitor()
            Assert.Equal("Todos", monitor.cboOpcao.Text)

            ' The worker's poll makes the apps' functions, which read the licence file: nothing reaches the marketplace.
            monitor.VerificaPedidoGeral()
            Assert.Contains(Licenca, mdl_funcoes.textoErroSistema)
            Assert.Empty(ambiente.Marketplace.Chamadas)
            Assert.Equal(1, ambiente.Marketplace.EventosPendentes)
            ' The error timer shows it on the monitor.
            monitor.ErroSistema()
            Assert.Contains(Licenca, monitor.txtErro.Text)

            ' The list reads it again before its query.
            mdl_funcoes.textoErroSistema = ""
            monitor.CarregaListagemPedido()
            Assert.Contains(Licenca, mdl_funcoes.textoErroSistema)
            Assert.Equal(0, monitor.tvPedidos.RowCount)

            ' Behind it, the order as the import records it, drawn on the list: no error shown or logged, its texts drawn and its
            ' values translated (the unscheduled order's "0" blanked, so no band on maroon).
            mdl_funcoes.textoErroSistema = ""
            ambiente.PedidoNaLista(monitor, "mon-1", "Pendente", "PLACED")
            Using imagem As New Bitmap(monitor.grdControlPedidos.Width, monitor.grdControlPedidos.Height)
                monitor.grdControlPedidos.DrawToBitmap(imagem, New Rectangle(Point.Empty, imagem.Size))
                Assert.Equal("", mdl_funcoes.textoErroSistema)
                Dim cores = Enumerable.Range(0, imagem.Width * imagem.Height).Select(Function(i) imagem.GetPixel(i Mod imagem.Width, i \ imagem.Width).ToArgb()).ToList()
                Assert.Contains(Color.Black.ToArgb(), cores)
                Assert.DoesNotContain(Color.Maroon.ToArgb(), cores)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ConfirmarPedidoParaNaLicenca()
        Using ambiente As New AmbienteMonitor()
            Dim monitor = ambiente.NovoMonitor()
            ambiente.PedidoNaLista(monitor, "mon-2", "Pendente", "PLACED")
            monitor.OperacaoBotao()
            Assert.Equal("Confirmar", monitor.btnOperacao.Text)
            Assert.Equal(DevExpress.XtraLayout.Utils.LayoutVisibility.Always, monitor.lciBtnCancelarPedido.Visibility)

            monitor.EfetuarOperacao()
            Assert.Contains(Licenca, mdl_funcoes.textoErroSistema)
            Assert.Equal("PLACED", ambiente.Marketplace.StatusPedido("mon-2"))
            Assert.Empty(ambiente.Marketplace.Chamadas)
        End Using
    End Sub

    <Fact>
    Public Sub DespacharSoParaEntrega()
        Using ambiente As New AmbienteMonitor()
            Dim monitor = ambiente.NovoMonitor()
            ' A counter pick-up in preparation has no dispatch.
            ambiente.PedidoNaLista(monitor, "mon-3", "Em Preparo", "CONFIRMED", retiradaBalcao:=1)
            monitor.OperacaoBotao()
            Assert.Equal(DevExpress.XtraLayout.Utils.LayoutVisibility.Never, monitor.lciOperacaoBotacao.Visibility)

            ambiente.PedidoNaLista(monitor, "mon-4", "Em Preparo", "CONFIRMED")
            monitor.OperacaoBotao()
            Assert.Equal("Despachar", monitor.btnOperacao.Text)
            Assert.Equal(DevExpress.XtraLayout.Utils.LayoutVisibility.Always, monitor.lciOperacaoBotacao.Visibility)
            ' Its click stops where the confirmation's does (ConfirmarPedidoParaNaLicenca), before the operation is chosen.
        End Using
    End Sub

    <Fact>
    Public Sub PedidoProntoParaNaLicenca()
        Using ambiente As New AmbienteMonitor(), mensagens As New RespondeMensagens(DialogResult.Yes)
            Dim monitor = ambiente.NovoMonitor()
            ambiente.PedidoNaLista(monitor, "mon-5", "Em Preparo", "CONFIRMED", retiradaBalcao:=1)

            monitor.MercadoriaPronta()
            Assert.True(mensagens.Disse("Você confirma?"), mensagens.ToString())
            ' The merchant API that marks it ready reads the licence file as it is made.
            Assert.Contains(Licenca, mdl_funcoes.textoErroSistema)
            Assert.True(monitor.Enabled)
            Assert.Equal("PLACED", ambiente.Marketplace.StatusPedido("mon-5"))
        End Using
    End Sub

    <Fact>
    Public Sub CancelarPedidoPedeMotivoEParaNaLicenca()
        Using ambiente As New AmbienteMonitor(), mensagens As New RespondeMensagens(DialogResult.Yes)
            mdl_funcoes.form_cancelar_pedido_ifood_merchant2 = Nothing
            Dim monitor = ambiente.NovoMonitor()
            ambiente.PedidoNaLista(monitor, "mon-6", "Pendente", "PLACED")
            Dim motivos As Integer
            Using tela As New OperaJanela(Of frm_cancelar_pedido_ifood_merchant2)(
                Sub(f)
                    motivos = f.cmbMotivoCodigo.Properties.Items.Count
                    f.txtMotivo.Text = "Sem entregador"
                    f.cmbMotivoCodigo.SelectedIndex = 3
                    GetType(frm_cancelar_pedido_ifood_merchant2).GetMethod("CancelarPedido", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, Nothing)
                End Sub)
                monitor.CancelarPedido()
                Assert.True(tela.Executou)
                Assert.Null(tela.Erro)
            End Using
            Assert.Equal(11, motivos)
            Assert.Equal("mon-6", mdl_funcoes.form_cancelar_pedido_ifood_merchant2.PedidoId)
            Assert.True(mensagens.Disse("Você confirma o cancelamento deste pedido?"), mensagens.ToString())
            Assert.True(mensagens.Disse(Licenca), mensagens.ToString())
            Assert.Equal("PLACED", ambiente.Marketplace.StatusPedido("mon-6"))
        End Using
    End Sub

    <Fact>
    Public Sub NegociacaoMostraADisputaEAceitarParaNaLicenca()
        Using ambiente As New AmbienteMonitor(), mensagens As New RespondeMensagens(DialogResult.OK)
            Dim monitor = ambiente.NovoMonitor()
            ambiente.PedidoNaLista(monitor, "mon-7", "Cancelado", "CANCELLED")
            Dim disputa = ambiente.Marketplace.AbrirDisputa("mon-7", "Pedido atrasado")
            ' 040's poll records the dispute event of the order (TratarPedidoCancelamento), as its import does.
            ' (Off the forms' synchronisation context, which the awaits inside would wait for.)
            Dim evento = Task.Run(Function() AmbienteMarketplace.NovaApiMerchant().GetPolling(Nothing)).Result.Single(Function(e) e.fullCode.ToString() = "HANDSHAKE_DISPUTE")
            Dim pedido As New cls_pedido_geral With {.CancelamentoIfood = New List(Of RenegociacaoViewModel) From {
                New RenegociacaoViewModel With {.Evento = evento, .Handsahke = JsonConvert.DeserializeObject(Of HandshakeDispute)(JsonConvert.SerializeObject(evento.metadata))}}}
            CType(AmbienteMarketplace.ValorCampo(monitor, "funcaoPronto"), FuncoesApp.Funcoes).TratarPedidoCancelamento(pedido)
            Dim chamadas = ambiente.Marketplace.Chamadas.Count

            Dim mensagemCliente As String = Nothing
            Dim aceitar As Boolean
            Using tela As New OperaJanela(Of frm_negociacao_ifood)(
                Sub(f)
                    mensagemCliente = CStr(CType(f.grdControlMensagensCliente.DataSource, DataTable).Rows(0)("Mensagem"))
                    aceitar = f.btnAceitar.Enabled
                    GetType(frm_negociacao_ifood).GetMethod("AceitarCancelamento", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, Nothing)
                End Sub)
                ' A click on the cancelled order opens its negotiation.
                monitor.SelecionaPedido()
                Assert.True(tela.Executou)
                Assert.Null(tela.Erro)
            End Using
            Assert.Equal("Pedido atrasado", mensagemCliente)
            Assert.True(aceitar)
            Assert.True(mensagens.Disse(Licenca), mensagens.ToString())
            Assert.Equal("OPEN", ambiente.Marketplace.StatusDisputa(disputa))
            Assert.Equal(chamadas, ambiente.Marketplace.Chamadas.Count)
        End Using
    End Sub

    <Fact>
    Public Sub PausarLojaParaNaLicenca()
        Using ambiente As New AmbienteMonitor(), mensagens As New RespondeMensagens(DialogResult.OK)
            mdl_funcoes.form_pausar_loja_ifood_merchant2 = Nothing
            Dim monitor = ambiente.NovoMonitor()
            ' The menu's pause item of the iFood store (tagged with its merchant id).
            Dim item As New DevExpress.XtraNavBar.NavBarItem With {.Tag = AmbienteMonitor.MerchantId}
            Using tela As New OperaJanela(Of frm_pausar_loja_ifood_merchant2)(
                Sub(f)
                    f.txtMotivo.Text = "Falta de entregador"
                    GetType(frm_pausar_loja_ifood_merchant2).GetMethod("GravarInterrupcao", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, Nothing)
                End Sub)
                monitor.PausarLojaIfood2(item, EventArgs.Empty)
                Assert.True(tela.Executou)
                Assert.Null(tela.Erro)
            End Using
            Assert.True(mensagens.Disse(Licenca), mensagens.ToString())
            Assert.Empty(ambiente.Marketplace.Interrupcoes(AmbienteMonitor.MerchantId))
        End Using
    End Sub

    <Fact>
    Public Sub BloquearProdutoParaNaLicenca()
        Using ambiente As New AmbienteMonitor()
            Dim monitor = ambiente.NovoMonitor()
            Using tela As New OperaJanela(Of frm_produtos_bloqueia_desbloqueia)(Sub(f) Assert.Equal("", f.cboStatus.Text))
                monitor.AbreConsultaProdutos()
                Assert.True(tela.Executou)
                Assert.Null(tela.Erro)
            End Using
            ' The screen reads the licence file as it opens, before its status list and products.
            Assert.Contains(Licenca, mdl_funcoes.textoErroSistema)
            Assert.Empty(ambiente.Marketplace.Chamadas)
        End Using
    End Sub

    <Fact>
    Public Sub ImprimirPedidoParaNaLicenca()
        Using ambiente As New AmbienteMonitor(), mensagens As New RespondeMensagens(DialogResult.OK)
            Dim monitor = ambiente.NovoMonitor()
            ambiente.PedidoNaLista(monitor, "mon-8", "Pendente", "PLACED")
            monitor.ImprimirPedido()
            ' The sale engine that prints is made first, and reads the licence file.
            Assert.True(mensagens.Disse(Licenca), mensagens.ToString())
            Assert.True(monitor.btnImprimir.Enabled)
            Assert.False(IO.File.Exists("spool_impressao.txt"))
        End Using
    End Sub

End Class
