' Cancels or reprints the sale focused in the coupons grid of the emitted-coupons form.
' Cancellation first asks for confirmation and collects a reason and a product list through
' form_motivo_cancelamento. It then cancels the fiscal document for the configured emitter (ECF,
' SAT or NFC-e), unless management mode is on. Next it undoes valet payments, fintech records,
' stock losses and online payment links, cancels the order itself and reloads every grid. The
' reprint methods take numero_pedido from the focused row and either call a vendasFuncoes printing
' routine or queue a request through impressor. The dialog's motivo is shared state read by
' CancelaCupomFiscalNFCe and CancelarFidelidade, so the dialog must have been shown before either
' runs.
Imports DevExpress.XtraEditors
Imports GwDllImpressor
Imports MireVel
Imports GwFintech
Imports GwEnum.Model
Imports Newtonsoft.Json
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frm_cupons_emitidos
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variaveis"

#End Region

#Region "Funções"
    ''' <summary>
    ''' The steps run in a fixed order. The fiscal cancellation comes first, and if it fails the
    ''' user decides whether to go on. The valet, fintech, stock-loss and online-payment steps
    ''' follow, each in its own Try so that one failure does not stop the others. The order itself
    ''' is cancelled last, and then every listing is reloaded.
    ''' </summary>
    Sub CancelaCupomFiscal()
        Dim posicaoClient As Integer() = Nothing
        Try
            If grdViewCupons.RowCount = 0 Then Exit Sub

            Dim drLinha As DataRow = grdViewCupons.GetFocusedDataRow
            Dim dadosConsulta As New cls_dados_consulta_impressora
            Dim erros As Boolean = False
            Dim msgErro As String = ""

            If IsNothing(drLinha) Then Exit Sub
            ' vbDefaultButton2 makes No the default button, so pressing Enter by accident does not
            ' start a cancellation.
            If MsgBox("Você confirma a exclusão deste cupom?", vbYesNo + vbDefaultButton2, "Cydarel") = MsgBoxResult.No Then Exit Sub

            ' The reason dialog is created on first use and then reused, which is why motivo is
            ' cleared below before the dialog is shown again.
            If IsNothing(form_motivo_cancelamento) Then form_motivo_cancelamento = New frm_motivo_cancelamento

            form_motivo_cancelamento.listagemProduto = New List(Of gw_vendasModel)
            ' The products bound to grdControlProdutos are handed to the dialog. The list the
            ' dialog holds after it closes is the one later passed to GravaProdutoPerda.
            form_motivo_cancelamento.listagemProduto = vendasFuncoes.ObterProdutosGrid(grdControlProdutos.DataSource, posicaoClient)

            form_motivo_cancelamento.motivo = ""
            form_motivo_cancelamento.ShowDialog()

            ' An empty reason after the dialog closes is treated as the user backing out; nothing
            ' has been changed at this point.
            If form_motivo_cancelamento.motivo = "" Then
                MsgBox("Operação cancelada!", vbCritical + vbOKOnly, "Cydarel")
                Exit Sub
            End If

            ' The form stays disabled for the whole cancellation, and each early exit below
            ' enables it again before returning.
            Me.Enabled = False

            ' Maps the row's modulo text onto LancamentoDados.Modulo, which the POS branch copies
            ' later. Text that matches no case leaves the previous Modulo value as it was.
            Select Case drLinha("modulo").ToString
                Case "BALCAO"
                    vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.Balcao
                Case "MESA"
                    vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.Mesa
                Case "CARTAO"
                    vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.Cartao
                Case "DELIVERY"
                    vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.Delivery
            End Select

            ' In management mode no fiscal document is cancelled: only the status text differs,
            ' and processing goes straight to the non-fiscal steps.
            If licenca.Cliente(0).Modulos.ModoGerencial Then
                funcoesLocais.BarraStatus(Me, 1, 2, "Cancelando Cupom...")
            Else
                funcoesLocais.BarraStatus(Me, 1, 2, "Cancelando Cupom Fiscal...")
                Select Case configuracao.Caixa.EmissorAtivo
                    Case ModeloEmissor.ECF
                        ' ECF cancellation is tried only when emissor_cupom holds a number.
                        ' Otherwise the fiscal step is skipped and the cancellation goes on
                        ' without asking.
                        If IsNumeric(drLinha("emissor_cupom").ToString) Then
                            If Not CancelaCupomFiscalECF(drLinha("emissor_cupom").ToString, drLinha("numero_pedido").ToString, form_motivo_cancelamento.motivo) Then
                                ' If the fiscal cancellation fails, the user can still cancel the
                                ' sale internally. Answering No aborts with nothing else changed.
                                If MsgBox("Não foi possível excluir o cupom fiscal, você deseja cancelar o cupom mesmo assim?", vbYesNo + vbDefaultButton2, "Cydarel") = MsgBoxResult.No Then
                                    funcoesLocais.BarraFechar()
                                    Me.Enabled = True
                                    Exit Sub
                                End If
                            End If
                        End If
                    Case ModeloEmissor.SAT
                        vendasFuncoes.fiscal.Sat.MesaCartao = drLinha("mesa").ToString
                        If CancelaCupomFiscalSAT(drLinha) = False Then
                            If MsgBox("Não foi possível excluir o cupom fiscal, você deseja cancelar o cupom mesmo assim?", vbYesNo + vbDefaultButton2, "Cydarel") = MsgBoxResult.No Then
                                funcoesLocais.BarraFechar()
                                Me.Enabled = True
                                utilitarios.FocaFormulario(Me)
                                Exit Sub
                            End If
                        Else
                            ' After a successful SAT cancellation, a request to print the
                            ' cancellation receipt is queued through impressor, with the order
                            ' number as the control number.
                            dadosConsulta = New cls_dados_consulta_impressora
                            With dadosConsulta
                                .IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                                .LocalImpressao = "CAIXA"

                                ' ModuloVenda is taken from the open session's Abertura.Modulo,
                                ' not from the row's modulo mapped above. Totem and Balcao both
                                ' map to BALCAO, and any other module leaves ModuloVenda unset.
                                Select Case vendasFuncoes.Abertura.Modulo
                                    Case CytaRio.ModuloSistema.Mesa
                                        .ModuloVenda = ModuloVendaEnum.MESA
                                    Case CytaRio.ModuloSistema.Cartao
                                        .ModuloVenda = ModuloVendaEnum.CARTAO
                                    Case CytaRio.ModuloSistema.Delivery
                                        .ModuloVenda = ModuloVendaEnum.DELIVERY
                                    Case CytaRio.ModuloSistema.Totem
                                        .ModuloVenda = ModuloVendaEnum.BALCAO
                                    Case CytaRio.ModuloSistema.Balcao
                                        .ModuloVenda = ModuloVendaEnum.BALCAO
                                End Select

                                .NumeroControle = drLinha("numero_pedido").ToString
                                .OperacaoSolicitada = OperacaoSolicitadaImpressaoEnum.CancelamentoCupomNaoFiscal
                                .SetorOperacaoImpressao = SetorOperacaoImpressaoEnum.IMPRESSAO
                                .SetorSolicitacao = SetorSolicitacaoImpressaoEnum.CAIXA
                            End With

                            impressor.GravaSolicitacaoImpressor(dadosConsulta, True)
                        End If

                    Case ModeloEmissor.NFCe

                        If String.IsNullOrEmpty(form_motivo_cancelamento.motivo) Then
                            Me.Enabled = True
                            funcoesLocais.BarraFechar()
                            MessageBox.Show("Mensagem de erro inválida, minimo de 15 caracteres!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If

                        ' The NFC-e path needs a reason of at least 15 characters. For example,
                        ' "cliente desistiu" (16 characters) passes, while "erro" (4 characters)
                        ' aborts before any fiscal call.
                        If Len(form_motivo_cancelamento.motivo) < 15 Then
                            Me.Enabled = True
                            funcoesLocais.BarraFechar()
                            MessageBox.Show("Mensagem de erro inválida, minimo de 15 caracteres!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If

                        If CancelaCupomFiscalNFCe(drLinha) = False Then
                            If MsgBox("Não foi possível excluir o cupom fiscal, você deseja cancelar o cupom mesmo assim?", vbYesNo + vbDefaultButton2, "Cydarel") = MsgBoxResult.No Then
                                funcoesLocais.BarraFechar()
                                Me.Enabled = True
                                Exit Sub
                            End If
                        End If

                End Select
            End If

            ' Valet step, run only when parking is enabled. Each product row whose codigo_produto
            ' equals 9991 has its payment record deleted, using the row's ticket/plate, the open
            ' session's operator and the order number.
            Try
                'ESTACIONAMENTO VALET
                If configuracao.Geral.EstacionamentoHabilitado Then

                    Dim dtDados As New DataTable
                    ' The grid's DataSource is assigned into a DataTable variable. A source of
                    ' another type raises an exception, which the Catch below turns into an entry
                    ' in msgErro.
                    dtDados = grdControlProdutos.DataSource

                    If dtDados.Rows.Count > 0 Then

                        For i = 0 To dtDados.Rows.Count - 1
                            If dtDados.Rows(i).Item("codigo_produto") = 9991 Then
                                Dim objetoVallet As New GwValetDLL.cls_valet

                                If Not objetoVallet.DeletarRegistroPagamento(dtDados.Rows(i).Item("estacionamento_ticket_placa"), vendasFuncoes.Abertura.NomeOperadorAbertura, vendasFuncoes.Abertura.CodigoOperadorAbertura, dtDados.Rows(i).Item("numero_pedido")) Then

                                    erros = True
                                    ' A failed deletion appends the valet object's Json text to
                                    ' msgErro and sets erros. The loop keeps going, and the
                                    ' problem appears in the final message.
                                    msgErro = msgErro & objetoVallet.valet.Json

                                End If


                            End If

                        Next
                    End If

                End If
            Catch ex As Exception
                erros = True
                msgErro = msgErro & ex.Message
            End Try

            ' Fintech step: an operations object is built for the order number and asked to cancel
            ' across fintechs. Its errors are shown at once but never set erros, so the final
            ' message can still report success.
            Try
                'REGISTROS DE FIDELIDADE
                'VALIDAÇÃO DE EXCLUSÃO/CANCELAMENTO USANDO AS FINTECHS
                fintechs = New GwFintech.FintechOperacoes.Funcoes(drLinha("numero_pedido").ToString)

                fintechs.CancelamentoGeralFintechs()
                fintechs = Nothing
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try


            ' Records the dialog's product list as losses, with the reason, the open session's
            ' operator and the order number. A failure is shown and the flow continues.
            Try
                'EXCLUI OS PRODUTOS E CALCULA ESTOQUE
                vendasFuncoes.GravaProdutoPerda(form_motivo_cancelamento.listagemProduto, form_motivo_cancelamento.motivo, vendasFuncoes.Abertura.CodigoOperadorAbertura, vendasFuncoes.Abertura.NomeOperadorAbertura, drLinha("numero_pedido").ToString)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try


            Try

                ' The payment link is cancelled only for BALCAO rows described as "PAGAMENTO
                ' ONLINE" that have a non-empty tef_NSU. Errors here are logged through
                ' GravaErroGeral without a message box.
                If drLinha("tef_NSU").ToString <> "" And drLinha("descricao").ToString = "PAGAMENTO ONLINE" And drLinha("modulo").ToString = "BALCAO" Then
                    vendasFuncoes.LinkPedidoCancelaPagamento(licenca.Cliente(0).DadosFiscais.IdLoja, drLinha("integracao_codigo_pagamento").ToString, form_motivo_cancelamento.motivo)
                End If

            Catch ex As Exception
                utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Servidor, True)
            End Try


            'EXCLUI O PEDIDO
            If isPosPdv Then
                ' The order is cancelled by mesa_agrupamento_numero_pedido and numero_caixa from
                ' the row. In POS mode the TorvaBex.Vendas instance is created on first use and
                ' given the module chosen above.
                If IsNothing(vendasPos) Then vendasPos = New TorvaBex.Vendas

                vendasPos.LancamentoDados.Modulo = vendasFuncoes.LancamentoDados.Modulo

                vendasPos.CancelaCupom(drLinha("mesa_agrupamento_numero_pedido").ToString, form_motivo_cancelamento.motivo, drLinha("numero_caixa").ToString, Nothing)
            Else
                vendasFuncoes.CancelaCupom(drLinha("mesa_agrupamento_numero_pedido").ToString, form_motivo_cancelamento.motivo, drLinha("numero_caixa").ToString, Nothing)

            End If

            CarregaListagemPos()

            ' Every listing is reloaded after the cancellation. The coupon filter comes from the
            ' combo text, and 0 is used when that text is not numeric.
            CarregaListagemCupons(If(IsNumeric(GwComboComLinha1.cbo.Text), CLng(GwComboComLinha1.cbo.Text), 0))
            CarregaListagemCuponsExcluidos(0)
            CarregaFormaPagamento()
            CarregaFormaPagamentoExcluidos()
            CarregaProdutosListagem()
            CarregaProdutosListagemExcluidos()

            funcoesLocais.BarraFechar()

            Me.Enabled = True
            utilitarios.FocaFormulario(Me)

            ' Only the valet step sets erros, so only valet failures change the closing message.
            If erros = False Then
                MsgBox("Operação concluída com sucesso!", vbInformation + vbOKOnly, "Cydarel")

            Else
                MessageBox.Show("Operação concluída com ocorrências: " & msgErro, "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            ' The outer Catch closes the status bar and enables the form before logging. Steps
            ' that finished before the exception stay done.
            funcoesLocais.BarraFechar()
            Me.Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' Builds a gw_fidelidade record holding the order, the CPF/CNPJ, the store id, the manager
    ''' from LancamentoDados, the current local time and the dialog's reason, and passes it to
    ''' Cls_fidelidade.CancelarFidelidade. If form_motivo_cancelamento is Nothing, reading motivo
    ''' throws and the error is logged.
    ''' </summary>
    Sub CancelarFidelidade(numeroPedido As Integer, cpf As Long)
        Try

            Dim fidelidade As New GwFidelidadeDll.Classes.Cls_fidelidade
            Dim novoCliente As New GwFidelidadeDll.Models.GwClienteModel
            Dim fidelidadeBanco As New GwOffice.Models.gw_fidelidade

            fidelidadeBanco.cpf_cnpj_cliente = cpf
            fidelidadeBanco.numero_pedido = numeroPedido
            fidelidadeBanco.idloja = licenca.Cliente(0).DadosFiscais.IdLoja
            fidelidadeBanco.codigo_gerente = vendasFuncoes.LancamentoDados.CodigoGerente
            fidelidadeBanco.nome_gerente = vendasFuncoes.LancamentoDados.NomeGerente
            fidelidadeBanco.data_hora_exclusao = Date.Now
            fidelidadeBanco.motivo_exclusao = form_motivo_cancelamento.motivo

            fidelidade.CancelarFidelidade(fidelidadeBanco)



        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Queues a reprint for the focused row through impressor. When emissor is "SAT" the SAT
    ''' reprint operation is requested; any other value requests the NFC-e reprint.
    ''' </summary>
    Sub ImprimirCupomFiscal()
        Try

            Dim drLinha As DataRow = grdViewCupons.GetFocusedDataRow

            If IsNothing(drLinha) Then Exit Sub

            Dim dadosConsulta As New cls_dados_consulta_impressora

            With dadosConsulta
                .IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                .LocalImpressao = "CAIXA"

                ' As in the SAT branch of the cancellation, the sale module comes from the open
                ' session rather than from the row, and Totem is printed as BALCAO.
                Select Case vendasFuncoes.Abertura.Modulo
                    Case CytaRio.ModuloSistema.Mesa
                        .ModuloVenda = ModuloVendaEnum.MESA
                    Case CytaRio.ModuloSistema.Cartao
                        .ModuloVenda = ModuloVendaEnum.CARTAO
                    Case CytaRio.ModuloSistema.Delivery
                        .ModuloVenda = ModuloVendaEnum.DELIVERY
                    Case CytaRio.ModuloSistema.Totem
                        .ModuloVenda = ModuloVendaEnum.BALCAO
                    Case CytaRio.ModuloSistema.Balcao
                        .ModuloVenda = ModuloVendaEnum.BALCAO
                End Select

                .NumeroControle = drLinha("numero_pedido").ToString
                .OperacaoSolicitada = IIf(drLinha("emissor").ToString = "SAT", OperacaoSolicitadaImpressaoEnum.ReimprimirCupomFiscalSAT, OperacaoSolicitadaImpressaoEnum.ReimprimirCupomFiscalNFCe)
                .SetorOperacaoImpressao = SetorOperacaoImpressaoEnum.IMPRESSAO
                .SetorSolicitacao = SetorSolicitacaoImpressaoEnum.CAIXA
            End With

            impressor.GravaSolicitacaoImpressor(dadosConsulta, True)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub ReimprimirCancelamentoCupomFiscal()
        Try


        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Like the other reprint methods, it returns quietly when the grid is empty or no row is
    ''' focused, then passes the row's numero_pedido to the printing routine.
    ''' </summary>
    Sub ReimprimirPendura()
        Try
            Dim drLinha As DataRow

            If grdViewCupons.RowCount = 0 Then Exit Sub
            drLinha = grdViewCupons.GetFocusedDataRow
            If IsNothing(drLinha) Then Exit Sub

            vendasFuncoes.ImprimirPendura(drLinha("numero_pedido").ToString, False, 42)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Makes sure impressor.DadosPesquisa exists and points at the CAIXA print sector. It then
    ''' configures the Matriz printer before printing, because the receipt call reads the column
    ''' counts from impressor.dadosImpressora after that configuration has run.
    ''' </summary>
    Sub ReimprimirBaixaConta()
        Try
            Dim drLinha As DataRow

            If grdViewCupons.RowCount = 0 Then Exit Sub
            drLinha = grdViewCupons.GetFocusedDataRow
            If IsNothing(drLinha) Then Exit Sub

            If IsNothing(impressor.DadosPesquisa) Then impressor.DadosPesquisa = New cls_dados_consulta_impressora With {.LocalImpressao = "CAIXA"}
            impressor.DadosPesquisa.SetorSolicitacao = SetorSolicitacaoImpressaoEnum.CAIXA
            impressor.DadosPesquisa.SetorOperacaoImpressao = SetorOperacaoImpressaoEnum.IMPRESSAO

            impressor.ConfigurarImpressora(MasterCopiaContingenciaEnum.Matriz)


            ' LancamentoDados.MesaCartao is shared state; it is overwritten with this row's mesa
            ' before the receipt is printed.
            vendasFuncoes.LancamentoDados.MesaCartao = drLinha("mesa").ToString

            vendasFuncoes.ImprimeComprovantePagamento(drLinha("numero_pedido").ToString, impressor.dadosImpressora.QtdColunas, impressor.dadosImpressora.QtdColunasFonteAlta, 0)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Reprints for the focused row's numero_pedido, returning quietly on an empty grid or no
    ''' focus.
    ''' </summary>
    Sub ReimprimirRepique()
        Try
            Dim drLinha As DataRow

            If grdViewCupons.RowCount = 0 Then Exit Sub
            drLinha = grdViewCupons.GetFocusedDataRow
            If IsNothing(drLinha) Then Exit Sub

            vendasFuncoes.ImprimiRepique(drLinha("numero_pedido").ToString, True, False)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub ReimprimirPromocao()
        Try

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Reprints for the focused row's numero_pedido, returning quietly on an empty grid or no
    ''' focus.
    ''' </summary>
    Sub ReimprimirCortesia()
        Try
            Dim drLinha As DataRow

            If grdViewCupons.RowCount = 0 Then Exit Sub
            drLinha = grdViewCupons.GetFocusedDataRow
            If IsNothing(drLinha) Then Exit Sub

            vendasFuncoes.ImprimirCortesia(drLinha("numero_pedido").ToString)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub OcultaCamposTabControl()
        Try


        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Closes a POS cashier taken from the POS grid. The confirmation shows the cashier and closing
    ''' numbers, with No as the default button. After closing, it reloads the POS listing and the
    ''' POS coupons.
    ''' </summary>
    Sub FechamentoPosPdv()
        Try
            Dim drLinha As DataRow

            If grdViewPos.RowCount = 0 Then Exit Sub
            drLinha = grdViewPos.GetFocusedDataRow
            If IsNothing(drLinha) Then Exit Sub

            ' numero_caixa is compared as a number: "9991" passes, while "9990" and "12" are
            ' refused. Non-numeric text makes CDbl throw, and the Catch logs it.
            If CDbl(drLinha("numero_caixa").ToString) <= 9990 Then
                MessageBox.Show("Operação somente para Pos PDV!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If MessageBox.Show("Você confirma o fechamento deste POS?" & vbNewLine &
                                "Nº Caixa: " & drLinha("numero_caixa").ToString & vbNewLine &
                                "Nº Fechamento: " & drLinha("numero_fechamento").ToString, "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub

            Me.Enabled = False

            ' The TorvaBex.Vendas instance is shared with the POS branch of the cancellation and
            ' is created only when it does not exist yet.
            If IsNothing(vendasPos) Then vendasPos = New TorvaBex.Vendas

            vendasPos.RealisaFechamentoCaixaPosPdv(drLinha("numero_caixa").ToString, drLinha("numero_fechamento").ToString)

            Me.Enabled = True

            CarregaListagemPos()

            CarregaCuponsPosPdv()

            MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ' If the closing throws, the form is enabled again here, since the re-enable after the
            ' closing call is skipped.
            Me.Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

#Region "Cancelamento NFCe"

    ''' <summary>
    ''' Returns whether the NFC-e cancellation succeeded and fills fiscal.Sat.DadosCupomFiscal for
    ''' later use. On an exception the error is logged, and the function returns False because that
    ''' is the default value of a Boolean function with no Return reached.
    ''' </summary>
    Function CancelaCupomFiscalNFCe(drLinha As DataRow) As Boolean
        Try

            Dim statusCancelamentoGerenciador As Boolean = False

            ' There are two paths. With NaoUsarGerenciadorSat set, the cancellation is called
            ' directly and treated as successful. Otherwise the manager's fields are filled and
            ' the result of its server call decides success.
            If configuracao.Caixa.NaoUsarGerenciadorSat Then

                ' The direct path uses mesa_agrupamento_numero_pedido, and the appended condition
                ' text limits the cancellation to records whose status is EMITIDO.
                vendasFuncoes.fiscal.CancelamentoCupomFiscal(licenca.Cliente(0).DadosFiscais.IdLoja, drLinha("mesa_agrupamento_numero_pedido").ToString, form_motivo_cancelamento.motivo, vendasFuncoes.Abertura.CodigoOperadorAbertura, vendasFuncoes.Abertura.NomeOperadorAbertura, " AND status='EMITIDO'")
                statusCancelamentoGerenciador = True

            Else

                ' The manager path identifies the sale by numero_pedido and uses the operator's
                ' full name, not the short name used in the direct path.
                vendasFuncoes.fiscal.GerenciadorSat.NumeroPedido = drLinha("numero_pedido").ToString
                vendasFuncoes.fiscal.GerenciadorSat.CodigoOperador = vendasFuncoes.Abertura.CodigoOperadorAbertura
                vendasFuncoes.fiscal.GerenciadorSat.NomeOperador = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura
                vendasFuncoes.fiscal.GerenciadorSat.Motivo = form_motivo_cancelamento.motivo
                statusCancelamentoGerenciador = vendasFuncoes.fiscal.GerenciadorSat.RealizaComunicacaoServidor(GwFiscal.OpcaoSolicitacaoGerenciadorFiscalEnum.NFE_CANCELAMENTO_CUPOM)

            End If

            If statusCancelamentoGerenciador = True Then
                ' On success the cancelled coupon data is reloaded as CANCELADO under the Balcao
                ' module, whatever the row's module. The cancelled coupon number and the
                ' cancellation date are then copied into the Sat coupon data.
                vendasFuncoes.fiscal.CarregaDadosFiscalCupom(licenca.Cliente(0).DadosFiscais.IdLoja, drLinha("mesa_agrupamento_numero_pedido").ToString, GwFiscal.StatusOperacao.CANCELADO, GwFiscal.ModuloVenda.Balcao, 0)
                vendasFuncoes.fiscal.Sat.DadosCupomFiscal.NumeroCupom = vendasFuncoes.fiscal.DadosCupomFiscal.NumeroCupomCancelado
                vendasFuncoes.fiscal.Sat.DadosCupomFiscal.DataHoraEmissor = vendasFuncoes.fiscal.DadosCupomFiscal.DataCancelamento

            Else
                ' On failure the coupon number is cleared and the emission time is set to the
                ' server's clock, so no stale number from an earlier sale remains.
                vendasFuncoes.fiscal.Sat.DadosCupomFiscal.NumeroCupom = ""
                vendasFuncoes.fiscal.Sat.DadosCupomFiscal.DataHoraEmissor = utilitarios.DataHoraServidor
            End If


            Return statusCancelamentoGerenciador

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Function


#End Region

#End Region

End Class
