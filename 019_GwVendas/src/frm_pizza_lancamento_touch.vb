''' <summary>
''' Builds one pizza order line on a touch or keyboard screen, holding flavors (MONTAGEM), required
''' choices (OBRIGATORIO) and extras (ADICIONAL) in the shared list
''' vendasFuncoes.LancamentoDados.ListagemLancamento, with codigoProdutoPrincipal as the main pizza
''' code (0 until one is chosen). Every add goes through GravaItemLancamentoPizza, which validates
''' the item, appends it and re-splits the flavor shares; CarregaProdutosLancados then rebuilds the
''' grid and total, and VerificaStatusBotoes recolors the menu tiles. NovoFormLoad runs on first
''' display and after the first item is chosen: it reloads an edited order, builds the tile menu and
''' hosts the child selection forms. Typed codes go from KeyUp to PesquisaProduto and
''' ConsultaProduto, which fill the labels, and on Enter to GravaProdutoTeclado, which picks the
''' sector. FinalizaPedido hands the list on for processing, cancels the edited original if there is
''' one, and then FecharForm clears the shared state and hides the form.
''' </summary>
Public Class frm_pizza_lancamento_touch

	'-------------------------------------------------------------------------------------------------------------------------------------------
	'VARIAVEIS GLOBAIS
	Public codigoProdutoPrincipal As Double = 0
	''' <summary>
	''' When greater than zero the form is editing an existing order line: NovoFormLoad reloads that
	''' line's items and FinalizaPedido cancels the original once the new items are processed.
	''' </summary>
	Public idLancamentoEdicao As Double = 0
	''' <summary>
	''' Maximum number of flavors. It is refreshed from the product record on each flavor add, and 0
	''' means no limit is enforced.
	''' </summary>
	Private qtdMaximaPizza As Double = 0
	''' <summary>
	''' Required-choice group of the pizza last added by keyboard. GravaProdutoTeclado uses it to
	''' decide whether a non-pizza code is a required choice.
	''' </summary>
	Private grupoObrigatorio As String = ""
	''' <summary>
	''' Extra group of the pizza last added by keyboard. When empty, GravaProdutoTeclado accepts any
	''' non-pizza code as an extra instead of rejecting it.
	''' </summary>
	Private grupoAdicional As String = ""

	'-------------------------------------------------------------------------------------------------------------------------------------------
	'FUNÇÔES PUBLICAS E PRIVADAS
	Public Sub NovoFormLoad(Optional gravarItem As Boolean = True)
		Try
			tituloForm.lblTituloBrancoSuperior.Text = "   Montagem"
			' Editing reloads the stored items first, so the menu built below can see the
			' special-product tables that this reload fills.
			If idLancamentoEdicao > 0 Then
				CarregaProdutosEdicao()
			End If

			' Runs only for a new line that has no main product yet but has a product waiting in
			' the shared data. That product becomes the main pizza, and its record supplies the
			' flavor limit.
			If codigoProdutoPrincipal = 0 And vendasFuncoes.LancamentoDados.CodigoProduto > 0 And idLancamentoEdicao = 0 Then
				codigoProdutoPrincipal = vendasFuncoes.LancamentoDados.CodigoProduto

				cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
				cadastro.Produtos.DadosGerais.CodigoProduto = vendasFuncoes.LancamentoDados.CodigoProduto
				cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.SQLSERVER, True, True, False, False, "", False)

				qtdMaximaPizza = cadastro.Produtos.DadosGerais.PizzaQtdMaxima
			End If
			NovoLancamento()
			' gravarItem is False when the caller has already added the item (GravaProdutoTeclado)
			' or has just emptied the list on purpose (CancelaLancamentoEspecial), so the product
			' is not recorded twice.
			If vendasFuncoes.LancamentoDados.CodigoProduto > 0 And idLancamentoEdicao = 0 Then
				If gravarItem Then GravaItemLancamentoPizza("MONTAGEM", "")
			End If
			CarregaMapa()
			' The keyboard layout shows the code, observation, description, unit and price fields
			' and clears them for entry; the touch layout hides them and relies on the tiles and
			' hosted forms.
			If vendasFuncoes.Abertura.ETelaTouch = False Then
				lciCodigoProduto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
				lciObservacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
				lciDescricaoProduto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
				lciUnidade.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
				lciPrecoVenda.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
				NovaConsultaProduto(True, True)
			Else
				lciCodigoProduto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
				lciObservacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
				lciDescricaoProduto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
				lciUnidade.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
				lciPrecoVenda.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
			End If

		Catch ex As Exception
			funcoesLocais.GravaErroGeral(ex, False)
		End Try
	End Sub

	''' <summary>
	''' Resets the entry fields between items. limparCodigo False keeps the typed code, which
	''' ConsultaProduto uses when a lookup fails so the user can correct the code.
	''' </summary>
	Public Sub NovaConsultaProduto(Optional habilitarFocusCodigo As Boolean = True,
								   Optional limparCodigo As Boolean = True)
		Try
			If limparCodigo Then txtCodigo.txt.Text = ""
			txtQtd.txt.Text = ""
			cboObservacao.cbo.Text = ""
			lblDescricao.Text = ""
			lblUnidade.Text = ""
			lblPrecoVenda.Text = "0,00"
			If habilitarFocusCodigo Then txtCodigo.Focus()
		Catch ex As Exception
			funcoesLocais.GravaErroGeral(ex, True)
		End Try
	End Sub

	''' <summary>
	''' Rebuilds the item list of the order line being edited, one sector at a time: pizzas, then
	''' miscellaneous, then required choices, then extras. Each row goes through
	''' GravaItemLancamentoPizza, so flavor shares are recalculated as each flavor is added, just as
	''' if it had been typed again.
	''' </summary>
	Public Sub CarregaProdutosEdicao()
		Try
			Dim dtListagemPedidosPizza As New DataTable
			dtListagemPedidosPizza = vendasFuncoes.CarregaItensMontagem(idLancamentoEdicao, TorvaBex.SetorProdutoEspecial.PIZZAS, TorvaBex.OpcaoTabelaProdutosVendidosEnum.GW_VENDAS)
			For linha = 0 To dtListagemPedidosPizza.Rows.Count - 1
				' Only the first pizza row loads the special-product links. That fills the
				' required and extra tables that the later loops and the menu read.
				If linha = 0 Then
					'carrega o código principal e vinculos com produtos especiais
					cadastro.Produtos.DadosGerais.CodigoProduto = dtListagemPedidosPizza.Rows(linha)("codigo_produto")
					cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
					cadastro.Produtos.CarregaProdutosEspeciais(GwCadastro.OpcaoProdutosEspeciais.PIZZA)
				End If
				'carrega os ítens da pizza
				codigoProdutoPrincipal = dtListagemPedidosPizza.Rows(linha)("codigo_produto")
				' GravaItemLancamentoPizza reads the item code from the shared data, so it must be
				' set before each call.
				vendasFuncoes.LancamentoDados.CodigoProduto = dtListagemPedidosPizza.Rows(linha)("codigo_produto")
				GravaItemLancamentoPizza("MONTAGEM", "")
			Next

			' Miscellaneous items are stored under MONTAGEM, so they take part in the share split
			' with the pizza flavors.
			dtListagemPedidosPizza = vendasFuncoes.CarregaItensMontagem(idLancamentoEdicao, TorvaBex.SetorProdutoEspecial.DIVERSOS, TorvaBex.OpcaoTabelaProdutosVendidosEnum.GW_VENDAS)
			For linha = 0 To dtListagemPedidosPizza.Rows.Count - 1
				vendasFuncoes.LancamentoDados.CodigoProduto = dtListagemPedidosPizza.Rows(linha)("codigo_produto")
				GravaItemLancamentoPizza("MONTAGEM", "")
			Next

			dtListagemPedidosPizza = vendasFuncoes.CarregaItensMontagem(idLancamentoEdicao, TorvaBex.SetorProdutoEspecial.OBRIGATORIO, TorvaBex.OpcaoTabelaProdutosVendidosEnum.GW_VENDAS)
			For linha = 0 To dtListagemPedidosPizza.Rows.Count - 1
				vendasFuncoes.LancamentoDados.CodigoProduto = dtListagemPedidosPizza.Rows(linha)("codigo_produto")
				'faz check do produto obrigatório já selecionado
				For achaCheck = 0 To cadastro.Produtos.DtProdutosObrigatorios.Rows.Count - 1
					' Marks the matching row in the required-products table by title and code, so
					' the required-choice screen shows that choice as already selected. Only the
					' first match is marked.
					If cadastro.Produtos.DtProdutosObrigatorios.Rows(achaCheck)("titulo") = dtListagemPedidosPizza.Rows(linha)("titulo_especial") _
						And cadastro.Produtos.DtProdutosObrigatorios.Rows(achaCheck)("codigo") = dtListagemPedidosPizza.Rows(linha)("codigo_produto") Then

						cadastro.Produtos.DtProdutosObrigatorios.Rows(achaCheck)("check") = 1
						Exit For
					End If
				Next
				' The stored title is passed on so GravaItemLancamentoPizza keeps one selection
				' per required title.
				GravaItemLancamentoPizza("OBRIGATORIO", dtListagemPedidosPizza.Rows(linha)("titulo_especial"))
			Next

			dtListagemPedidosPizza = vendasFuncoes.CarregaItensMontagem(idLancamentoEdicao, TorvaBex.SetorProdutoEspecial.ADICIONAL, TorvaBex.OpcaoTabelaProdutosVendidosEnum.GW_VENDAS)
			For linha = 0 To dtListagemPedidosPizza.Rows.Count - 1
				vendasFuncoes.LancamentoDados.CodigoProduto = dtListagemPedidosPizza.Rows(linha)("codigo_produto")
				GravaItemLancamentoPizza("ADICIONAL", "")
			Next

			CarregaMapa()
		Catch ex As Exception
			funcoesLocais.GravaErroGeral(ex, False)
		End Try
	End Sub

	''' <summary>
	''' Rebuilds the grid from the shared item list and sums the Total of every item into the footer
	''' total. Acrescimo is already included in Total, so a top-price surcharge is counted.
	''' </summary>
	Public Sub CarregaProdutosLancados()
		Try
			Dim totalPedido As Double = 0
			Dim setorProduto As Integer = 0
			Dim linhaGridFocus As Integer = 0
			Dim dtMontagem As New DataTable
			' The focused row is saved before the rebind so that a refresh does not move the
			' user's selection.
			If tvProdutos.RowCount > 0 Then
				linhaGridFocus = tvProdutos.FocusedRowHandle
			End If

			dtMontagem.Columns.Add("codigo", GetType(Double))
			dtMontagem.Columns.Add("descricao", GetType(String))
			dtMontagem.Columns.Add("precoUnitario", GetType(Double))
			dtMontagem.Columns.Add("qtdTexto", GetType(String))
			dtMontagem.Columns.Add("total", GetType(Double))
			dtMontagem.Columns.Add("titulo", GetType(String))
			dtMontagem.Columns.Add("sequencia", GetType(Integer))
			dtMontagem.Columns.Add("obs", GetType(String))

			' sequencia maps sectors to 0, 1 and 2 so that the ascending sort set below lists
			' flavors first, then required choices, then extras, whatever order they were added
			' in.
			For linha As Integer = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
				Select Case vendasFuncoes.LancamentoDados.ListagemLancamento(linha).SetorLancamento
					Case "MONTAGEM"
						setorProduto = 0
					Case "OBRIGATORIO"
						setorProduto = 1
					Case "ADICIONAL"
						setorProduto = 2
				End Select
				' The column order must match the Columns.Add calls above, because Rows.Add fills
				' values by position.
				dtMontagem.Rows.Add(vendasFuncoes.LancamentoDados.ListagemLancamento(linha).CodigoProduto,
									vendasFuncoes.LancamentoDados.ListagemLancamento(linha).Descricao,
									vendasFuncoes.LancamentoDados.ListagemLancamento(linha).PrecoVenda,
									vendasFuncoes.LancamentoDados.ListagemLancamento(linha).QtdTexto,
									vendasFuncoes.LancamentoDados.ListagemLancamento(linha).Total,
									vendasFuncoes.LancamentoDados.ListagemLancamento(linha).Titulo,
									setorProduto,
									vendasFuncoes.LancamentoDados.ListagemLancamento(linha).Observacao)
				totalPedido += vendasFuncoes.LancamentoDados.ListagemLancamento(linha).Total
			Next
			grdControlProdutos.DataSource = dtMontagem
			tvProdutos.Columns("sequencia").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
			If (dtMontagem.Rows.Count > 0) Then tvProdutos.FocusedRowHandle = dtMontagem.Rows.Count - 1
			lblTotal.Text = "R$ " & utilitarios.FormataMoedaBrasil(totalPedido, True, 2) & Space(2)
			CarregaMapa()
			' The saved handle is restored after the rebind and overrides the jump to the last row
			' on the line above.
			If tvProdutos.RowCount > 0 Then tvProdutos.FocusedRowHandle = linhaGridFocus
			' Tile colors depend on the items now in the list, so they are updated after every
			' rebuild.
			VerificaStatusBotoes()
		Catch ex As Exception
			funcoesLocais.GravaErroGeral(ex, False)
		End Try
	End Sub

	Public Sub CarregaMapa()
		Try
		Catch ex As Exception
			funcoesLocais.GravaErroGeral(ex, True)
		End Try
	End Sub

	''' <summary>
	''' The menu is built before the child forms are hosted; AdicionaMenuOperacoes reads the
	''' special-product tables to decide which tiles are visible.
	''' </summary>
	Public Sub NovoLancamento()
		Try
			AdicionaMenuOperacoes()
			IncluiFormulariosPagFrame()
		Catch ex As Exception
			funcoesLocais.GravaErroGeral(ex, False)
		End Try
	End Sub

	''' <summary>
	''' Hosts the three selection forms inside the navigation pages. TopLevel must be False before a
	''' Form can be added to another control's Controls collection, or WinForms throws.
	''' </summary>
	Public Sub IncluiFormulariosPagFrame()
		Try
			pagMontagem.Controls.Clear()
			navFrame.SelectedPage = pagMontagem
			' The montage form instance is reused if it already exists. The required and extra
			' forms below are disposed and replaced, so each load starts with new instances for
			' the current pizza.
			If IsNothing(form_pizza_montagem_touch) Then form_pizza_montagem_touch = New frm_pizza_montagem_touch
			form_pizza_montagem_touch.TopLevel = False
			form_pizza_montagem_touch.Dock = DockStyle.Fill
			pagMontagem.Controls.Add(form_pizza_montagem_touch)
			form_pizza_montagem_touch.Show()

			If Not IsNothing(form_pizza_obrigatorio_touch) Then form_pizza_obrigatorio_touch.Dispose()
			If IsNothing(form_pizza_obrigatorio_touch) Then form_pizza_obrigatorio_touch = New frm_pizza_obrigatorio_touch
			form_pizza_obrigatorio_touch = New frm_pizza_obrigatorio_touch
			form_pizza_obrigatorio_touch.TopLevel = False
			form_pizza_obrigatorio_touch.opcaoProduto = GwCadastro.OpcaoProdutosEspeciais.PIZZA
			pagObrigatorio.Controls.Add(form_pizza_obrigatorio_touch)
			form_pizza_obrigatorio_touch.Show()

			If Not IsNothing(form_pizza_adicionais_touch) Then form_pizza_adicionais_touch.Dispose()
			If IsNothing(form_pizza_adicionais_touch) Then form_pizza_adicionais_touch = New frm_pizza_adicionais_touch
			form_pizza_adicionais_touch = New frm_pizza_adicionais_touch
			form_pizza_adicionais_touch.TopLevel = False
			form_pizza_adicionais_touch.opcaoProduto = GwCadastro.OpcaoProdutosEspeciais.PIZZA
			pagAdicionais.Controls.Add(form_pizza_adicionais_touch)
			form_pizza_adicionais_touch.Show()
			' The montage page is selected again at the end, so the flavors page is the one
			' showing after the reload.
			navFrame.SelectedPage = pagMontagem

		Catch ex As Exception
			funcoesLocais.GravaErroGeral(ex, False)
		End Try
	End Sub

	''' <summary>
	''' Clears everything tied to the current pizza: the shared sale data, the routing groups, the
	''' edit id, the main code and the limit. The next opening then starts as a new line.
	''' </summary>
	Public Sub LimpaVariaveisSaida()
		Try
			funcoesLocais.LimpaVariaveisVenda(False)
			grupoObrigatorio = ""
			grupoAdicional = ""
			idLancamentoEdicao = 0
			codigoProdutoPrincipal = 0
			qtdMaximaPizza = 0
			lblTotal.Text = "0,00"
			NovaConsultaProduto(True, True)
			grdControlProdutos.DataSource = Nothing
			' Relies on form_pizza_montagem_touch still existing. FecharForm sets the reference to
			' Nothing only after this call.
			form_pizza_montagem_touch.montagemManual = False
		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Cydarel")
		End Try
	End Sub

	''' <summary>
	''' With verificarLancamentoPendente True (Esc) the user is asked before pending items are
	''' discarded; the default answer is No, which keeps the form open. Finishing or the close
	''' button skips the question.
	''' </summary>
	Public Sub FecharForm(Optional verificarLancamentoPendente As Boolean = False)
		Try
			If verificarLancamentoPendente Then
				If Not IsNothing(vendasFuncoes.LancamentoDados.ListagemLancamento) Then
					If vendasFuncoes.LancamentoDados.ListagemLancamento.Count > 0 Then
						If MessageBox.Show("Existe um lançamento pendente, você deseja finalizar mesmo assim?", "Cydarel",
													 MessageBoxButtons.YesNo,
													 MessageBoxIcon.Question,
													 MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then
							txtCodigo.Focus()
							Exit Sub
						End If
					End If
				End If
			End If
			LimpaVariaveisSaida()
			' The form is hidden, not closed, so this instance is reused. Dropping the montage
			' form reference makes the next opening create a new one.
			form_pizza_montagem_touch = Nothing
			Me.Hide()
		Catch ex As Exception
			funcoesLocais.GravaErroGeral(ex, False)
		End Try
	End Sub

	''' <summary>
	''' Rebuilds the four tiles in a fixed order: montage, required, extras, finish.
	''' VerificaStatusBotoes addresses them as Groups(0) to Groups(3), so this order must be kept.
	''' </summary>
	Public Sub AdicionaMenuOperacoes()
		Try
			Dim eId As Integer = 0

			tbMenu.Groups.Clear()
            tbMenu.ItemSize = 60
            tbMenu.WideTileWidth = 150

			TileAdicionaGrupo("MONTAGEM", "MONTAGEM", Nothing)
			tbMenu.Groups(0).Items(0).Image = My.Resources.carrinhoDeselecionado30x30Branco
			tbMenu.Groups(0).Items(0).ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft

            eId += 1
            TileAdicionaGrupo("OBRIGATÓRIO", "OBRIGATÓRIO", Nothing)
			tbMenu.Groups(eId).Items(0).Image = My.Resources.obrigatorioDeSelecionadoBranco30x30
			tbMenu.Groups(eId).Items(0).ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
			' The required tile is hidden when the pizza has no required products, whether the
			' table is Nothing or has no rows.
			If Not IsNothing(cadastro.Produtos.DtProdutosObrigatorios) Then
				If Not cadastro.Produtos.DtProdutosObrigatorios.Rows.Count > 0 Then
					tbMenu.Groups(eId).Items(0).Visible = False
				End If
			Else
				tbMenu.Groups(eId).Items(0).Visible = False
			End If

			eId += 1
			TileAdicionaGrupo("ADICIONAIS", "ADICIONAIS", Nothing)
			tbMenu.Groups(eId).Items(0).Image = My.Resources.maisDeSelecionadoBranco30x30
			tbMenu.Groups(eId).Items(0).ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
			' The extras tile follows the same rule using the additional-products table.
			If Not IsNothing(cadastro.Produtos.DtProdutosAdicionais) Then
				If Not cadastro.Produtos.DtProdutosAdicionais.Rows.Count > 0 Then
					tbMenu.Groups(eId).Items(0).Visible = False
				End If
			Else
				tbMenu.Groups(eId).Items(0).Visible = False
			End If

			eId += 1
			TileAdicionaGrupo("FINALIZAR (F5)", "FINALIZAR", Nothing)
			tbMenu.Groups(eId).Items(0).Image = My.Resources.finalizaPadrao32x32
			tbMenu.Groups(eId).Items(0).ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
		Catch ex As Exception
			funcoesLocais.GravaErroGeral(ex, False)
		End Try
	End Sub

	''' <summary>
	''' Adds one tile in its own group and returns nothing. The tag is the key that eventoMenuTile
	''' switches on, so it must match one of its Case labels. A drop-down is attached only when a
	''' container is given.
	''' </summary>
	Public Sub TileAdicionaGrupo(textoGrupo As String, tagGrupo As String, ddContainer As DevExpress.XtraBars.Navigation.TileBarDropDownContainer)
		Try
			' Groups.Add returns the index of the new group, which is used to get the group back
			' as a TileGroup.
			Dim eId As Integer = tbMenu.Groups.Add(New DevExpress.XtraBars.Navigation.TileBarGroup)
			Dim tGrupo As DevExpress.XtraEditors.TileGroup = tbMenu.Groups(eId)
			Dim tItem As New DevExpress.XtraBars.Navigation.TileBarItem
			tItem.Text = textoGrupo
			tItem.Tag = tagGrupo
			tItem.ItemSize = DevExpress.XtraBars.Navigation.TileBarItemSize.Wide
			If Not IsNothing(ddContainer) Then tItem.DropDownControl = ddContainer
			tGrupo.Items.Add(tItem)
			AddHandler tGrupo.Items(0).ItemClick, AddressOf eventoMenuTile
		Catch ex As Exception
			funcoesLocais.GravaErroGeral(ex, False)
		End Try
	End Sub

	''' <summary>
	''' Removes one item and re-splits the remaining flavors. A handle below zero means the focused
	''' row, as used by the Delete key; the context button passes the clicked row's handle.
	''' </summary>
	Public Sub ExcluiItemGrid(linhaGrid As Integer)
		Try
			If tvProdutos.RowCount > 0 Then
				If linhaGrid < 0 Then linhaGrid = tvProdutos.FocusedRowHandle
				tvProdutos.FocusedRowHandle = linhaGrid
				Dim dr As DataRow = tvProdutos.GetFocusedDataRow
				Dim item As New TorvaBex.cls_lancamento_itens
				If Not IsNothing(dr) Then
					For linha = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
						' The grid row is matched to the list by title and code, and the first
						' match is removed. Flavors have an empty title, so removing a flavor that
						' appears twice removes its first occurrence.
						If vendasFuncoes.LancamentoDados.ListagemLancamento(linha).Titulo = dr("titulo").ToString _
						And vendasFuncoes.LancamentoDados.ListagemLancamento(linha).CodigoProduto = dr("codigo").ToString Then
							item = vendasFuncoes.LancamentoDados.ListagemLancamento(linha)
							vendasFuncoes.LancamentoDados.ListagemLancamento.Remove(item)
							' A titled item is a required choice, so its selection is also cleared
							' on the required-choice form.
							If dr("titulo").ToString <> "" Then
								If IsNothing(form_pizza_obrigatorio_touch) Then form_pizza_obrigatorio_touch = New frm_pizza_obrigatorio_touch
								form_pizza_obrigatorio_touch.ZeraSelecaoObrigatorio(dr("titulo").ToString)
							End If
							' The first remaining flavor is removed and added again through
							' GravaItemLancamentoPizza, which recomputes every flavor's share. For
							' example, deleting one of three flavors turns the remaining two from
							' 1/3 into 1/2 each. The observation is copied onto the re-added item,
							' which is now last. If the add fails, the item goes back to its old
							' position.
							If vendasFuncoes.LancamentoDados.ListagemLancamento.Count > 0 Then
								For linhaMontagem = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
									If vendasFuncoes.LancamentoDados.ListagemLancamento(linhaMontagem).SetorLancamento = "MONTAGEM" Then
										item = vendasFuncoes.LancamentoDados.ListagemLancamento(linhaMontagem)
										vendasFuncoes.LancamentoDados.CodigoProduto = item.CodigoProduto
										vendasFuncoes.LancamentoDados.ListagemLancamento.Remove(item)
										If GravaItemLancamentoPizza(item.SetorLancamento, item.Titulo) Then
											vendasFuncoes.LancamentoDados.ListagemLancamento(vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1).Observacao = item.Observacao
										Else
											vendasFuncoes.LancamentoDados.ListagemLancamento.Insert(linhaMontagem, item)
										End If
										Exit For
									End If
								Next
							End If
							Exit For
						End If
					Next
					' The grid is rebuilt even when no list item matched, so it stays in step with
					' the list.
					CarregaProdutosLancados()
				End If
				' In keyboard layout focus returns to the first grid row, so several deletions can
				' be made in a row with the Delete key.
				If lciCodigoProduto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
					If tvProdutos.RowCount > 0 Then
						tvProdutos.FocusedRowHandle = 0
						tvProdutos.Focus()
					End If
				End If
			End If
		Catch ex As Exception
			funcoesLocais.GravaErroGeral(ex, True)
		End Try
	End Sub

	''' <summary>
	''' The confirmation appears only in keyboard layout; touch finishes directly. The form is
	''' disabled during processing, so KeyDown ignores keys until it is enabled again.
	''' </summary>
	Public Sub FinalizaPedido(Optional perguntarAoUsuario As Boolean = True)
		Try
			If vendasFuncoes.Abertura.ETelaTouch = False And perguntarAoUsuario Then
				If MessageBox.Show("Você confirma a finalização deste produto?", "Cydarel",
											 MessageBoxButtons.YesNo,
											 MessageBoxIcon.Question,
											 MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.No Then
					Exit Sub
				End If
			End If
			Me.Enabled = False
			' The new items are processed before the original line is cancelled, so an edited
			' order is not left with neither version.
			vendasFuncoes.TratamentoProdutosEdicao(TorvaBex.TipoProdutoVenda.Pizza)
			If idLancamentoEdicao > 0 Then
				vendasFuncoes.CancelaLancamentoProdutoEspecial(idLancamentoEdicao, "ALTERAÇÃO PIZZA")
			End If
			Me.Enabled = True
			If perguntarAoUsuario Then funcoesLocais.BarraFechar()
			FecharForm(False)
		Catch ex As Exception
			' On failure the form is enabled again and the progress bar is closed, so the user is
			' not locked out.
			Me.Enabled = True
			If perguntarAoUsuario Then funcoesLocais.BarraFechar()
			funcoesLocais.GravaErroGeral(ex, False)
		End Try
	End Sub

	''' <summary>
	''' Cancels an already stored special-product line by its number. Zero or negative numbers are
	''' ignored.
	''' </summary>
	Public Sub CancelaOperacao(numeroPizza As Double)
		Try
			If numeroPizza > 0 Then
				vendasFuncoes.CancelaLancamentoProdutoEspecial(numeroPizza, "ERROR NO LANÇAMENTO DOS ITENS")
			End If
		Catch ex As Exception
			funcoesLocais.GravaErroGeral(ex, False)
		End Try
	End Sub

	''' <summary>
	''' With a product code, the first grid row showing that code is focused first. The observation
	''' is then attached to the first list item with the focused row's code. A second observation is
	''' appended with a space, so "sem cebola" plus "borda" becomes "sem cebola borda".
	''' </summary>
	Public Sub GravaObservacao(obsSelecionada As String, Optional codigoProdutoObs As Long = 0)
		Try
			If vendasFuncoes.LancamentoDados.ListagemLancamento.Count > 0 Then
				If codigoProdutoObs > 0 Then
					For linha = 0 To tvProdutos.RowCount - 1
						If CInt(tvProdutos.GetRowCellValue(linha, "codigo").ToString) = codigoProdutoObs Then
							tvProdutos.FocusedRowHandle = linha
							Exit For
						End If
					Next
				End If
				Dim dr As DataRow = tvProdutos.GetFocusedDataRow
				If IsNothing(dr) Then Exit Sub
				For linha = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
					If vendasFuncoes.LancamentoDados.ListagemLancamento(linha).CodigoProduto = dr("codigo").ToString Then
						If vendasFuncoes.LancamentoDados.ListagemLancamento(linha).Observacao = "" Then
							vendasFuncoes.LancamentoDados.ListagemLancamento(linha).Observacao = obsSelecionada
						Else
							vendasFuncoes.LancamentoDados.ListagemLancamento(linha).Observacao += " " & obsSelecionada
						End If
						Exit For
					End If
				Next
			End If
			' Rebuilding the grid shows the new observation and restores the focused row.
			CarregaProdutosLancados()
		Catch ex As Exception
			funcoesLocais.GravaErroGeral(ex, True)
		End Try
	End Sub

	''' <summary>
	''' Clears the observation of the first list item whose code matches the focused grid row.
	''' </summary>
	Public Sub ZeraObservacaoProduto()
		Try
			If tvProdutos.RowCount > 0 Then
				Dim dr As DataRow = tvProdutos.GetFocusedDataRow
				If IsNothing(dr) Then Exit Sub
				For linha = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
					If vendasFuncoes.LancamentoDados.ListagemLancamento(linha).CodigoProduto = dr("codigo").ToString Then
						vendasFuncoes.LancamentoDados.ListagemLancamento(linha).Observacao = ""
						Exit For
					End If
				Next
				CarregaProdutosLancados()
			End If
		Catch ex As Exception
			funcoesLocais.GravaErroGeral(ex, True)
		End Try
	End Sub

	''' <summary>
	''' Opens product search with codigoSelecionado reset to 0 first, so 0 afterwards means the
	''' dialog was closed without a choice.
	''' </summary>
	Public Sub AbreFormProcuraProdutos()
		Try
			If IsNothing(form_procura_produtos) Then form_procura_produtos = New frm_pesquisa_produtos
			form_procura_produtos.codigoSelecionado = 0
			form_procura_produtos.ShowDialog()
			If form_procura_produtos.codigoSelecionado > 0 Then
				vendasFuncoes.LancamentoDados.CodigoProduto = form_procura_produtos.codigoSelecionado
				cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
				cadastro.Produtos.DadosGerais.CodigoProduto = form_procura_produtos.codigoSelecionado
				If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.SQLSERVER, True, True, False, False, "", False) Then
					' A product that is found but not marked as a pizza is rejected. If the lookup
					' itself fails, the check is skipped and the code goes on to the steps below.
					If Not cadastro.Produtos.DadosGerais.Pizza Then
						MsgBox("Este item não esta configurado como pizza,operação cancelada!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Cydarel")
						Exit Sub
					End If
				End If
				' Without a main product, the montage special products are loaded and NovoFormLoad
				' records this code as the main pizza. Otherwise the code is added as another
				' flavor.
				If codigoProdutoPrincipal = 0 Then
					cadastro.Produtos.CarregaProdutosEspeciais(GwCadastro.OpcaoProdutosEspeciais.Montagem)
					NovoFormLoad(True)
				Else
					GravaItemLancamentoPizza("MONTAGEM", "")
				End If
			End If

		Catch ex As Exception
			funcoesLocais.GravaErroGeral(ex, False)
		End Try
	End Sub

	''' <summary>
	''' Recolors the tiles from the current list. Green marks a completed step and grey a missing
	''' one; the finish tile is blue only when both the montage and required steps are complete. It
	''' assumes the four tiles from AdicionaMenuOperacoes exist whenever any group exists.
	''' </summary>
	Public Sub VerificaStatusBotoes()
		Try
			Dim qtdRowsMontagem As Integer = 0
			Dim qtdRowsMontagemTotal As Integer = 0
			Dim PodeItensMontagem As Boolean = True
			Dim TemItensMontagem As Boolean = True
			Dim itemMontagem As Boolean = False

			If tbMenu.Groups.Count > 0 Then

				' All three images are first reset to their unselected versions, so a step that is
				' no longer satisfied after a deletion loses its selected image.
				tbMenu.Groups(0).Items(0).Image = My.Resources.carrinhoDeselecionado30x30Branco
				tbMenu.Groups(1).Items(0).Image = My.Resources.obrigatorioDeSelecionadoBranco30x30
				tbMenu.Groups(2).Items(0).Image = My.Resources.maisDeSelecionadoBranco30x30

				' The montage step counts as done when the pizza has no montage products, or when
				' at least one MONTAGEM item is in the list.
				If cadastro.Produtos.DtProdutosMontagem.Rows.Count > 0 Then
					PodeItensMontagem = False
					For linha As Integer = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
						If vendasFuncoes.LancamentoDados.ListagemLancamento(linha).SetorLancamento = "MONTAGEM" Then
							PodeItensMontagem = True
							Exit For
						End If
					Next
				End If

				If PodeItensMontagem Then
					tbMenu.Groups(0).Items(0).Image = My.Resources.carrinhoCompraSelecionado30x30Branco
					tbMenu.Groups(0).Items(0).AppearanceItem.Normal.BackColor = Color.FromArgb(83, 155, 51)
					tbMenu.Groups(0).Items(0).AppearanceItem.Selected.BackColor = Color.FromArgb(83, 155, 51)
				Else
					tbMenu.Groups(0).Items(0).AppearanceItem.Normal.BackColor = Color.LightGray
					tbMenu.Groups(0).Items(0).AppearanceItem.Selected.BackColor = Color.Gray
				End If

				qtdRowsMontagem = 0
				qtdRowsMontagemTotal = 0
				If Not IsNothing(cadastro.Produtos.DtProdutosObrigatorios) Then
					If cadastro.Produtos.DtProdutosObrigatorios.Rows.Count > 0 Then

						' Every distinct required title must have at least one list item. For
						' example, with titles Borda and Massa and only a Borda chosen, 1 of 2
						' titles is covered, so the step stays grey and finishing stays grey.
						Dim qry = (From dr As DataRow In cadastro.Produtos.DtProdutosObrigatorios _
								   Select dr("titulo")).Distinct

						For Each titulo As String In qry
							For linha As Integer = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
								If vendasFuncoes.LancamentoDados.ListagemLancamento(linha).Titulo = titulo Then
									qtdRowsMontagemTotal += 1
									Exit For
								End If
							Next
							qtdRowsMontagem += 1
						Next

						If qtdRowsMontagem <> qtdRowsMontagemTotal Then
							TemItensMontagem = False
						End If
					End If
				End If

				If TemItensMontagem Then
					tbMenu.Groups(1).Items(0).Image = My.Resources.obrigatorioSelecionadoBranco30x30
					tbMenu.Groups(1).Items(0).AppearanceItem.Normal.BackColor = Color.FromArgb(83, 155, 51)
					tbMenu.Groups(1).Items(0).AppearanceItem.Selected.BackColor = Color.FromArgb(83, 155, 51)
				Else
					tbMenu.Groups(1).Items(0).AppearanceItem.Normal.BackColor = Color.LightGray
					tbMenu.Groups(1).Items(0).AppearanceItem.Selected.BackColor = Color.Gray
				End If

				If vendasFuncoes.LancamentoDados.ListagemLancamento.Count > 0 Then
					For linha As Integer = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
						If vendasFuncoes.LancamentoDados.ListagemLancamento(linha).SetorLancamento = "ADICIONAL" Then
							itemMontagem = True
							Exit For
						End If
					Next
				End If

				' The extras tile is always orange because extras are optional. Only its image
				' changes once any ADICIONAL item exists.
				If itemMontagem Then tbMenu.Groups(2).Items(0).Image = My.Resources.maisSelecionadoBranco30x30
				tbMenu.Groups(2).Items(0).AppearanceItem.Normal.BackColor = Color.FromArgb(250, 137, 0)
				tbMenu.Groups(2).Items(0).AppearanceItem.Selected.BackColor = Color.FromArgb(250, 137, 0)

				If PodeItensMontagem And TemItensMontagem Then
					tbMenu.Groups(3).Items(0).AppearanceItem.Normal.BackColor = Color.FromArgb(0, 153, 207)
					tbMenu.Groups(3).Items(0).AppearanceItem.Selected.BackColor = Color.FromArgb(0, 153, 207)
				Else
					tbMenu.Groups(3).Items(0).AppearanceItem.Normal.BackColor = Color.LightGray
					tbMenu.Groups(3).Items(0).AppearanceItem.Selected.BackColor = Color.LightGray
				End If

			End If
		Catch ex As Exception
			funcoesLocais.GravaErroGeral(ex, True)
		End Try
	End Sub

	''' <summary>
	''' Passes the focused product code to the montage form so it shows that product's observation
	''' tiles.
	''' </summary>
	Public Sub CarregaObsSelecionada()
		Try
			If tvProdutos.RowCount > 0 Then
				Dim dRow As DataRow = tvProdutos.GetFocusedDataRow
				If IsNothing(dRow) Then Exit Sub
				form_pizza_montagem_touch.codigoProdutoSelecionado = dRow("codigo").ToString
				form_pizza_montagem_touch.CarregaObsTile()
			End If
		Catch ex As Exception
			funcoesLocais.GravaErroGeral(ex, True)
		End Try
	End Sub

	''' <summary>
	''' An empty code clears the fields. A numeric code is looked up directly. Any other text is
	''' stripped of accents and used as the search term in the product dialog; the chosen code is
	''' then written back and looked up.
	''' </summary>
	Public Sub PesquisaProduto()
		Try
			If Trim(txtCodigo.txt.Text) = "" Then
				NovaConsultaProduto(True, True)
			ElseIf IsNumeric(txtCodigo.txt.Text) Then
				ConsultaProduto(CDbl(txtCodigo.txt.Text))
			Else
				If Trim(txtCodigo.txt.Text) = "" Then
					ConsultaProduto(0)
				Else
					If IsNothing(form_procura_produtos) Then form_procura_produtos = New frm_pesquisa_produtos
					txtCodigo.txt.Text = Trim(utilitarios.RemoveAcentuacao(txtCodigo.txt.Text, False, True, 0, False, False, False, False, False))

					form_procura_produtos.teclandoManual = True
					form_procura_produtos.gwTxtPesquisa.txt.Text = txtCodigo.txt.Text
					' The field is cleared before the dialog opens, so an abandoned search leaves
					' no text that would be sent to lookup again.
					txtCodigo.txt.Text = ""
					form_procura_produtos.ShowDialog()
					If form_procura_produtos.codigoSelecionado > 0 Then
						txtCodigo.txt.Text = form_procura_produtos.codigoSelecionado
						ConsultaProduto(form_procura_produtos.codigoSelecionado)
					End If

				End If
			End If
		Catch ex As Exception
			funcoesLocais.GravaErroGeral(ex, True)
		End Try
	End Sub

	''' <summary>
	''' Fills the observation combo with the observations registered under the product's observation
	''' group. A product without a group, or a failed lookup, leaves the combo empty.
	''' </summary>
	Public Sub CarregaObservacaoCadastrada()
		Try
			Dim dt As New DataTable
			cboObservacao.cbo.Properties.Items.Clear()
			cadastro.Produtos.Observacao.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
			If IsNumeric(txtCodigo.txt.Text) Then
				cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
				cadastro.Produtos.DadosGerais.CodigoProduto = txtCodigo.txt.Text
				If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.SQLSERVER, True, True, False, False, "", False) Then
					If cadastro.Produtos.DadosGerais.grupoObservacao <> "" Then
						cadastro.Produtos.Observacao.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
						cadastro.Produtos.Observacao.Titulo = cadastro.Produtos.DadosGerais.grupoObservacao
						dt = cadastro.Produtos.Observacao.CarregaObservacaoPeloTitulo
						If dt.Rows.Count > 0 Then
							For linha = 0 To dt.Rows.Count - 1
								cboObservacao.cbo.Properties.Items.Add(dt.Rows(linha)("obs"))
							Next
						End If
					Else
						cboObservacao.cbo.Properties.Items.Clear()
					End If
				End If
			End If
			cboObservacao.cbo.Text = ""
		Catch ex As Exception
			funcoesLocais.GravaErroGeral(ex, True)
		End Try
	End Sub

	''' <summary>
	''' Enter in the code or observation field. A non-numeric code (for example empty) first tries
	''' PreFinalizacao, which finishes the order when items are pending. Otherwise the code is
	''' validated and routed: a pizza code becomes a flavor, and any other code becomes a required
	''' choice or an extra of the pizza already added.
	''' </summary>
	Public Sub GravaProdutoTeclado()
		Try
			Dim achouLancamento As Boolean = False
			If Not IsNumeric(txtCodigo.txt.Text) Then
				PreFinalizacao()
			End If
			' The montage-group check below is made against the main pizza, so its code is put
			' back into the shared product data first.
			If codigoProdutoPrincipal > 0 Then
				cadastro.Produtos.DadosGerais.CodigoProduto = codigoProdutoPrincipal
			End If
			If Not ValidaProdutoLancamentoTeclado() Then Exit Sub
			' Rejects codes outside the main pizza's montage group before any lookup of the code
			' itself.
			If Not cadastro.Produtos.EhItemDoGrupoMontagem(txtCodigo.txt.Text) Then
				MsgBox("Este item está fora desse grupo de montagem!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Cydarel")
				txtCodigo.txt.Focus()
				Exit Sub
			End If
			If IsNothing(vendasFuncoes.LancamentoDados.ListagemLancamento) Then
				vendasFuncoes.LancamentoDados.ListagemLancamento = New System.Collections.Generic.List(Of TorvaBex.cls_lancamento_itens)
			End If
			cadastro.Produtos.DadosGerais.CodigoProduto = txtCodigo.txt.Text
			If Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.SQLSERVER, True, True, False, False, "", False) Then
				MessageBox.Show("Produto inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
				txtCodigo.Focus()
				Exit Sub
			End If
			vendasFuncoes.LancamentoDados.CodigoProduto = txtCodigo.txt.Text
			' A pizza code is added as a flavor, and its required and extra groups are remembered
			' for routing the codes typed after it.
			If cadastro.Produtos.DadosGerais.Pizza Then
				If Not GravaItemLancamentoPizza("MONTAGEM", "") Then
					Exit Sub
				Else
					grupoAdicional = cadastro.Produtos.DadosGerais.GrupoAdicional
					grupoObrigatorio = cadastro.Produtos.DadosGerais.GrupoObrigatorio
				End If
			Else
				'verifica se tem montagem lançada, caso não tenha o item principal, não permite lançar obrigatórios e adicionais
				For linha As Integer = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
					If vendasFuncoes.LancamentoDados.ListagemLancamento(linha).SetorLancamento = "MONTAGEM" Then
						achouLancamento = True
						Exit For
					End If
				Next
				If Not achouLancamento Then
					MessageBox.Show("Necessário lançar primeiro o item principal!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
					txtCodigo.Focus()
					Exit Sub
				Else
					' Required-choice links are checked before extra links, so a code linked to
					' both becomes a required choice under the title of its group.
					If cadastro.Produtos.VerificaItemObrigatorioVinculado(txtCodigo.txt.Text, grupoObrigatorio) Then
						GravaItemLancamentoPizza("OBRIGATORIO", cadastro.Produtos.ObterTituloGrupoObrigatorio(txtCodigo.txt.Text, grupoObrigatorio))
					ElseIf cadastro.Produtos.VerificaItemAdcionalVinculado(txtCodigo.txt.Text, grupoAdicional) Then
						GravaItemLancamentoPizza("ADICIONAL", "")
					Else
						If grupoAdicional = "" Then
							GravaItemLancamentoPizza("ADICIONAL", "")
						Else
							MessageBox.Show("Item não vinculado para a montagem!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
							Exit Sub
						End If
					End If
				End If
			End If
			' The combo observation is attached to the item just added, found by its code.
			If cboObservacao.cbo.Text <> "" Then GravaObservacao(cboObservacao.cbo.Text, txtCodigo.txt.Text)
			' With at most one grid row, the item just added is the first of the line. The montage
			' specials are loaded for it and the form is rebuilt with gravarItem False, so the
			' tiles and hosted forms match the pizza without adding the item again.
			If tvProdutos.RowCount <= 1 Then
				cadastro.Produtos.DadosGerais.CodigoProduto = txtCodigo.txt.Text
				cadastro.Produtos.CarregaProdutosEspeciais(GwCadastro.OpcaoProdutosEspeciais.Montagem)
				vendasFuncoes.LancamentoDados.CodigoProduto = txtCodigo.txt.Text
				NovoFormLoad(False)
			End If
			NovaConsultaProduto(True, True)
		Catch ex As Exception
			funcoesLocais.GravaErroGeral(ex, True)
		End Try
	End Sub

	''' <summary>
	''' Discards all items after a confirmation (default No), asked only when items exist. The list
	''' is replaced with a new empty one and the form is rebuilt without recording anything, so the
	''' main product code stays set.
	''' </summary>
	Public Sub CancelaLancamentoEspecial()
		Try
			If Not IsNothing(vendasFuncoes.LancamentoDados.ListagemLancamento) Then
				If vendasFuncoes.LancamentoDados.ListagemLancamento.Count > 0 Then
					If MessageBox.Show("Você deseja realmente cancelar este lançamento?", "Cydarel",
																 MessageBoxButtons.YesNo,
																 MessageBoxIcon.Question,
																 MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then
						Exit Sub
					End If
				End If
			End If
			grdControlProdutos.DataSource = Nothing
			grupoAdicional = ""
			grupoObrigatorio = ""
			lblTotal.Text = "0,00"
			vendasFuncoes.LancamentoDados.ListagemLancamento = New System.Collections.Generic.List(Of TorvaBex.cls_lancamento_itens)
			NovoFormLoad(False)
			NovaConsultaProduto(True, True)
		Catch ex As Exception
			funcoesLocais.GravaErroGeral(ex, True)
		End Try
	End Sub

	''' <summary>
	''' Pressing Enter on an empty code with items pending finishes the order. This is the keyboard
	''' path to finishing without F5.
	''' </summary>
	Public Sub PreFinalizacao()
		Try
			If Not IsNothing(vendasFuncoes.LancamentoDados.ListagemLancamento) And txtCodigo.txt.Text = "" Then
				If vendasFuncoes.LancamentoDados.ListagemLancamento.Count > 0 Then
					FinalizaPedido(True)
				End If
			End If
		Catch ex As Exception
			funcoesLocais.GravaErroGeral(ex, True)
		End Try
	End Sub

	''' <summary>
	''' When the observation combo gets focus and no numeric code is typed, focus moves to the first
	''' grid row instead, because an observation needs a product to attach to.
	''' </summary>
	Public Sub FocaCampoCodigoProduto()
		Try
			If IsNumeric(txtCodigo.txt.Text) Then
			Else
				If tvProdutos.RowCount > 0 Then
					tvProdutos.FocusedRowHandle = 0
					tvProdutos.Focus()
				End If
			End If
		Catch ex As Exception
			funcoesLocais.GravaErroGeral(ex, True)
		End Try
	End Sub

	Public Sub AbreFormularioObs()
		Try
			If Not tvProdutos.RowCount > 0 Then Exit Sub
			Dim dr As DataRow = tvProdutos.GetFocusedDataRow
			If IsNothing(dr) Then Exit Sub

			If IsNothing(form_observacao) Then form_observacao = New frm_observacao
			form_observacao.observacaoInformada = ""
			form_observacao.ShowDialog()
			If form_observacao.observacaoInformada <> "" Then GravaObservacao(form_observacao.observacaoInformada, dr("codigo").ToString)
		Catch ex As Exception
			funcoesLocais.GravaErroGeral(ex, False)
		End Try
	End Sub

	''' <summary>
	''' The asterisk key: if the title bar shows a past observation loaded by
	''' CarregaHistoricoObsProduto (any text other than the default title), that text is copied into
	''' the observation combo. Otherwise the default title is restored.
	''' </summary>
	Public Sub CarregaObsSelecao()
		Try
			If IsNumeric(txtCodigo.txt.Text) Then
				If tituloForm.lblTituloBrancoSuperior.Text <> "   Montagem" Then
					cboObservacao.cbo.Text = Trim(tituloForm.lblTituloBrancoSuperior.Text)
				Else
					tituloForm.lblTituloBrancoSuperior.Text = "   Montagem"
				End If
			Else
				tituloForm.lblTituloBrancoSuperior.Text = "   Montagem"
			End If
			' Removes any asterisks from the code so they are not kept as part of the product
			' code.
			txtCodigo.txt.Text = Replace(txtCodigo.txt.Text, "*", "")
		Catch ex As Exception
			funcoesLocais.GravaErroGeral(ex, True)
		End Try
	End Sub

	''' <summary>
	''' Shows in the title bar the observation from the product's first history row, prefixed with
	''' two spaces. A blank observation or a non-numeric code restores the default title, and an
	''' empty history leaves the title as it is.
	''' </summary>
	Public Function CarregaHistoricoObsProduto() As Boolean
		Try
			Dim dtHistorico As New DataTable
			If IsNumeric(txtCodigo.txt.Text) Then
				dtHistorico = vendasFuncoes.DeliveryCarregaProdutosHistorico(txtCodigo.txt.Text, True)
				If dtHistorico.Rows.Count > 0 Then
					If dtHistorico.Rows(0)("observacao_pedido") <> "" Then
						tituloForm.lblTituloBrancoSuperior.Text = "  " & dtHistorico.Rows(0)("observacao_pedido")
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
	''' Validates one item and appends it to the shared list for the given sector. For flavors it
	''' also re-splits 1 across all flavors and, if configured, raises the pizza to its
	''' highest-priced flavor. It returns False when a limit or lookup blocks the item, and then the
	''' list is left unchanged; on success the grid is rebuilt.
	''' </summary>
	Public Function GravaItemLancamentoPizza(setorLancamento As String,
											 tituloObrigatorios As String) As Boolean
		Try
			Dim qtdPagParte As Double = 0
			Dim valorRestante As Double = 0
			Dim valorRateado As Double = 0
			Dim valorAteMaior As Double = 0
			Dim precoMaior As Double = 0
			Dim valorParte As Double = 0
			Dim optItemLancamento As New TorvaBex.cls_lancamento_itens
			Dim linhaPrincipal As Double = 0
			Dim precoMaiorJaLancado As Double = 0
			Dim linhaMaiorPreco As Double = 0
			Dim totalLancamento As Double = 0
			Dim descrDestaque As String = ""
			Dim grupoMontProd As String = ""

			' The extra limit below is looked up with the main pizza code in the shared product
			' data; the item's own code is loaded only after that check.
			If codigoProdutoPrincipal > 0 Then
				cadastro.Produtos.DadosGerais.CodigoProduto = codigoProdutoPrincipal
			End If

			' Only a positive limit is enforced. Zero means no cap on extras.
			Dim qtdMaximaAdicional As Integer = cadastro.Produtos.ObterQtdMaximaAdicional(vendasFuncoes.LancamentoDados.CodigoProduto,
																						  cadastro.Produtos.DadosGerais.GrupoAdicional)
			If qtdMaximaAdicional > 0 And setorLancamento = "ADICIONAL" Then
				' Additionals are counted by the "Ad: " description prefix set below, so changing
				' that prefix changes this limit. Only additionals are checked against this
				' limit.
				If vendasFuncoes.LancamentoDados.ListagemLancamento.FindAll(Function(i) i.Descricao.Contains("Ad:")).Count >= qtdMaximaAdicional Then
					MsgBox("Quantidade máxima de ítens atingida! São permitidas apenas " & qtdMaximaAdicional & " opções.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Cydarel")
					Return False
				End If
			End If

			cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
			cadastro.Produtos.DadosGerais.CodigoProduto = vendasFuncoes.LancamentoDados.CodigoProduto
			' This lookup loads the item's price, description, unit and groups, which every later
			' step reads.
			If Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.SQLSERVER, True, False, False, False, "", False) Then
				MsgBox("Não foi possível obter os dados do proudto!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Cydarel")
				Return False
			End If

			' Every flavor of one pizza must share the same montage group. Mixing groups is
			' rejected before any share is computed.
			If setorLancamento = "MONTAGEM" Then
				grupoMontProd = cadastro.Produtos.DadosGerais.GrupoMontagem
				If Not IsNothing(vendasFuncoes.LancamentoDados.ListagemLancamento) Then
					If vendasFuncoes.LancamentoDados.ListagemLancamento.Count > 0 Then
						For linhaMontagem = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
							If vendasFuncoes.LancamentoDados.ListagemLancamento(linhaMontagem).SetorLancamento = "MONTAGEM" Then
								If vendasFuncoes.LancamentoDados.ListagemLancamento(linhaMontagem).GrupoMontagem <> grupoMontProd Then
									MessageBox.Show("Não é permitido lançamento de itens diferentes ao grupo configurado!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
									Return False
								End If
							End If
						Next
					End If
				End If
				' The description prefix marks the sector: Pd for flavors, Ad for extras, Ob for
				' required choices. The extra limit above counts items by the Ad prefix.
				descrDestaque = "Pd: "
				If IsNothing(vendasFuncoes.LancamentoDados.ListagemLancamento) Then
					vendasFuncoes.LancamentoDados.ListagemLancamento = New System.Collections.Generic.List(Of TorvaBex.cls_lancamento_itens)
				End If
				'recebe qtd de montagem de produtos
				For linha = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
					' Counts the flavors already in the list. Adding one gives the new flavor
					' count, which is checked against the maximum.
					If vendasFuncoes.LancamentoDados.ListagemLancamento(linha).SetorLancamento = "MONTAGEM" Then qtdPagParte += 1
				Next
				'qtd montagem total
				valorRestante = qtdPagParte + 1

				qtdMaximaPizza = cadastro.Produtos.DadosGerais.PizzaQtdMaxima
				If qtdMaximaPizza > 0 Then
					If valorRestante > qtdMaximaPizza Then
						MsgBox("Quantidade máxima permitida excedida!" & vbCrLf & "Máximo permitido: " & qtdMaximaPizza & " pedaço(s)", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Cydarel")
						Return False
					End If
				End If

				'indica que esta quebrando a linha anterior, permitindo a gravação da montagem da nova linha
				qtdPagParte = valorRestante

				' Each flavor gets a share of 1/n rounded to three places. The rounded shares are
				' multiplied back to find how far their sum misses 1. For n=3: the share is 0.333,
				' the sum 0.999, the gap 0.001, so precoMaior is 0.334. For n=2 the shares sum to
				' exactly 1 and precoMaior stays 0.
				valorRestante = utilitarios.FormataMoedaBrasil(1 / valorRestante, True, 3)

				'verifica quanto o valor arredondado rateado vai ser menor que 1
				valorRateado = utilitarios.FormataMoedaBrasil(valorRestante * qtdPagParte, True, 3)

				' When the rounded sum is above 1 the gap is taken off one share, and when below
				' it is added, so the shares given out total exactly 1.
				If valorRateado <> 1 Then
					If valorRateado > 1 Then
						valorAteMaior = utilitarios.FormataMoedaBrasil(valorRateado - 1, True, 3)
						precoMaior = valorRestante - valorAteMaior
					Else
						valorAteMaior = utilitarios.FormataMoedaBrasil(1 - valorRateado, True, 3)
						precoMaior = valorRestante + valorAteMaior
					End If
				End If
			ElseIf setorLancamento = "ADICIONAL" Then
				descrDestaque = "Ad: "
				valorRestante = 1
			Else
				' A required title holds only one selection. The first item already under this
				' title is removed before the new one is added, which swaps the choice.
				If tituloObrigatorios <> "" Then
					For linha = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
						If vendasFuncoes.LancamentoDados.ListagemLancamento(linha).Titulo = tituloObrigatorios Then
							vendasFuncoes.LancamentoDados.ListagemLancamento.Remove(vendasFuncoes.LancamentoDados.ListagemLancamento(linha))
							Exit For
						End If
					Next
				End If
				descrDestaque = "Ob: "
				valorRestante = 1
			End If

			' Guards against a zero or negative quantity before anything is added to the list.
			If valorRestante <= 0 Then
				MsgBox("Quantidade inválida do produto!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Cydarel")
				Return False
			End If

			'GRAVA MONTAGEM
			optItemLancamento.Acrescimo = 0
			' The new item starts with its own share and price. For flavors, Quantidade, QtdTexto,
			' Total and SubTotal are all rewritten by the loop below.
			optItemLancamento.GrupoMontagem = grupoMontProd
			optItemLancamento.CodigoProduto = vendasFuncoes.LancamentoDados.CodigoProduto
			optItemLancamento.Desconto = 0
			optItemLancamento.Descricao = descrDestaque & cadastro.Produtos.DadosGerais.DescricaoProduto
			optItemLancamento.PrecoVenda = cadastro.Produtos.DadosGerais.PrecoVenda
			optItemLancamento.Quantidade = valorRestante
			optItemLancamento.QtdTexto = valorRestante
			optItemLancamento.SetorLancamento = setorLancamento
			optItemLancamento.SubTotal = utilitarios.FormataMoedaBrasil(cadastro.Produtos.DadosGerais.PrecoVenda * valorRestante, True, 2)
			optItemLancamento.Titulo = tituloObrigatorios
			optItemLancamento.Total = utilitarios.FormataMoedaBrasil(cadastro.Produtos.DadosGerais.PrecoVenda * valorRestante, True, 2)
			optItemLancamento.Unidade = cadastro.Produtos.DadosGerais.UnidadeVenda
			vendasFuncoes.LancamentoDados.ListagemLancamento.Add(optItemLancamento)

			If setorLancamento = "MONTAGEM" Then
				' Walks the flavors in list order. The loop rewrites each flavor's share, Total
				' and its "k/n" quantity text, and sums the new Totals, clearing any earlier
				' surcharge first. For three flavors the texts become 1/3, 2/3 and 3/3, and the
				' third receives the corrected 0.334 share.
				For linha As Integer = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
					If vendasFuncoes.LancamentoDados.ListagemLancamento(linha).SetorLancamento = "MONTAGEM" Then
						linhaPrincipal += 1
						' linhaPrincipal counts only MONTAGEM rows. The corrected share goes to
						' the MONTAGEM item numbered qtdPagParte (1-based), the last flavor.
						If linhaPrincipal = qtdPagParte And precoMaior > 0 Then
							' Otherwise every flavor keeps the plain rounded share.
							valorParte = precoMaior
						Else
							valorParte = valorRestante
						End If
						' Records the highest flavor price and that flavor's product code. The
						' comparison is strict, so on a tie the first flavor with that price is
						' kept.
						If configuracao.Geral.DeliveryPizzaPeloMaiorPreco Then
							If precoMaiorJaLancado < vendasFuncoes.LancamentoDados.ListagemLancamento(linha).PrecoVenda Then
								precoMaiorJaLancado = vendasFuncoes.LancamentoDados.ListagemLancamento(linha).PrecoVenda
								linhaMaiorPreco = vendasFuncoes.LancamentoDados.ListagemLancamento(linha).CodigoProduto
							End If
						End If
						vendasFuncoes.LancamentoDados.ListagemLancamento(linha).Desconto = 0
						vendasFuncoes.LancamentoDados.ListagemLancamento(linha).Acrescimo = 0
						vendasFuncoes.LancamentoDados.ListagemLancamento(linha).SubTotal = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.ListagemLancamento(linha).PrecoVenda * valorParte, True, 2)
						vendasFuncoes.LancamentoDados.ListagemLancamento(linha).Total = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.ListagemLancamento(linha).PrecoVenda * valorParte, True, 2)
						vendasFuncoes.LancamentoDados.ListagemLancamento(linha).QtdTexto = linhaPrincipal & "/" & qtdPagParte
						vendasFuncoes.LancamentoDados.ListagemLancamento(linha).Quantidade = utilitarios.FormataMoedaBrasil(valorParte, True, 4)
						'se a diferença conta o rateio do ultimo item, soma esta diferença por que ao final são somados os valores de TOTAL e deve ser igual o preço do produto
						totalLancamento += vendasFuncoes.LancamentoDados.ListagemLancamento(linha).Total
					End If
				Next

				' Pricing by the highest flavor: the gap between that price and the sum of shares
				' is added as a surcharge on the first flavor row with the recorded code. For
				' flavors at 40 and 60, the halves are 20 and 30, the gap is 10, and the 60
				' flavor's total becomes 40, so the pizza totals 60.
				If configuracao.Geral.DeliveryPizzaPeloMaiorPreco Then
					valorAteMaior = utilitarios.FormataMoedaBrasil(precoMaiorJaLancado - totalLancamento, True, 2)
					If valorAteMaior > 0 Then
						For linha = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
							If vendasFuncoes.LancamentoDados.ListagemLancamento(linha).CodigoProduto = linhaMaiorPreco And vendasFuncoes.LancamentoDados.ListagemLancamento(linha).SetorLancamento = "MONTAGEM" Then
								vendasFuncoes.LancamentoDados.ListagemLancamento(linha).Acrescimo = valorAteMaior
								vendasFuncoes.LancamentoDados.ListagemLancamento(linha).Total += valorAteMaior
								Exit For
							End If
						Next
					End If
				End If
			End If
			CarregaProdutosLancados()
			Return True
		Catch ex As Exception
			funcoesLocais.GravaErroGeral(ex, False)
			Return False
		End Try
	End Function

	''' <summary>
	''' Both the code and the description label must be filled. The label is set only by a
	''' successful ConsultaProduto, so pressing Enter before a lookup succeeds adds nothing.
	''' </summary>
	Public Function ValidaProdutoLancamentoTeclado() As Boolean
		Try
			If txtCodigo.txt.Text = "" Then
				NovaConsultaProduto(True, True)
				Return False
			ElseIf lblDescricao.Text = "" Then
				Return False
			End If
			Return True
		Catch ex As Exception
			funcoesLocais.GravaErroGeral(ex, True)
			Return False
		End Try
	End Function

	''' <summary>
	''' Looks up a typed code and fills the description, price and unit labels, plus the observation
	''' history and the observation list. Zero or less clears the fields and returns False. It
	''' returns True after any lookup attempt, found or not.
	''' </summary>
	Public Function ConsultaProduto(codigoProdutoInformado As Double) As Boolean
		Try
			If codigoProdutoInformado <= 0 Then
				NovaConsultaProduto(False, True)
				Return False
			Else
				' Scale barcodes are checked first. A barcode that is handled replaces the code
				' and quantity and returns without a product lookup.
				If funcoesLocais.TrataCodigoBarrasBalanca(codigoProdutoInformado) Then
					txtCodigo.txt.Text = funcoesLocais.CodigoProdutoBarras
					txtQtd.Text = funcoesLocais.QtdProdutoBarras
					Return True
				End If
				cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
				cadastro.Produtos.DadosGerais.CodigoProduto = codigoProdutoInformado
				' The number is set as both product code and reference code before the lookup.
				cadastro.Produtos.DadosGerais.CodigoDeReferencia = codigoProdutoInformado
				If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.SQLSERVER, True, True, False, False, "", False) Then
					lblDescricao.Text = StrConv(cadastro.Produtos.DadosGerais.DescricaoProduto, VbStrConv.ProperCase)
					lblPrecoVenda.Text = utilitarios.FormataMoedaBrasil(cadastro.Produtos.DadosGerais.PrecoVenda, True, 2)
					lblUnidade.Text = cadastro.Produtos.DadosGerais.UnidadeVenda
					CarregaHistoricoObsProduto()
					CarregaObservacaoCadastrada()
					txtCodigo.txt.SelectionStart = txtCodigo.txt.Text.Length
				Else
					NovaConsultaProduto(False, False)
					cboObservacao.cbo.Properties.Items.Clear()
				End If
				Return True
			End If
		Catch ex As Exception
			funcoesLocais.GravaErroGeral(ex, True)
			Return False
		End Try
	End Function

	'-------------------------------------------------------------------------------------------------------------------------------------------
	'PROCEDIMENTOS DO SISTEMA
	Private Sub frm_pizza_lancamento_touch_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
		' WinForms raises Shown only the first time a form is displayed, so this load runs once
		' for each form instance.
		If Me.Visible Then
			NovoFormLoad(True)
		End If
	End Sub

	Private Sub frm_pizza_lancamento_touch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		' The shared flag ensures the field handlers are attached only once. Without it, each key
		' would run PesquisaProduto or GravaProdutoTeclado once for each time the handlers were
		' attached.
		If Not funcoesLocais.CarregaEventoPizza Then
			AddHandler txtCodigo.txt.KeyUp, AddressOf eventoKeyUpCodigo
			AddHandler cboObservacao.cbo.KeyDown, AddressOf eventoKeyDownObservacao
			AddHandler cboObservacao.cbo.GotFocus, AddressOf cboObservacao_GotFocus
			funcoesLocais.CarregaEventoPizza = True
		End If
	End Sub

	Private Sub frm_pizza_lancamento_touch_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
		' Keys are ignored while FinalizaPedido has the form disabled. Esc closes with the
		' pending-items question, F3 cancels the line and F5 finishes it.
		If Not Me.Enabled Then Exit Sub
		If e.KeyCode = Keys.Escape Then FecharForm(True)
		If e.KeyCode = Keys.F3 Then CancelaLancamentoEspecial()
		If e.KeyCode = Keys.F5 Then FinalizaPedido(True)
	End Sub

	''' <summary>
	''' Supplies the hosted form for a navigation page, chosen by the page caption, creating it on
	''' first use. TopLevel is set to False on every request, because a top-level form cannot be
	''' placed inside the page.
	''' </summary>
	Private Sub navFrame_QueryControl(sender As Object, e As DevExpress.XtraBars.Navigation.QueryControlEventArgs) Handles navFrame.QueryControl
		Try
			Select Case e.Page.Caption
				Case "pagAdicionais"
					If IsNothing(form_pizza_adicionais_touch) Then
						form_pizza_adicionais_touch = New frm_pizza_adicionais_touch
						form_pizza_adicionais_touch.TopLevel = False
					End If
					form_pizza_adicionais_touch.TopLevel = False
					e.Control = form_pizza_adicionais_touch
					e.Control.Dock = DockStyle.Fill
				Case "pagObrigatorio"
					If IsNothing(form_pizza_obrigatorio_touch) Then
						form_pizza_obrigatorio_touch = New frm_pizza_obrigatorio_touch
						form_pizza_obrigatorio_touch.TopLevel = False
					End If
					form_pizza_obrigatorio_touch.TopLevel = False
					e.Control = form_pizza_obrigatorio_touch
					e.Control.Dock = DockStyle.Fill
				Case "pagMontagem"
					If IsNothing(form_pizza_montagem_touch) Then
						form_pizza_montagem_touch = New frm_pizza_montagem_touch
						form_pizza_montagem_touch.TopLevel = False
					End If
					form_pizza_montagem_touch.TopLevel = False
					e.Control = form_pizza_montagem_touch
					e.Control.Dock = DockStyle.Fill
			End Select
		Catch ex As Exception
			funcoesLocais.GravaErroGeral(ex, False)
		End Try
	End Sub

	''' <summary>
	''' Dispatches on the tile's Tag set by TileAdicionaGrupo. The page tiles re-host their form,
	''' clearing the page first so it holds only one instance.
	''' </summary>
	Private Sub eventoMenuTile(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs)
		Try
			Dim [lib] As DevExpress.XtraBars.Navigation.TileBarItem = sender
			Select Case e.Item.Tag
				Case "PROCURA"
					AbreFormProcuraProdutos()
				Case "FINALIZAR"
					FinalizaPedido(True)
				Case "FECHAR"
					FecharForm(False)
				Case "MONTAGEM"
					pagMontagem.Controls.Clear()
					If IsNothing(form_pizza_montagem_touch) Then form_pizza_montagem_touch = New frm_pizza_montagem_touch
					form_pizza_montagem_touch.Dock = DockStyle.Fill
					pagMontagem.Controls.Add(form_pizza_montagem_touch)
					form_pizza_montagem_touch.Show()
					navFrame.SelectedPage = pagMontagem
				Case "OBRIGATÓRIO"
					pagObrigatorio.Controls.Clear()
					If IsNothing(form_pizza_obrigatorio_touch) Then form_pizza_obrigatorio_touch = New frm_pizza_obrigatorio_touch
					form_pizza_obrigatorio_touch.Dock = DockStyle.Fill
					form_pizza_obrigatorio_touch.opcaoProduto = GwCadastro.OpcaoProdutosEspeciais.PIZZA
					pagObrigatorio.Controls.Add(form_pizza_obrigatorio_touch)
					form_pizza_obrigatorio_touch.Show()
					navFrame.SelectedPage = pagObrigatorio
					' The touch search keyboard is hidden when the required or extras page opens,
					' so it does not cover the selection form.
					If IsNothing(form_teclado_touch_pesquisa_produto) Then form_teclado_touch_pesquisa_produto = New frm_teclado_touch_pesquisa_produto
					If form_teclado_touch_pesquisa_produto.Visible Then form_teclado_touch_pesquisa_produto.Hide()
				Case "ADICIONAIS"
					pagAdicionais.Controls.Clear()
					If IsNothing(form_pizza_adicionais_touch) Then form_pizza_adicionais_touch = New frm_pizza_adicionais_touch
					form_pizza_adicionais_touch.Dock = DockStyle.Fill
					form_pizza_adicionais_touch.opcaoProduto = GwCadastro.OpcaoProdutosEspeciais.PIZZA
					pagAdicionais.Controls.Add(form_pizza_adicionais_touch)
					form_pizza_adicionais_touch.Show()
					navFrame.SelectedPage = pagAdicionais
					If IsNothing(form_teclado_touch_pesquisa_produto) Then form_teclado_touch_pesquisa_produto = New frm_teclado_touch_pesquisa_produto
					If form_teclado_touch_pesquisa_produto.Visible Then form_teclado_touch_pesquisa_produto.Hide()
			End Select

		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Cydarel")
		End Try
	End Sub

	Private Sub tvProdutos_ContextButtonClick(sender As Object, e As DevExpress.Utils.ContextItemClickEventArgs) Handles tvProdutos.ContextButtonClick
		Try
			Select Case e.Item.Name
				Case "btnexclui"
					' The delete context button passes the clicked row's handle, so the deletion
					' does not depend on which row has focus.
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
		CarregaObsSelecionada()
	End Sub

	Private Sub grdControlProdutos_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlProdutos.KeyUp
		' Arrow keys move the focused row, so the montage form's observation tiles are refreshed.
		' The asterisk key opens the free-text observation dialog for the focused item.
		If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then CarregaObsSelecionada()
		If e.KeyCode = Keys.Multiply Then AbreFormularioObs()

	End Sub

	Public Sub eventoKeyUpCodigo(sender As Object, e As KeyEventArgs)
		' The asterisk key is a command here: the last character of the code is removed on KeyUp
		' so the typed asterisk does not stay in the code, and the caret stays at the end.
		If e.KeyCode = Keys.Multiply Then
			e.Handled = True
			If txtCodigo.txt.Text.Length > 0 Then
				txtCodigo.txt.Text = txtCodigo.txt.Text.Remove(txtCodigo.txt.Text.Length - 1)
				txtCodigo.txt.SelectionStart = txtCodigo.txt.Text.Length
			End If
		Else
			' Any other key released in the code field runs the search again, so the labels follow
			' the code as it is typed.
			PesquisaProduto()
		End If
	End Sub

	Private Sub txtQtd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQtd.KeyPress
		' SomenteNumeros decides which key characters the quantity field accepts.
		e.KeyChar = utilitarios.SomenteNumeros(e)
	End Sub

	Private Sub txtCodigo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigo.KeyDown
		' Enter adds the item. The asterisk key runs CarregaObsSelecao on key down, before the
		' KeyUp handler removes the character.
		If e.KeyCode = Keys.Enter Then GravaProdutoTeclado()
		If e.KeyCode = Keys.Multiply Then CarregaObsSelecao()
	End Sub

	Public Sub eventoKeyDownObservacao(sender As Object, e As KeyEventArgs)
		If e.KeyCode = Keys.Enter Then GravaProdutoTeclado()
	End Sub

	Private Sub tvProdutos_KeyDown(sender As Object, e As KeyEventArgs) Handles tvProdutos.KeyDown
		' Delete passes -1, which makes ExcluiItemGrid remove the focused row.
		If e.KeyCode = Keys.Delete Then
			ExcluiItemGrid(-1)
		End If
	End Sub

	Private Sub cboObservacao_GotFocus(sender As Object, e As EventArgs)
		FocaCampoCodigoProduto()
	End Sub

	Private Sub grdControlProdutos_ProcessGridKey(sender As Object, e As KeyEventArgs) Handles grdControlProdutos.ProcessGridKey
		' Tab returns focus from the grid to the code field, so keyboard entry can go on.
		If e.KeyCode = Keys.Tab Then
			txtCodigo.txt.Focus()
		End If
	End Sub

End Class
