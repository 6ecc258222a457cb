' Drives the order panel of the touch sales screen. It resets the screen to a new sale, loads the
' sold-items grids and totals, removes or discounts the items the user marked, clears an item's
' note, and builds the top tile-bar menu. Shared state lives in vendasFuncoes.LancamentoDados
' (module, table or card number, order totals); the removal and reset routines change it, and then
' call CarregaListagemProdutosVendidos so the grids, total labels and the embedded form's buttons
' match it. Rows whose excluido column is "1" act as the user's multi-selection. The embedded
' subgroup form is created lazily in IncluiFormulariosPagFrame and is driven directly by the other
' routines.
Imports DevExpress.XtraBars.Navigation
Imports GwAtributosFinanceiro
Imports MireVel
Imports GwContas
Imports DevExpress.XtraEditors.Controls
Imports GwCaixa
Imports GwExtras
Imports GwCadastro
Imports GwFactory
Imports DevExpress.XtraEditors
Imports GwEnum
Imports TorvaBex

Partial Public Class frm_mesa_cartao_balcao_touch
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Created once by CriaMenuFuncoes and kept for the life of the form; later calls only rebuild
    ''' its groups.
    ''' </summary>
    Private tbMenu As TileBar

    ''' <summary>
    ''' Resets the screen to a fresh sale, looping until the state settles. Each pass reloads the
    ''' grid, and the next step depends on the module and on whether items remain. VENDA with items
    ''' needs confirmation, deletes every item and loops again. MESA or CARTAO with items finalizes
    ''' the pending order or calls MesaBloqueiaMesaCartao, then loops again. MESA or CARTAO with no
    ''' items opens the launch keyboard. The loop has no condition: it ends only through Exit Do, or
    ''' through Exit Sub when the user declines.
    ''' </summary>
    Public Sub NovaVenda()
        Try
            Do
                Me.lblNumeroMesaCartao.Text = ""


                'LIMPA VENDA
                Call CarregaListagemProdutosVendidos(False)
                ' An empty order: a numbered table or card gets MesaBloqueiaMesaCartao(False,
                ' False, False), and then the sale variables are cleared, so nothing carries into
                ' the next pass.
                If Me.ltViewProdutos.RowCount <= 0 Then
                    Dim modulo = vendasFuncoes.LancamentoDados.Modulo
                    Select Case modulo
                        Case ModuloSistema.MESA, ModuloSistema.CARTAO
                            If vendasFuncoes.LancamentoDados.MesaCartao > 0 Then
                                vendasFuncoes.MesaBloqueiaMesaCartao(False, False, False)
                            End If

                        Case Else

                    End Select

                    funcoesLocais.LimpaVariaveisVenda(True)
                End If

                ' A filled search box is emptied and then NovoFormLoad is called, so the product
                ' panel stops showing the filtered list; an already empty box needs no reload.
                If form_touch_sub_prod_obs.txtBtnPesquisa.Text <> "" Then
                    form_touch_sub_prod_obs.txtBtnPesquisa.Text = ""
                    form_touch_sub_prod_obs.NovoFormLoad()
                Else
                    form_touch_sub_prod_obs.txtBtnPesquisa.Text = ""
                End If

                form_touch_sub_prod_obs.PosicaoScrollCarrinho(False)

                form_touch_sub_prod_obs.FechaTeclaAlfaNumericoENumerico()

                ' With nothing launched, the module returns to the one the till was opened in
                ' (Abertura.Modulo), which decides the branch taken below.
                If Me.ltViewProdutos.RowCount <= 0 Then
                    vendasFuncoes.LancamentoDados.Modulo = vendasFuncoes.Abertura.Modulo
                End If

                Dim modulo2 = vendasFuncoes.LancamentoDados.Modulo
                Select Case modulo2
                    Case ModuloSistema.VENDA
                        If Me.ltViewProdutos.RowCount > 0 Then
                            ' DefaultButton2 makes No the default. Answering No leaves the method
                            ' without deleting anything and without the focus and button updates
                            ' that follow the loop.
                            If MsgBox("Existe uma venda pendente, você deseja realmente cancelar?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.No Then
                                Exit Sub
                            End If

                            ' Each row's id is deleted through ExcluiProdutoLancamento with a
                            ' fixed reason. Continue Do then reloads, so the next pass sees the
                            ' grid as it is after the deletions.
                            For linha As Integer = 0 To Me.ltViewProdutos.RowCount - 1 Step +1
                                vendasFuncoes.LancamentoDados.IdProdutoLancamento = Me.ltViewProdutos.GetRowCellValue(linha, "id").ToString
                                vendasFuncoes.LancamentoDados.MotivoExclusao = "EXCLUSÃO NO LANÇAMENTO DO PRODUTO"

                                Call vendasFuncoes.ExcluiProdutoLancamento()
                            Next

                            Continue Do
                        Else
                            Exit Do
                        End If
                    ' MESA and CARTAO fall through to the handling below; every other module
                    ' leaves the loop.
                    Case ModuloSistema.MESA, ModuloSistema.CARTAO

                    Case Else
                        Exit Do
                End Select
                ' Empty table or card: the launch keyboard is shown modally. If it leaves no table
                ' or card number, the module becomes VENDA. The grid is then loaded for the chosen
                ' state and the loop ends.
                If Me.ltViewProdutos.RowCount <= 0 Then
                    funcoesLocais.LimpaVariaveisVenda(True)

                    form_teclado_lancamento.ShowDialog()

                    If vendasFuncoes.LancamentoDados.MesaCartao <= 0 Then
                        vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.VENDA

                    End If
                    Call CarregaListagemProdutosVendidos(False)
                    Exit Do
                Else
                    ' Items remain: an order with pending launches is finalized; otherwise a
                    ' numbered table or card gets MesaBloqueiaMesaCartao(False, True, False).
                    ' Either way the variables are cleared and the loop runs again to reload from
                    ' the new state.
                    If vendasFuncoes.MesaVerificaMesaComLancamentoPendente Then
                        vendasFuncoes.MesaFinalizaPedido(True)

                        funcoesLocais.LimpaVariaveisVenda(True)
                    Else
                        If vendasFuncoes.LancamentoDados.MesaCartao > 0 Then
                            vendasFuncoes.MesaBloqueiaMesaCartao(False, True, False)
                        End If
                        funcoesLocais.LimpaVariaveisVenda(True)
                    End If
                End If
            Loop
            funcoesLocais.FocaFormulario(Me)

            ' The header label takes the text that MesaMontaSqlMesaCartao returns for the current
            ' table or card, and only when a number is set.
            If vendasFuncoes.LancamentoDados.MesaCartao > 0 Then
                Me.lblNumeroMesaCartao.Text = vendasFuncoes.MesaMontaSqlMesaCartao(TorvaBex.opcaoMontagemSqlEnum.statusMesaManual, False, True, False, "", 0)
            End If

            Call AtivaDesativaBtnFechamento()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try

    End Sub
    ''' <summary>
    ''' Sets the launch keyboard's alterarPosicaoMesaCartao flag to True before showing it modally;
    ''' this method never sets the flag back. Focus then returns to this form.
    ''' </summary>
    Public Sub CarregaAlteracaoPosicaoMesaCartao()
        Try
            form_teclado_lancamento.alterarPosicaoMesaCartao = True
            form_teclado_lancamento.ShowDialog()
            funcoesLocais.FocaFormulario(Me)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Embeds the subgroup/products form in the pagSubGrupoProdutos page, creating it only the
    ''' first time. TopLevel must be False before a Form can join another control's Controls
    ''' collection, because WinForms rejects a top-level form there.
    ''' </summary>
    Public Sub IncluiFormulariosPagFrame()
        Try
            If IsNothing(form_touch_sub_prod_obs) Then
                form_touch_sub_prod_obs = New frm_touch_subgrupos_produtos_obs
            End If
            form_touch_sub_prod_obs.TopLevel = False
            pagSubGrupoProdutos.Controls.Add(form_touch_sub_prod_obs)

            ' Controls(0) is the embedded form only while the page held no earlier control, so the
            ' fill docking relies on that order.
            pagSubGrupoProdutos.Controls(0).Dock = DockStyle.Fill

            form_touch_sub_prod_obs.Show()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' The screen's tile bar, across its top: the groups OPERAÇÕES and CAIXA, each opening a drop-down of the functions that
    ''' eventoMenuTile handles, grouped as the keyboard screen groups their buttons (its till closing, TEF and reprint under CAIXA,
    ''' its fiscal and elevated menus under OPERAÇÕES). Built again on each NovoForm.
    ''' </summary>
    Public Sub CriaMenuFuncoes()
        Try
            ' The bar is created once and added to the form. Groups.Clear lets repeated calls
            ' rebuild the menu without duplicating groups.
            If IsNothing(tbMenu) Then
                tbMenu = New TileBar With {.Dock = DockStyle.Top, .Orientation = Orientation.Horizontal, .AllowDrag = False}
                Me.Controls.Add(tbMenu)
            End If
            tbMenu.Groups.Clear()
            ' funcoes and grupos are paired by index: grupos(0), OPERAÇÕES, gets the six names of
            ' funcoes(0), and grupos(1), CAIXA, gets the seven of funcoes(1). Each caption is also
            ' passed as its tag, so any routing by tag must match these exact strings.
            Dim funcoes = {New String() {"CONTROLE PENDURA", "PAGAMENTO/RETIRADA", "TROCO EXTRA", "CUPONS", "MENU FISCAL", "MENU ELEVADO"},
                           New String() {"NOVA VENDA", "RECEBER", "DESCONTO", "CONTROLE DE ESPERA", "TEF ADM", "FECHAMENTO DE CAIXA", "REIMPRESSÃO FECHAMENTO"}}
            Dim grupos = {"OPERAÇÕES", "CAIXA"}
            ' Each group gets its own drop-down container and inner bar. For g = 1, the CAIXA tile
            ' opens a container whose inner bar holds NOVA VENDA through REIMPRESSÃO FECHAMENTO as
            ' indices 0 to 6.
            For g As Integer = 0 To grupos.Length - 1
                Dim ddContainer As New TileBarDropDownContainer
                Dim innerBar As New TileBar
                TileAdicionaGrupo(grupos(g), grupos(g), ddContainer)
                For i As Integer = 0 To funcoes(g).Length - 1
                    TileAdicionaItensNoGrupo(funcoes(g)(i), funcoes(g)(i), i, innerBar, ddContainer)
                Next
            Next
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub
    ''' <summary>
    ''' With ddContainer Nothing, the tile is plain and has no drop-down. Its shadow shows unless
    ''' itemShadow is False, and its size defaults to Wide.
    ''' </summary>
    Public Sub TileAdicionaGrupo(textoGrupo As String,
                                 tagGrupo As String,
                                 ddContainer As TileBarDropDownContainer,
                                 Optional tamanho As TileBarItemSize = TileBarItemSize.Wide,
                                 Optional itemShadow As Boolean = True)

        Try
            ' One group of the tile bar with one item, whose tag eventoMenuTile routes (a group's tag opens its drop-down).
            Dim grupo As New TileBarGroup
            tbMenu.Groups.Add(grupo)
            Dim itemGrupo As New TileBarItem With {.Text = textoGrupo, .Tag = tagGrupo, .ItemSize = tamanho}
            itemGrupo.ShowItemShadow = If(itemShadow, DevExpress.Utils.DefaultBoolean.True, DevExpress.Utils.DefaultBoolean.False)
            If Not IsNothing(ddContainer) Then itemGrupo.DropDownControl = ddContainer
            grupo.Items.Add(itemGrupo)
            AddHandler itemGrupo.ItemClick, AddressOf eventoMenuTile
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub
    ''' <summary>
    ''' Adds one wide tile, white text on indigo, to innerBar, and places innerBar inside
    ''' ddContainer, docked to fill. The parent, dock and orientation are set again on every call
    ''' with the same values. An empty tagItem falls back to the description.
    ''' </summary>
    Public Sub TileAdicionaItensNoGrupo(descricao As String,
                                        tagItem As String,
                                        indice As Integer,
                                        innerBar As TileBar,
                                        ddContainer As TileBarDropDownContainer)

        Try
            If tagItem = "" Then
                tagItem = descricao
            End If

            Dim MytileItem As New TileBarItem
            MytileItem.Text = descricao
            MytileItem.Tag = tagItem
            MytileItem.AppearanceItem.Normal.BackColor = Color.Indigo
            MytileItem.AppearanceItem.Normal.ForeColor = Color.White
            MytileItem.ShowItemShadow = DevExpress.Utils.DefaultBoolean.True
            MytileItem.ItemSize = TileBarItemSize.Wide
            MytileItem.DropDownOptions.AutoHeight = DevExpress.Utils.DefaultBoolean.True

            innerBar.Parent = ddContainer
            innerBar.Dock = DockStyle.Fill
            innerBar.Orientation = Orientation.Horizontal

            ' The item always goes into Groups(0), so a bar's items sit in its first group in the
            ' order of the calls.
            innerBar.Groups.Add(New TileGroup())
            innerBar.Groups(0).Items.Add(MytileItem)

            AddHandler MytileItem.ItemClick, AddressOf eventoMenuTile
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Removes marked items, or, for a table or card, possibly only the focused item. In VENDA
    ''' every marked row is removed with a fixed reason. In MESA or CARTAO, a marked focused row
    ''' means all marked rows are removed; an unmarked one means only it is removed. A finished
    ''' order needs the CancelaVenda access level and a reason. If the grid ends up empty,
    ''' CatracaGravacao runs and NovaVenda starts over.
    ''' </summary>
    Public Sub ExcluiProdutoSelecionado()
        Try
            Dim motivo = ""
            Dim pedidoFinalizado = False
            Dim todosOsItensDoPedidoExcluidos = False
            Dim linhasItensDoPedidoExcluido As Integer() = Nothing

            If Me.ltViewProdutos.RowCount <= 0 Then Return
            ' linhaSelecionadaGrid is applied as a row handle to restore the row chosen before the
            ' action.
            Me.ltViewProdutos.FocusedRowHandle = Me.linhaSelecionadaGrid

            Dim rowView As DataRow = Me.ltViewProdutos.GetFocusedDataRow()

            Dim contLinhasItemExcluido As Integer = 0

            If Not IsNothing(rowView) Then
                Select Case vendasFuncoes.LancamentoDados.Modulo
                    Case ModuloSistema.VENDA
                        Dim totalLinhas As Integer = Me.ltViewProdutos.RowCount - 1
                        For i As Integer = 0 To totalLinhas Step +1
                            If Me.ltViewProdutos.GetRowCellValue(i, Me.columnExcluido).ToString = "1" Then
                                ' A row whose principal_id is above 0 is cancelled through
                                ' CancelaLancamentoProdutoEspecial using that principal id; other
                                ' rows are deleted by their own id.
                                If CDbl(Me.ltViewProdutos.GetRowCellValue(i, Me.columnPrincipalId)) > 0 Then
                                    vendasFuncoes.CancelaLancamentoProdutoEspecial(Me.ltViewProdutos.GetRowCellValue(i,
                                                                                                                     Me.columnPrincipalId), "EXCLUSÃO NO LANÇAMENTO DO PRODUTO")
                                Else
                                    vendasFuncoes.LancamentoDados.IdProdutoLancamento = Me.ltViewProdutos.GetRowCellValue(i, columnId).ToString

                                    vendasFuncoes.LancamentoDados.MotivoExclusao = "EXCLUSÃO NO LANÇAMENTO DO PRODUTO"

                                    vendasFuncoes.ExcluiProdutoLancamento()
                                End If
                            End If
                        Next
                    Case ModuloSistema.MESA, ModuloSistema.CARTAO
                        Dim totalLinhas As Integer = Me.ltViewProdutos.RowCount - 1
                        ' Collects the handles of marked rows, growing the array by one per hit.
                        ' With rows 0 to 4 and rows 1 and 3 marked, it ends as {1, 3}.
                        For i As Integer = 0 To totalLinhas Step +1

                            If Me.ltViewProdutos.GetRowCellValue(i, "excluido").ToString = "1" Then
                                ReDim Preserve linhasItensDoPedidoExcluido(contLinhasItemExcluido)
                                linhasItensDoPedidoExcluido(contLinhasItemExcluido) = i
                                contLinhasItemExcluido += 1
                            End If
                        Next
                        ' The focused row decides the mode. If it is marked, all marked rows go
                        ' (focus on row 3 keeps {1, 3}). If not, the array becomes just the
                        ' focused handle (focus on row 2 gives {2}), and only that row goes.
                        If rowView.Item("excluido").ToString = "1" Then
                            todosOsItensDoPedidoExcluidos = True
                        End If

                        If todosOsItensDoPedidoExcluidos Then
                            If rowView.Item("pedido_finalizado").ToString = "1" Then
                                pedidoFinalizado = True
                            End If
                        Else
                            linhasItensDoPedidoExcluido = New Integer() {Me.ltViewProdutos.FocusedRowHandle}
                            If rowView.Item("pedido_finalizado").ToString = "1" Then
                                pedidoFinalizado = True
                            End If
                        End If


                        ' Only a finished order needs the permission check and a reason. The
                        ' product list built from the chosen rows goes to the reason dialog and
                        ' then to GravaProdutoPerda, so the loss is recorded before any line is
                        ' deleted.
                        If pedidoFinalizado Then
                            If Not funcoesLocais.VerificaNivelAcessoUsuario(GwOffice.EnumGw.DescricaoPerfilEnum.CancelaVenda) Then Return

                            form_motivo_cancelamento.txtMotivo.Text = ""
                            form_motivo_cancelamento.listagemProduto = vendasFuncoes.ObterProdutosGrid(Me.grdControlProdutos.DataSource, linhasItensDoPedidoExcluido)
                            form_motivo_cancelamento.CancelamentoVenda = True
                            form_motivo_cancelamento.ShowDialog()

                            motivo = form_motivo_cancelamento.txtMotivo.Text
                            ' A blank or spaces-only reason aborts the whole removal after the
                            ' message, before anything is deleted.
                            If Trim(form_motivo_cancelamento.txtMotivo.Text) = "" Then
                                MsgBox("Motivo inválido!", MsgBoxStyle.Critical, "Cydarel")

                                Exit Sub
                            Else
                                motivo = form_motivo_cancelamento.txtMotivo.Text
                                vendasFuncoes.GravaProdutoPerda(form_motivo_cancelamento.listagemProduto, motivo, vendasFuncoes.Abertura.CodigoOperadorAbertura, vendasFuncoes.Abertura.NomeOperadorAbertura, rowView.Item("numero_pedido").ToString)
                            End If


                        Else
                            ' An unfinished order uses the same fixed reason as the VENDA branch.
                            motivo = "EXCLUSÃO NO LANÇAMENTO DO PRODUTO"
                        End If
                        ' Multi mode walks the grid again by the excluido flag rather than by the
                        ' collected array, applying the same principal_id rule with the chosen
                        ' reason.
                        If todosOsItensDoPedidoExcluidos Then
                            For i As Integer = 0 To Me.ltViewProdutos.RowCount - 1 Step +1

                                If Me.ltViewProdutos.GetRowCellValue(i, "excluido").ToString = "1" Then
                                    If Me.ltViewProdutos.GetRowCellValue(i, "principal_id").ToString > 0 Then
                                        vendasFuncoes.CancelaLancamentoProdutoEspecial(Me.ltViewProdutos.GetRowCellValue(i, "principal_id").ToString, motivo)
                                    Else
                                        vendasFuncoes.LancamentoDados.IdProdutoLancamento = Me.ltViewProdutos.GetRowCellValue(i, "id").ToString
                                        vendasFuncoes.LancamentoDados.MotivoExclusao = motivo

                                        vendasFuncoes.ExcluiProdutoLancamento()
                                    End If
                                End If
                            Next
                        Else
                            If CDbl(rowView.Item("principal_id")) > 0 Then
                                vendasFuncoes.CancelaLancamentoProdutoEspecial(rowView.Item("principal_id"), motivo)
                            Else
                                vendasFuncoes.LancamentoDados.IdProdutoLancamento = rowView.Item("id").ToString
                                vendasFuncoes.LancamentoDados.MotivoExclusao = motivo

                                vendasFuncoes.ExcluiProdutoLancamento()
                            End If
                        End If
                        ' The cancellation receipt and the production cancellation print only when
                        ' a finished order had its marked items removed together. They use the
                        ' focused row's order number and table.
                        If pedidoFinalizado And todosOsItensDoPedidoExcluidos Then
                            vendasFuncoes.ImprimeComprovanteCancelamento(rowView.Item("numero_pedido").ToString)
                            vendasFuncoes.ImprimirCancelamentoProducao(rowView.Item("mesa").ToString)
                        End If

                End Select

                ' The reload rebinds the grid and resets focus, so the earlier row is refocused
                ' only when the new list still has a row at that handle.
                Call CarregaListagemProdutosVendidos(False)

                If Me.ltViewProdutos.RowCount > Me.linhaSelecionadaGrid Then
                    Me.ltViewProdutos.FocusedRowHandle = Me.linhaSelecionadaGrid
                End If
            End If
            ' When the grid ends up empty, a group number above 0 from
            ' MesaAgrupaVerificaAgrupamento makes CatracaGravacao run once for each table in that
            ' group's comma list ("4,7" gives two calls). Otherwise it runs only for the focused
            ' row's table. NovaVenda then resets the screen.
            If Me.ltViewProdutos.RowCount <= 0 Then
                Dim mesaAgrupada = vendasFuncoes.MesaAgrupaVerificaAgrupamento(rowView.Item("mesa").ToString)
                If mesaAgrupada > 0 Then
                    Dim separaVirgula = vendasFuncoes.MesaObterAgrupadasSeparadasPorVirgula(mesaAgrupada)
                    Dim arraySeparado() As String = separaVirgula.Split(",")
                    For Each ite As String In arraySeparado
                        vendasFuncoes.CatracaGravacao(ite)
                    Next
                Else
                    vendasFuncoes.CatracaGravacao(rowView.Item("mesa").ToString)
                End If


                NovaVenda()
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds both product grids for the current module, then refreshes totals, the item count and
    ''' the embedded form's buttons. Both DataSources are set to Nothing first, so another module,
    ''' or a table or card without a number, leaves the grids empty. somenteProdutosNaoFinalizados
    ''' reaches the query only for MESA and CARTAO; VENDA always passes False.
    ''' </summary>
    Public Sub CarregaListagemProdutosVendidos(Optional somenteProdutosNaoFinalizados As Boolean = False)
        Try

            ProdutosSelecionados.Clear()
            Me.grdControlProdutos.DataSource = Nothing
            Me.grdControlProdutosCv.DataSource = Nothing
            Select Case vendasFuncoes.LancamentoDados.Modulo

                Case ModuloSistema.MESA, ModuloSistema.CARTAO
                    If vendasFuncoes.LancamentoDados.MesaCartao > 0 Then
                        Me.grdControlProdutos.DataSource = vendasFuncoes.CarregaVendaRealizadaListagem(False, False,
                                                                                                       OrdenacaoProdutosVendidos.ID_DESC, False, False, True, False, False, False,
                                                                                                       TorvaBex.opcaoAgrupamentoProdutosVendidos.SEM_AGRUPAMENTO, False, False,
                                                                                                       True, OpcaoSmsProdutoVendidos.TODOS, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS,
                                                                                                       "", True, somenteProdutosNaoFinalizados, 0, True, True)
                        ' The second grid gets its own call with identical arguments rather than
                        ' reusing the first grid's source.
                        Me.grdControlProdutosCv.DataSource = vendasFuncoes.CarregaVendaRealizadaListagem(False, False,
                                                                                                       OrdenacaoProdutosVendidos.ID_DESC, False, False, True, False, False, False,
                                                                                                       TorvaBex.opcaoAgrupamentoProdutosVendidos.SEM_AGRUPAMENTO, False, False,
                                                                                                       True, OpcaoSmsProdutoVendidos.TODOS, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS,
                                                                                                       "", True, somenteProdutosNaoFinalizados, 0, True, True)
                    End If

                Case ModuloSistema.VENDA
                    ' A counter sale is attributed to the operator who opened the till.
                    vendasFuncoes.LancamentoDados.CodigoAtendente = vendasFuncoes.Abertura.CodigoOperadorAbertura
                    vendasFuncoes.LancamentoDados.NomeAtendente = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura

                    Me.grdControlProdutos.DataSource = vendasFuncoes.CarregaVendaRealizadaListagem(False, False,
                                                                                                       OrdenacaoProdutosVendidos.ID_DESC, False, False, True, False, False, False,
                                                                                                       TorvaBex.opcaoAgrupamentoProdutosVendidos.SEM_AGRUPAMENTO, False, False,
                                                                                                       True, OpcaoSmsProdutoVendidos.TODOS, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS,
                                                                                                       "", True, False, 0, True, True)
                    Me.grdControlProdutosCv.DataSource = vendasFuncoes.CarregaVendaRealizadaListagem(False, False,
                                                                                                       OrdenacaoProdutosVendidos.ID_DESC, False, False, True, False, False, False,
                                                                                                       TorvaBex.opcaoAgrupamentoProdutosVendidos.SEM_AGRUPAMENTO, False, False,
                                                                                                       True, OpcaoSmsProdutoVendidos.TODOS, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS,
                                                                                                       "", True, False, 0, True, True)
                Case Else

            End Select
            ' The labels read LancamentoDados after the load, formatted with two decimals. The
            ' total also gets an "R$ " prefix and two trailing spaces.
            Me.lblSubTotal.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.SubTotal, True, 2)
            Me.lblAcrescimo.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.Acrescimo, True, 2)
            Me.lblDesconto.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.Desconto, True, 2)
            Me.lblServico.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.Servico, True, 2)
            Me.lblTotalValor.Text = "R$ " & utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.TotalComServico, True, 2) & Space(2)

            ' StrConv mode 3 is proper case, so module MESA shows as "    Mesa".
            Me.lcilblNumeroMesaCartao.Text = Space(4) & StrConv(vendasFuncoes.LancamentoDados.Modulo.ToString, 3)

            ' With 3 rows the label reads "  Itens (3)". An empty grid shows "  Total" and resets
            ' NumeroPedido to 0.
            If Me.ltViewProdutos.RowCount > 0 Then
                Me.lblTotalText.Text = "  Itens (" & Me.ltViewProdutos.RowCount & ")"
            Else
                Me.lblTotalText.Text = "  Total"
                vendasFuncoes.LancamentoDados.NumeroPedido = 0
            End If

            funcoesLocais.LimpaVariaveisVenda(False)
            form_touch_sub_prod_obs.PosicaoScrollCarrinho(False)

            ' The note, clear-note and summary buttons need at least one item. The table-position
            ' button is enabled only for MESA or CARTAO with MesaPosicaoMesa configured; in VENDA
            ' with items it keeps its previous state.
            If Me.ltViewProdutos.RowCount > 0 Then
                form_touch_sub_prod_obs.btnNovaObservacao.Enabled = True
                form_touch_sub_prod_obs.btnZeraObservacaoProduto.Enabled = True
                form_touch_sub_prod_obs.btnResumoVendas.Enabled = True
                If vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.CARTAO Or vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.MESA Then
                    If configuracao.Geral.MesaPosicaoMesa Then
                        form_touch_sub_prod_obs.btnPosicaoMesa.Enabled = True
                    Else
                        form_touch_sub_prod_obs.btnPosicaoMesa.Enabled = False
                    End If

                End If
            Else
                form_touch_sub_prod_obs.btnNovaObservacao.Enabled = False
                form_touch_sub_prod_obs.btnZeraObservacaoProduto.Enabled = False
                form_touch_sub_prod_obs.btnResumoVendas.Enabled = False
                form_touch_sub_prod_obs.btnPosicaoMesa.Enabled = False

            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the note of the focused item by its id, then reloads and refocuses. The saved
    ''' position comes from GetFocusedDataSourceRowIndex, an index into the data source, and is put
    ''' back as a row handle after the reload.
    ''' </summary>
    Public Sub ZeraObservacaoProduto()
        Try
            If Me.ltViewProdutos.RowCount <= 0 Then Exit Sub

            Dim row As DataRow = Me.ltViewProdutos.GetFocusedDataRow()

            If IsNothing(row) Then Exit Sub

            linhaSelecionadaGrid = Me.ltViewProdutos.GetFocusedDataSourceRowIndex

            vendasFuncoes.LancamentoDados.IdProdutoLancamento = row.Item("id").ToString
            Call vendasFuncoes.ExcluiObservacaoProdutoVendido()

            Call CarregaListagemProdutosVendidos(False)
            Me.ltViewProdutos.FocusedRowHandle = linhaSelecionadaGrid
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the discount form for the marked items. Ids of rows whose excluido is "1" are joined
    ''' with commas; ids 12 and 15 give "12,15". With none marked the string stays empty, and
    ''' AbreDesconto still opens with the module and the table or card number.
    ''' </summary>
    Public Sub DescontoProduto()
        Try
            If Me.ltViewProdutos.RowCount <= 0 Then Exit Sub

            Dim pedidos As String = ""
            Dim pedidosSelecionados As String = ""

            For linha As Integer = 0 To Me.ltViewProdutos.RowCount - 1 Step +1
                If Me.ltViewProdutos.GetRowCellValue(linha, "excluido").ToString = "1" Then
                    If pedidosSelecionados = "" Then
                        pedidosSelecionados = Me.ltViewProdutos.GetRowCellValue(linha, "id").ToString
                    Else
                        pedidosSelecionados = pedidosSelecionados & "," & Me.ltViewProdutos.GetRowCellValue(linha, "id").ToString
                    End If

                End If
            Next


            ' The access check is skipped only when NaoPedirSenhaParaDesconto is set. A refused
            ' check leaves before the log entry is written.
            If configuracao.Geral.NaoPedirSenhaParaDesconto = False Then
                If Not funcoesLocais.VerificaNivelAcessoUsuario(GwOffice.EnumGw.DescricaoPerfilEnum.RealizaDesconto) Then Exit Sub
            End If

            cadastro.Operadores.GravaLogSistema("Abrindo formulário de desconto!", OperacoesFormularioEnum.Observacao, SetorOperacaoLogEnum.Vendas, 0, 0)


            vendasFuncoes.AbreDesconto(pedidosSelecionados, vendasFuncoes.LancamentoDados.Modulo, vendasFuncoes.LancamentoDados.MesaCartao)
            ' Reloads after the discount form closes, so the grid and totals show what
            ' LancamentoDados then holds. The sale variables are then cleared with False, as the
            ' loader also does.
            Call CarregaListagemProdutosVendidos(False)
            funcoesLocais.LimpaVariaveisVenda(False)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

End Class
