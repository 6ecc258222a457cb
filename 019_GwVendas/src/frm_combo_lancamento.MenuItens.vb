' Builds and drives the touch screen where a combo sale is put together on this form.
' IncluiFormulariosPagFrame embeds the assembly, required-option and add-on sub-forms into the
' navigation frame's pages. AdicionaMenuOperacoes builds the matching tile menu and hides the
' tiles whose product tables are empty. Items chosen on those pages go through
' GravaItemLancamentoCombo into the shared vendasFuncoes.LancamentoDados.ListagemLancamento, and
' CarregaProdutosLancados turns that list into the grid and the running total. Every method
' catches its own exceptions and logs them through funcoesLocais.GravaErroGeral instead of letting
' them propagate.
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports GwCadastro

Partial Public Class frm_combo_lancamento
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rebuilds the three embedded sub-forms from scratch on each call, then opens the first page
    ''' that has something to choose. The cadastro.Produtos tables must already be loaded, because
    ''' the final page choice reads them.
    ''' </summary>
    Public Sub IncluiFormulariosPagFrame()
        Try

            'adiciona frm de montagem
            pagMontagem.Controls.Clear()
            navFrame.SelectedPage = pagMontagem
            ' Disposing a previous instance also detaches it from its parent page, so repeated
            ' calls replace the sub-form instead of stacking a second copy.
            If Not IsNothing(form_combo_montagem_touch) Then form_combo_montagem_touch.Dispose()
            form_combo_montagem_touch = New frm_combo_montagem()
            ' A Form can be added to another control's Controls collection only when TopLevel is
            ' False; otherwise WinForms throws.
            form_combo_montagem_touch.TopLevel = False
            form_combo_montagem_touch.Dock = DockStyle.Fill
            pagMontagem.Controls.Add(form_combo_montagem_touch)
            form_combo_montagem_touch.Show()

            'adiciona form pizza obrigatorio touch
            If Not IsNothing(form_pizza_obrigatorio_touch) Then form_pizza_obrigatorio_touch.Dispose()
            form_pizza_obrigatorio_touch = New frm_pizza_obrigatorio_touch()
            form_pizza_obrigatorio_touch.TopLevel = False
            form_pizza_obrigatorio_touch.opcaoProduto = OpcaoProdutosEspeciais.COMBO
            pagObrigatorio.Controls.Add(form_pizza_obrigatorio_touch)
            form_pizza_obrigatorio_touch.Show()

            'adiciona form pizza adicionais touch
            If Not IsNothing(form_pizza_adicionais_touch) Then form_pizza_adicionais_touch.Dispose()
            form_pizza_adicionais_touch = New frm_pizza_adicionais_touch()
            form_pizza_adicionais_touch.TopLevel = False
            form_pizza_adicionais_touch.opcaoProduto = OpcaoProdutosEspeciais.COMBO
            form_pizza_adicionais_touch.formularioSetor = FormularioObsEnum.COMBO_MONTAGEM
            pagAdicionais.Controls.Add(form_pizza_adicionais_touch)
            form_pizza_adicionais_touch.Show()
            ' IncluiFormObservacao receives the combo's main product code, not the code of any
            ' single item.
            form_pizza_adicionais_touch.IncluiFormObservacao(codigoProdutoPrincipal)


            ' Uses the same priority as the tile menu: montagem when its table has rows, then
            ' obrigatório when that table exists and has rows, otherwise adicionais, even when
            ' that table is empty. Example: montagem has 0 rows and obrigatório has 2, so
            ' pagObrigatorio opens.
            If cadastro.Produtos.DtProdutosMontagem.Rows.Count > 0 Then
                navFrame.SelectedPage = pagMontagem
            ElseIf Not IsNothing(cadastro.Produtos.DtProdutosObrigatorios) AndAlso cadastro.Produtos.DtProdutosObrigatorios.Rows.Count > 0 Then
                navFrame.SelectedPage = pagObrigatorio
            Else
                navFrame.SelectedPage = pagAdicionais
            End If


        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds tbMenu from nothing with four single-item groups in a fixed order: MONTAGEM,
    ''' OBRIGATÓRIO, ADICIONAIS and FINALIZAR. Each of the first three is hidden when its product
    ''' table is null or empty. Group indexes 0 to 3 are positional, so any code that reads
    ''' tbMenu.Groups by index depends on this order.
    ''' </summary>
    Public Sub AdicionaMenuOperacoes()
        Try
            Dim indice As Integer = 0
            Dim newGroup As TileGroup
            Dim tabAbas As New TileBar
            Dim tiMais As New TileBarItem
            Dim ddMais As New TileBarDropDownContainer
            Dim tiRow As TileBarRow
            Dim contDropItems As Integer = 0
            Dim subGrupo As Integer = 0

            tbMenu.Groups.Clear()
            'configuração do TileBar
            tbMenu.ItemSize = 60
            tbMenu.WideTileWidth = 150
            tbMenu.AllowSelectedItem = True
            tbMenu.AutoSelectFocusedItem = True
            tbMenu.SelectionColor = Color.Transparent
            tbMenu.AllowSelectedItemBorder = True
            tbMenu.AppearanceItem.Selected.BackColor = Color.Gray
            tbMenu.AppearanceItem.Selected.BorderColor = Color.DodgerBlue
            tbMenu.SelectionBorderWidth = 10
            tbMenu.ItemBorderVisibility = TileItemBorderVisibility.Always

            TileAdicionaGrupo("MONTAGEM", "MONTAGEM", Nothing)

            If tbMenu.Groups.Count > 0 Then
            End If
            ' Group 0 is the MONTAGEM group just created, because Groups was cleared above.
            tbMenu.Groups(0).Items(0).Image = My.Resources.carrinhoDeselecionado30x30Branco
            tbMenu.Groups(0).Items(0).ImageAlignment = TileItemContentAlignment.TopLeft
            tbMenu.Groups(0).Items(0).AppearanceItem.Normal.BackColor = Color.LightGray
            ' subGrupo holds the index of the next group to be added, so it must be advanced once
            ' after each TileAdicionaGrupo call; skipping an increment would style the wrong tile.
            subGrupo += 1
            If cadastro.Produtos.DtProdutosMontagem.Rows.Count <= 0 Then
                tbMenu.Groups(0).Items(0).Visible = False
            End If

            TileAdicionaGrupo("OBRIGATÓRIO", "OBRIGATÓRIO", Nothing)
            tbMenu.Groups(subGrupo).Items(0).Image = My.Resources.obrigatorioDeSelecionadoBranco30x30
            tbMenu.Groups(subGrupo).Items(0).ImageAlignment = TileItemContentAlignment.TopLeft
            tbMenu.Groups(subGrupo).Items(0).AppearanceItem.Normal.BackColor = Color.LightGray
            If Not IsNothing(cadastro.Produtos.DtProdutosObrigatorios) Then
                If cadastro.Produtos.DtProdutosObrigatorios.Rows.Count <= 0 Then
                    tbMenu.Groups(subGrupo).Items(0).Visible = False
                End If
            Else
                tbMenu.Groups(subGrupo).Items(0).Visible = False
            End If
            subGrupo += 1

            TileAdicionaGrupo("ADICIONAIS", "ADICIONAIS", Nothing)
            tbMenu.Groups(subGrupo).Items(0).Image = My.Resources.maisDeSelecionadoBranco30x30
            tbMenu.Groups(subGrupo).Items(0).ImageAlignment = TileItemContentAlignment.TopLeft
            tbMenu.Groups(subGrupo).Items(0).AppearanceItem.Normal.BackColor = Color.LightGray
            If Not IsNothing(cadastro.Produtos.DtProdutosAdicionais) Then
                If cadastro.Produtos.DtProdutosAdicionais.Rows.Count <= 0 Then
                    tbMenu.Groups(subGrupo).Items(0).Visible = False
                End If
            Else
                tbMenu.Groups(subGrupo).Items(0).Visible = False
            End If
            subGrupo += 1

            TileAdicionaGrupo("FINALIZAR (F5)", "FINALIZAR", Nothing)
            tbMenu.Groups(subGrupo).Items(0).Image = My.Resources.finalizaPadrao32x32
            tbMenu.Groups(subGrupo).Items(0).ImageAlignment = TileItemContentAlignment.TopLeft
            tbMenu.Groups(subGrupo).Items(0).AppearanceItem.Normal.BackColor = Color.LightGray
            subGrupo += 1

            ' Selects the first visible tile among the three option groups. FINALIZAR is never
            ' auto-selected, and when all three are hidden no tile is selected.
            If tbMenu.Groups(0).Items(0).Visible = True Then
                tbMenu.SelectedItem = tbMenu.Groups(0).Items(0)
            Else
                If tbMenu.Groups(1).Items(0).Visible = True Then
                    tbMenu.SelectedItem = tbMenu.Groups(1).Items(0)
                Else
                    If tbMenu.Groups(2).Items(0).Visible = True Then
                        tbMenu.SelectedItem = tbMenu.Groups(2).Items(0)
                    End If
                End If
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Appends one new group holding a single wide item whose Tag carries an identifier separate
    ''' from the displayed text, e.g. text "FINALIZAR (F5)" with tag "FINALIZAR". Callers reach the
    ''' new group by position, so a failure here, which is only logged, leaves fewer groups than
    ''' their counter expects.
    ''' </summary>
    Sub TileAdicionaGrupo(ByVal textoGrupo As String, ByVal tagGrupo As String, ByVal ddContainer As TileBarDropDownContainer)
        Try
            Dim newGroup As TileGroup
            Dim newItem As TileBarItem

            ' Groups.Add returns the index of the appended group, which is used to fetch it back.
            Dim idx As Integer = tbMenu.Groups.Add(New TileBarGroup)
            newGroup = tbMenu.Groups(idx)

            newItem = New TileBarItem
            newItem.Text = textoGrupo
            newItem.Tag = tagGrupo
            newItem.ItemSize = TileBarItemSize.Wide
            If Not IsNothing(ddContainer) Then
                newItem.DropDownControl = ddContainer
            End If

            newGroup.Items.Add(newItem)

            ' Every item sends its click to eventoMenuTile; each rebuild creates new items, so
            ' each handler is attached once per item.
            AddHandler newGroup.Items(0).ItemClick, AddressOf eventoMenuTile

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the launch position and the edit id to 0 and hands the rest of the sale reset to
    ''' funcoesLocais.LimpaVariaveisVenda.
    ''' </summary>
    Public Sub LimpaVariaveis()
        Try
            posicaoLancamento = 0
            idLancamentoEdicao = 0
            funcoesLocais.LimpaVariaveisVenda(False)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the form rather than closing it, so the instance stays available to be shown again.
    ''' When verificarPedidoPendente is set and at least one item has been launched, it asks first;
    ''' the default button is No, and answering No leaves everything untouched.
    ''' </summary>
    Public Sub FecharForm(Optional ByVal verificarPedidoPendente As Boolean = False)
        Try

            If verificarPedidoPendente = True Then
                If vendasFuncoes.LancamentoDados.ListagemLancamento.Count > 0 Then
                    If MessageBox.Show("Existe um lançamento pendente, você deseja finalizar mesmo assim?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                        Exit Sub
                    End If
                End If
            End If

            ' Clearing comes only after the confirmation, so a cancelled close leaves the launch
            ' state as it was.
            LimpaVariaveis()

            Me.Hide()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one product to the combo's launch list and refreshes the grid. The product is the one
    ''' in vendasFuncoes.LancamentoDados.CodigoProduto, which the caller must set first.
    ''' setorLancamento decides the description prefix, the quantity and whether a discount applies.
    ''' A zero or negative qtdPedaco means qtdBaseProduto is used.
    ''' </summary>
    Public Sub GravaItemLancamentoCombo(setorLancamento As String, tituloObrigatorios As String, qtdPedaco As Double)
        Try
            Dim vlrTotal As Double = 0
            Dim vlrUnitario As Double = 0
            Dim vlrSubTotal As Double = 0
            Dim vlrDesconto As Double = 0
            Dim vlrAcrescimo As Double = 0
            Dim vlrTroco As Double = 0
            Dim vlrTotalDespesa As Double = 0
            Dim vlrTotalVenda As Double = 0
            Dim vlrCusto As Double = 0
            Dim itemLanctoProduto As TorvaBex.cls_lancamento_itens
            Dim saldoDesconto As Double = 0
            Dim qtdMaximaAdicional As Integer
            Dim descricaoProduto As String = ""
            Dim totalCortesia As Double = 0

            ' Example: called with 0 while qtdBaseProduto is 1, the item is launched with quantity
            ' 1.
            If qtdPedaco <= 0 Then
                qtdPedaco = qtdBaseProduto
            End If

            '--------------------------------- grava item base lançamento ------------------------------------
            itemLanctoProduto = New TorvaBex.cls_lancamento_itens

            itemLanctoProduto.Desconto = 0

            'obtém quantidade opcões máxima do produto
            cadastro.Produtos.DadosGerais.CodigoProduto = codigoProdutoPrincipal
            qtdMaximaAdicional = cadastro.Produtos.ObterQtdMaximaAdicional(vendasFuncoes.LancamentoDados.CodigoProduto, cadastro.Produtos.DadosGerais.GrupoAdicional)
            If qtdMaximaAdicional > 0 AndAlso setorLancamento = "ADICIONAL" AndAlso Not IsNothing(vendasFuncoes.LancamentoDados.ListagemLancamento) Then
                ' The limit counts every launched item whose description contains "Ad:", which is
                ' the prefix given to ADICIONAL items below, so changing that prefix silently
                ' disables the limit. The check applies only to ADICIONAL items, and an empty
                ' list has nothing to count.
                If vendasFuncoes.LancamentoDados.ListagemLancamento.FindAll(Function(i) i.Descricao.Contains("Ad:")).Count >= qtdMaximaAdicional Then
                    MsgBox("Quantidade máxima de ítens atingida! São permitidas apenas " & qtdMaximaAdicional & " opções.", MsgBoxStyle.Critical, "Cydarel")
                    Exit Sub
                End If
            End If

            ' Loads the launched product's price, description, unit and promotion title from the
            ' local database. Every field copied into the item below comes from this search, so a
            ' failed search exits without adding anything.
            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.DadosGerais.CodigoProduto = vendasFuncoes.LancamentoDados.CodigoProduto
            'recupera valores do produto
            If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(TipoConexaoBancoDados.LOCAL, True, False, False, False, "", False) = False Then
                MsgBox("Não foi possível obter os dados do proudto!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If

            ' Only BASE items get a discount. The value is read back from LancamentoDados.Desconto
            ' after HappyObterValorDesconto, and that field is zeroed first so the item gets 0
            ' rather than an earlier item's value if the call sets nothing.
            If setorLancamento = "BASE" Then
                vendasFuncoes.LancamentoDados.Desconto = 0
                vendasFuncoes.HappyObterValorDesconto(cadastro.Produtos.DadosGerais.PrecoVenda, qtdBaseProduto, cadastro.Produtos.DadosGerais.HappyTitulo, vendasFuncoes.LancamentoDados.Modulo)
                itemLanctoProduto.Desconto = vendasFuncoes.LancamentoDados.Desconto
            End If

            ' The prefix lets the list be filtered by kind later, as the add-on limit above does
            ' with "Ad:". Add-ons always take qtdBaseProduto, whatever quantity was passed.
            If setorLancamento = "MONTAGEM" Then
                descricaoProduto = "It: "
            ElseIf setorLancamento = "ADICIONAL" Then
                descricaoProduto = "Ad: "
                qtdPedaco = qtdBaseProduto
            Else  'obrigatorios
                ' Any sector other than MONTAGEM and ADICIONAL, BASE included, takes this branch.
                ' The first launched item with the same title is removed, so a new pick in a
                ' required group replaces the old one. Exit For stops right after Remove, because
                ' the removal shifts the remaining indexes while the loop bound stays fixed from
                ' the start.
                If tituloObrigatorios <> "" And Not IsNothing(vendasFuncoes.LancamentoDados.ListagemLancamento) Then
                    For i As Integer = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
                        If vendasFuncoes.LancamentoDados.ListagemLancamento(i).Titulo = tituloObrigatorios Then
                            vendasFuncoes.LancamentoDados.ListagemLancamento.Remove(vendasFuncoes.LancamentoDados.ListagemLancamento(i))
                            Exit For
                        End If
                    Next
                End If
                descricaoProduto = "Ob: "
            End If

            ' Reached only when qtdBaseProduto is also not positive; by then a replaced required
            ' item has already been removed.
            If qtdPedaco <= 0 Then
                MsgBox("Quantidade inválida do produto!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If

            ' The list is created on first use; the checks above skip themselves while it is
            ' Nothing.
            If IsNothing(vendasFuncoes.LancamentoDados.ListagemLancamento) Then
                vendasFuncoes.LancamentoDados.ListagemLancamento = New List(Of TorvaBex.cls_lancamento_itens)
            End If

            itemLanctoProduto.Acrescimo = 0
            itemLanctoProduto.CodigoProduto = vendasFuncoes.LancamentoDados.CodigoProduto
            itemLanctoProduto.Descricao = descricaoProduto & cadastro.Produtos.DadosGerais.DescricaoProduto
            itemLanctoProduto.PrecoVenda = cadastro.Produtos.DadosGerais.PrecoVenda
            itemLanctoProduto.Quantidade = qtdPedaco
            ' CStr uses the current culture, so QtdTexto shows that culture's decimal separator.
            itemLanctoProduto.QtdTexto = CStr(qtdPedaco)
            itemLanctoProduto.SetorLancamento = setorLancamento
            ' SubTotal and Total are price times quantity passed through FormataMoedaBrasil with 2
            ' decimals; e.g. 12.50 × 0.5 gives 6.25.
            itemLanctoProduto.SubTotal = utilitarios.FormataMoedaBrasil(cadastro.Produtos.DadosGerais.PrecoVenda * qtdPedaco, True, 2)
            itemLanctoProduto.Titulo = tituloObrigatorios
            itemLanctoProduto.Total = utilitarios.FormataMoedaBrasil(cadastro.Produtos.DadosGerais.PrecoVenda * qtdPedaco, True, 2)
            itemLanctoProduto.Unidade = cadastro.Produtos.DadosGerais.UnidadeVenda

            'adiciona novo item
            vendasFuncoes.LancamentoDados.ListagemLancamento.Add(itemLanctoProduto)

            'carrega grid
            CarregaProdutosLancados()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the grid's table from the launch list on every call and recomputes the total shown
    ''' in lblTotal.
    ''' </summary>
    Public Sub CarregaProdutosLancados()
        Try
            Dim vlrTotal As Double = 0
            Dim setor As Integer = 0
            Dim tableProdutosLancados As New DataTable
            ' The focused row is captured before rebinding so it can be restored afterwards; an
            ' empty grid gives 0.
            Dim rowHandleAtual As Integer = IIf(tvProdutos.RowCount > 0, tvProdutos.FocusedRowHandle, 0)

            tableProdutosLancados.Columns.Add("codigo", GetType(Double))
            tableProdutosLancados.Columns.Add("descricao", GetType(String))
            tableProdutosLancados.Columns.Add("precoUnitario", GetType(Double))
            tableProdutosLancados.Columns.Add("qtd", GetType(Double))
            tableProdutosLancados.Columns.Add("total", GetType(Double))
            tableProdutosLancados.Columns.Add("titulo", GetType(String))
            tableProdutosLancados.Columns.Add("sequencia", GetType(Integer))
            tableProdutosLancados.Columns.Add("obs", GetType(String))

            For i As Integer = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
                ' The sequencia column holds a sector rank: -1 for BASE, 0 for MONTAGEM, 1 for
                ' OBRIGATORIO and 2 for ADICIONAL. Sorting on it groups the rows in that order.
                ' MONTAGEM items add nothing to the total. A sector that matches no case keeps the
                ' previous row's rank (0 on the first row) and also adds nothing.
                Select Case vendasFuncoes.LancamentoDados.ListagemLancamento(i).SetorLancamento

                    Case "BASE"
                        setor = -1
                        vlrTotal += vendasFuncoes.LancamentoDados.ListagemLancamento(i).Total

                    Case "MONTAGEM"
                        setor = 0

                    Case "OBRIGATORIO"
                        setor = 1
                        vlrTotal += vendasFuncoes.LancamentoDados.ListagemLancamento(i).Total

                    Case "ADICIONAL"
                        setor = 2
                        vlrTotal += vendasFuncoes.LancamentoDados.ListagemLancamento(i).Total

                End Select

                ' Each item's discount is subtracted whatever its sector, and the running total is
                ' rounded to 2 decimals on every pass. Example: BASE 30.00 with a discount of
                ' 3.00, then an ADICIONAL at 5.00, gives 30 − 3 = 27 and then 27 + 5 = 32.
                vlrTotal = utilitarios.FormataMoedaBrasil(vlrTotal - vendasFuncoes.LancamentoDados.ListagemLancamento(i).Desconto, True, 2)

                tableProdutosLancados.Rows.Add(vendasFuncoes.LancamentoDados.ListagemLancamento(i).CodigoProduto, vendasFuncoes.LancamentoDados.ListagemLancamento(i).Descricao, vendasFuncoes.LancamentoDados.ListagemLancamento(i).PrecoVenda, vendasFuncoes.LancamentoDados.ListagemLancamento(i).QtdTexto, vendasFuncoes.LancamentoDados.ListagemLancamento(i).Total, vendasFuncoes.LancamentoDados.ListagemLancamento(i).Titulo, setor, vendasFuncoes.LancamentoDados.ListagemLancamento(i).Observacao)
            Next

            grdControlProdutos.DataSource = tableProdutosLancados
            ' Ascending sort on the sector rank puts the base item first and add-ons last,
            ' whatever order they were launched in.
            tvProdutos.Columns("sequencia").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending

            If tableProdutosLancados.Rows.Count > 0 Then
                tvProdutos.FocusedRowHandle = tableProdutosLancados.Rows.Count - 1
            End If

            lblTotal.Text = "R$ " & utilitarios.FormataMoedaBrasil(vlrTotal, True, 2) & Space(2)

            ' Focus returns to the handle captured at the start, replacing the last-row focus set
            ' above, before CarregaObservacao and VerificaStatusBotoes run.
            tvProdutos.FocusedRowHandle = rowHandleAtual
            CarregaObservacao()

            VerificaStatusBotoes()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub


End Class
