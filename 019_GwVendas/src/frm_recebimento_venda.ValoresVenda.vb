' Loads and resets the amounts and fields of the sale receiving screen, as part of the form class.
' CarregaValoresVendas loads the sold items through vendasFuncoes and copies subtotal, discount,
' surcharge, service and total from LancamentoDados into the labels, with separate rules for
' counter, table or card, and delivery sales. NovaVenda clears the screen for the next sale.
' Fechar cancels the pending counter loyalty entry and hides the form. Both remove unfinished
' payments and can undo grouping, and DesfazAgrupamento and DesbloqueiaLancamento walk the rows of
' tlvMesasCartoes, so those rows must still be loaded when they run.
Imports GwDllImpressor.Classes
Imports GwUtil
Imports TorvaBex
Imports GwEnum
Imports GwDllMonitorPedido.Classes
Imports GwFidelidadeDll.Classes
Imports MireVel.geral
Imports GwValetDLL


Partial Public Class frm_recebimento_venda
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Loads the current sale through CarregaVendaRealizadaListagem, which fills
    ''' vendasFuncoes.LancamentoDados, then formats its amounts with two decimals into the labels.
    ''' Labels are written only when the loaded amount is positive; otherwise they keep what was
    ''' shown before, such as the "0,00" set by NovaVenda.
    ''' </summary>
    Public Sub CarregaValoresVendas()
        Try
            Dim txtTotalComServicoVoucher As Decimal = 0
            Dim txtAcrescimoVoucher As Decimal = 0
            Dim txtTotalVoucher As Decimal = 0
            Dim txtDescontoVoucher As Decimal = 0
            Dim txtServicoVoucher As Decimal = 0
            Dim tabelaPedidosDelivery As New DataTable

            ' Each module has its own load and display rules; a module not listed here leaves
            ' every label unchanged.
            Select Case vendasFuncoes.LancamentoDados.Modulo

                Case CytaRio.ModuloSistema.Balcao
                    ' Counter sales load without a filter and show the stored service amount, with
                    ' no no-service check as in the table branch.
                    vendasFuncoes.CarregaVendaRealizadaListagem(False, False, OrdenacaoProdutosVendidos.IdItem, False, False, False, False, False, False, opcaoAgrupamentoProdutosVendidos.ItemAgrupadoSomente, False, False, True, OpcaoSmsProdutoVendidos.TODOS, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, 0, True, True)
                    If vendasFuncoes.LancamentoDados.Total > 0 Then
                        lblSubTotal.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.SubTotal, True, 2)
                        lblDesconto.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.Desconto, True, 2)
                        lblAcrescimo.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.Acrescimo, True, 2)
                        lblServico.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.Servico, True, 2)
                        lblTotal.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.TotalComServico, True, 2)
                    End If

                Case CytaRio.ModuloSistema.Cartao, CytaRio.ModuloSistema.Mesa

                    ' When the table field is not numeric, loading depends on tlvMesasCartoes
                    ' having rows; with none, nothing is loaded and the labels stay as they were.
                    If Not IsNumeric(txtMesa.Text) Then
                        If tlvMesasCartoes.RowCount > 0 Then
                            ' For a card, a numeric position narrows the loaded items to that
                            ' position through the extra filter argument. Otherwise the whole
                            ' grouped set is loaded.
                            If vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.Cartao And IsNumeric(txtPosicaoMesa.Text) Then
                                vendasFuncoes.CarregaVendaRealizadaListagem(False, False, OrdenacaoProdutosVendidos.IdItem, False, False, False, False, False, False, opcaoAgrupamentoProdutosVendidos.ItemAgrupadoSomente, False, False, True, OpcaoSmsProdutoVendidos.TODOS, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, " and posicao='" & txtPosicaoMesa.Text & "'", True, False, 0, True, True)
                            Else
                                vendasFuncoes.CarregaVendaRealizadaListagem(False, False, OrdenacaoProdutosVendidos.IdItem, False, False, False, False, False, False, opcaoAgrupamentoProdutosVendidos.ItemAgrupadoSomente, False, False, True, OpcaoSmsProdutoVendidos.TODOS, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, 0, True, True)
                            End If
                            If vendasFuncoes.LancamentoDados.Total > 0 Then
                                lblSubTotal.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.SubTotal + txtTotalVoucher, True, 2)
                                lblDesconto.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.Desconto + txtDescontoVoucher, True, 2)
                                lblAcrescimo.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.Acrescimo + txtAcrescimoVoucher, True, 2)
                                ' When MesaVerificaMesaSemServico returns True, service shows as
                                ' zero and the total label uses Total instead of TotalComServico;
                                ' if Total is 100, the label shows 100,00 whatever TotalComServico
                                ' holds.
                                If Not vendasFuncoes.MesaVerificaMesaSemServico() Then
                                    lblServico.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.Servico + txtServicoVoucher, True, 2)
                                    lblTotal.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.TotalComServico + txtTotalComServicoVoucher, True, 2)
                                Else
                                    lblServico.Text = utilitarios.FormataMoedaBrasil(0, True, 2)
                                    lblTotal.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.Total, True, 2)
                                End If
                            End If
                        End If
                    Else
                        ' With a numeric table number the whole set is loaded with no position
                        ' filter, and the guard below tests SubTotal rather than Total.
                        vendasFuncoes.CarregaVendaRealizadaListagem(False, False, OrdenacaoProdutosVendidos.IdItem, False, False, False, False, False, False, opcaoAgrupamentoProdutosVendidos.ItemAgrupadoSomente, False, False, True, OpcaoSmsProdutoVendidos.TODOS, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, 0, True, True)
                        If vendasFuncoes.LancamentoDados.SubTotal > 0 Then
                            lblSubTotal.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.SubTotal + txtTotalVoucher, True, 2)
                            lblDesconto.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.Desconto + txtDescontoVoucher, True, 2)
                            lblAcrescimo.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.Acrescimo + txtAcrescimoVoucher, True, 2)
                            If Not vendasFuncoes.MesaVerificaMesaSemServico() Then
                                lblServico.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.Servico + txtServicoVoucher, True, 2)
                                lblTotal.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.TotalComServico + txtTotalComServicoVoucher, True, 2)
                            Else
                                lblServico.Text = utilitarios.FormataMoedaBrasil(0, True, 2)
                                lblTotal.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.Total, True, 2)
                            End If
                        End If
                    End If

                Case CytaRio.ModuloSistema.Delivery
                    ' Delivery needs a positive numeric order number in txtMesa; "0" or
                    ' non-numeric text skips loading, so the labels stay unchanged.
                    If IsNumeric(txtMesa.Text) Then
                        If CInt(txtMesa.Text) > 0 Then
                            ' Unlike the other modules, the returned table is kept here because
                            ' its first row carries the pickup flag, courier code and CPF/CNPJ
                            ' read below.
                            tabelaPedidosDelivery = vendasFuncoes.CarregaVendaRealizadaListagem(False, False, OrdenacaoProdutosVendidos.IdItem, False, False, False, False, False, False, opcaoAgrupamentoProdutosVendidos.ItemAgrupadoSomente, False, False, True, OpcaoSmsProdutoVendidos.TODOS, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, 0, True, True)
                            If vendasFuncoes.LancamentoDados.Total > 0 Then
                                lblSubTotal.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.SubTotal + txtTotalVoucher, True, 2)
                                lblDesconto.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.Desconto + txtDescontoVoucher, True, 2)
                                lblAcrescimo.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.Acrescimo + txtAcrescimoVoucher, True, 2)
                                If tabelaPedidosDelivery.Rows.Count > 0 Then
                                    ' Only the first row is read. A retirada_balcao of 1 drops
                                    ' service and shows the total without it.
                                    If tabelaPedidosDelivery.Rows(0)("retirada_balcao") = 1 Then
                                        lblServico.Text = "0,00"
                                        lblTotal.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.Total, True, 2)
                                        ' The order number field takes the opening operator code
                                        ' and is locked; NovaVenda turns it back on for the next
                                        ' sale.
                                        txtNumeroPedido.Text = vendasFuncoes.Abertura.CodigoOperadorAbertura
                                        txtNumeroPedido.Enabled = False
                                    Else
                                        lblServico.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.Servico + txtServicoVoucher, True, 2)
                                        lblTotal.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.TotalComServico + txtTotalComServicoVoucher, True, 2)
                                        ' A positive delivery_codigo_entregador goes into the
                                        ' order number field; zero or less clears the field.
                                        If CInt(tabelaPedidosDelivery.Rows(0)("delivery_codigo_entregador")) > 0 Then
                                            txtNumeroPedido.Text = CStr(tabelaPedidosDelivery.Rows(0)("delivery_codigo_entregador"))
                                        Else
                                            txtNumeroPedido.Text = ""
                                        End If
                                    End If
                                    ' CStr on a DBNull value throws, which the Catch logs, and
                                    ' labels already set stay set.
                                    txtCpf.Text = CStr(tabelaPedidosDelivery.Rows(0)("cpf_cnpj"))
                                Else
                                    ' With no rows returned, service is kept and the order number
                                    ' and CPF fields are left untouched.
                                    lblServico.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.Servico + txtServicoVoucher, True, 2)
                                    lblTotal.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.TotalComServico + txtTotalComServicoVoucher, True, 2)
                                End If
                            End If
                        End If
                    End If
            End Select

        Catch ex As Exception
            ' The error is logged with False as the second argument and not rethrown, so labels
            ' set before the failure remain.
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the form for the next sale; with isManual True, grouping made for this receipt is
    ''' undone first.
    ''' </summary>
    Public Sub NovaVenda(Optional isManual As Boolean = False)
        Try
            ' Cleared first so an earlier successful settlement does not carry over, even when the
            ' method exits early below.
            Me.baixaRealizadaComSucesso = False
            '   funcao responsavel por limpar a movimentacao carregada antes ou uma movimentacao digitada.

            txtDdd.Text = licenca.Cliente(0).DadosFiscais.DddFixo
            txtCelular.Text = ""
            txtNome.Text = ""
            txtCpf.Text = ""

            txtPosicaoMesa.Text = ""
            txtVoucherFidelidade.Text = ""

            ' The rest of the reset runs only while the New button is shown and the form is
            ' enabled.
            If lciBtnNovo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then Exit Sub
            If Not Me.Enabled Then Exit Sub

            If isManual Then
                ' Runs before the grid's data source is cleared, since it reads each row of
                ' tlvMesasCartoes.
                DesfazAgrupamento()
            End If

            _clientes.Clear()

            HabilitaCampoPenduraCortesia()

            lblSubTotal.Text = "0,00"
            lblDesconto.Text = "0,00"
            lblAcrescimo.Text = "0,00"
            lblServico.Text = "0,00"
            lblTotal.Text = "0,00"
            lblRecebimento.Text = "0,00"
            lblTroco.Text = "0,00"
            lblEstacionemto.Text = "0,00"
            vendasFuncoes.LancamentoDados.MesaCartao = 0

            funcoesLocais.LimpaVariaveisVenda(True)
            ExcluiFormaPagamentoaLancadaSemFinalizar()
            txtNumeroPedido.Enabled = True
            txtMesa.Enabled = True
            txtMesa.Text = ""
            ' DesbloqueiaLancamento reads the rows of tlvMesasCartoes, so it is called while they
            ' are still loaded and before grdControlMesas loses its data source.
            If tlvMesasCartoes.RowCount > 0 Then
                DesbloqueiaLancamento()
            End If
            grdControlMesas.DataSource = Nothing

            ' Reset again because DesbloqueiaLancamento leaves MesaCartao holding the last row's
            ' table.
            vendasFuncoes.LancamentoDados.MesaCartao = 0
            txtNumeroPedido.Text = ""
            txtNumeroPessoas.Text = ""
            txtCpf.Text = ""
            txtIdentificacao.Text = ""
            txtValor.Text = ""
            txtDdd.Text = licenca.Cliente(0).DadosFiscais.DddFixo
            txtCelular.Text = ""
            txtNome.Text = ""
            cadastro.Cliente.CodigoCliente = 0
            Me.campoFocadoTecladoAlfaNumerico = False
            ' Reloads the payment list after the unfinished payments were removed above.
            CarregaRecebimentosLancados()
            funcoesLocais.FocaFormulario(Me)
            HabilitaCampoPenduraCortesia()
            ' Focus goes to the first field each module expects; only table and card sales also
            ' zero NumeroPedido.
            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case CytaRio.ModuloSistema.Balcao
                    txtCpf.Focus()
                    If configuracao.Geral.BalcaoPedirNumeroPessoas Then txtNumeroPessoas.Text = "1"
                Case CytaRio.ModuloSistema.Mesa, CytaRio.ModuloSistema.Cartao
                    vendasFuncoes.LancamentoDados.NumeroPedido = 0
                    txtMesa.Focus()
                Case CytaRio.ModuloSistema.Delivery
                    txtMesa.Focus()
            End Select
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' For table or card sales with more than one row in tlvMesasCartoes, removes each row's table
    ''' from the grouping, then re-links each row with a positive numero through
    ''' MesaAgrupaCartaoMesa. A single row is left as it is.
    ''' </summary>
    Public Sub DesfazAgrupamento()
        'ao fechar, desfaz toda preparacao.
        Try
            Dim id As Integer
            If vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.Cartao Or vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.Mesa Then
                If tlvMesasCartoes.RowCount > 1 Then
                    For id = 0 To tlvMesasCartoes.RowCount - 1
                        ' The flag is True only around each MesaAgrupaExcluir call and set back to
                        ' False right after it.
                        vendasFuncoes.AgruparDesagruparRecebimento = True
                        vendasFuncoes.MesaAgrupaExcluir(tlvMesasCartoes.GetRowCellValue(id, "mesa").ToString)
                        vendasFuncoes.AgruparDesagruparRecebimento = False
                    Next
                    For id = 0 To tlvMesasCartoes.RowCount - 1
                        ' CInt throws on non-numeric cell text; the Catch then logs the error, and
                        ' the rows not yet handled are skipped.
                        If CInt(tlvMesasCartoes.GetRowCellValue(id, "numero").ToString) > 0 Then
                            vendasFuncoes.MesaAgrupaCartaoMesa(tlvMesasCartoes.GetRowCellValue(id, "mesa").ToString, tlvMesasCartoes.GetRowCellValue(id, "numero").ToString)
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Stamps the cashier number as the launch terminal, then calls MesaBloqueiaMesaCartao with all
    ''' False arguments once per row, each time with MesaCartao set to that row's table. MesaCartao
    ''' ends at the last row's value; with no rows only the terminal number changes.
    ''' </summary>
    Public Sub DesbloqueiaLancamento()
        Try
            Dim Id As Integer
            vendasFuncoes.LancamentoDados.NumeroTerminalLancamento = licenca.Cliente(0).DadosFiscais.NumeroCaixa
            For Id = 0 To tlvMesasCartoes.RowCount - 1
                vendasFuncoes.LancamentoDados.MesaCartao = tlvMesasCartoes.GetRowCellValue(Id, "mesa").ToString
                vendasFuncoes.MesaBloqueiaMesaCartao(False, False, False)
            Next
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub
    ''' <summary>
    ''' Closes the screen: cancels the pending counter loyalty entry, removes unfinished payments,
    ''' releases the listed tables, undoes grouping when isManual is True, then hides the form.
    ''' </summary>
    Public Sub Fechar(Optional isManual As Boolean = False)

        Try
            Dim fidelidade As New Cls_fidelidade
            ''06-04-2020 - evitar criar linhas vazias na fidelided
            If licenca.Cliente.Count <= 0 Then licenca.ObterDadosLicenca()
            fidelidade.CancelamentoVendaBalcao(licenca.Cliente(0).DadosFiscais.IdLoja, licenca.Cliente(0).DadosFiscais.NumeroCaixa, vendasFuncoes.LancamentoDados.NomeAtendente, vendasFuncoes.LancamentoDados.CodigoAtendente)
            ExcluiFormaPagamentoaLancadaSemFinalizar()
            ' Tables are released before grouping is undone; both steps read the rows of
            ' tlvMesasCartoes.
            DesbloqueiaLancamento()

            If isManual Then
                DesfazAgrupamento()
            End If

            fecharAutomatico = False
            ' Hide keeps the form instance and its field values; NovaVenda is what clears them.
            Me.Hide()

        Catch ex As Exception
            ' Logged with True as the second argument, unlike the load and reset methods above.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


    ''' <summary>
    ''' Wraps ExcluiFormaPagamentoSemFinalizarBaixa so a failure is logged here and NovaVenda and
    ''' Fechar go on with their remaining steps.
    ''' </summary>
    Public Sub ExcluiFormaPagamentoaLancadaSemFinalizar()

        Try
            vendasFuncoes.ExcluiFormaPagamentoSemFinalizarBaixa()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

End Class
