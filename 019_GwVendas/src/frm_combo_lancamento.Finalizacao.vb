' Drives the combo launch form: it checks the items picked for a combo against the product's
' montagem groups and obligatory titles, saves the combo and closes, or sends the user back to the
' page that still needs input. Most actions end in FinalizaPedido, reached from the F5 key, the
' FINALIZAR tile or PreFinalizacao; with validacao set it only runs the checks and reports the
' result without saving. The checks read the shared item list in
' vendasFuncoes.LancamentoDados.ListagemLancamento and the montagem and obligatory tables in
' cadastro.Produtos. The product code field, the observation combo and the title label share
' state: the title holds the last observation found for the typed code, and CarregaObsSelecao
' copies it into the combo.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports GwUtil
Imports TorvaBex
Imports GwCadastro

Partial Public Class frm_combo_lancamento
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Finalizes, with a confirmation prompt, only when the code field is empty and at least one
    ''' item has been launched, so a code still being typed is not cut short.
    ''' </summary>
    Public Sub PreFinalizacao()
        Try
            'Finalizando lançamento
            If IsNothing(vendasFuncoes.LancamentoDados.ListagemLancamento) = False And txtCodigo.txt.Text = "" Then
                ' Count is tested in a nested If because the outer And evaluates both operands, so
                ' a Nothing list must be ruled out first.
                If (vendasFuncoes.LancamentoDados.ListagemLancamento.Count > 0) Then
                    FinalizaPedido(perguntarAoUsuario:=True)
                End If
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' Called when the observation combo gets focus: with a non-numeric code the focus moves to the
    ''' first grid row instead, so the combo keeps focus only while a numeric code is typed.
    ''' </summary>
    Public Sub FocaCampoCodigoProduto()
        Try
            If IsNumeric(txtCodigo.txt.Text) = True Then
            Else
                If tvProdutos.RowCount > 0 Then
                    tvProdutos.FocusedRowHandle = 0
                    tvProdutos.Focus()
                Else

                End If
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user type an observation for the focused grid row and saves it against that row's
    ''' "codigo" value; nothing happens when the grid is empty or no row is focused.
    ''' </summary>
    Public Sub AbreFormularioObs()
        Try

            If tvProdutos.RowCount <= 0 Then
                Exit Sub
            End If

            Dim itemSelecionado As DataRow = tvProdutos.GetFocusedDataRow
            If IsNothing(itemSelecionado) = True Then
                Exit Sub
            End If

            ' The observation dialog is created once and reused on later calls.
            If IsNothing(form_observacao) = True Then
                form_observacao = New frm_observacao
            End If

            ' Cleared before showing so that a dialog closed without input leaves it empty and the
            ' save below is skipped.
            form_observacao.observacaoInformada = ""
            form_observacao.ShowDialog()

            If form_observacao.observacaoInformada <> "" Then
                GravaObservacao(form_observacao.observacaoInformada, CLng(itemSelecionado.Item("codigo").ToString))
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)

        End Try
    End Sub

    ''' <summary>
    ''' When a numeric code is typed and the title shows an observation instead of the default "
    ''' Montagem" text, that observation is copied, trimmed, into the observation combo; otherwise
    ''' the title goes back to the default.
    ''' </summary>
    Public Sub CarregaObsSelecao()
        Try
            If IsNumeric(txtCodigo.txt.Text) = True Then
                If tituloForm.lblTituloBrancoSuperior.Text <> "   Montagem" Then
                    cboObservacao.cbo.Text = Trim(tituloForm.lblTituloBrancoSuperior.Text)
                Else
                    tituloForm.lblTituloBrancoSuperior.Text = "   Montagem"
                End If
            Else
                tituloForm.lblTituloBrancoSuperior.Text = "   Montagem"
            End If
            'Retira * do campo se estiver aberto pelo codigo produto
            txtCodigo.txt.Text = Replace(txtCodigo.txt.Text, "*", "")

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the combo passes every check (and, outside validation, has been saved and
    ''' the form closed) and False otherwise; the error path also returns False, since no value is
    ''' set there. With validacao True it only runs the checks: no prompt, no status bar, the form
    ''' is not disabled, and a montagem group below its required quantity or a missing obligatory
    ''' title does not fail.
    ''' </summary>
    Public Function FinalizaPedido(Optional ByVal validacao As Boolean = False, Optional ByVal perguntarAoUsuario As Boolean = True) As Boolean
        Try
            '-------------------------------------------------------------------------------------
            '---------------------ALIMENTA VARIÁVEL DE ENVIO DO COMBO-----------------------------
            '-------------------------------------------------------------------------------------
            Dim retornoCombo As New List(Of cls_dados_lancamento)
            ' Each launched item is sorted by SetorLancamento: the BASE item supplies the combo's
            ' own code, quantity, observation and price, and MONTAGEM, ADICIONAL and OBRIGATORIO
            ' items go into the matching lists, which are reset just above so items from an
            ' earlier call are not kept.
            retornoCombo.Add(vendasFuncoes.LancamentoDados)
            retornoCombo.Item(0).MontagemProduto = New List(Of cls_lancamento_itens)
            retornoCombo.Item(0).AdicionaisProduto = New List(Of cls_lancamento_itens)
            retornoCombo.Item(0).ObrigatorioProduto = New List(Of cls_lancamento_itens)
            For i As Long = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
                Select Case vendasFuncoes.LancamentoDados.ListagemLancamento.Item(i).SetorLancamento
                    Case "BASE"
                        '--------------DADOS COMBO------------------------------------------------
                        retornoCombo.Item(0).CodigoProduto = vendasFuncoes.LancamentoDados.ListagemLancamento.Item(i).CodigoProduto
                        retornoCombo.Item(0).Quantidade = vendasFuncoes.LancamentoDados.ListagemLancamento.Item(i).Quantidade
                        retornoCombo.Item(0).ObservacaoPedido = vendasFuncoes.LancamentoDados.ListagemLancamento.Item(i).Observacao
                        retornoCombo.Item(0).PrecoVenda = vendasFuncoes.LancamentoDados.ListagemLancamento.Item(i).PrecoVenda
                        retornoCombo.Item(0).TipoProduto = TipoProdutoVenda.COMBO
                        '-------------------------------------------------------------------------
                    Case "MONTAGEM"
                        retornoCombo.Item(0).MontagemProduto.Add(vendasFuncoes.LancamentoDados.ListagemLancamento.Item(i))
                    Case "ADICIONAL"
                        retornoCombo.Item(0).AdicionaisProduto.Add(vendasFuncoes.LancamentoDados.ListagemLancamento.Item(i))
                    Case "OBRIGATORIO"
                        retornoCombo.Item(0).ObrigatorioProduto.Add(vendasFuncoes.LancamentoDados.ListagemLancamento.Item(i))
                End Select

            Next

            Dim obrigatorioEncontrado As Boolean = False
            Dim adicionalEncontrado As Boolean = False

            Dim qtdItensObrigatorioMontagem As Integer = 0
            Dim grupoItens As String = ""
            Dim qtdItensObrigatorioInserido As Integer = 0

            Dim itemObrigatorioEncontrado As cls_lancamento_itens = New cls_lancamento_itens()
            Dim index As Integer = 0
            Dim qtdGrupo As Integer = 0
            Dim totalGrupo As Double = 0
            Dim grupoEncontrado As Boolean = False
            Dim qtdObrigatorar As Double = 0
            Dim qtdAtual As Double = 0
            Dim inseridoProduto As Integer = 0
            Dim qtdGrupoMontagem As Double = 0

            '-------------------------------------------------------------------------------------
            '---------------------VALIDA QUANTIDADE CAMPO OBRIGATORIO-----------------------------
            '-------------------------------------------------------------------------------------

            If mdl_formularios.cadastro.Produtos.DtProdutosMontagem.Rows.Count <= 0 Then
                ' A combo with no montagem rows cannot be finalized at all, even during
                ' validation.
                MsgBox("Não existe itens para a montagem do combo,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                Return False
            End If

            '---Verifica se a tela está no modo TOUCH e se não é validação ou
            If vendasFuncoes.Abertura.ETelaTouch = False And validacao = False And perguntarAoUsuario = True Then
                ' The confirmation is skipped on touch screens, during validation and when the
                ' caller asked not to prompt.
                If MessageBox.Show("Você confirma a finalização deste produto?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then
                    Return False
                End If

            End If

            '---------------------------
            'Verificação das montagens
            '---------------------------
            If validacao = False Then Me.Enabled = False
            ' Every exit below sets Me.Enabled back to True, because the form stays disabled for
            ' the whole check while not validating, and the form's KeyDown ignores keys in that
            ' state.
            qtdObrigatorar = 0
            qtdAtual = 0
            inseridoProduto = 0

            If validacao = False And perguntarAoUsuario = True Then funcoesLocais.BarraStatus(Me, 1, 2, "Gravando aguarde...")
            ' One pass per distinct montagem group: the required quantity is the qtdMaxima of the
            ' group's first row times qtdBaseProduto, and it is compared with the summed quantity
            ' of launched items whose Titulo equals the group. Example: qtdMaxima 2 and
            ' qtdBaseProduto 3 need 6; items of quantity 4 and 2 give 6 and pass, while 4 alone
            ' fails.
            For Each linhaGrupo As String In (From dr In cadastro.Produtos.DtProdutosMontagem Select dr("grupo")).Distinct

                For indexMontagem As Integer = 0 To cadastro.Produtos.DtProdutosMontagem.Rows.Count - 1
                    If cadastro.Produtos.DtProdutosMontagem.Rows(indexMontagem).Item("grupo") = linhaGrupo Then
                        qtdObrigatorar = CDbl(cadastro.Produtos.DtProdutosMontagem.Rows(indexMontagem).Item("qtdMaxima"))
                        Exit For
                    End If
                Next

                qtdObrigatorar *= qtdBaseProduto

                'Verifica se foi atingido a quantidade de itens obrigatórios marcados no grupo da montagem
                For i As Integer = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1

                    If vendasFuncoes.LancamentoDados.ListagemLancamento.Item(i).Titulo = linhaGrupo Then
                        qtdAtual += vendasFuncoes.LancamentoDados.ListagemLancamento.Item(i).Quantidade

                        ' inseridoProduto is not reset between groups, so it counts priced items
                        ' with a positive quantity across all montagem groups together, for the
                        ' check after the obligatory items.
                        If vendasFuncoes.LancamentoDados.ListagemLancamento.Item(i).PrecoVenda > 0 And vendasFuncoes.LancamentoDados.ListagemLancamento.Item(i).Quantidade > 0 Then
                            inseridoProduto += 1
                        End If
                    End If
                Next

                ' While validating only an excess is rejected, with a message, so a partial
                ' selection can still pass; outside validation any difference sends the user back
                ' to the montagem page without a message.
                If qtdObrigatorar <> qtdAtual Then
                    If validacao = True Then
                        If qtdAtual > qtdObrigatorar Then
                            Me.Enabled = True
                            If perguntarAoUsuario = True Then
                                funcoesLocais.BarraFechar()
                            End If

                            Me.navFrame.SelectedPage = Me.pagMontagem
                            MsgBox("Quantidade superior ao permitido!", MsgBoxStyle.Critical, "Cydarel")
                            Return False
                        End If
                    Else
                        Me.Enabled = True
                        If perguntarAoUsuario = True Then
                            funcoesLocais.BarraFechar()
                        End If
                        Me.navFrame.SelectedPage = Me.pagMontagem
                        Return False
                    End If
                End If

                ' Both totals are cleared so the next group starts from zero.
                qtdAtual = 0
                qtdObrigatorar = 0
            Next

            '---------------------------------
            'Verificação das obrigatorias
            '---------------------------------
            qtdItensObrigatorioMontagem = 0
            qtdItensObrigatorioInserido = 0

            If IsNothing(cadastro.Produtos.DtProdutosObrigatorios) = False Then
                If cadastro.Produtos.DtProdutosObrigatorios.Rows.Count > 0 Then

                    ' Counts the distinct obligatory titles and how many of them have at least one
                    ' launched item with the same Titulo. Example: three titles of which two have
                    ' items gives 3 against 2, so the user is sent to the obligatory page.
                    For Each linhaGrupo As String In (From dr In cadastro.Produtos.DtProdutosObrigatorios Select dr("titulo")).Distinct

                        For i As Integer = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
                            If vendasFuncoes.LancamentoDados.ListagemLancamento.Item(i).Titulo = linhaGrupo Then
                                qtdItensObrigatorioInserido += 1
                                Exit For
                            End If
                        Next
                        qtdItensObrigatorioMontagem += 1
                    Next

                    If qtdItensObrigatorioMontagem <> qtdItensObrigatorioInserido Then
                        If validacao = True Then

                        Else
                            Me.Enabled = True

                            If perguntarAoUsuario = True Then
                                funcoesLocais.BarraFechar()
                            End If

                            Me.navFrame.SelectedPage = Me.pagObrigatorio
                            Return False
                        End If
                    End If

                End If
            End If

            '------------------------------------------------
            'SE A QUANTIDADE DE PRODUTOS DA MONTAGEM FOR 0
            '------------------------------------------------
            If inseridoProduto <= 0 Then
                ' Needs at least one montagem item with a positive price and quantity, counted
                ' above; this rule is skipped during validation.
                If validacao = False Then
                    Me.Enabled = True
                    If perguntarAoUsuario = True Then
                        funcoesLocais.BarraFechar()
                    End If

                    MessageBox.Show("Necessário pelo menos 1 item da montagem do combo com valor!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End If

            ' Validation ends here with success, before anything is saved.
            If validacao = True Then
                Me.Enabled = True
                Return True
            End If

            '-------------------------------------------------------------------------------------
            '---------------------CARREGANDO DADOS DO COMBO--------------------------------------
            '-------------------------------------------------------------------------------------

            vendasFuncoes.TratamentoProdutosEdicao(TipoProdutoVenda.COMBO)

            ' A positive idLancamentoEdicao means an existing launch is being edited, so
            ' CancelaProdutoEspecial runs after the new combo data is handled.
            If idLancamentoEdicao > 0 Then
                CancelaProdutoEspecial()
            End If

            Me.Enabled = True
            If perguntarAoUsuario = True Then
                funcoesLocais.BarraFechar()
            End If

            FecharForm(False)

            Return True
        Catch ex As Exception

            ' The form is enabled again on error, because the exception may come after it was
            ' disabled.
            Me.Enabled = True
            If perguntarAoUsuario = True Then
                funcoesLocais.BarraFechar()
            End If

            funcoesLocais.GravaErroGeral(ex, False)
        End Try

    End Function

    ''' <summary>
    ''' Returns True only when a code is typed and a product description was loaded for it; an empty
    ''' code starts a new search first.
    ''' </summary>
    Public Function ValidaProdutoLancamentoTeclado() As Boolean
        Try
            If txtCodigo.txt.Text = "" Then
                NovaConsultaProduto(True, True)
                Return False
            End If

            If lblDescricao.Text = "" Then
                Return False
            End If

            Return True

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Looks up the product with the typed code as both its product code and reference code, for
    ''' the store of the first licensed client, and fills the description, price and unit labels. It
    ''' returns True whether or not the product was found; only a code of zero or less returns
    ''' False.
    ''' </summary>
    Public Function ConsultaProduto(codigoProdutoInformado As Double) As Boolean

        Try

            If codigoProdutoInformado <= 0 Then
                NovaConsultaProduto(False, True)
                Return False
            End If

            '--------------------------------------------------------------------------------------------------------------
            'Verificar se existe algum item do servico para informar o preço final do produto -------
            '--------------------------------------------------------------------------------------------------------------

            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.DadosGerais.CodigoProduto = codigoProdutoInformado
            cadastro.Produtos.DadosGerais.CodigoDeReferencia = codigoProdutoInformado

            If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(TipoConexaoBancoDados.PADRAO, True, True, False, False, "", False) Then
                ' The description is shown in proper case and the price is formatted as Brazilian
                ' currency with two decimals.
                lblDescricao.Text = StrConv(cadastro.Produtos.DadosGerais.DescricaoProduto, vbProperCase)
                lblPrecoVenda.Text = utilitarios.FormataMoedaBrasil(cadastro.Produtos.DadosGerais.PrecoVenda, True, 2)
                lblUnidade.Text = cadastro.Produtos.DadosGerais.UnidadeVenda

                ' The link checks read the code from the text field, not from the parameter, so
                ' both must hold the same code; quantity can be edited only for items linked to a
                ' montagem group, and obligatory, additional or unlinked items keep it disabled.
                If cadastro.Produtos.VerificarItemVinculadoAoComboMontagem(CLng(txtCodigo.txt.Text), grupoMontagem) Then
                    txtQtd.Enabled = True
                Else
                    If cadastro.Produtos.VerificaItemObrigatorioVinculado(CLng(txtCodigo.txt.Text), grupoObrigatorio) Then
                        txtQtd.Enabled = False
                    Else
                        If cadastro.Produtos.VerificaItemAdcionalVinculado(CLng(txtCodigo.txt.Text), grupoAdicional) Then
                            txtQtd.Enabled = False
                        Else
                            txtQtd.Enabled = False
                        End If

                    End If
                End If

                CarregaHistoricoObsProduto()
                CarregaObservacaoCadastrada()
                ' The caret is moved to the end so typing goes on after the loaded code.
                txtCodigo.txt.SelectionStart = txtCodigo.txt.Text.Length
            Else
                ' A code that is not found clears the display and the observation list.
                NovaConsultaProduto(False, False)
                cboObservacao.cbo.Properties.Items.Clear()
            End If

            Return True

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Function

    ''' <summary>
    ''' Shows in the title the first observation in the product's order history, after two leading
    ''' spaces; when it is empty the default "   Montagem" text is shown, when the history has no
    ''' rows the title is left unchanged, and a non-numeric code resets it.
    ''' </summary>
    Public Function CarregaHistoricoObsProduto() As Boolean
        Try
            Dim tabelaProduto As DataTable = New DataTable()

            If IsNumeric(txtCodigo.txt.Text) = True Then
                tabelaProduto = vendasFuncoes.DeliveryCarregaProdutosHistorico(CInt(txtCodigo.txt.Text), True)

                If tabelaProduto.Rows.Count > 0 Then
                    If tabelaProduto.Rows(0).Item("observacao_pedido") <> "" Then
                        tituloForm.lblTituloBrancoSuperior.Text = "  " & tabelaProduto.Rows(0).Item("observacao_pedido")
                    Else
                        tituloForm.lblTituloBrancoSuperior.Text = "   Montagem"
                    End If
                End If
            Else
                tituloForm.lblTituloBrancoSuperior.Text = "   Montagem"
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Function


    ''' <summary>
    ''' The handlers are attached only while funcoesLocais.CarregaEventoCombo is False, and the flag
    ''' is then set so a later Load does not attach them a second time and fire each event twice.
    ''' </summary>
    Private Sub frm_combo_lancamento_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If funcoesLocais.CarregaEventoCombo = False Then
            AddHandler txtCodigo.txt.KeyUp, AddressOf eventoKeyUpCodigo

            AddHandler cboObservacao.cbo.KeyDown, AddressOf cboObservacao_KeyDown

            AddHandler cboObservacao.cbo.GotFocus, AddressOf cboObservacao_GotFocus

            AddHandler txtQtd.txt.KeyPress, AddressOf txtQtd_KeyPress

            funcoesLocais.CarregaEventoCombo = True
        End If


    End Sub

    ''' <summary>
    ''' NovoFormLoad runs only when the form is visible at Shown; on touch screens the code field
    ''' takes focus so typing can start at once.
    ''' </summary>
    Private Sub frm_combo_lancamento_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Me.Visible Then NovoFormLoad()

        If vendasFuncoes.Abertura.ETelaTouch = True Then
            Me.txtCodigo.txt.Select()
        End If

    End Sub

    ''' <summary>
    ''' Dispatches on the tapped tile's Tag. The MONTAGEM and OBRIGATÓRIO pages dispose their old
    ''' embedded form and build a new one on every tap, while ADICIONAIS reuses its form once
    ''' created; each is hosted as a docked child (TopLevel False) inside its page. The MONTAGEM and
    ''' OBRIGATÓRIO tiles also hide the touch product search keyboard if it is showing.
    ''' </summary>
    Private Sub eventoMenuTile(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs)
        Try
            Dim tileItem As DevExpress.XtraBars.Navigation.TileBarItem = CType(sender, DevExpress.XtraBars.Navigation.TileBarItem)

            Select Case e.Item.Tag
                Case "PROCURA"
                    AbreFormProcuraProdutos()
                Case "FINALIZAR"
                    FinalizaPedido(perguntarAoUsuario:=True)
                Case "FECHAR"
                    FecharForm(False)
                Case "MONTAGEM"
                    Me.pagMontagem.Controls.Clear()
                    If IsNothing(form_combo_montagem_touch) = False Then form_combo_montagem_touch.Dispose()
                    form_combo_montagem_touch = New frm_combo_montagem
                    form_combo_montagem_touch.TopLevel = False
                    form_combo_montagem_touch.Dock = DockStyle.Fill
                    Me.pagMontagem.Controls.Add(form_combo_montagem_touch)
                    form_combo_montagem_touch.Show()

                    Me.navFrame.SelectedPage = Me.pagMontagem
                    CarregaObservacao()
                    If IsNothing(form_teclado_touch_pesquisa_produto) = True Then
                        form_teclado_touch_pesquisa_produto = New frm_teclado_touch_pesquisa_produto
                    End If
                    If form_teclado_touch_pesquisa_produto.Visible = True Then
                        form_teclado_touch_pesquisa_produto.Hide()
                    End If

                Case "OBRIGATÓRIO"
                    Me.pagObrigatorio.Controls.Clear()
                    If IsNothing(form_pizza_obrigatorio_touch) = False Then form_pizza_obrigatorio_touch.Dispose()
                    Me.navFrame.SelectedPage = Me.pagObrigatorio
                    form_pizza_obrigatorio_touch = New frm_pizza_obrigatorio_touch
                    ' The shared obligatory and additional forms are told they serve a combo
                    ' through opcaoProduto, set before Show.
                    form_pizza_obrigatorio_touch.opcaoProduto = OpcaoProdutosEspeciais.COMBO
                    form_pizza_obrigatorio_touch.TopLevel = False
                    form_pizza_obrigatorio_touch.Dock = DockStyle.Fill
                    Me.pagObrigatorio.Controls.Add(form_pizza_obrigatorio_touch)
                    form_pizza_obrigatorio_touch.Show()
                    Me.navFrame.SelectedPage = Me.pagObrigatorio
                    If IsNothing(form_teclado_touch_pesquisa_produto) = True Then
                        form_teclado_touch_pesquisa_produto = New frm_teclado_touch_pesquisa_produto
                    End If
                    If form_teclado_touch_pesquisa_produto.Visible = True Then
                        form_teclado_touch_pesquisa_produto.Hide()
                    End If

                Case "ADICIONAIS"
                    Me.pagAdicionais.Controls.Clear()
                    If IsNothing(form_pizza_adicionais_touch) Then form_pizza_adicionais_touch = New frm_pizza_adicionais_touch
                    form_pizza_adicionais_touch.TopLevel = False
                    form_pizza_adicionais_touch.Dock = DockStyle.Fill
                    form_pizza_adicionais_touch.opcaoProduto = OpcaoProdutosEspeciais.COMBO

                    form_pizza_adicionais_touch.formularioSetor = FormularioObsEnum.COMBO_MONTAGEM
                    Me.pagAdicionais.Controls.Add(form_pizza_adicionais_touch)
                    form_pizza_adicionais_touch.Show()
                    Me.navFrame.SelectedPage = Me.pagAdicionais
                    CarregaObservacao()

            End Select

        Catch ex As Exception
            ' Errors here are only shown to the user, not recorded through GravaErroGeral.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub


    ''' <summary>
    ''' The grid's delete context button removes the row whose handle was clicked.
    ''' </summary>
    Private Sub tvProdutos_ContextButtonClick(sender As Object, e As DevExpress.Utils.ContextItemClickEventArgs) Handles tvProdutos.ContextButtonClick
        Try

            Select Case e.Item.Name
                Case "btnExcluir"
                    ExcluiItemGrid(CInt(e.DataItem.RowHandle))
            End Select

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        FecharForm(False)
    End Sub


    Private Sub grdControlProdutos_Click(sender As Object, e As EventArgs) Handles grdControlProdutos.Click
        CarregaObservacao()
    End Sub

    ''' <summary>
    ''' Key shortcuts are ignored while the form is disabled, which blocks a second F5 while a
    ''' finalization is running; Escape closes with True, while the close button and tile pass
    ''' False.
    ''' </summary>
    Private Sub frm_combo_lancamento_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Me.Enabled = False Then
            Exit Sub
        End If

        If e.KeyCode = Keys.F5 Then
            FinalizaPedido(perguntarAoUsuario:=True)
        End If

        If e.KeyCode = Keys.Escape Then
            FecharForm(True)
        End If
    End Sub

    ''' <summary>
    ''' The numeric keypad's multiply key drops the last character of the code and keeps the caret
    ''' at the end; any other released key starts a product search with the current text.
    ''' </summary>
    Public Sub eventoKeyUpCodigo(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Multiply Then
            e.Handled = True
            If txtCodigo.txt.Text.Length > 0 Then
                txtCodigo.txt.Text = txtCodigo.txt.Text.Remove(txtCodigo.txt.Text.Length - 1)
                txtCodigo.txt.SelectionStart = txtCodigo.txt.Text.Length
            End If

        Else
            PesquisaProduto()
        End If

    End Sub

    ''' <summary>
    ''' Enter in the observation combo records the typed product with its observation.
    ''' </summary>
    Private Sub cboObservacao_KeyDown(sender As Object, e As KeyEventArgs)

        If e.KeyCode = Keys.Enter Then
            GravaProdutoTeclado()
        End If

    End Sub

    Private Sub cboObservacao_GotFocus(sender As Object, e As EventArgs)
        FocaCampoCodigoProduto()
    End Sub

End Class
