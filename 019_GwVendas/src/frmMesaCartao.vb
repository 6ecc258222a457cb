' Handles the grid, tile, keyboard and button events of a sales screen that serves the MESA,
' CARTAO and BALCAO modules, passing almost every action to one form method. Keyboard entry is a
' chain. Enter in txtMesa runs ChecagemMesaCartao. Enter in the position or delivery field moves
' to txtCodigoAtendente when it is visible, or else to txtCodigoProduto. Enter there runs
' EnterCodigoProduto, and Enter in txtQtd moves to cmbObservacoes or saves through GravaProduto,
' as Enter in cmbObservacoes also does. Key filters restrict what each field accepts, and '*'
' opens the observation editor for a numeric product code. The grid handlers format cells, footer
' totals, headers and row colours, and a timer polls the print spool.
Partial Public Class frm_mesa_cartao_balcao_teclado
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Declared WithEvents so the Handles clause on tmrChecagemSpool_Tick can attach to it; the
    ''' tick handler switches it off for the length of each spool check.
    ''' </summary>
    Friend WithEvents tmrChecagemSpool As Timer

#Region "Eventos Grid Produto"

    ''' <summary>
    ''' Footer cells are matched by the summary's field name. Most cases only change the appearance
    ''' and let the grid draw the cell. For "desconto" and "total_com_servico", Handled is set to
    ''' True, so the handler must paint the background and text itself. Removing either Draw call
    ''' would leave that footer cell blank or without its colour.
    ''' </summary>
    Private Sub grdViewProdutos_CustomDrawFooterCell(sender As Object, e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs) Handles grdViewProdutos.CustomDrawFooterCell

        Try

            If (e.Info.SummaryItem.FieldName = "subtotal") Then
                e.Info.AllowDrawBackground = False
            End If

            If (e.Info.SummaryItem.FieldName = "acrescimo") Then
                e.Info.AllowDrawBackground = False
            End If

            If (e.Info.SummaryItem.FieldName = "desconto") Then
                e.Appearance.ForeColor = Color.White
                e.Appearance.BackColor = Color.DarkRed
                e.Info.AllowDrawBackground = False
                e.Handled = True
                e.Appearance.DrawBackground(e.Cache, e.Bounds)
                e.Appearance.DrawString(e.Cache, e.Info.DisplayText, e.Bounds)
            End If

            If (e.Info.SummaryItem.FieldName = "total") Then
                e.Appearance.ForeColor = Color.DarkGreen
                e.Info.AllowDrawBackground = False
            End If

            If (e.Info.SummaryItem.FieldName = "servico") Then
                e.Info.AllowDrawBackground = False
            End If

            If (e.Info.SummaryItem.FieldName = "total_com_servico") Then
                e.Appearance.Font = New Font(e.Appearance.Font.Name, 10, FontStyle.Bold)
                e.Appearance.BackColor = Color.DarkGreen
                e.Appearance.ForeColor = Color.White
                e.Info.AllowDrawBackground = False
                e.Handled = True
                e.Appearance.DrawBackground(e.Cache, e.Bounds)
                e.Appearance.DrawString(e.Cache, e.Info.DisplayText, e.Bounds)
            End If


        Catch ex As Exception
            ' Errors while drawing are passed to GravaErroGeral instead of being allowed to break
            ' the grid paint.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Private Sub grdControlMapa_KeyUp(sender As Object, e As KeyEventArgs)

        ' Tab here sends focus back to the table number field.
        If (e.KeyCode = Keys.Tab) Then
            txtMesa.Focus()
        End If
    End Sub

    Private Sub grdViewProdutos_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grdViewProdutos.CustomDrawCell
        e.DisplayText.PadRight(7)

        ' ProperCase capitalises the first letter of each word, so "COCA COLA" is displayed as
        ' "Coca Cola"; only the displayed text changes, not the stored value.
        If (e.Column.FieldName = "descricao_produto") Then
            e.DisplayText = StrConv(e.DisplayText, VbStrConv.ProperCase)
            e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        End If

        ' Unit value and line total are right-aligned and reformatted by FormataMoedaBrasil with 2
        ' as its last argument; only DisplayText changes, not the bound value.
        If (e.Column.FieldName = "valor_unitario") Or (e.Column.FieldName = "total") Then
            e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            e.DisplayText = utilitarios.FormataMoedaBrasil(e.DisplayText, True, 2)
        End If

        If (e.Column.FieldName = "quantidade") Then
            e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        End If

        If (e.Column.FieldName = "unidade_venda") Then
            e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        End If

        If (e.Column.FieldName = "codigo_produto") Then
            e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        End If

        If (e.Column.FieldName = "principal_id") Then
            e.CellValue = cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.BD_LOCAL, True, True, False, False, "", False)
        End If

        ' The print status column stores "1", "0" or "2", which is turned into a readable label;
        ' any other value keeps the grid's default text.
        If (e.Column.FieldName = "impressao") Then

            If (e.CellValue = "1") Then
                e.DisplayText = "Impresso"
            End If

            If (e.CellValue = "0") Then
                e.DisplayText = "Não Impresso"
            End If

            If (e.CellValue = "2") Then
                e.DisplayText = "Falhou"
            End If

        End If

        ' "() " is what a phone number with empty parts looks like after formatting, so it is
        ' shown as blank instead of as bare brackets.
        If e.Column.FieldName = "telefone_completo" Then
            If e.CellValue = "() " Then
                e.DisplayText = ""
            End If
        End If

    End Sub
    ''' <summary>
    ''' The grey background and the Roboto 14 font are set before the null check, so the header area
    ''' without a column is styled the same way as real column headers.
    ''' </summary>
    Private Sub grdViewProdutos_CustomDrawColumnHeader(sender As Object, e As DevExpress.XtraGrid.Views.Grid.ColumnHeaderCustomDrawEventArgs) Handles grdViewProdutos.CustomDrawColumnHeader
        Try
            e.Appearance.BackColor = Color.FromArgb(132, 138, 143)
            e.Appearance.Font = New Font("Roboto", 14, FontStyle.Regular)
            If IsNothing(e.Column) Then
                Exit Sub
            End If

            If LCase(e.Column.Caption) = "selection" Then
                e.Column.Caption = "Todos"
            End If
            Exit Sub

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Eventos Tile View"
    Private Sub tvMesaLancamento_ItemCustomize(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemCustomizeEventArgs) Handles tvMesaLancamento.ItemCustomize
        Try
            ' The tile icon depends on the text of the item's "Modulo" element. "CARTAO" gets the
            ' card image, and every other value, including BALCAO or an empty text, gets the table
            ' image.
            If IsNothing(e.Item) Then
                Exit Sub
            End If

            If DirectCast(e.Item("Modulo"), DevExpress.XtraEditors.TileItemElement).Text = "CARTAO" Then
                DirectCast(e.Item("imagem"), DevExpress.XtraEditors.TileItemElement).Image = My.Resources.cartao40x40
            Else
                DirectCast(e.Item("imagem"), DevExpress.XtraEditors.TileItemElement).Image = My.Resources.mesa40x40
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Eventos Seleção Módulos"
    ''' <summary>
    ''' Seven footer check buttons share this handler. TryCast yields Nothing if the sender is not a
    ''' CheckButton, and that Nothing is passed on to AlteraImgemBotoesRodape unchecked.
    ''' </summary>
    Private Sub chkBtnCaixa_Click(sender As Object, e As EventArgs) Handles chkBtnUtilitarios.Click, chkBtnTef.Click, chkBtnResumo.Click, chkBtnPortaria.Click, chkBtnOperacoes.Click, chkBtnFechamento.Click, chkBtnCaixa.Click
        Dim botao As DevExpress.XtraEditors.CheckButton = TryCast(sender, DevExpress.XtraEditors.CheckButton)
        AlteraImgemBotoesRodape(botao)
    End Sub

    Private Sub btnValidacaoCartao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ValidacaoCartao()
    End Sub
#End Region

#Region "Eventos Tile Menu"
    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        FinalizarSistema(True)
    End Sub

    Private Sub btnMenuElevado_Click(sender As Object, e As EventArgs) Handles btnMenuElevado.Click
        MaisMenu()
    End Sub
#End Region


#Region "Eventos Text Box e Outros}"

    Private Sub cmbObservacoes_EnabledChanged(sender As Object, e As EventArgs)
        CamposDesabilitados(sender)
        Return
    End Sub

    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar.Click
        MinimizaFrom()
    End Sub

    Private Sub nvpFrameBase_SelectedPageChanged(sender As Object, e As DevExpress.XtraBars.Navigation.SelectedPageChangedEventArgs) Handles nvpFrameBase.SelectedPageChanged
        ' The launch tiles reload only when the lancamento page is selected while the form is
        ' visible, so page changes made while the form is hidden do not query the data.
        If e.Page Is nvpBaseLancamento And Me.Visible = True Then
            CarregaMesaLancamento()
        End If
    End Sub

    ''' <summary>
    ''' Enter on the attendant code moves on to the product code, the next step of the entry chain.
    ''' </summary>
    Private Sub txtCodigoAtendente_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoAtendente.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtCodigoProduto.Focus()
        End If
    End Sub

    Private Sub txtEntregarNaMesa_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    Private Sub txtObservacao_GotFocus(sender As Object, e As EventArgs)
        ' Focus cannot stay on the observation field until a numeric product code has been typed;
        ' it is sent back to the product code.
        If Not (IsNumeric(txtCodigoProduto.Text)) Then
            txtCodigoProduto.Focus()
        End If
    End Sub

    ''' <summary>
    ''' One digits-only filter serves the attendant code, table, position and deliver-to-table
    ''' fields. The key returned by SomenteNumeros replaces the typed one.
    ''' </summary>
    Private Sub txtMesa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoAtendente.KeyPress, txtMesa.KeyPress, txtPosicaoMesa.KeyPress, txtEntregarNaMesa.KeyPress
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    Private Sub txtCodigoAtendente_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoAtendente.EditValueChanged
        ' Runs on every edit of the attendant code, so the lookup repeats for each keystroke and
        ' not only when Enter is pressed.
        ConsultaDadosAtendente()
    End Sub

    Private Sub txtMesa_KeyDown(sender As Object, e As KeyEventArgs) Handles txtMesa.KeyDown
        If e.KeyCode = Keys.Enter Then
            ChecagemMesaCartao()
        End If
    End Sub

    Private Sub txtMesa_KeyUp(sender As Object, e As KeyEventArgs) Handles txtMesa.KeyUp
        If e.KeyCode = Keys.Tab Then
        End If
    End Sub

    ''' <summary>
    ''' Six entry fields share one EnabledChanged handler, which passes the sender control to
    ''' CamposDesabilitados.
    ''' </summary>
    Private Sub txtMesa_EnabledChanged(sender As Object, e As EventArgs) Handles txtEntregarNaMesa.EnabledChanged, txtQtd.EnabledChanged, txtMesa.EnabledChanged, txtCodigoProduto.EnabledChanged, txtCodigoAtendente.EnabledChanged, txtPosicaoMesa.EnabledChanged
        CamposDesabilitados(sender)
        Return
    End Sub

    Private Sub txtCodigoProduto_KeyUp(sender As Object, e As KeyEventArgs) Handles txtCodigoProduto.KeyUp
        Try
            ' Tab does not stop the handler, so after focus moves to the product grid the search
            ' text is still validated below.
            If (e.KeyCode = Keys.Tab) Then ' Testando TAB
                FocaGridProdutos()
            End If

            ' A key event with no key code clears the product code and skips validation. Every
            ' other key release runs ValidaTextoProcuraProdutos on the current text.
            If e.KeyCode = Keys.None Then
                txtCodigoProduto.Text = ""
                Exit Sub
            End If

            ValidaTextoProcuraProdutos()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Private Sub txtQtd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQtd.KeyPress
        Try

            ' Decimal quantity input is allowed only when the product code is numeric and the
            ' current product data reports AceitaQuantidadeFracionadaUnidadeVenda. In that case
            ' each key is checked against the text already typed. In every other case only digits
            ' pass.
            If IsNumeric(txtCodigoProduto.Text) Then
                If cadastro.Produtos.DadosGerais.AceitaQuantidadeFracionadaUnidadeVenda Then
                    e.KeyChar = utilitarios.ValidaValorMonetarioDigitacao(e, txtQtd.Text)
                Else
                    e.KeyChar = utilitarios.SomenteNumeros(e)
                End If
            Else
                e.KeyChar = utilitarios.SomenteNumeros(e)
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Private Sub txtCodigoProduto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoProduto.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                EnterCodigoProduto()
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Private Sub txtQtd_KeyUp(sender As Object, e As KeyEventArgs) Handles txtQtd.KeyUp
        ' Recalculates on every key release, so the product value follows the quantity while it is
        ' being typed.
        CalculaValorProduto()
    End Sub

    Private Sub txtQtd_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQtd.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            ' On Enter, the module and the matching focus setting decide the next step. With the
            ' setting on, focus moves to observations and nothing is saved yet. With it off, or
            ' for any other module, Select Case falls through and GravaProduto saves the item at
            ' once.
            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case Is = CytaRio.ModuloSistema.BALCAO
                    If configuracao.Caixa.FocarBalcao Then
                        cmbObservacoes.Focus()
                        Exit Sub
                    End If

                Case CytaRio.ModuloSistema.MESA, CytaRio.ModuloSistema.CARTAO
                    If configuracao.Caixa.FocarMesaCartao Then
                        cmbObservacoes.Focus()
                        Exit Sub
                    End If
            End Select
            GravaProduto()
        End If

        ' This check is separate from the Enter branch. Numpad '*' with a numeric product code
        ' opens the observation editor for that code, starting from the current trimmed text, and
        ' writes the result back into cmbObservacoes.
        If e.KeyCode = Keys.Multiply And IsNumeric(txtCodigoProduto.Text) Then
            cmbObservacoes.Text = funcoesLocais.ObservacaoAbreTelaEdicao(CLng(txtCodigoProduto.Text), 0, cmbObservacoes.Text.TrimEnd)
            cmbObservacoes.Focus()
        End If
    End Sub

    Private Sub txtObservacao_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            GravaProduto()
        End If
    End Sub

    ''' <summary>
    ''' cmbObservacoes.KeyDown has two handlers attached. This one saves the item on Enter, and the
    ''' next one handles '*'.
    ''' </summary>
    Private Sub cmbObservacoes_Properties_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbObservacoes.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravaProduto()
        End If
    End Sub

    Private Sub cmbObservacoes_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbObservacoes.KeyDown
        If e.KeyCode = Keys.Multiply And IsNumeric(txtCodigoProduto.Text) Then
            cmbObservacoes.Text = funcoesLocais.ObservacaoAbreTelaEdicao(CLng(txtCodigoProduto.Text), 0, cmbObservacoes.Text.TrimEnd)
        End If
    End Sub

    Private Sub txtCodigoProduto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoProduto.KeyPress
        ' Accepts digits, backspace, ASCII letters and any other character that Char.IsLetter
        ' accepts, so 'ç' passes while '-' or '.' is discarded. Control keys other than backspace
        ' are marked handled here, but their KeyDown events have already been raised.
        If (e.KeyChar < Chr(48) Or e.KeyChar > Chr(57)) And Not e.KeyChar = Chr(8) Then
            If e.KeyChar < Chr(65) Or e.KeyChar > Chr(90) Then
                If (e.KeyChar < Chr(97) Or e.KeyChar > Chr(122)) And Not Char.IsLetter(e.KeyChar) Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub cmbObservacoes_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbObservacoes.KeyPress
        ' Chr(42) is '*', which opens the observation editor in KeyDown. Marking it handled keeps
        ' the asterisk itself out of the observation text.
        If e.KeyChar = Chr(42) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' A shared read-only Font is used by every row of every instance of the form, so row styling
    ''' does not create a new Font object for each row.
    ''' </summary>
    Private Shared ReadOnly fonteLinhaProduto As New Font("Roboto", 20, FontStyle.Regular)

    Private Sub grdViewProdutos_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles grdViewProdutos.RowStyle
        e.Appearance.Font = fonteLinhaProduto
        ' Rows whose pedido_finalizado value is 0 are drawn in red on a light grey background, and
        ' all other rows in black. The HideSelectionRow colour belongs to the whole view, so it is
        ' left at the value set for the last row styled.
        If grdViewProdutos.GetRowCellValue(e.RowHandle, "pedido_finalizado") = 0 Then
            grdViewProdutos.Appearance.HideSelectionRow.ForeColor = Color.Red
            e.Appearance.BackColor = Color.FromArgb(249, 249, 249)
            e.Appearance.ForeColor = Color.Red
        Else
            grdViewProdutos.Appearance.HideSelectionRow.ForeColor = Color.Black
            e.Appearance.ForeColor = Color.Black
        End If
    End Sub


#End Region

#Region "Eventos Botões do Form - Operações"

    ''' <summary>
    ''' Each button handler in this region calls a single form method and adds no checks of its own,
    ''' so any change in behaviour belongs in the method it calls.
    ''' </summary>
    Private Sub btnAbrirGaveta_Click(sender As Object, e As EventArgs) Handles btnAbrirGaveta.Click
        AbrirGaveta()
    End Sub

    Private Sub btnNovaVenda_Click(sender As Object, e As EventArgs) Handles btnNovaVenda.Click
        NovaVenda()
    End Sub

    Private Sub btnDesconto_Click(sender As Object, e As EventArgs) Handles btnDesconto.Click
        DescontoProduto()
    End Sub

    Private Sub btnQuantidadePadrao_Click(sender As Object, e As EventArgs) Handles btnQuantidadePadrao.Click
        QuantidadePadrao()
    End Sub

    Private Sub btnReceber_Click(sender As Object, e As EventArgs) Handles btnReceber.Click
        RealizaRecebimento()
    End Sub

    Private Sub btnCalculoParcial_Click(sender As Object, e As EventArgs)
        CalculoParcial()
    End Sub

    Private Sub btnEditarProdutoEspecial_Click(sender As Object, e As EventArgs) Handles btnEditarProdutoEspecial.Click
        EditaProdutoEspecial()
    End Sub

    Private Sub btnCancelaUltimoProduto_Click(sender As Object, e As EventArgs) Handles btnCancelaUltimoProduto.Click
        CancelaUltimoProduto()
    End Sub

    Private Sub btnDeletarProduto_Click(sender As Object, e As EventArgs) Handles btnDeletarProduto.Click
        ' The product delete button calls ExcluiProduto with True, while other paths can call the
        ' same method with a different argument.
        ExcluiProduto(True)
    End Sub

    Private Sub btnControleEsperaBalcao_Click(sender As Object, e As EventArgs) Handles btnControleEsperaBalcao.Click
        ControleEsperaBalcao()
    End Sub

    Private Sub btnMontagemPizza_Click(sender As Object, e As EventArgs) Handles btnMontagemPizza.Click
        ' The pizza button opens the pizza form with the arguments True and 0.
        AbreFormularioPizza(True, 0)
    End Sub

    Private Sub btnFechamentoConta_Click(sender As Object, e As EventArgs) Handles btnFechamentoConta.Click
        FechamntoConta()
    End Sub

    Private Sub btnVisualizarCupons_Click(sender As Object, e As EventArgs) Handles btnVisualizarCupons.Click
        VisualizarCupons()
    End Sub

    Private Sub btnControleDePendura_Click(sender As Object, e As EventArgs) Handles btnControleDePendura.Click
        ControlePendura()
    End Sub

    Private Sub btnControleDeRepique_Click(sender As Object, e As EventArgs) Handles btnControleDeRepique.Click
        ControleRepique()
    End Sub

    Private Sub btnPagamentoRetirada_Click(sender As Object, e As EventArgs) Handles btnPagamentoRetirada.Click
        PagamentoRetirada()
    End Sub

    Private Sub btnTrocoExtra_Click(sender As Object, e As EventArgs) Handles btnTrocoExtra.Click
        TrocoExtra()
    End Sub

    Private Sub btnControleDeSenha_Click(sender As Object, e As EventArgs) Handles btnControleDeSenha.Click
        ControleDeSenha()
    End Sub

    Private Sub btnDesaGrupar_Click(sender As Object, e As EventArgs) Handles btnDesaGrupar.Click
        ' The ungroup button calls Desagrupar with False.
        Desagrupar(False)
    End Sub

    Private Sub btnTransferencia_Click(sender As Object, e As EventArgs) Handles btnTransferencia.Click
        Transferencia()
    End Sub

    Private Sub btnDesbloqueioLancamento_Click(sender As Object, e As EventArgs) Handles btnDesbloqueioLancamento.Click
        DesBloqueioLancamento()
    End Sub

    Private Sub btnBloquearCartao_Click(sender As Object, e As EventArgs) Handles btnBloquearCartao.Click
        AbreBloqueiCartao()
    End Sub

    Private Sub btnMenuFiscal_Click(sender As Object, e As EventArgs) Handles btnMenuFiscal.Click
        MenuFiscal()
    End Sub


    Private Sub btnCalculadora_Click(sender As Object, e As EventArgs) Handles btnCalculadora.Click
        Calculadora()
    End Sub

    Private Sub btnContadorMoeda_Click(sender As Object, e As EventArgs) Handles btnContadorMoeda.Click
        ContadorMoeda()
    End Sub

    Private Sub btnProcuraProduto_Click(sender As Object, e As EventArgs) Handles btnProcuraProduto.Click
        ProcuraProduto()
    End Sub

    Private Sub btnZerarSenhaBalcao_Click(sender As Object, e As EventArgs) Handles btnZerarSenhaBalcao.Click
        ZerarSenhaBalcao()
    End Sub

    Private Sub btnZeraNumeroTerminal_Click(sender As Object, e As EventArgs) Handles btnZeraNumeroTerminal.Click
        ZeraNumeroTerminal()
    End Sub

    Private Sub btnMapaConfiguracao_Click(sender As Object, e As EventArgs) Handles btnMapaConfiguracao.Click
        MapaConfiguracao()
    End Sub

    Private Sub btnConsultaConsumo_Click(sender As Object, e As EventArgs) Handles btnConsultaConsumo.Click
        ConsultaConsumoCliente()
    End Sub


    Private Sub btnResumoProdutosVendidos_Click(sender As Object, e As EventArgs) Handles btnResumoProdutosVendidos.Click
        PreviaMovimento()
    End Sub

    Private Sub btnResumoComissoesVendas_Click(sender As Object, e As EventArgs) Handles btnResumoComissoesVendas.Click
        ResumoComissoesVendas()
    End Sub

    Private Sub btnResumoMovimentoSalao_Click(sender As Object, e As EventArgs) Handles btnResumoMovimentoSalao.Click
        ResumoMovimentoSalao()
    End Sub

    Private Sub btnPortariaGeraCartao_Click(sender As Object, e As EventArgs) Handles btnPortariaGeraCartao.Click
        PortariaGeraCartao()
    End Sub

    Private Sub btnValidacaoCartao_Click(sender As Object, e As EventArgs) Handles btnValidacaoCartao.Click
        ValidacaoCartao()
    End Sub

    Private Sub btnFechamentoCaixa_Click(sender As Object, e As EventArgs) Handles btnFechamentoCaixa.Click
        FechamentoCaixa()
    End Sub

    Private Sub btnReimprimirFechamento_Click(sender As Object, e As EventArgs) Handles btnReimprimirFechamento.Click
        ReimprimirFechamento()
    End Sub

    Private Sub gwBtnAgrupar_Click(sender As Object, e As EventArgs) Handles gwBtnAgrupar.Click
        Agrupar()
    End Sub

    Private Sub btnResumoMesaCartao_Click(sender As Object, e As EventArgs) Handles btnResumoMesaCartao.Click
        AbreDetalhesDaVenda()
        'Resumo
    End Sub

    Private Sub btnTrocaModulo_Click(sender As Object, e As EventArgs) Handles btnTrocaModulo.Click
        SelecaoModulos()
    End Sub

    Private Sub btnTransferenciaPosicaoMesa_Click(sender As Object, e As EventArgs) Handles btnTransferenciaPosicaoMesa.Click
        ' Position transfer from this button always uses the MESA sector value of
        ' SetorTransferenciaPosicaoEnum.
        AbreTransferenciaPosicao(TorvaBex.SetorTransferenciaPosicaoEnum.MESA)
    End Sub

    Private Sub tmrChecagemSpool_Tick(sender As Object, e As EventArgs) Handles tmrChecagemSpool.Tick
        Try
            ' The timer is stopped while the spool is checked so that a slow check cannot be
            ' entered again by the next tick. It is restarted on both the success and the
            ' exception path so that polling goes on after a failure; the exception itself is
            ' discarded.
            tmrChecagemSpool.Enabled = False
            funcoesLocais.SpoolChecagemImpressaoPendente(Me)
            tmrChecagemSpool.Enabled = True
            Return
        Catch ex As Exception
            tmrChecagemSpool.Enabled = True
        End Try
    End Sub


    Private Sub txtPosicaoMesa_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPosicaoMesa.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The attendant code field is the next stop only when it is visible; otherwise the
            ' chain skips straight to the product code.
            If txtCodigoAtendente.Visible = True Then
                txtCodigoAtendente.Focus()
                Exit Sub
            End If
            txtCodigoProduto.Focus()
        End If
    End Sub

    Private Sub btnAlterarQuantidade_Click(sender As Object, e As EventArgs) Handles btnAlterarQuantidade.Click
        AlterarQuantidade()
    End Sub

    Private Sub txtEntregarNaMesa_KeyDown(sender As Object, e As KeyEventArgs) Handles txtEntregarNaMesa.KeyDown
        ' Enter on the deliver-to-table field follows the same routing as the position field:
        ' attendant code if it is visible, product code otherwise.
        If e.KeyCode = Keys.Enter Then
            If txtCodigoAtendente.Visible = True Then
                txtCodigoAtendente.Focus()
                Exit Sub
            End If
            txtCodigoProduto.Focus()
        End If
    End Sub

#End Region

End Class

#Region "grid Customizada"
''' <summary>
''' Grid localizer that changes only the footer sum text and gives every other string back from the
''' base GridLocalizer.
''' </summary>
Public Class CustomGridLocalized
    Inherits DevExpress.XtraGrid.Localization.GridLocalizer

    Public Overrides Function GetLocalizedString(ByVal id As DevExpress.XtraGrid.Localization.GridStringId) As String

        ' For FooterSum a single space is returned in place of the library's text. Every other id
        ' falls through to MyBase, so all other grid strings stay as they were.
        If id = DevExpress.XtraGrid.Localization.GridStringId.FooterSum Then
            Return " "
        End If
        Return MyBase.GetLocalizedString(id)
    End Function
End Class
#End Region
