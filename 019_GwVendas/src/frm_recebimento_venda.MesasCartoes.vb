' Handles the table and card part of the sale receipt form: it takes the number typed in txtMesa,
' checks it through vendasFuncoes, resolves its order number, locks it, adds it to the
' tlvMesasCartoes grid, regroups every listed number and reloads totals and payments. The shared
' state is vendasFuncoes.LancamentoDados (Modulo, MesaCartao, NumeroPedido and others), which each
' step reads or sets before the next step's vendasFuncoes call. Smaller routines size the payment
' grids, move focus by module, open the receipt split dialog, toggle the counter service charge
' and redeem a loyalty voucher as a payment.
Imports System.Web.UI.WebControls
Imports ACBrLib.Core.Extrator
Imports CefNet
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Styles
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Columns
Imports Google.Protobuf.WellKnownTypes
Imports MireVel
Imports GwContoles
Imports GwDllImpressor
Imports GwDllNFC
Imports GwEnum
Imports GwFidelidadeDll.Models
Imports GwFormControles
Imports GwFormControles.ExtensionseEventos
Imports GwFormControles.Util
Imports GwFormularios.Monitor_Pedidos
Imports GwFormularios.Telas_de_Movimento_e_Seleção
Imports GwOffice.EnumGw
Imports GwOffice.Models
Imports GwOperadoraCartao1.Interface
Imports GwOperadoraCartaoDLL.Model
Imports GwOperadoraCartaoDLL.Interface
Imports GwOperadoraCartaoDLL.Uteis
Imports CytaRio.FuncoesPublicas
Imports GwValetDLL
Imports GwVendasDll
Imports TorvaBex
Imports TorvaBex.AbrirGaveta
Imports TorvaBex.Classes
Imports TorvaBex.FuncoesPublicas
Imports Ionic.Zip
Imports Newtonsoft.Json
Imports PdvPontoVenda_SAT

Partial Public Class frm_recebimento_venda
    Inherits XtraForm

    ''' <summary>
    ''' The order of checks matters: input, duplicates, partial payment, block, gate control, order
    ''' number, customer, in use, movement and closed state. Only then does the number get locked,
    ''' listed and grouped. Any early exit leaves the grid and lock untouched.
    ''' </summary>
    Sub CarregaMesaCartaoBaixa()
        Try
            Dim dt As New DataTable

            ' A non-numeric entry is not treated as an error but as the operator moving on: focus
            ' goes to CPF when that item is visible, otherwise to the payment list. A zero or
            ' negative number is rejected, and the message uses whatever caption lciMesa has.
            If Not IsNumeric(txtMesa.Text) Then
                If lciCpf.Visibility = LayoutVisibility.Always Then
                    txtCpf.Focus()
                Else
                    tvFormasPagamento.Focus()
                End If
                Exit Sub
            Else
                If CInt(txtMesa.Text) <= 0 Then
                    MsgBox(lciMesa.Text & " inválido!", vbCritical, "Cydarel")
                    txtMesa.Focus()
                    Exit Sub
                End If
            End If

            If VerificaSeEstaNaListagem() Then
                MsgBox(lciMesa.Text & " já está na listagem!", vbCritical, "Cydarel")
                txtMesa.Focus()
                Exit Sub
            End If

            ' When VerificaPagamentoParcial returns True the load stops here with no message of
            ' its own.
            If VerificaPagamentoParcial() Then
                Exit Sub
            End If

            ' The terminal comes from the first licensed client's fiscal data and must be set
            ' before the vendasFuncoes queries below.
            vendasFuncoes.LancamentoDados.NumeroTerminalLancamento = licenca.Cliente(0).DadosFiscais.NumeroCaixa

            ' MesaCartao carries the typed number only for Mesa and Cartao. Delivery resets both
            ' fields because its typed value is a delivery control number, used later through
            ' DeliveryObterNumeroPedidoPeloControle.
            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case ModuloSistema.Mesa, ModuloSistema.Cartao
                    vendasFuncoes.LancamentoDados.MesaCartao = CInt(txtMesa.Text)
                Case ModuloSistema.Delivery
                    vendasFuncoes.LancamentoDados.MesaCartao = 0
                    vendasFuncoes.LancamentoDados.NumeroControleDelivery = 0
                Case Else
                    vendasFuncoes.LancamentoDados.MesaCartao = 0
            End Select

            ' The block check runs only when MesaCartao is positive, which here means Mesa or
            ' Cartao. The message text comes from vendasFuncoes.Ocorrencia.
            If vendasFuncoes.LancamentoDados.MesaCartao > 0 Then
                If vendasFuncoes.MesaBloqueioVerificaSeEstaBloqueado() Then
                    MessageBox.Show(vendasFuncoes.Ocorrencia, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtMesa.Text = ""
                    Exit Sub
                End If
            End If

            ' When the gate check fails, MesaCartao is pointed back at the first card already in
            ' the grid so LancamentoDados does not stay on the rejected number. For example, with
            ' row 0 holding 12 and 30 typed, MesaCartao returns to 12. Any error while reading the
            ' grid is swallowed.
            If configuracao.Geral.HabilitarCadastroPortaria And vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.Cartao Then
                If Not vendasFuncoes.ValidarPortaria() Then
                    Try
                        MessageBox.Show("Cartão não gerado ou validado na portaria!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        If tlvMesasCartoes.RowCount > 0 Then
                            If Not String.IsNullOrEmpty(tlvMesasCartoes.GetRowCellValue(0, "mesa").ToString) Then
                                vendasFuncoes.LancamentoDados.MesaCartao = CInt(tlvMesasCartoes.GetRowCellValue(0, "mesa").ToString)
                            End If
                        End If
                    Catch ex As Exception
                    End Try
                    txtMesa.Text = ""
                    Exit Sub
                End If
            End If

            ' The order number is looked up by control number for Delivery and by table or card
            ' number for every other module.
            vendasFuncoes.LancamentoDados.NumeroPedido = If(vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.Delivery, vendasFuncoes.DeliveryObterNumeroPedidoPeloControle(CInt(txtMesa.Text)), vendasFuncoes.MesaObterNumeroPedidoPelaMesa(CInt(txtMesa.Text)))

            If vendasFuncoes.LancamentoDados.NumeroPedido <= 0 And vendasFuncoes.LancamentoDados.Modulo <> ModuloSistema.Cartao Then
                Select Case vendasFuncoes.LancamentoDados.Modulo
                    Case ModuloSistema.Cartao,
                         ModuloSistema.Mesa
                        txtMesa.Focus()
                        If String.IsNullOrEmpty(vendasFuncoes.MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.Todos_Sem_Agrupamento, False, True, False, "", 0)) Then
                            MessageBox.Show("Não foi possível obter o numero do pedido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                    Case ModuloSistema.Delivery
                        txtMesa.Focus()
                        MessageBox.Show("Não foi possível obter o numero do pedido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    Case ModuloSistema.Balcao
                        MessageBox.Show("Não foi possível obter o numero do pedido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                End Select
            End If

            ' The delivery customer code is copied into cadastro.Cliente so later steps that read
            ' the customer, such as ValidarVoucher, see the same client. A code of zero or less
            ' aborts.
            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case ModuloSistema.Delivery
                    vendasFuncoes.LancamentoDados.NumeroControleDelivery = CInt(txtMesa.Text)
                    vendasFuncoes.LancamentoDados.CodigoCliente = vendasFuncoes.DeliveryRetornaCodigoCliente(False)
                    cadastro.Cliente.CodigoCliente = vendasFuncoes.LancamentoDados.CodigoCliente
                    If vendasFuncoes.LancamentoDados.CodigoCliente <= 0 Then
                        MessageBox.Show("Não foi possível obter os dados do cliente!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtMesa.Focus()
                        Exit Sub
                    End If
            End Select

            ' Any exception from the in-use check is shown to the operator and stops the load,
            ' instead of going to the general error log in the outer Catch.
            Try

                Select Case vendasFuncoes.LancamentoDados.Modulo
                    Case ModuloSistema.Mesa,
                         ModuloSistema.Cartao

                        vendasFuncoes.MesaVerificaMesaCartaoEmUso(False)

                End Select

            Catch ex As Exception
                MsgBox(ex.Message, vbCritical, "Cydarel")
                Exit Sub
            End Try

            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case ModuloSistema.Mesa,
                     ModuloSistema.Cartao
                    ' Movement is required only for tables; cards may proceed without it.
                    If Not vendasFuncoes.MesaVerificaMesaComMovimento() And vendasFuncoes.LancamentoDados.Modulo <> ModuloSistema.Cartao Then
                        MsgBox("Sem movimento!", vbCritical, "Cydarel")
                        txtMesa.Focus()
                        Exit Sub
                    End If

                    ' Only tables must be closed first. Choosing Yes opens the closing dialog and
                    ' ends this load, so the number must be typed again afterwards.
                    If vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.Mesa Then

                        If Not vendasFuncoes.MesaVerificaMesaCartaoFechada() Then
                            If MsgBox("Esta Mesa ainda não está fechada, você deseja fechar agora?", vbYesNo + vbDefaultButton2, "Cydarel") = vbNo Then
                                txtMesa.Text = ""
                                txtMesa.Focus()
                                Exit Sub
                            Else
                                form_fechamento_conta.ShowDialog()
                                Exit Sub
                            End If
                        End If

                    End If

            End Select

            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case ModuloSistema.Mesa,
                     ModuloSistema.Cartao
                    ' Guest counts add up across listed tables, and a non-numeric field counts as
                    ' 0. For example, a field holding "2" plus 3 reported for the table gives "5".
                    ' Delivery is fixed at 1.
                    txtNumeroPessoas.Text = IIf(IsNumeric(txtNumeroPessoas.Text), txtNumeroPessoas.Text, 0) + vendasFuncoes.MesaCarregaQuantidadePessoasMesa()
                Case ModuloSistema.Delivery
                    txtNumeroPessoas.Text = "1"
            End Select

            ' A zero or negative count is shown as an empty field.
            If IsNumeric(txtNumeroPessoas.Text) AndAlso Not CInt(txtNumeroPessoas.Text) > 0 Then
                txtNumeroPessoas.Text = ""
            End If

            ' The number is locked before it is listed and grouped.
            vendasFuncoes.MesaBloqueiaMesaCartao(True, True, False)

            ' The grid is rebuilt with the new number and its existing group first, and then all
            ' listed numbers are regrouped with receipt grouping on.
            IncluiNaListagemMesas()

            AgrupaDesagrupaMesaCartao(True, True)

            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case ModuloSistema.Mesa,
                     ModuloSistema.Cartao
                    ' MesaCartao is reassigned from the text, which relies on an implicit
                    ' string-to-integer conversion. This must run before txtMesa is cleared below.
                    vendasFuncoes.LancamentoDados.MesaCartao = txtMesa.Text
                Case Else
                    vendasFuncoes.LancamentoDados.MesaCartao = 0
            End Select

            CarregaValoresVendas()
            CarregaRecebimentosLancados()

            ' The order number is re-read after locking, listing and grouping, so it reflects the
            ' state those steps left behind.
            vendasFuncoes.LancamentoDados.NumeroPedido = If(vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.Delivery, vendasFuncoes.DeliveryObterNumeroPedidoPeloControle(CInt(txtMesa.Text)), vendasFuncoes.MesaObterNumeroPedidoPelaMesa(CInt(txtMesa.Text)))

            ' Mesa and Cartao clear the field so another number can be added to the same receipt.
            ' Delivery disables it, so no second control number can be entered.
            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case ModuloSistema.Mesa, ModuloSistema.Cartao
                    txtMesa.Text = ""
                    txtMesa.Focus()
                Case ModuloSistema.Delivery
                    txtMesa.Enabled = False
                    txtCpf.Focus()
                Case ModuloSistema.Balcao
            End Select

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' At least two rows are needed. Any existing grouping of the listed numbers is always removed
    ''' first, and when agrupar is True they are grouped again. AgruparDesagruparRecebimento is set
    ''' only around that second call and reset right after, so later MesaAgrupaExcluir calls do not
    ''' inherit it.
    ''' </summary>
    Sub AgrupaDesagrupaMesaCartao(agrupar As Boolean, Optional agruparRecebimento As Boolean = False)
        Try

            If Not tlvMesasCartoes.RowCount > 1 Then
                Exit Sub
            End If

            Dim agrupadoExistente As Integer = 0
            Dim listaParaAgrupar As String = ""

            For x As Integer = 0 To tlvMesasCartoes.RowCount - 1
                Try
                    ' This builds a comma list of grid numbers such as "12,15,20". A row whose
                    ' value cannot be read is skipped without notice.
                    listaParaAgrupar += IIf(String.IsNullOrEmpty(listaParaAgrupar), tlvMesasCartoes.GetRowCellValue(x, "mesa").ToString, "," & tlvMesasCartoes.GetRowCellValue(x, "mesa").ToString)
                Catch ex As Exception
                End Try
            Next

            vendasFuncoes.MesaAgrupaExcluir(listaParaAgrupar, False)

            If agrupar Then

                vendasFuncoes.AgruparDesagruparRecebimento = agruparRecebimento
                vendasFuncoes.MesaAgrupaExcluir(listaParaAgrupar, True)
                vendasFuncoes.AgruparDesagruparRecebimento = False

            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' The grid source is replaced on each call with a new table holding the current number's group
    ''' followed by the rows already listed. For modules other than Mesa and Cartao the grid is left
    ''' unchanged.
    ''' </summary>
    Sub IncluiNaListagemMesas()
        Try
            Dim dt As New DataTable
            Dim modo As String = vendasFuncoes.Abertura.Modulo.ToString
            Dim agrupado As Integer = 0

            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case ModuloSistema.Mesa, ModuloSistema.Cartao

                    agrupado = 0

                    dt.Columns.Add("mesa", GetType(Integer))
                    dt.Columns.Add("modulo", GetType(String))
                    dt.Columns.Add("agrupado", GetType(Integer))
                    dt.Columns.Add("numero", GetType(Integer))

                    Dim valores() As String
                    ' The AgrupadosSomente SQL result is read as a comma list of the numbers
                    ' grouped with the current one. More than one entry means a new grouping
                    ' number is generated, and every entry is flagged agrupado 1 with that number.
                    ' For example, "12,15" gives two rows with agrupado 1 and numero N, while a
                    ' single entry gives 0 and 0.
                    valores = Split(vendasFuncoes.MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.AgrupadosSomente, False, True, False, "", 0), ",")

                    If valores.Length > 1 Then
                        agrupado = vendasFuncoes.MesaAgrupaGeraNumeroAgrupamento()
                    End If

                    For i As Integer = 0 To valores.Length - 1
                        dt.Rows.Add(valores(i), modo, IIf(valores.Length > 1, 1, 0), agrupado)
                    Next

                    ' Existing rows keep their own agrupado and numero. The string values are
                    ' converted to the column types when added.
                    For i As Integer = 0 To tlvMesasCartoes.RowCount - 1
                        dt.Rows.Add(tlvMesasCartoes.GetRowCellValue(i, "mesa").ToString, modo, tlvMesasCartoes.GetRowCellValue(i, "agrupado").ToString, tlvMesasCartoes.GetRowCellValue(i, "numero").ToString)
                    Next

                    grdControlMesas.DataSource = dt

                Case Else
                    Exit Sub
            End Select

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    Sub CadastroCliente()
        Try

            If Not funcoesLocais.VerificaNivelAcessoUsuario(GwOffice.EnumGw.DescricaoPerfilEnum.Recebimento_vendas_abre_cadastro_cliente) Then
                Exit Sub
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' The payment list gets 52 pixels per entered payment, capped at 260 (five rows), and the
    ''' available-forms list gets the rest of 570. For example, 3 rows give 156 and 414, 0 rows give
    ''' 0 and 570, and 7 rows give 260 and 310.
    ''' </summary>
    Sub AlteraGridsPagamento()
        Try
            Dim valorFormasUtilizadas As Integer = 0

            If tvLancadas.RowCount <= 5 Then
                valorFormasUtilizadas = tvLancadas.RowCount * 52
            Else
                valorFormasUtilizadas = 260
            End If

            ' Both items are zeroed first and then given their final sizes. Setting min equal to
            ' max fixes each height at the computed value.
            lciFormasRecebimentoCadastradas.ControlMaxSize = New Size(346, 0)
            lciFormasRecebimentoCadastradas.ControlMinSize = New Size(346, 0)

            lciFormasLancadas.ControlMaxSize = New Size(346, 0)
            lciFormasLancadas.ControlMinSize = New Size(346, 0)

            lciFormasRecebimentoCadastradas.ControlMaxSize = New Size(346, 570 - valorFormasUtilizadas)
            lciFormasRecebimentoCadastradas.ControlMinSize = New Size(346, 570 - valorFormasUtilizadas)

            lciFormasLancadas.ControlMaxSize = New Size(346, valorFormasUtilizadas)
            lciFormasLancadas.ControlMinSize = New Size(346, valorFormasUtilizadas)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Delivery goes to the payment list once an order number is filled in. Balcao goes to the
    ''' first visible identification field in the order name, DDD, mobile, then guests (only if
    ''' enabled), with the payment list as fallback. A visible DDD item sends focus to txtCelular.
    ''' Other modules leave focus unchanged.
    ''' </summary>
    Sub FocaCampoPeloModuloConfiguracao()
        Try
            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case ModuloSistema.Delivery
                    If IsNumeric(txtNumeroPedido.Text) Then
                        tvFormasPagamento.Focus()
                    Else
                        txtNumeroPedido.Focus()
                    End If

                Case ModuloSistema.Balcao

                    If lciNomeBalcao.Visibility = LayoutVisibility.Always Then
                        txtNome.Focus()
                    ElseIf lciDddBalcao.Visibility = LayoutVisibility.Always Then
                        txtCelular.Focus()
                    ElseIf lciCelularBalcao.Visibility = LayoutVisibility.Always Then
                        txtCelular.Focus()
                    ElseIf lciNumeroPessoas.Visibility = LayoutVisibility.Always And txtNumeroPessoas.Enabled Then
                        txtNumeroPessoas.Focus()
                    Else
                        tvFormasPagamento.Focus()
                    End If

            End Select

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Mesa, Cartao and Balcao all continue to the payment list; Delivery leaves focus where it is.
    ''' </summary>
    Sub FocaNumeroPessoas()
        Try
            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case ModuloSistema.Mesa, ModuloSistema.Cartao
                    tvFormasPagamento.Focus()
                Case ModuloSistema.Balcao
                    tvFormasPagamento.Focus()

            End Select

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' After the name, a visible DDD item leads to the mobile field only when counter
    ''' identification is set to Cpf; otherwise focus goes straight to payments.
    ''' </summary>
    Sub FocaCampoNome()
        Try
            If lciDddBalcao.Visibility = LayoutVisibility.Always Then

                If configuracao.Geral.balcaoIdentificacaoOpcao = Enuns.BalcaoIdentificacaoOpcao.Cpf Then
                    txtCelular.Focus()
                Else
                    tvFormasPagamento.Focus()
                End If

            ElseIf lciCelularBalcao.Visibility = LayoutVisibility.Always Then
                txtCelular.Focus()
            Else
                tvFormasPagamento.Focus()
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' If the table position is no longer valid, the form starts a new sale instead of reloading
    ''' values.
    ''' </summary>
    Sub CarregaValoresPosicao()
        Try

            If Not ValidaPosicaoMesa() Then
                NovaVenda(False)
                Exit Sub
            End If

            CarregaValoresVendas()
            CarregaRecebimentosLancados()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Receipt splitting applies only to modules other than Balcao and Delivery that have an order
    ''' number. The dialog is created once and reused, and a non-numeric change label makes the call
    ''' do nothing.
    ''' </summary>
    Sub DivisaoCupom()
        Try

            If vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.Balcao Or vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.Delivery Then
                Exit Sub
            End If

            If vendasFuncoes.LancamentoDados.NumeroPedido <= 0 Then
                Exit Sub
            End If

            If IsNothing(formDivisaoCupom) Then
                formDivisaoCupom = New frm_divisao_cupom_fiscal
            End If

            If IsNumeric(lblTroco.Text) Then
                ' A negative change value means some amount is still unpaid, so splitting is
                ' refused.
                If CDec(lblTroco.Text) < 0 Then
                    MessageBox.Show("Valor pendente de lançamento!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                ' emissaoConcluida is reset before showing the dialog so a True left from an
                ' earlier run cannot trigger the settlement. Only a completed issuance calls
                ' BaixaRecebimento.
                formDivisaoCupom.emissaoConcluida = False
                formDivisaoCupom.valorContaDivisao = lblTotal.Text
                formDivisaoCupom.mesaCartao = vendasFuncoes.LancamentoDados.MesaCartao
                formDivisaoCupom.ShowDialog()
                If formDivisaoCupom.emissaoConcluida Then
                    BaixaRecebimento(False, True, True, False)
                End If
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)
        End Try
    End Sub
    ''' <summary>
    ''' Toggles the counter service charge. It requires the access profile, the feature enabled and
    ''' a percentage above zero. A current Servico above zero means the next action is removal.
    ''' </summary>
    Sub RecalcularServico()
        Try

            If Not funcoesLocais.VerificaNivelAcessoUsuario(GwOffice.EnumGw.DescricaoPerfilEnum.Adicionar_servico_balcao) Then
                Exit Sub
            End If

            If Not configuracao.Geral.HabilitarServicoBalcao Then
                Exit Sub
            End If

            If configuracao.Geral.PercentualServicoBalcao <= 0 Then
                Exit Sub
            End If

            If vendasFuncoes.LancamentoDados.Servico > 0 Then

                If MessageBox.Show("Tem certeza de que deseja remover o serviço desta conta?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                    Exit Sub
                End If

                ' The button caption swaps between "Remover" and "Adicionar" so it names the
                ' action a later click will take. Both confirmations default to No.
                btnBaixaSemServico.Text = btnBaixaSemServico.Text.Replace("Remover", "Adicionar")
                vendasFuncoes.BalcaoEditaServico(False)

            Else

                If MessageBox.Show("Tem certeza de que deseja adicionar serviço ao valor desta conta?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                    Exit Sub
                End If

                btnBaixaSemServico.Text = btnBaixaSemServico.Text.Replace("Adicionar", "Remover")
                vendasFuncoes.BalcaoEditaServico(True)

            End If

            ' Totals and entered payments are reloaded so the screen shows the amount with or
            ' without service.
            CarregaValoresVendas()
            CarregaRecebimentosLancados()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the customer and sale payloads from the license, cadastro.Cliente and
    ''' LancamentoDados, and asks the loyalty service to validate the voucher. An empty field does
    ''' nothing.
    ''' </summary>
    Sub ValidarVoucher()
        Try

            If Not txtVoucherFidelidade.Text.Length > 0 Then Exit Sub

            Dim fidelidade As New GwFidelidadeDll.Classes.Cls_fidelidade

            Dim cliente As New GwClienteModel
            Dim venda As New gw_fidelidade

            cliente.NumVoucher = txtVoucherFidelidade.Text
            cliente.idLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)

            venda.idloja = cliente.idLoja
            venda.nome_fantasia = licenca.Cliente(0).DadosFiscais.Fantasia
            venda.razao_social = licenca.Cliente(0).DadosFiscais.RazaoSocial
            venda.codigo_cliente = cadastro.Cliente.CodigoCliente
            venda.nome_cliente = cadastro.Cliente.Nome
            venda.sobrenome_cliente = cadastro.Cliente.Sobrenome
            venda.nome_completo_cliente = cadastro.Cliente.NomeCompleto
            venda.cpf_cnpj_cliente = cadastro.Cliente.CpfCnpj
            venda.ddd_cliente = cadastro.Cliente.DddPesquisa
            venda.telefone_cliente = cadastro.Cliente.TelefonePesquisa
            venda.valor_compra = vendasFuncoes.LancamentoDados.TotalComServico
            ' The sale balance is taken straight from the change label text.
            venda.saldo_venda = lblTroco.Text
            venda.pontos_cashback_credito = cliente.Pontos
            venda.numero_pedido = vendasFuncoes.LancamentoDados.NumeroPedido
            venda.data_base = vendasFuncoes.Abertura.DataBaseMovimento
            venda.codigo_atendente = vendasFuncoes.Abertura.CodigoOperadorAbertura
            venda.nome_atendente = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura
            venda.envio_pendente = 1

            ' NumeroVoucher is set on LancamentoDados during validation and cleared on every exit
            ' path short of an exception. This means it is still set while GravaFormaPagamento
            ' records the voucher payment.
            vendasFuncoes.LancamentoDados.NumeroVoucher = cliente.NumVoucher

            ' A sale total of zero or less skips validation and leaves the voucher field as typed.
            If venda.valor_compra <= 0 Then
                vendasFuncoes.LancamentoDados.NumeroVoucher = ""
                Exit Sub
            End If

            ' On success the points returned by the service become the payment amount in txtValor
            ' and are recorded as a payment. On failure the service's message is shown. Either way
            ' the voucher field is cleared.
            If fidelidade.ValidarVoucher(cliente, venda) Then
                txtValor.Text = fidelidade.gwResponseJson.pontos
                GravaFormaPagamento(False)
            Else
                MessageBox.Show(fidelidade.gwResponseJson.mensagem, "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            txtVoucherFidelidade.Text = ""
            vendasFuncoes.LancamentoDados.NumeroVoucher = ""

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)
        End Try
    End Sub

End Class
