' Helper routines for the delivery sales form. They read and write state shared through
' mdl_formularios: the active client in cadastro.Cliente, the current order in
' vendasFuncoes.LancamentoDados, and dialog forms that are created once and reused with
' ShowDialog. Most routines follow the same order: check guard conditions, call a shared service,
' reload the screen with CarregaDadosCliente or CarregaPedidoCliente, then put focus back on
' txtCodigo or cboObservacao. Every routine catches its own exceptions and passes them to a
' GravaErroGeral logger, so an error never reaches the caller. HoraSistema keeps the header labels
' current and turns tmrHoraSistema off and back on around its own work.
Imports DevExpress.XtraReports.UI
Imports GwOffice.Models
Imports GwOffice.ModelsViews
Imports GwOffice.ModelsViews.Fiscal
Imports GwOpen.GwPrinters.DTOS
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports System.Collections.Generic
Imports DevExpress.XtraEditors.Controls
Imports GwOpen
Imports GwOpen.Fiscal.Decisor
Imports GwOpen.Fiscal.Decisor.ModelosViews
Imports DevExpress.XtraScheduler.Drawing.Align
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraScheduler
Imports GwUtil.Entidades

Partial Public Class frm_delivery
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Funções"

    Public Sub HistoricoBina()

        Try

        Catch ex As Exception

            mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)

        End Try

    End Sub

    Public Sub ProcurarCliente()

        Try

            ' The search runs first and CarregaDadosCliente runs after it, so the screen shows
            ' whichever client the search left active in cadastro.Cliente. The DDD and phone boxes
            ' are then filled from that same object, and ChecagemInicialFormulario runs last so it
            ' sees the filled fields.
            mdl_formularios.cadastro.Cliente.AbreFormularioProcuraCliente(False)
            CarregaDadosCliente()

            txtDdd.Text = mdl_formularios.cadastro.Cliente.DddAtivo
            txtTelefone.Text = mdl_formularios.cadastro.Cliente.TelefoneAtivo

            ChecagemInicialFormulario()

        Catch ex As Exception
            mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)

        End Try

    End Sub

    Public Sub ControleDePendura()

        Try

            ' The visibility of the receive button acts as the gate here and in PreviaMovimento:
            ' when lciBtnReceber is hidden (Never), nothing opens.
            If lciBtnReceber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then
                Exit Sub
            End If

            ' When VerificaVendaAberta returns True, a sale is still open and the dialog is not
            ' shown.
            If mdl_formularios.funcoesLocais.VerificaVendaAberta(True) Then
                Exit Sub
            End If

            ' The dialog instance is kept on mdl_formularios and built only on first use, so later
            ' calls reuse the same form.
            If IsNothing(mdl_formularios.form_controle_pedura) Then
                mdl_formularios.form_controle_pedura = New frm_controle_pendura
            End If

            mdl_formularios.form_controle_pedura.ShowDialog()
            txtCodigo.Focus()

        Catch ex As Exception

            mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)

        End Try

    End Sub

    Public Sub CarregaDadosPadroes()

        Try

            ' Only the first licence client entry (index 0) is read, here and in the other
            ' routines that use the licence.
            lblCaixa.Text = mdl_formularios.licenca.Cliente(0).DadosFiscais.NumeroCaixa

            ' vbProperCase capitalises the first letter of each word, so "JOAO SILVA" is shown as
            ' "Joao Silva".
            lblOperador.Text = StrConv(mdl_formularios.vendasFuncoes.Abertura.NomeCompletoOperadorAbertura, vbProperCase)
            lblServidor.Text = StrConv(mdl_formularios.utilitarios.NomeServidor, vbProperCase)

        Catch ex As Exception

            mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)

        End Try

    End Sub

    Public Sub HoraSistema()

        Try

            ' The timer is stopped while this body runs. It is restarted both at the end and in
            ' the Catch, so an exception does not leave the clock frozen.
            tmrHoraSistema.Enabled = False

            ' The title shows the count of pending coupons only when the emitter is NFC-e and
            ' offline mode is on. For example, 3 pending coupons gives "3 Cupon(s) não
            ' TRANSMITIDOS" in white on dark red. A count of zero forces the title visible and
            ' shows the store's trade name in black on white.
            If mdl_formularios.configuracao.Caixa.EmissorAtivo = MireVel.ModeloEmissor.Nfce And
            mdl_formularios.configuracao.Caixa.NfceOffLine = True Then

                If mdl_formularios.funcoesLocais.NfceCupomOffLine > 0 Then

                    lblTitulo.Text = mdl_formularios.funcoesLocais.NfceCupomOffLine & " Cupon(s) não TRANSMITIDOS"
                    lblTitulo.BackColor = Color.DarkRed
                    lblTitulo.ForeColor = Color.White

                Else

                    lciLblTitulo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lblTitulo.Text = StrConv(mdl_formularios.licenca.Cliente(0).DadosFiscais.Fantasia, vbProperCase)

                    lblTitulo.BackColor = Color.White
                    lblTitulo.ForeColor = Color.Black

                End If

            End If

            ' Date and time are shown to the minute, in the format dd/MM/yyyy HH:mm.
            lblHora.Text = Format(DateTime.Now, "dd/MM/yyyy") & " " & Format(DateTime.Now, "HH:mm")

            ' When SAT reports days without a connection, the caixa item is hidden and the server
            ' label becomes a red warning, widened to 335.
            If mdl_formularios.vendasFuncoes.fiscal.Sat.InformacoesSat.DiasSemConexao > 0 Then

                lciLblCaixa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                lblServidor.Text = "SAT " & mdl_formularios.vendasFuncoes.fiscal.Sat.InformacoesSat.DiasSemConexao & " DIA(S) SEM INTERNET CUIDADO COM MULTA!"
                lblServidor.Appearance.BackColor = Color.DarkRed
                lblServidor.Appearance.ForeColor = Color.WhiteSmoke
                lciLblServidor.ControlMaxSize = New Size(335, 0)

                ' Visibility flips on each call, so the warning blinks once per run of this
                ' routine.
                If lciLblServidor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                    lciLblServidor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Else
                    lciLblServidor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                End If

            ElseIf lciLblCaixa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then

                ' Connection is back: the caixa item and the server label return to their normal state.
                lciLblCaixa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lciLblServidor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lblServidor.Text = StrConv(mdl_formularios.utilitarios.NomeServidor, vbProperCase)
                ' The restore branch runs only while the caixa item is hidden. After one run it is
                ' visible again, so later calls skip this branch.
                lblServidor.Appearance.BackColor = Color.FromArgb(132, 138, 143)
                lblServidor.Appearance.ForeColor = Color.White
                lciLblServidor.ControlMaxSize = New Size(132, 0)

            End If

            tmrHoraSistema.Enabled = True

        Catch ex As Exception

            tmrHoraSistema.Enabled = True

            mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)

        End Try

    End Sub


    Public Sub Selecaodemodulo()

        Try

            ' Module selection is refused while a sale is open. Otherwise this form is closed
            ' through Fechar before the selection dialog opens in modal mode with CAIXA_ABERTO.
            If mdl_formularios.funcoesLocais.VerificaVendaAberta(True) Then Exit Sub

            Me.Fechar()

            If IsNothing(mdl_formularios.form_selecao_modulos) Then
                mdl_formularios.form_selecao_modulos = New frm_selecao_modulos
            End If

            mdl_formularios.form_selecao_modulos.formularioChamada = OpcaoAberturaMenuEnum.CAIXA_ABERTO
            mdl_formularios.form_selecao_modulos.ShowDialog()

            ' Runs only after the modal selection dialog returns.
            mdl_formularios.funcoesLocais.OcultaCamposFormTeclado()

        Catch ex As Exception

            mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)

        End Try

    End Sub

    Public Sub GravaTaxaEntrega()

        Try

            ' Without an order number above zero there is nothing to attach a fee to, so focus
            ' goes back to the code box. A non-numeric fee is ignored without any message.
            If mdl_formularios.vendasFuncoes.LancamentoDados.NumeroPedido <= 0 Then
                txtCodigo.Focus()
                Exit Sub
            End If

            If Not IsNumeric(txtTaxa.Text) Then Exit Sub

            ' The client code and phone are copied into the vendasFuncoes client before the fee is
            ' applied, so both client objects name the same client.
            mdl_formularios.vendasFuncoes.cadastro.Cliente.CodigoCliente = mdl_formularios.cadastro.Cliente.CodigoCliente
            mdl_formularios.vendasFuncoes.cadastro.Cliente.TelefoneAtivo = mdl_formularios.cadastro.Cliente.TelefoneAtivo

            mdl_formularios.vendasFuncoes.DeliveryAlteraTaxaEntregaFixa(CDec(txtTaxa.Text), "", True)
            ' The client data and the order grid are both reloaded, so the new fee shows on
            ' screen.
            CarregaDadosCliente()
            CarregaPedidoCliente(True, False)
            txtCodigo.Focus()

        Catch ex As Exception

            mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)

        End Try

    End Sub


    Public Sub GravaObservacaoHistorico()

        Try

            ' Modules other than pizza and lanches only move focus to the observation box.
            Select Case mdl_formularios.vendasFuncoes.LancamentoDados.Modulo

                Case CytaRio.ModuloSistema.DeliveryPizza

                    ' In the pizza module with history rows present: if no row is focused, the
                    ' editor opens even when the code is not numeric. If the focused row already
                    ' has an observation, that text is copied without opening the editor.
                    ' Otherwise the editor opens only for a numeric code. An empty history also
                    ' opens the editor only for a numeric code.
                    If grdViewHistoricoProdutos.RowCount > 0 Then

                        Dim Dr As DataRow = grdViewHistoricoProdutos.GetFocusedDataRow

                        If IsNothing(Dr) Then

                            cboObservacao.Text = mdl_formularios.funcoesLocais.ObservacaoAbreTelaEdicao(txtCodigo.Text, 0, cboObservacao.Text)

                            Exit Sub

                        End If

                        If Dr("observacao_pedido").ToString <> "" Then

                            cboObservacao.Text = Dr("observacao_pedido").ToString

                        Else

                            If IsNumeric(txtCodigo.Text) Then
                                cboObservacao.Text = mdl_formularios.funcoesLocais.ObservacaoAbreTelaEdicao(txtCodigo.Text, 0, cboObservacao.Text)
                            End If

                        End If

                    Else

                        If IsNumeric(txtCodigo.Text) Then
                            cboObservacao.Text = mdl_formularios.funcoesLocais.ObservacaoAbreTelaEdicao(txtCodigo.Text, 0, cboObservacao.Text)
                        End If

                    End If

                Case CytaRio.ModuloSistema.DeliveryLanches

                    ' The lanches module always opens the editor, with no numeric check on the
                    ' code.
                    cboObservacao.Text = mdl_formularios.funcoesLocais.ObservacaoAbreTelaEdicao(txtCodigo.Text, 0, cboObservacao.Text)

            End Select

            cboObservacao.Focus()

        Catch ex As Exception

            mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)

        End Try

    End Sub

    Public Sub EditaObservacaoProdutoLancado()

        Try

            Dim Dr_Produto As DataRow = grdViewProdutos.GetFocusedDataRow
            If Dr_Produto Is Nothing Then Exit Sub

            ' Products already marked as finalized cannot have their observation edited.
            If mdl_formularios.vendasFuncoes.VerificaSeProdutoLancadoJaFoiFinalizado(CLng(Dr_Produto("id"))) Then Exit Sub

            ' For assembly items, the editor receives principal_id instead of the row's own id.
            ' For example, an add-on with principal_id 12 passes 12, while a standalone item
            ' passes its own id.
            If CLng(Dr_Produto("principal_id")) > 0 Then

                mdl_formularios.funcoesLocais.ObservacaoAbreTelaEdicao(Dr_Produto("codigo_produto"), Dr_Produto("principal_id"), Dr_Produto("observacao_pedido").ToString)

            Else

                mdl_formularios.funcoesLocais.ObservacaoAbreTelaEdicao(Dr_Produto("codigo_produto"), Dr_Produto("id"), Dr_Produto("observacao_pedido").ToString)

            End If

            ' The editor's return value is not used; reloading the order grid is what shows the
            ' saved observation.
            CarregaPedidoCliente(True, False)
            cboObservacao.Focus()

        Catch ex As Exception

            mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)

        End Try

    End Sub

    Public Sub HalibitarFidelidade(ByVal mostrar As DevExpress.XtraLayout.Utils.LayoutVisibility)

        Try

            Dim fid As New GwFidelidadeDll.Classes.Cls_fidelidade
            Dim cli As New GwFidelidadeDll.Models.GwClienteModel

            ' The licence is loaded on demand if nothing has loaded it yet, because the store id
            ' below comes from it.
            If IsNothing(mdl_formularios.licenca) Then
                mdl_formularios.licenca = New GwLicenca.Gw.Licenca
                mdl_formularios.licenca.ObterDadosLicenca()
            End If

            fid.ObterConfigFidelidade(mdl_formularios.licenca.Cliente(0).DadosFiscais.IdLoja)

            ' When loyalty is disabled, the panel and label are left exactly as they were.
            If fid.config.fidelidade_ativo Then

                ' A loyalty client gets the visibility requested by the caller. The balance is
                ' queried by CPF/CNPJ only when that value is not Nothing; otherwise it reads "Sem
                ' Saldo". A client who is not a loyalty member always has the panel hidden.
                If mdl_formularios.cadastro.Cliente.ClienteFidelidade Then

                    lciSaldoFidelidade.Visibility = mostrar

                    If Not IsNothing(mdl_formularios.cadastro.Cliente.CpfCnpj) Then

                        cli.CpfCnpj = mdl_formularios.cadastro.Cliente.CpfCnpj
                        fid.ConsultarSaldo(cli)

                        lblSaldoFidelidade.Text = fid.gwResponseJson.pontos

                    Else

                        lblSaldoFidelidade.Text = "Sem Saldo"

                    End If

                Else

                    lciSaldoFidelidade.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lblSaldoFidelidade.Text = "Sem Saldo"

                End If

            End If

        Catch ex As Exception
            mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)

        End Try

    End Sub

    Public Sub AbreObservacaoAlteracao()

        Try

            If grdViewProdutos.RowCount > 0 Then

                Dim dr = grdViewProdutos.GetFocusedDataRow
                If IsNothing(dr) Then Exit Sub

                ' Unlike EditaObservacaoProdutoLancado, this routine reads pedido_finalizado from
                ' the grid row and always passes the row's own id. A null pedido_finalizado makes
                ' CInt throw, and the Catch logs the exception.
                If CInt(dr("pedido_finalizado").ToString) = 1 Then
                    Exit Sub
                End If

                mdl_formularios.funcoesLocais.ObservacaoAbreTelaEdicao(dr("codigo_produto").ToString, dr("id").ToString, dr("observacao_pedido").ToString)
                ' The form gets focus back after the editor closes, and only then is the grid
                ' reloaded.
                mdl_formularios.funcoesLocais.FocaFormulario(Me)

                CarregaPedidoCliente(True, False)
                txtCodigo.Focus()

            End If

        Catch ex As Exception

            mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)

        End Try

    End Sub

    Public Sub ObterObsUltimoPedido()

        Try

            ' The code must be numeric because it is joined into the DataTable.Select filter text.
            If Not IsNumeric(txtCodigo.Text) Then Exit Sub

            If grdViewHistoricoPedido.RowCount > 0 Then

                ' The first order in the history grid is selected, and the product history bound
                ' below is then searched for the typed code.
                grdViewHistoricoPedido.SelectRow(0)

                Dim hist_prod As DataTable =
                        grdControlHistoricoProdutos.DataSource

                Dim result As DataRow() =
                    hist_prod.Select("codigo_produto=" & txtCodigo.Text)

                Dim sorted As DataRow() =
                    result _
                        .OrderByDescending(Function(x) x("id")) _
                        .ToArray()

                If sorted.Length > 0 Then

                    cboObservacao.Text = sorted(0)("observacao_pedido")

                End If

            End If

        Catch ex As Exception

            mdl_formularios.utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)

        End Try
    End Sub

    Public Sub AlteraHistoricoAnotacao()

        Try

            ' Nothing is written without a client code above zero or with an empty note.
            If mdl_formularios.vendasFuncoes.LancamentoDados.CodigoCliente <= 0 Then Exit Sub

            If String.IsNullOrEmpty(txtAnotacao.Text) Then Exit Sub

            mdl_formularios.vendasFuncoes.DeliveryGravaAnotacao(mdl_formularios.vendasFuncoes.LancamentoDados.CodigoCliente, txtAnotacao.Text)

        Catch ex As Exception

            mdl_formularios.utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)

        End Try

    End Sub

    Public Sub AlterarQuantidade()

        Try

            ' Every selected row is converted to gw_vendas. Invalid handles and null rows are
            ' skipped, and each remaining row is added as one item.
            Dim dRows As Integer() = grdViewProdutos.GetSelectedRows()

            Dim gwVendasSelecionadas As New List(Of GwOffice.Models.gw_vendas)
            Dim motivoExclusao As String = ""

            If dRows.Length <= 0 Then
                Exit Sub
            End If

            For Each i As Integer In dRows

                If grdViewProdutos.IsValidRowHandle(i) Then

                    Dim drProduto As DataRow = CType(grdViewProdutos.GetDataRow(i), DataRow)

                    If Not IsNothing(drProduto) Then

                        Dim gwVenda = mdl_formularios.utilitarios.ConvertDataRowToObject(Of GwOffice.Models.gw_vendas)(drProduto)
                        If Not IsNothing(gwVenda) Then
                            gwVendasSelecionadas.Add(gwVenda)
                        End If

                    End If

                End If

            Next

            ' A single assembly item in the selection blocks the whole operation.
            If gwVendasSelecionadas.Any(Function(p) p.principal_id > 0) Then
                MessageBox.Show("Operação não permitida quando há ítens de montagem (Combo, Obrigatório e Adicional) selecionados!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' If any selected line is finalized, the user needs the Cancelar_Produto permission
            ' and must give a reason; an empty reason aborts the change. When no line is
            ' finalized, the reason stays empty.
            If gwVendasSelecionadas.Any(Function(p) p.pedido_finalizado = 1) Then

                If Not mdl_formularios.funcoesLocais.VerificaNivelAcessoUsuario(GwOffice.EnumGw.DescricaoPerfilEnum.Cancelar_Produto) Then Exit Sub

                If IsNothing(mdl_formularios.form_motivo_cancelamento) Then
                    mdl_formularios.form_motivo_cancelamento = New frm_motivo_cancelamento
                End If

                mdl_formularios.form_motivo_cancelamento.CancelamentoVenda = True
                mdl_formularios.form_motivo_cancelamento.ShowDialog()

                motivoExclusao = mdl_formularios.form_motivo_cancelamento.motivo

                If String.IsNullOrEmpty(motivoExclusao) Then
                    MessageBox.Show("Motivo Inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

            End If

            ' The grid is reloaded only when the change reports success.
            If mdl_formularios.vendasFuncoes.AlteraQuantidadeProdutoIndividual(gwVendasSelecionadas, motivoExclusao) Then
                CarregaPedidoCliente(False, False)
            End If

        Catch ex As Exception

            mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)

        End Try

    End Sub

    Public Sub PreviaMovimento()

        Try

            If lciBtnReceber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then
                Exit Sub
            End If

            ' The report choice is stored on mdl_formularios before the reports screen opens, and
            ' NovaVenda runs after it returns to start a new sale.
            mdl_formularios.relatorioSelecionado = GwOffice.EnumGw.DescricaoPerfilEnum.Preview_Movimento

            If IsNothing(mdl_formularios.form_mesa_cartao_balcao_touch) Then
                mdl_formularios.form_mesa_cartao_balcao_touch = New frm_mesa_cartao_balcao_touch
            End If

            mdl_formularios.form_mesa_cartao_balcao_touch.RelatoriosCadastros(GwOffice.EnumGw.DescricaoPerfilEnum.Preview_Movimento, OpcaoAberturaMenuEnum.ABERTURA_SISTEMA)

            NovaVenda()

        Catch ex As Exception

            mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)

        End Try

    End Sub


#End Region

End Class
