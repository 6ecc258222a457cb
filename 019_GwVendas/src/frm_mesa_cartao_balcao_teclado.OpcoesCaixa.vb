' Runs the cashier actions of the table, card and counter sales screen. These open the pizza,
' combo and hamburger entry dialogs, take payment, remove, cancel and discount items, and open
' side dialogs such as the wait queue, fiscal menu, tab and tip control. Most actions follow the
' same pattern. They first check the receive button's visibility and VerificaVendaAberta. They
' then show a dialog held in a form-level field, created on first use and reused after. Afterwards
' they either reload the grid through CarregaListagemProdutosVendidos and refocus the code field,
' or call NovaVenda. Shared sale state lives in vendasFuncoes.LancamentoDados, and its Modulo
' value picks the branch in payment, removal and discount. Each method catches its own errors and
' passes them to funcoesLocais.GravaErroGeral.
Imports DevExpress.XtraEditors
Imports GwCadastro
Imports TorvaBex
Imports GwOffice.EnumGw

Partial Public Class frm_mesa_cartao_balcao_teclado
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Opens the pizza entry dialog in manual assembly mode and does nothing while the pizza button
    ''' is disabled. idPizzaEdicao goes to the dialog as the launch being edited, and the grid is
    ''' reloaded after the dialog closes.
    ''' </summary>
    Public Sub AbreFormularioPizza(ByVal zerarCodigoProduto As Boolean, ByVal idPizzaEdicao As Double)
        Try
            If Not btnMontagemPizza.Enabled Then
                Exit Sub
            End If

            If IsNothing(form_pizza_lancamento_touch) Then
                form_pizza_lancamento_touch = New frm_pizza_lancamento_touch
            End If

            ' The assembly dialog is created here even though only the entry dialog is shown,
            ' because its montagemManual flag is set below.
            If IsNothing(form_pizza_montagem_touch) Then
                form_pizza_montagem_touch = New frm_pizza_montagem_touch
            End If

            ' When requested, the shared product code is reset to 0 before the dialog opens.
            If zerarCodigoProduto Then
                vendasFuncoes.LancamentoDados.CodigoProduto = 0
            End If

            'ATUALIZA VARIAVEL PARA MONTAGEM MANUAL COM O DADO DA MESA DO PEDIDO
            If IsNumeric(txtPosicaoMesa.Text) Then
                ' The table position is copied only when the text is numeric. For example, "3"
                ' stores 3, while an empty field leaves the previous value in LancamentoDados.
                vendasFuncoes.LancamentoDados.PosicaoMesa = CInt(txtPosicaoMesa.Text)
            End If

            form_pizza_lancamento_touch.idLancamentoEdicao = idPizzaEdicao
            ' The main product code is always 0 on this path, unlike the combo and hamburger
            ' paths, which pass codigoProdutoSelecionado.
            form_pizza_lancamento_touch.codigoProdutoPrincipal = 0

            form_pizza_montagem_touch.montagemManual = True

            ' ShowDialog blocks, so the reload and the clearing of the code field run only after
            ' the dialog closes.
            form_pizza_lancamento_touch.ShowDialog()

            CarregaListagemProdutosVendidos(False)
            txtCodigoProduto.Text = ""
            txtCodigoProduto.Focus()
            Exit Sub
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the combo dialog with the selected product as the main product, the current
    ''' LancamentoDados quantity as the base quantity, and the launch id to edit.
    ''' </summary>
    Public Sub AbreFormularioCombo(ByVal zerarCodigoProduto As Boolean, ByVal idEdicaoProduto As Integer)
        Try
            If IsNothing(form_combo_Lancamento_touch) Then
                form_combo_Lancamento_touch = New frm_combo_lancamento
            End If

            If zerarCodigoProduto Then
                vendasFuncoes.LancamentoDados.CodigoProduto = 0
            End If

            ' When an existing launch is edited (id above 0), the form-level selected product is
            ' set to 0 and stays 0 after this call. The dialog then gets 0 as the main product. A
            ' new combo (id 0) passes the product currently selected.
            If idEdicaoProduto > 0 Then
                codigoProdutoSelecionado = 0
            End If

            form_combo_Lancamento_touch.opcaoProduto = OpcaoProdutosEspeciais.COMBO
            form_combo_Lancamento_touch.codigoProdutoPrincipal = codigoProdutoSelecionado
            form_combo_Lancamento_touch.qtdBaseProduto = vendasFuncoes.LancamentoDados.Quantidade

            form_combo_Lancamento_touch.idLancamentoEdicao = idEdicaoProduto
            ' Unlike the pizza path, no grid reload or refocus follows this dialog.
            form_combo_Lancamento_touch.ShowDialog()

            Exit Sub
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the hamburger dialog, passing the edit id, the selected product, the base quantity and
    ''' the order observation as the main product's observation.
    ''' </summary>
    Public Sub AbreFormularioHamburguer(ByVal zerarCodigoProduto As Boolean, ByVal idLancamentoEdicao As Double)

        Try

            If IsNothing(form_hamburguer_lancamento) Then

            End If
            ' A new dialog is built on every call and the field is set back to Nothing after it
            ' closes, so nothing carries over from an earlier opening.
            form_hamburguer_lancamento = New frm_hamburguer_lancamento
            If zerarCodigoProduto Then
                vendasFuncoes.LancamentoDados.CodigoProduto = 0
            End If
            form_hamburguer_lancamento.idLancamentoEdicao = idLancamentoEdicao
            form_hamburguer_lancamento.opcaoProduto = OpcaoProdutosEspeciais.Hamburguer
            form_hamburguer_lancamento.codigoProdutoPrincipal = codigoProdutoSelecionado
            form_hamburguer_lancamento.qtdBaseProduto = vendasFuncoes.LancamentoDados.Quantidade
            form_hamburguer_lancamento.obsProdutoPrincipal = vendasFuncoes.LancamentoDados.ObservacaoPedido
            form_hamburguer_lancamento.ShowDialog()
            form_hamburguer_lancamento = Nothing
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Takes payment for the current sale through the payment dialog, then decides whether the
    ''' screen starts a new sale or keeps the current one.
    ''' </summary>
    Public Sub RealizaRecebimento()
        Try
            '*****************INICIO - CARREGA FORMULÁRIO PARA RECEBIMENTO FINALIZACAO********************

            If lciBtnReceber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then
                Exit Sub
            Else

            End If
            Select Case vendasFuncoes.LancamentoDados.Modulo

                Case ModuloSistema.BALCAO

                    ' For the counter, the sale listing in vendasFuncoes is loaded before the
                    ' payment dialog opens. The positional flags are passed as they stand.
                    vendasFuncoes.CarregaVendaRealizadaListagem(False, False, OrdenacaoProdutosVendidos.Lancamento, False, False, False, False, False, False, opcaoAgrupamentoProdutosVendidos.Nenhum, False, False, True, OpcaoSmsProdutoVendidos.Nenhum, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, 0L, True, True)

                ' Table and card share this case, but only the table calls
                ' VerificaVendaAberta(True) and leaves when it returns True. Card and any other
                ' module go straight to the payment dialog.
                Case ModuloSistema.MESA, ModuloSistema.CARTAO
                    'VERIFICA SE EXISTE ALGUMA VENDA ABERTA
                    If vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.MESA Then

                        If funcoesLocais.VerificaVendaAberta(True) Then
                            Exit Sub
                        End If

                    End If


            End Select

            If IsNothing(form_recebimento) Then
                form_recebimento = New frm_recebimento_venda
            End If

            form_recebimento.ShowDialog()

            ' The grid is reloaded so that RowCount below reflects what is left after payment.
            CarregaListagemProdutosVendidos(False)

            If grdViewProdutos.RowCount > 0 Then

                ' With rows still listed, a table or an unset module starts a new sale, while card
                ' and counter keep the sale and return to the code field.
                If vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.MESA Or vendasFuncoes.LancamentoDados.Modulo = Nothing Then
                    NovaVenda()
                Else
                    txtCodigoProduto.Focus()
                End If

            Else
                ' With an empty grid, the module is restored from the value stored at opening
                ' before the new sale. For example, a card sale paid in full and emptied returns
                ' the screen to the module the till was opened with.
                vendasFuncoes.LancamentoDados.Modulo = vendasFuncoes.Abertura.Modulo
                NovaVenda()
            End If

            GC.Collect()
        Catch ex As Exception
            ' Unlike most methods here, the error is logged with False as the second argument.
            funcoesLocais.GravaErroGeral(ex, False)

        End Try
        '*****************FIM - CARREGA FORMULÁRIO PARA RECEBIMENTO FINALIZACAO********************

    End Sub
    ''' <summary>
    ''' Moves focus to the grid only when the code field does not hold a number and the grid has
    ''' rows. Numeric text leaves focus where it is.
    ''' </summary>
    Public Sub FocaGridProdutos()
        Try
            If IsNumeric(txtCodigoProduto.Text) Then

            Else
                If grdViewProdutos.RowCount > 0 Then
                    grdViewProdutos.Focus()
                End If
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)

        End Try
    End Sub
    ''' <summary>
    ''' Toggles the focused row's "excluido" flag. A value of "1" becomes 0, and any other value,
    ''' including an empty cell, becomes 1.
    ''' </summary>
    Public Sub CheckLinhaProduto()
        Try
            If grdViewProdutos.RowCount > 0 Then
                Dim drLinha As DataRow
                drLinha = grdViewProdutos.GetFocusedDataRow()

                If Not IsNothing(drLinha) Then
                    If drLinha.Item("excluido").ToString = "1" Then

                        grdViewProdutos.SetRowCellValue(grdViewProdutos.FocusedRowHandle, "excluido", 0)
                    Else
                        grdViewProdutos.SetRowCellValue(grdViewProdutos.FocusedRowHandle, "excluido", 1)

                    End If
                End If

            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' Removes the selected products. It asks for confirmation, applies the module's authorization
    ''' rules, deletes each row, reloads the grid, handles the turnstile and ungrouping when a table
    ''' empties, prints the cancellation receipt when configured, and starts a new sale when nothing
    ''' unfinished remains.
    ''' </summary>
    Public Sub ExcluiProduto(Optional realizarPerguntaExclusao As Boolean = True)

        Try

            If grdViewProdutos.RowCount > 0 Then
                Dim linhasSelecionadas() As Integer = grdViewProdutos.GetSelectedRows()
                ' Casting to Integer? makes FirstOrDefault return Nothing instead of 0 when no
                ' selected handle is valid. An empty selection therefore exits below rather than
                ' acting on row 0.
                Dim rowIndex? As Integer = linhasSelecionadas.Where(Function(idx) grdViewProdutos.IsValidRowHandle(idx)).Cast(Of Integer?).FirstOrDefault()

                If IsNothing(rowIndex) Then
                    Exit Sub
                End If

                ' This first valid row supplies the order number and table used by the later steps
                ' for the whole selection.
                Dim drLinha As DataRow = grdViewProdutos.GetDataRow(rowIndex)

                Dim salvaLog As Boolean = False
                Dim msgLog As String = ""

                Dim exclusaoProdutoFinalizado As Boolean = False

                If linhasSelecionadas.Length > 0 Then

                    ' CancelaUltimoProduto passes False so no question is asked.
                    If realizarPerguntaExclusao Then
                        If MsgBox("Confirma a exclusão deste(s) produto(s)", MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.No Then
                            Exit Sub
                        End If
                    End If


                    ' This default text is the reason passed on for each deletion unless the
                    ' cancellation-reason dialog below replaces it.
                    msgLog = "EXCLUSÃO NO LANÇAMENTO DO PRODUTO"

                    If IsNothing(cadastro) Then
                        cadastro = New GwCadastro.Operacoes()
                    End If
                    cadastro.Operadores.CodigoOperador = vendasFuncoes.Abertura.CodigoOperadorAbertura
                    cadastro.Operadores.CarregaDadosOperador(OpcaoConsultaOPeradorEnum.Codigo)

                    Select Case vendasFuncoes.LancamentoDados.Modulo

                        Case ModuloSistema.MESA, ModuloSistema.CARTAO
                            'SE EXISTIR ERU PRODUTO FINALIZADO VERIFICA SE EXIGE SENHA PARA CANCELAMENTO
                            If linhasSelecionadas.Any(Function(idx) grdViewProdutos.IsValidRowHandle(idx) AndAlso Convert.ToInt64(grdViewProdutos.GetRowCellValue(idx, "pedido_finalizado")) = 1) Or configuracao.Geral.Senha_produto_nao_finalizado_mesa_cartao Then
                                ' Because the condition uses Or, this path runs when any valid
                                ' selected row has pedido_finalizado = 1, or when
                                ' Senha_produto_nao_finalizado_mesa_cartao is on. The user must
                                ' then have access to cancel launched products.
                                exclusaoProdutoFinalizado = True
                                If Not funcoesLocais.VerificaNivelAcessoUsuario(GwOffice.EnumGw.DescricaoPerfilEnum.CancelarVendasProdutosLancados) Then
                                    Exit Sub
                                End If

                                If IsNothing(form_motivo_cancelamento) Then
                                    form_motivo_cancelamento = New frm_motivo_cancelamento
                                End If

                                form_motivo_cancelamento.CancelamentoVenda = True
                                form_motivo_cancelamento.txtMotivo.Text = ""
                                ' The reused reason dialog is cleared and given the products of
                                ' every selected row taken from the grid's data source.
                                form_motivo_cancelamento.listagemProduto = vendasFuncoes.ObterProdutosGrid(grdControlProdutos.DataSource, linhasSelecionadas)

                                form_motivo_cancelamento.ShowDialog()

                                ' Leaving the dialog without produtosExcluidos set stops here,
                                ' before any loss is recorded or any row is deleted.
                                If Not form_motivo_cancelamento.produtosExcluidos Then
                                    Exit Sub
                                End If

                                msgLog = form_motivo_cancelamento.txtMotivo.Text

                                ' A blank reason also stops before anything is recorded.
                                If Trim(form_motivo_cancelamento.txtMotivo.Text) = "" Then
                                    MsgBox("Motivo inválido!", MsgBoxStyle.Critical, "Gw")
                                    Exit Sub
                                End If

                                ' Records the loss for the listed products with the reason and the
                                ' manager's code and name, under the first row's order number.
                                vendasFuncoes.GravaProdutoPerda(form_motivo_cancelamento.listagemProduto, msgLog, vendasFuncoes.Abertura.CodigoGerente, vendasFuncoes.Abertura.NomeCompletoGerente, CInt(drLinha.Item("numero_pedido").ToString))
                            End If

                        ' The counter asks for access only when BalcaoPedirSenhaCancelamentoVenda
                        ' is on. Modules outside these cases skip authorization entirely.
                        Case ModuloSistema.BALCAO
                            If configuracao.Geral.BalcaoPedirSenhaCancelamentoVenda Then
                                If Not funcoesLocais.VerificaNivelAcessoUsuario(GwOffice.EnumGw.DescricaoPerfilEnum.CancelarVendasProdutosLancados) Then
                                    Exit Sub
                                End If
                            End If

                    End Select


                    For i = 0 To linhasSelecionadas.Length - 1

                        'PESQUISA SE E UM PRODUTO DESMEMBRADO
                        If CDbl((grdViewProdutos.GetRowCellValue(linhasSelecionadas(i), "principal_id")).ToString) > 0 Then
                            ' A row with principal_id above 0 is cancelled through
                            ' CancelaLancamentoProdutoEspecial, using that id and the reason.
                            vendasFuncoes.CancelaLancamentoProdutoEspecial(CDbl((grdViewProdutos.GetRowCellValue(linhasSelecionadas(i), "principal_id")).ToString), msgLog)

                        Else
                            ' For an ordinary row, the launch id and reason are placed in the
                            ' shared LancamentoDados, and then ExcluiProdutoLancamento is called
                            ' with no arguments.
                            vendasFuncoes.LancamentoDados.IdProdutoLancamento = CDbl((grdViewProdutos.GetRowCellValue(linhasSelecionadas(i), "id")).ToString)
                            vendasFuncoes.LancamentoDados.MotivoExclusao = msgLog
                            vendasFuncoes.ExcluiProdutoLancamento()

                            ' Product code 9991 also deletes that row's parking ticket through the
                            ' valet library. A failure there is logged, and the loop goes on.
                            If CDbl((grdViewProdutos.GetRowCellValue(linhasSelecionadas(i), "codigo_produto")).ToString) = 9991 Then
                                Dim valet As New GwValetDLL.cls_valet
                                Dim listaTickets As New List(Of String)
                                valet.valet.TicketPlaca = (grdViewProdutos.GetRowCellValue(linhasSelecionadas(i), "estacionamento_ticket_placa")).ToString
                                valet.valet.NumeroPedido = CInt(vendasFuncoes.LancamentoDados.NumeroPedido)
                                valet.valet.NomeGerente = vendasFuncoes.Abertura.NomeGerente
                                valet.valet.CodigoGerente = vendasFuncoes.Abertura.CodigoGerente

                                Try
                                    valet.DeletarTicket(True, 0)
                                Catch ex As Exception
                                    funcoesLocais.GravaErroGeral(ex, True)
                                End Try

                            End If
                        End If
                    Next

                    ' Reloading here lets the RowCount checks below see what remains after the
                    ' deletions.
                    CarregaListagemProdutosVendidos(False)

                    If grdViewProdutos.RowCount = 0 Then

                        ' When the grid is now empty and the table module has Catraca on,
                        ' bracelets are marked for every grouped table, or for the row's own table
                        ' if it is not grouped. For example, a group listed as "1,2,5" calls
                        ' CatracaGravacao for 1, 2 and 5. Turnstile errors are shown in a message
                        ' box and do not stop the steps that follow.
                        Try
                            'SE CATRACA ATIVA
                            If vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.MESA And configuracao.Geral.Catraca Then


                                'VERIFICA SE A MESA POSSUI AGRUPAMENTO
                                Dim contador As Integer = vendasFuncoes.MesaAgrupaVerificaAgrupamento(CInt(drLinha.Item("mesa").ToString))

                                'SE POSSUI AGRUPAMENTO
                                If contador > 0 Then

                                    'OBTEM MESAS AGRUPADAS SEPARADAS POR VIRGULA.
                                    Dim mesasAgrupadasVirgula As String = vendasFuncoes.MesaObterAgrupadasSeparadasPorVirgula(contador)
                                    'SEPARA AS MESAS NAS VIRGULAS
                                    Dim mesasAgrupadasVirgula_Array() As String = mesasAgrupadasVirgula.Split(",")
                                    'CRIA LOOP PARA ENVIAR INUTILIZAR BRACELETES DAS MESAS AGRUPADAS.

                                    For Each mesaAgrupada In mesasAgrupadasVirgula_Array
                                        'INUTILIZA BRACELETE DA MESA AGRUPADA.
                                        vendasFuncoes.CatracaGravacao(CInt(mesaAgrupada))
                                    Next

                                Else
                                    'SE MESA NÃO POSSUI AGRUPAMENTO INUTILIZA BRACELETE DA MESA.
                                    vendasFuncoes.CatracaGravacao(CInt(drLinha.Item("mesa").ToString))
                                End If

                            End If

                        Catch ex As Exception
                            MessageBox.Show(ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try

                        If Not IsNothing(drLinha) Then


                            'VERIFICA SE EXISTE DESAGRUPAMENTO PARA MESAS AGRUPADAS.
                            If vendasFuncoes.MesaAgrupaVerificaAgrupamento(Integer.Parse(drLinha.Item("mesa").ToString)) > 0 Then
                                ' An emptied table that is still part of a group is ungrouped.
                                vendasFuncoes.MesaDesagrupaMesaCartao(Integer.Parse(drLinha.Item("mesa").ToString))
                            End If
                        End If
                    End If

                    'IMPRIME COMPROVANTE SE CONFIGURADO
                    If vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.MESA Or vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.CARTAO Then
                        ' The cancellation receipt and the production cancellation print only when
                        ' the setting equals 1, using the first row's order number and table.
                        If configuracao.Geral.ImprimirComprovanteCancelamentoTransferencia = 1 Then

                            vendasFuncoes.ImprimeComprovanteCancelamento(CInt(drLinha.Item("numero_pedido").ToString))
                            vendasFuncoes.ImprimirCancelamentoProducao(CInt(drLinha.Item("mesa").ToString))

                        End If
                    End If


                    'SE EXISTIR PEDIDO, INICIA NOVA VENDA
                    If grdViewProdutos.RowCount > 0 Then
                        'VERIFICA SE TEM ALGUM PRODUTO
                        Dim dtProdutos As DataTable = grdControlProdutos.DataSource
                        ' With rows left, a new sale starts only when none of them is unfinished.
                        ' For example, three finalized rows give an empty array and a new sale,
                        ' while one row with pedido_finalizado=0 keeps the sale open.
                        Dim arrProdutos() As DataRow = dtProdutos.Select("pedido_finalizado=0")

                        'SE NAO TEM PRODUTO INICIA NOVA VENDA
                        If arrProdutos.Length <= 0 Then
                            NovaVenda()
                        End If
                    Else
                        NovaVenda()
                    End If

                    txtCodigoProduto.Focus()

                End If


            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' Opens the discount form for the selected rows and then reloads the grid. An empty grid only
    ''' starts a new sale.
    ''' </summary>
    Public Sub DescontoProduto()

        Try
            If grdViewProdutos.RowCount <= 0 Then
                NovaVenda()
                Exit Sub
            End If
            Dim itens As String = ""
            Dim itensSelecionado As String = ""
            Dim linhasSelecionadas() As Integer = grdViewProdutos.GetSelectedRows()

            If linhasSelecionadas.Length > 0 Then
                For Each linha In linhasSelecionadas
                    If itensSelecionado = "" Then
                        itensSelecionado = (grdViewProdutos.GetRowCellValue(linha, "id")).ToString
                    Else
                        ' Selected ids are joined with commas, so rows with ids 10 and 12 give
                        ' "10,12".
                        itensSelecionado = itensSelecionado & "," & (grdViewProdutos.GetRowCellValue(linha, "id")).ToString
                    End If
                Next
            End If

            ' Without discount access, nothing is logged or opened.
            If Not funcoesLocais.VerificaNivelAcessoUsuario(GwOffice.EnumGw.DescricaoPerfilEnum.ConcederDescontoComercial) Then
                Exit Sub
            End If

            cadastro.Operadores.GravaLogSistema("Abrindo formulário de desconto!",
                                OperacoesFormularioEnum.Desconto, SetorOperacaoLogEnum.Vendas, 0, 0)

            ' Table and card pass their number as text, and the counter passes "". Other modules
            ' open no form but still reach the reload below.
            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case ModuloSistema.BALCAO
                    vendasFuncoes.AbreDesconto(itensSelecionado, ModuloSistema.BALCAO, "")
                Case ModuloSistema.MESA, ModuloSistema.CARTAO
                    vendasFuncoes.AbreDesconto(itensSelecionado, vendasFuncoes.LancamentoDados.Modulo, CStr(vendasFuncoes.LancamentoDados.MesaCartao))
            End Select


            CarregaListagemProdutosVendidos(False)
            ' Sale variables are cleared and the form is refocused after the list is refreshed.
            funcoesLocais.LimpaVariaveisVenda(False)
            funcoesLocais.FocaFormulario(Me)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' Refuses while a sale is open, runs the access check for opening the cash drawer, and then
    ''' starts a new sale. NovaVenda runs whatever the check returns.
    ''' </summary>
    Public Sub AbrirGaveta()

        Try
            If funcoesLocais.VerificaVendaAberta(True) Then
                Exit Sub
            End If

            funcoesLocais.VerificaNivelAcessoUsuario(GwOffice.EnumGw.DescricaoPerfilEnum.AbrirGavetaDinheiro)

            NovaVenda()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' Cancels the product in grid row 0 without a question. All "excluido" flags are cleared first
    ''' so only row 0 is marked.
    ''' </summary>
    Public Sub CancelaUltimoProduto()
        Try
            If grdViewProdutos.RowCount > 0 Then

                Dim drLinha As DataRow = grdViewProdutos.GetFocusedDataRow()
                If Not IsNothing(drLinha) Then

                    For i As Integer = 0 To grdViewProdutos.RowCount - 1
                        grdViewProdutos.SetRowCellValue(i, "excluido", 0)
                    Next

                    ' Row 0 is focused and selected so that ExcluiProduto, which reads the
                    ' selected rows, acts on it.
                    grdViewProdutos.FocusedRowHandle = 0
                    grdViewProdutos.SelectRow(0)

                    Select Case vendasFuncoes.LancamentoDados.Modulo

                        ' Only table, card and counter delete. Other modules only have their flags
                        ' reset and their selection cleared.
                        Case ModuloSistema.MESA, ModuloSistema.CARTAO, ModuloSistema.BALCAO

                            grdViewProdutos.SetRowCellValue(0, "excluido", 1)

                            ExcluiProduto(False)

                    End Select

                    grdViewProdutos.ClearSelection()
                End If
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' Opens the wait-queue dialog, for the counter only and only while the receive button is
    ''' visible.
    ''' </summary>
    Public Sub ControleEsperaBalcao()

        Try
            If lciBtnReceber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then
                Exit Sub
            End If


            If vendasFuncoes.LancamentoDados.Modulo <> ModuloSistema.BALCAO Then


                Exit Sub
            End If

            If IsNothing(form_controle_espera) Then
                form_controle_espera = New frm_controle_espera
            End If

            ' With an order number above 0, a completed operation starts a new sale. Without one,
            ' it reloads the grid and returns to the code field.
            If vendasFuncoes.LancamentoDados.NumeroPedido > 0 Then
                form_controle_espera.ShowDialog()
                If form_controle_espera.operacaoConcluida Then
                    NovaVenda()
                End If
            Else
                form_controle_espera.ShowDialog()
                If form_controle_espera.operacaoConcluida Then
                    CarregaListagemProdutosVendidos(False)
                    txtCodigoProduto.Focus()
                End If
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)


        End Try
    End Sub

    ''' <summary>
    ''' A lighter version of AbreFormularioPizza. It skips the button check, the assembly dialog and
    ''' the table position, and leaves the code field text as it is.
    ''' </summary>
    Public Sub MontagemPizza(ByVal zerarCodigoProduto As Boolean, ByVal idPizzaEdicao As Double)
        Try
            If IsNothing(form_pizza_lancamento_touch) Then
                form_pizza_lancamento_touch = New frm_pizza_lancamento_touch
            End If
            If zerarCodigoProduto Then
                vendasFuncoes.LancamentoDados.CodigoProduto = 0
            End If

            form_pizza_lancamento_touch.idLancamentoEdicao = idPizzaEdicao
            form_pizza_lancamento_touch.codigoProdutoPrincipal = 0

            form_pizza_lancamento_touch.ShowDialog()

            CarregaListagemProdutosVendidos(False)
            txtCodigoProduto.Focus()
            Exit Sub
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the fiscal menu only while the receive button is visible and no sale is open.
    ''' </summary>
    Public Sub MenuFiscal()
        Try
            If lciBtnReceber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then
                Exit Sub
            End If


            If funcoesLocais.VerificaVendaAberta(True) Then
                Exit Sub
            End If

            If IsNothing(form_menu_fiscal) Then
                form_menu_fiscal = New frm_menu_fiscal
            End If

            form_menu_fiscal.ShowDialog()
            txtCodigoProduto.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
        Exit Sub
    End Sub

    ''' <summary>
    ''' With the same checks as the fiscal menu, this only runs the access check for viewing the
    ''' day's coupons and refocuses the code field.
    ''' </summary>
    Public Sub VisualizarCupons()
        Try
            If lciBtnReceber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then
                Exit Sub
            End If


            If funcoesLocais.VerificaVendaAberta(True) Then
                Exit Sub
            End If
            funcoesLocais.VerificaNivelAcessoUsuario(GwOffice.EnumGw.DescricaoPerfilEnum.VisualizarCuponsDoDia)
            txtCodigoProduto.Focus()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
        Exit Sub
    End Sub
    ''' <summary>
    ''' Opens the tab control dialog under the same checks. The field name form_controle_pedura is
    ''' used as declared.
    ''' </summary>
    Public Sub ControlePendura()
        Try
            If lciBtnReceber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then
                Exit Sub
            End If


            If funcoesLocais.VerificaVendaAberta(True) Then
                Exit Sub
            End If

            If IsNothing(form_controle_pedura) Then
                form_controle_pedura = New frm_controle_pendura
            End If

            form_controle_pedura.ShowDialog()
            txtCodigoProduto.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
        Exit Sub
    End Sub
    ''' <summary>
    ''' Opens the tip control dialog under the same checks, then refocuses the whole form rather
    ''' than the code field.
    ''' </summary>
    Public Sub ControleRepique()

        Try
            If lciBtnReceber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then
                Exit Sub
            End If


            If funcoesLocais.VerificaVendaAberta(True) Then
                Exit Sub
            End If

            If IsNothing(form_controle_repique) Then
                form_controle_repique = New frm_controle_repique
            End If

            form_controle_repique.ShowDialog()
            funcoesLocais.FocaFormulario(Me)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
        Exit Sub
    End Sub

End Class
