' Fills the issued-coupons screen: a grid of coupons per cash register, a grid of deleted coupons,
' and, for the focused row of each, grids of its products and payments. A register number flows
' from the combo or the focused POS-terminal row into the coupon loaders. The focused coupon row
' then supplies order number, module text, table, grouping and register to the detail loaders, so
' coupon grids must be bound before their detail grids load. Two providers serve the queries:
' vendasFuncoes, and vendasPos, which is created on first need. Detail loaders write
' LancamentoDados on these shared providers before each query and clear fields afterwards.
Partial Public Class frm_cupons_emitidos
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub NovoFormLoad()
        Try
            OcultaCampos()
            CarregaCombos()

            ' An empty combo text, as when no item is selected, falls back to the optional default
            ' of 0; otherwise the text is converted to the Int64 parameter at the call.
            If String.IsNullOrEmpty(GwComboComLinha1.cbo.Text) Then
                CarregaListagemCupons()
            Else
                CarregaListagemCupons(GwComboComLinha1.cbo.Text)
            End If
            ' Products and payments read the focused row of the coupon grid, so they must follow
            ' the coupon listing; the deleted variants read the deleted-coupon grid as it
            ' currently stands.
            CarregaProdutosListagem()
            CarregaProdutosListagemExcluidos()
            CarregaFormaPagamento()
            CarregaFormaPagamentoExcluidos()
            tabGeralControle.SelectedTabPage = tabCuponsEmitidos
            funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseRodape, lciEspacoEsquerdo)

            ' Runs after the plain listings; in POS mode it rebinds the coupon grids from the
            ' focused POS terminal and reloads products and payments, replacing what the earlier
            ' calls bound.
            CarregaListagemPos()

            If grdViewCupons.RowCount > 0 Then
                grdViewCupons.Focus()
            End If

            'EVITA IMPORTAR 2 CONTROLES
            vendasFuncoes.Abertura.CodigoGerente = vendasFuncoes.Abertura.CodigoGerente

        Catch ex As Exception
            ' Each loader called above has its own handler, so this catch sees failures raised by
            ' this method's own statements, such as converting the combo text.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub CarregaCombos()
        Try
            Dim caixas = vendasFuncoes.ObterNumerosCaixaVendasRealizadasPdv
            ' Clearing first keeps repeated calls from duplicating items.
            GwComboComLinha1.cbo.Properties.Items.Clear()

            For Each i As Int32 In caixas
                GwComboComLinha1.cbo.Properties.Items.Add(CStr(i))
            Next

            GwComboComLinha1.cbo.Properties.Items.Add("TODOS")

            ' Matching is by exact text, and IndexOf returns -1 when the licensed register number
            ' is not among the items.
            GwComboComLinha1.cbo.SelectedIndex = GwComboComLinha1.cbo.Properties.Items.IndexOf(licenca.Cliente(0).DadosFiscais.NumeroCaixa.ToString)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the POS-terminal grid and its closing item only in POS mode, then drives the coupon,
    ''' product and payment grids from the focused terminal.
    ''' </summary>
    Public Sub CarregaListagemPos()
        Try
            ' Hidden first so that, outside POS mode, the early exit leaves both items hidden.
            lciPos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciFechamentoPos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            If Not isPosPdv Then Exit Sub

            ' vendasPos is created on first use and then reused by the loaders in this form.
            If IsNothing(vendasPos) Then vendasPos = New TorvaBex.Vendas
            grdControlPos.DataSource = vendasPos.CarregaListagemPosPdv()
            grdViewPos.BestFitColumns()
            lciPos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            lciFechamentoPos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            ' Coupon lists depend on the focused terminal row, and products and payments depend on
            ' the focused coupon row, so this order must hold.
            CarregaCuponsPosPdv()
            CarregaProdutosListagem()
            CarregaFormaPagamento()
        Catch ex As Exception
            ' Logged under the VendasPos module, unlike the general loaders.
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VendasPos, True)
        End Try
    End Sub
    Public Sub OcultaCampos()
        Try

            Select Case configuracao.Caixa.EmissorAtivo
                Case MireVel.ModeloEmissor.SAT
                Case MireVel.ModeloEmissor.NFCe
                Case MireVel.ModeloEmissor.ECF
                Case MireVel.ModeloEmissor.CFeSAT
            End Select

            ' Hidden whatever emitter is active, since none of the cases above changes anything.
            lciReimprimirCupomPromocao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    Public Sub CarregaListagemCuponsExcluidos(Optional numeroCaixa As Int64 = 0)
        Try

            ' The deleted-detail grids are cleared so they never show items of a coupon from the
            ' previous list; this method does not reload them.
            grdControlProdutosExcluidos.DataSource = Nothing
            grdControlRecebimentosExcluidos.DataSource = Nothing

            If isPosPdv Then
                If IsNothing(vendasPos) Then vendasPos = New TorvaBex.Vendas
                ' Called with the same register before listing, as CarregaListagemCupons does on
                ' its vendasPos path.
                vendasPos.Abertura.VerificaCaixaAberto(numeroCaixa)
                ' For deleted receipts, the source is chosen by isPosPdv rather than by the
                ' register number, and both sources list the current opening's coupons.
                grdControlCuponsExcluidos.DataSource = vendasPos.CarregaCuponsEmitidosListagem(True, numeroCaixa, GwEnum.Enuns.FiltroCupom.somenteCupomDaMovimentacao)
            Else
                ' The True first argument is what separates this call from the active-coupon
                ' listing, which passes False.
                grdControlCuponsExcluidos.DataSource = vendasFuncoes.CarregaCuponsEmitidosListagem(True, numeroCaixa, GwEnum.Enuns.FiltroCupom.somenteCupomDaMovimentacao)
            End If


            grdViewCuponsExcluidos.BestFitColumns()

            ' The caption carries the row count: 3 rows give "Cupons Excluídos (3)", and an empty
            ' grid shows no count.
            If grdViewCuponsExcluidos.RowCount > 0 Then
                tabCuponsExcluidos.Text = "Cupons Excluídos (" & grdViewCuponsExcluidos.RowCount & ")"
            Else
                tabCuponsExcluidos.Text = "Cupons Excluídos"
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Worked cases: 9995 in POS mode takes the first branch, 9990 in POS mode takes the last, and
    ''' the default 0 outside POS mode reaches vendasFuncoes.
    ''' </summary>
    Public Sub CarregaListagemCupons(Optional numeroCaixa As Int64 = 0)
        Try
            ' Above 9990 and in POS mode, the list comes from vendasPos. In POS mode at or below
            ' 9990, the grid is left empty. Outside POS mode, every number goes to vendasFuncoes
            ' for the current opening's coupons.
            If isPosPdv And numeroCaixa > 9990 Then
                If IsNothing(vendasPos) Then vendasPos = New TorvaBex.Vendas

                vendasPos.Abertura.VerificaCaixaAberto(numeroCaixa)
                grdControlCupons.DataSource = vendasPos.CarregaCuponsEmitidosListagem(False, numeroCaixa, GwEnum.Enuns.FiltroCupom.somenteCupomDaMovimentacao)
            ElseIf Not isPosPdv Then
                grdControlCupons.DataSource = vendasFuncoes.CarregaCuponsEmitidosListagem(False, numeroCaixa, GwEnum.Enuns.FiltroCupom.somenteCupomDaMovimentacao)
            Else
                grdControlCupons.DataSource = Nothing
            End If

            ' Runs also when the grid was just emptied.
            grdViewCupons.BestFitColumns()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    Public Sub CarregaCuponsPosPdv()
        Try

            ' Cleared first so an empty terminal grid or a missing focused row leaves no coupons
            ' from a previous terminal.
            grdControlCupons.DataSource = Nothing

            If Not grdViewPos.RowCount > 0 Then Exit Sub

            Dim dr As DataRow
            dr = grdViewPos.GetFocusedDataRow()

            If IsNothing(dr) Then Exit Sub

            ' The numero_caixa text is converted to the Int64 parameter at the call, and the same
            ' register feeds both the active and the deleted list.
            CarregaListagemCupons(dr("numero_caixa").ToString)
            CarregaListagemCuponsExcluidos(dr("numero_caixa").ToString)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VendasPos, True)
        End Try
    End Sub

    Public Sub CarregaFormaPagamentoExcluidos()
        Try
            grdControlRecebimentosExcluidos.DataSource = Nothing

            If Not grdViewCuponsExcluidos.RowCount > 0 Then Exit Sub

            Dim dr As DataRow
            dr = grdViewCuponsExcluidos.GetFocusedDataRow()

            If IsNothing(dr) Then Exit Sub
            ' NumeroPedido on the shared vendasFuncoes.LancamentoDados is set for the query and
            ' cleared afterwards on both the success and the error path.
            vendasFuncoes.LancamentoDados.NumeroPedido = dr("numero_pedido").ToString
            ' Module text maps to the enum; any other text leaves Modulo with the value it already
            ' had.
            Select Case dr("modulo").ToString
                Case "MESA"
                    vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.vendas
                Case "CARTAO"
                    vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.cartao
                Case "BALCAO"
                    vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.balcao
                Case "DELIVERY"
                    vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.delivery


            End Select

            ' The provider is chosen by isPosPdv, not by the register number; vendasPos gets a
            ' copy of the order number and module.
            If isPosPdv Then
                If IsNothing(vendasPos) Then vendasPos = New TorvaBex.Vendas
                vendasPos.LancamentoDados.NumeroPedido = dr("numero_pedido").ToString
                vendasPos.LancamentoDados.Modulo = vendasFuncoes.LancamentoDados.Modulo
                ' Unlike the active-payment loader, this passes the row's own register and True as
                ' the third argument.
                grdControlRecebimentosExcluidos.DataSource = vendasPos.CarregaPagamentosLancados(vendasFuncoes.LancamentoDados.Modulo, TorvaBex.OrdenacaoProdutosVendidos.requisicao, True, True, False, True, dr("mesa_agrupamento_numero_pedido").ToString, True, CLng(dr("numero_caixa").ToString), GwEnum.Enuns.AgrupamentoRecebimento.nenhum, "")
            Else
                grdControlRecebimentosExcluidos.DataSource = vendasFuncoes.CarregaPagamentosLancados(vendasFuncoes.LancamentoDados.Modulo, TorvaBex.OrdenacaoProdutosVendidos.requisicao, True, True, False, True, dr("mesa_agrupamento_numero_pedido").ToString, True, CLng(dr("numero_caixa").ToString), GwEnum.Enuns.AgrupamentoRecebimento.nenhum, "")
            End If
            grdViewRecebimentosExcluidos.BestFitColumns()

            ' Only vendasFuncoes' order number is cleared; Modulo keeps this row's module.
            vendasFuncoes.LancamentoDados.NumeroPedido = Nothing
        Catch ex As Exception
            vendasFuncoes.LancamentoDados.NumeroPedido = Nothing
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Loads payments of the focused active coupon, choosing the provider by register number rather
    ''' than by isPosPdv.
    ''' </summary>
    Public Sub CarregaFormaPagamento()
        Try

            grdControlPagamentos.DataSource = Nothing
            If Not grdViewCupons.RowCount > 0 Then Exit Sub

            Dim dr As DataRow
            dr = grdViewCupons.GetFocusedDataRow()

            If IsNothing(dr) Then Exit Sub
            vendasFuncoes.LancamentoDados.NumeroPedido = dr("numero_pedido").ToString
            vendasPos.LancamentoDados.NumeroPedido = dr("numero_pedido").ToString
            Select Case dr("modulo").ToString
                Case "MESA"
                    vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.vendas
                Case "CARTAO"
                    vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.cartao
                Case "BALCAO"
                    vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.balcao
                Case "DELIVERY"
                    vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.delivery
                    ' CodigoCliente is written only for DELIVERY rows; for other modules the value
                    ' already held is what gets copied to vendasPos below.
                    vendasFuncoes.LancamentoDados.CodigoCliente = dr("codigo_cliente").ToString
            End Select
            vendasPos.LancamentoDados.Modulo = vendasFuncoes.LancamentoDados.Modulo
            vendasPos.LancamentoDados.CodigoCliente = vendasFuncoes.LancamentoDados.CodigoCliente
            ' Example: numero_caixa "9995" gives 9995 > 9990 and uses vendasPos; "12" uses
            ' vendasFuncoes. Text that does not convert to an integer sends control to the catch.
            If CInt(dr("numero_caixa").ToString) > 9990 Then
                If IsNothing(vendasPos) Then vendasPos = New TorvaBex.Vendas
                vendasPos.Abertura.VerificaCaixaAberto(CLng(dr("numero_caixa").ToString))
                ' The register argument is 0 here, unlike the deleted-payment loader, which passes
                ' the row's register.
                grdControlPagamentos.DataSource = vendasPos.CarregaPagamentosLancados(vendasPos.LancamentoDados.Modulo, TorvaBex.OrdenacaoProdutosVendidos.requisicao, False, True, False, False, dr("mesa_agrupamento_numero_pedido").ToString, True, 0, GwEnum.Enuns.AgrupamentoRecebimento.nenhum, "")
            Else
                grdControlPagamentos.DataSource = vendasFuncoes.CarregaPagamentosLancados(vendasFuncoes.LancamentoDados.Modulo, TorvaBex.OrdenacaoProdutosVendidos.requisicao, False, True, False, False, dr("mesa_agrupamento_numero_pedido").ToString, True, 0, GwEnum.Enuns.AgrupamentoRecebimento.nenhum, "")
            End If

            grdViewPagamentos.BestFitColumns()

            ' Modulo and CodigoCliente stay as set from this row; CarregaProdutosListagem later
            ' restores Modulo to whatever it finds on entry.
            vendasFuncoes.LancamentoDados.NumeroPedido = Nothing
        Catch ex As Exception
            vendasFuncoes.LancamentoDados.NumeroPedido = Nothing
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub CarregaProdutosListagemExcluidos()
        Try
            grdControlProdutosExcluidos.DataSource = Nothing
            If Not grdViewCuponsExcluidos.RowCount > 0 Then Exit Sub

            Dim dr As DataRow
            dr = grdViewCuponsExcluidos.GetFocusedDataRow()

            If IsNothing(dr) Then Exit Sub

            ' Order number and table go on the shared LancamentoDados; only NumeroPedido is
            ' cleared afterwards.
            vendasFuncoes.LancamentoDados.NumeroPedido = dr("numero_pedido").ToString
            vendasFuncoes.LancamentoDados.MesaCartao = dr("mesa").ToString
            Select Case dr("modulo").ToString
                Case "MESA"
                    vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.vendas
                Case "CARTAO"
                    vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.cartao
                Case "BALCAO"
                    vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.balcao
                Case "DELIVERY"
                    vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.delivery
            End Select

            ' The POS call passes the row's register as an argument, while the vendasFuncoes call
            ' passes 0.
            If isPosPdv Then
                If IsNothing(vendasPos) Then vendasPos = New TorvaBex.Vendas
                vendasPos.LancamentoDados.NumeroPedido = dr("numero_pedido").ToString
                vendasPos.LancamentoDados.MesaCartao = dr("mesa").ToString
                vendasPos.LancamentoDados.Modulo = vendasFuncoes.LancamentoDados.Modulo
                grdControlProdutosExcluidos.DataSource = vendasPos.CarregaVendaRealizadaListagem(False, True, TorvaBex.OrdenacaoProdutosVendidos.requisicao, False, True, False, False, True, False, TorvaBex.opcaoAgrupamentoProdutosVendidos.nenhum, False, False, True, TorvaBex.OpcaoSmsProdutoVendidos.todos, dr("mesa_agrupamento_numero_pedido").ToString(), False, TorvaBex.OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, CLng(dr("numero_caixa").ToString), True, True)
                vendasPos.LancamentoDados.NumeroPedido = Nothing
            Else
                grdControlProdutosExcluidos.DataSource = vendasFuncoes.CarregaVendaRealizadaListagem(False, True, TorvaBex.OrdenacaoProdutosVendidos.requisicao, False, True, False, False, True, False, TorvaBex.opcaoAgrupamentoProdutosVendidos.nenhum, False, False, True, TorvaBex.OpcaoSmsProdutoVendidos.todos, dr("mesa_agrupamento_numero_pedido").ToString(), False, TorvaBex.OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, 0, True, True)
            End If

            grdViewProdutosExcluidos.BestFitColumns()

            vendasFuncoes.LancamentoDados.NumeroPedido = Nothing
        Catch ex As Exception
            vendasFuncoes.LancamentoDados.NumeroPedido = Nothing
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    Public Sub CarregaProdutosListagem()
        ' Captured before Try so both the success and the catch path can restore it.
        Dim moduloAtual As CytaRio.ModuloSistema = vendasFuncoes.LancamentoDados.Modulo
        Try
            grdControlProdutos.DataSource = Nothing
            If Not grdViewCupons.RowCount > 0 Then Exit Sub

            Dim dr As DataRow
            dr = grdViewCupons.GetFocusedDataRow()

            ' Created before the null-row check, so vendasPos exists whenever the coupon grid has
            ' rows.
            If IsNothing(vendasPos) Then vendasPos = New TorvaBex.Vendas
            ' Both early exits come before any shared field is written, so nothing needs restoring
            ' on them.
            If IsNothing(dr) Then Exit Sub


            Select Case dr("modulo").ToString
                Case "MESA"
                    vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.vendas
                Case "CARTAO"
                    vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.cartao
                Case "BALCAO"
                    vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.balcao
                Case "DELIVERY"
                    vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.delivery
                    vendasFuncoes.LancamentoDados.CodigoCliente = dr("codigo_cliente").ToString
            End Select
            vendasFuncoes.LancamentoDados.NumeroPedido = dr("numero_pedido").ToString
            vendasFuncoes.LancamentoDados.MesaCartao = dr("mesa").ToString

            ' Same rule as the payment loader: 9991 uses vendasPos and passes the register as the
            ' last argument, while the vendasFuncoes call passes no register.
            If CInt(dr("numero_caixa").ToString) > 9990 Then
                vendasPos.Abertura.VerificaCaixaAberto(CInt(dr("numero_caixa").ToString))
                vendasPos.LancamentoDados.NumeroPedido = dr("numero_pedido").ToString
                vendasPos.LancamentoDados.MesaCartao = dr("mesa").ToString
                vendasPos.LancamentoDados.Modulo = vendasFuncoes.LancamentoDados.Modulo

                grdControlProdutos.DataSource = vendasPos.CarregaVendaRealizadaListagem(True, False, TorvaBex.OrdenacaoProdutosVendidos.requisicao, False, False, True, False, True, False, TorvaBex.opcaoAgrupamentoProdutosVendidos.nenhum, False, False, True, TorvaBex.OpcaoSmsProdutoVendidos.todos, dr("mesa_agrupamento_numero_pedido").ToString(), False, TorvaBex.OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, CInt(dr("numero_caixa").ToString))
                vendasPos.LancamentoDados.NumeroPedido = Nothing
                vendasPos.LancamentoDados.MesaCartao = Nothing
            Else
                grdControlProdutos.DataSource = vendasFuncoes.CarregaVendaRealizadaListagem(True, False, TorvaBex.OrdenacaoProdutosVendidos.requisicao, False, False, True, False, True, False, TorvaBex.opcaoAgrupamentoProdutosVendidos.nenhum, False, False, True, TorvaBex.OpcaoSmsProdutoVendidos.todos, dr("mesa_agrupamento_numero_pedido").ToString(), False, TorvaBex.OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True)
            End If
            grdViewProdutos.BestFitColumns()

            ' Cleared on both paths; CodigoCliente is not restored.
            vendasFuncoes.LancamentoDados.NumeroPedido = Nothing
            vendasFuncoes.LancamentoDados.MesaCartao = Nothing
            vendasFuncoes.LancamentoDados.Modulo = moduloAtual
        Catch ex As Exception
            vendasFuncoes.LancamentoDados.Modulo = moduloAtual
            vendasFuncoes.LancamentoDados.MesaCartao = Nothing
            vendasFuncoes.LancamentoDados.NumeroPedido = Nothing
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Clears sale variables and hides rather than closes, so the form instance stays alive.
    ''' </summary>
    Public Sub Fechar()
        funcoesLocais.LimpaVariaveisVenda(True)
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Payments run first and leave Modulo set to the focused row's module; products then captures
    ''' that as moduloAtual and restores it. After both calls, the shared Modulo holds the focused
    ''' row's module for the four known texts.
    ''' </summary>
    Public Sub CarregaDadosSelecionados()
        Try
            CarregaFormaPagamento()
            CarregaProdutosListagem()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

End Class
