' Event handlers and helper routines for a touch-screen sales form. They respond to the product
' card and tile views, the tile menu, the footer buttons, the keyboard and the form's lifecycle
' events, and pass each action to sale, payment, report and registration routines elsewhere in the
' class. The edit, plus, minus and quantity controls on each card are shown or hidden according to
' the current system module and the row's tipo_produto value. Grid button handlers store the
' clicked row handle in linhaSelecionadaGrid before calling their action, and
' ObterIdProdutoLancamento reads that field back, so the field must be set first. Many handlers
' send caught exceptions to funcoesLocais.GravaErroGeral instead of letting them escape.
Imports ACBrNET
Imports DevExpress.Data.ODataLinq.Helpers
Imports DevExpress.Utils
Imports DevExpress.XtraCharts.Designer.Native
Imports DevExpress.XtraEditors.Commands
Imports DevExpress.XtraEditors.TextEditController.Commands
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base.ViewInfo
Imports DevExpress.XtraGrid.Views.Basic.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraGrid.Views.Layout.Events
Imports DevExpress.XtraGrid.Views.Layout.ViewInfo
Imports DevExpress.XtraGrid.Views.Tile.Layout
Imports DevExpress.XtraMap
Imports DevExpress.XtraMap.ClusterColoring
Imports DevExpress.XtraScheduler.InplaceEditors
Imports DevExpress.XtraScheduler.XtraSchedulerLocalizer
Imports GwOffice.EnumGw
Imports GwOffice.Models
Imports GwUtil.ContextoLoader
Imports GwVendas.SResource1
Imports TorvaBex
Imports TorvaBex.ClassPagtoFaturado
Imports CytaRio.ModuloSistema
Imports TorvaBex.gwFaturadoEnvioPedido
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing.Design

Partial Public Class frm_mesa_cartao_balcao_touch
    Inherits DevExpress.XtraEditors.XtraForm

#Region "GridProdutos"

    ''' <summary>
    ''' Builds per-card visibility differences for the layout view. In FastFood, INTEIRO rows show
    ''' plus, minus and quantity and hide edit, and every other product type shows only edit. In the
    ''' two supermarket modules, edit, plus and minus are always hidden and quantity shows only for
    ''' INTEIRO. Any other module adds no differences, so its cards keep their designed layout.
    ''' </summary>
    Public Sub EsconderBotoesCard(sender As Object, e As LayoutViewCustomCardLayoutEventArgs)
        Try
            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case ModuloSistema.FastFood

                    If ltViewProdutos.GetRowCellValue(e.RowHandle, "tipo_produto").ToString = "INTEIRO" Then
                        e.CardDifferences.AddItemDifference(lvBtnEdit.Name, LayoutItemDifferenceType.ItemVisibility, False)
                        e.CardDifferences.AddItemDifference(lvBtnMais.Name, LayoutItemDifferenceType.ItemVisibility, True)
                        e.CardDifferences.AddItemDifference(lvBtnMenos.Name, LayoutItemDifferenceType.ItemVisibility, True)
                        e.CardDifferences.AddItemDifference(layoutViewField_columnQuantidade.Name, LayoutItemDifferenceType.ItemVisibility, True)

                    Else
                        e.CardDifferences.AddItemDifference(lvBtnEdit.Name, LayoutItemDifferenceType.ItemVisibility, True)
                        e.CardDifferences.AddItemDifference(lvBtnMais.Name, LayoutItemDifferenceType.ItemVisibility, False)
                        e.CardDifferences.AddItemDifference(lvBtnMenos.Name, LayoutItemDifferenceType.ItemVisibility, False)
                        e.CardDifferences.AddItemDifference(layoutViewField_columnQuantidade.Name, LayoutItemDifferenceType.ItemVisibility, False)
                    End If
                Case ModuloSistema.Supermercado_Consumidor, ModuloSistema.GwSupermercado
                    If ltViewProdutos.GetRowCellValue(e.RowHandle, "tipo_produto").ToString = "INTEIRO" Then
                        e.CardDifferences.AddItemDifference(layoutViewField_columnQuantidade.Name, LayoutItemDifferenceType.ItemVisibility, True)
                    Else
                        e.CardDifferences.AddItemDifference(layoutViewField_columnQuantidade.Name, LayoutItemDifferenceType.ItemVisibility, False)
                    End If
                    e.CardDifferences.AddItemDifference(lvBtnEdit.Name, LayoutItemDifferenceType.ItemVisibility, False)
                    e.CardDifferences.AddItemDifference(lvBtnMais.Name, LayoutItemDifferenceType.ItemVisibility, False)
                    e.CardDifferences.AddItemDifference(lvBtnMenos.Name, LayoutItemDifferenceType.ItemVisibility, False)
            End Select
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the id column of the row at linhaSelecionadaGrid, or 0 when no data row is there or
    ''' anything throws. The id text is converted implicitly to Double, so "15" becomes 15.0, and a
    ''' non-numeric id ends in the catch and returns 0.
    ''' </summary>
    Private Function ObterIdProdutoLancamento() As Double
        Try
            ' Focus has to move first because GetFocusedDataRow reads the focused row. Without
            ' this step it would return whatever row last had focus, not the one the button was
            ' clicked on.
            Me.ltViewProdutos.FocusedRowHandle = linhaSelecionadaGrid

            Dim row1 As DataRow = Me.ltViewProdutos.GetFocusedDataRow
            If IsNothing(row1) = False Then

                ObterIdProdutoLancamento = row1.Item("id").ToString()
            Else
                ObterIdProdutoLancamento = 0
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Changes the quantity of the selected items through
    ''' vendasFuncoes.AlteraQuantidadeProdutoIndividual. The product list reloads only when that
    ''' call returns True, so a refused change leaves the screen as it was.
    ''' </summary>
    Public Sub AlterarQuantidade()
        Try
            Dim motivo = ""

            ' An item with principal_id above zero is tied to another item; the message calls
            ' these combo, mandatory and additional assembly items. A single such item blocks the
            ' whole operation.
            If Me.ProdutosSelecionados.Any(Function(p) p.principal_id > 0) Then
                MessageBox.Show("Operação não permitida quando há ítens de montagem (Combo, Obrigatório e Adicional) selecionados!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' Only when at least one selected item is already finalized does the change need an
            ' access check and a reason. Otherwise motivo stays an empty string and is passed on
            ' as is.
            If Me.ProdutosSelecionados.Any(Function(p) p.pedido_finalizado = 1) Then
                If funcoesLocais.VerificaNivelAcessoUsuario(DescricaoPerfilEnum.Gw_Formulario_Frm_Mesa_AlteraQuantidade) = False Then
                    Exit Sub
                End If
                ' The reason dialog is created once and reused on later calls, and its motivo
                ' property is read after ShowDialog returns.
                If (IsNothing(form_motivo_cancelamento)) Then
                    form_motivo_cancelamento = New frm_motivo_cancelamento()
                End If
                form_motivo_cancelamento.ShowDialog()
                motivo = form_motivo_cancelamento.motivo

                If String.IsNullOrEmpty(motivo) Then
                    MessageBox.Show("Motivo Inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If

            If vendasFuncoes.AlteraQuantidadeProdutoIndividual(Me.ProdutosSelecionados, motivo) = True Then
                CarregaListagemProdutosVendidos(False)
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

#End Region

#Region "Menus Principais"

    ''' <summary>
    ''' Blocked while a sale is open or when the user lacks the given profile. Of the profiles, only
    ''' the subproducts one has an action here; any other profile that passes both checks does
    ''' nothing.
    ''' </summary>
    Public Sub CadastroGeral(setorCadastro As DescricaoPerfilEnum)
        Try
            If funcoesLocais.VerificaVendaAberta(True) Then
                Exit Sub
            End If

            If Not funcoesLocais.VerificaNivelAcessoUsuario(setorCadastro) Then
                Exit Sub
            End If

            Select Case setorCadastro
                Case DescricaoPerfilEnum.Gw_Formulario_FFood_Subprodutos
                    form_touch_sub_prod_obs.NovoFormLoad()

            End Select
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


    ''' <summary>
    ''' Opens the report screen in one of two ways. For system start-up and the keyboard cash mode,
    ''' it is a maximized modal dialog that is disposed and released once closed. With the register
    ''' open, it is embedded as a child form inside pagRelatorios. Other options do nothing.
    ''' </summary>
    Public Sub RelatoriosCadastros(ByVal relatorio As DescricaoPerfilEnum, ByVal opcaoAcessoformulacao As OpcaoAberturaMenuEnum)
        Try
            If funcoesLocais.VerificaVendaAberta(True) Then
                Exit Sub
            End If

            If Not funcoesLocais.VerificaNivelAcessoUsuario(relatorio) Then
                Exit Sub
            End If

            Select Case opcaoAcessoformulacao
                Case OpcaoAberturaMenuEnum.ABERTURA_SISTEMA, OpcaoAberturaMenuEnum.CAIXA_ABERTO_TECLADO
                    form_relatorio_base = New frm_relatorio_base
                    form_relatorio_base.opcaoAcessoFormulario = opcaoAcessoformulacao
                    form_relatorio_base.WindowState = FormWindowState.Maximized
                    form_relatorio_base.ShowDialog()
                    form_relatorio_base.Dispose()
                    form_relatorio_base = Nothing
                Case OpcaoAberturaMenuEnum.CAIXA_ABERTO
                    funcoesLocais.OcultaCamposFormVendas(True)
                    ' The existing controls are copied into an array before Clear, so old report
                    ' forms can be disposed without changing the collection while it is being
                    ' walked. With no controls, the array has an upper bound of -1 and is empty,
                    ' so the loop does nothing.
                    Dim relatoriosAnteriores(pagRelatorios.Controls.Count - 1) As Control
                    pagRelatorios.Controls.CopyTo(relatoriosAnteriores, 0)
                    pagRelatorios.Controls.Clear()
                    For Each anterior As Control In relatoriosAnteriores
                        If TypeOf anterior Is frm_relatorio_base Then anterior.Dispose()
                    Next

                    form_relatorio_base = New frm_relatorio_base
                    form_relatorio_base.Dock = DockStyle.Fill
                    ' A Form must have TopLevel set to False before Windows Forms accepts it as a
                    ' child control. Adding it while it is still top-level throws.
                    form_relatorio_base.TopLevel = False
                    pagRelatorios.Controls.Add(form_relatorio_base)
                    ' Index 0 is the report form just added, because the collection was cleared
                    ' right before.
                    pagRelatorios.Controls(0).Dock = DockStyle.Fill
                    pagRelatorios.Show()
                    form_relatorio_base.Show()
                    pagFrameBase.SelectedPage = pagRelatorios

            End Select
        Catch ex As Exception
            ' The reference is cleared on failure so a partly built report form is not reused.
            form_relatorio_base = Nothing
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Returns the height of the tallest card currently visible, or 0 when none are visible or
    ''' reading the view throws. For example, visible cards 120, 180 and 150 pixels high give 180.
    ''' </summary>
    Public Function ObterTamanhoCardsVisiveis() As Integer
        Try
            Dim infoLayout As LayoutViewInfo
            Dim cardLayout As LayoutViewCard
            Dim tamanhoCard As Integer = 0

            infoLayout = ltViewProdutos.GetViewInfo
            For i As Integer = 0 To infoLayout.VisibleCards.Count - 1
                cardLayout = infoLayout.VisibleCards(i)

                If tamanhoCard < cardLayout.Height Then
                    tamanhoCard = cardLayout.Height
                End If

            Next
            Return tamanhoCard
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
            Return 0
        End Try
    End Function

#Region "Eventos do Formulario"
    ''' <summary>
    ''' Shown is raised the first time the form is displayed, so NovoForm runs at that point.
    ''' </summary>
    Private Sub frm_mesa_cartao_balcao_touch_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NovoForm()
    End Sub

    Private Sub frm_mesa_cartao_balcao_touch_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' VisibleChanged fires on both hide and show. A new sale starts only when the form becomes
        ' visible and FromularioInstanciado is already set.
        If Me.Visible And FromularioInstanciado Then
            NovaVenda()
        End If

    End Sub

    Private Sub frm_mesa_cartao_balcao_touch_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Closing is always cancelled. Leaving the system happens only through the End statement
        ' below, which ends the whole process once the user confirms. An open sale or a No answer
        ' keeps the form open, and vbDefaultButton2 makes No the default answer.
        e.Cancel = True
        If (funcoesLocais.VerificaVendaAberta(True)) Then
            Exit Sub
        End If


        Dim msg As MsgBoxResult = MsgBox("Você confirmar a finalização do sistema?", vbYesNo + vbDefaultButton2, "Cydarel")
        If msg = vbNo Then
            Exit Sub
        End If


        End
    End Sub

    Private Sub frm_mesa_cartao_balcao_touch_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' The key code is turned into a character, and only codes whose character is a digit,
            ' such as the top-row keys 48 to 57, are added to the typed barcode.
            If IsNumeric(Convert.ToChar(e.KeyValue)) Then
                strCodigoBarrasDigitado &= Convert.ToChar(e.KeyValue)
            End If
            ' Enter passes the collected digits to GravaProdutoCodigoBarrasManual. F3, F7 and F9
            ' are shortcuts for a new sale, closing the account and receiving payment.
            If e.KeyCode = Keys.Enter Then
                GravaProdutoCodigoBarrasManual()
            End If

            If e.KeyCode = Keys.F3 Then
                NovaVenda()
            End If

            If e.KeyCode = Keys.F7 Then
                AbreFechamentoConta()
            End If

            If e.KeyCode = Keys.F9 Then
                RealizaRecebimento()
            End If
        Catch ex As Exception
            ' Any error resets the collected digits so a partial code does not carry into the next
            ' scan.
            strCodigoBarrasDigitado = ""
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the action from the tile item's Tag text, and unknown tags do nothing. The sender is
    ''' cast to TileBarItem before the Select runs, so a sender of another type throws and its
    ''' message is shown, even though only OPERAÇÕES and CAIXA use the cast to open their drop-down.
    ''' </summary>
    Private Sub eventoMenuTile(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs)
        Try
            Dim dropDown As DevExpress.XtraBars.Navigation.TileBarItem = sender
            Select Case e.Item.Tag
                Case "MENU ELEVADO"
                    AbreMenuElevado()
                Case "REIMPRESSÃO FECHAMENTO"
                    ReimpressaoFechamentoCaixa()
                Case "FECHAMENTO DE CAIXA"
                    FechamentoCaixa()
                Case "TEF ADM"
                    TefAdm()
                Case "MENU FISCAL"
                    AbreMenuFiscal()
                Case "CUPONS"
                    AbreControleCupons(False)
                Case "CONTROLE PENDURA"
                    AbreControlePendura()
                Case "PAGAMENTO/RETIRADA"
                    AbrePagamentoRetirada()
                Case "TROCO EXTRA"
                    AbreTrocoExtra()
                Case "CONTROLE DE ESPERA"
                    ControleDeEspera()
                Case "DESCONTO"
                    DescontoProduto()
                Case "OPERAÇÕES", "CAIXA"
                    dropDown.ShowDropDown()
                Case "NOVA VENDA"
                    ' This tile does not call NovaVenda. It only shows the sale fields again and
                    ' switches to the product subgroup page.
                    funcoesLocais.OcultaCamposFormVendas(False)
                    pagFrameBase.SelectedPage = pagSubGrupoProdutos
                Case "RECEBER"
                    RealizaRecebimento()

            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub

    ''' <summary>
    ''' Provides a page's content the first time it is needed, matching on the page Caption. The
    ''' subgroup form is created once, reused and embedded as a filled child. pagFechamentoCaixa
    ''' leaves e.Control unset.
    ''' </summary>
    Private Sub pagFrameBase_QueryControl(sender As Object, e As DevExpress.XtraBars.Navigation.QueryControlEventArgs) Handles pagFrameBase.QueryControl
        Try
            Select Case e.Page.Caption
                Case "pagSubGrupoProdutos"
                    If IsNothing(form_touch_sub_prod_obs) Then
                        form_touch_sub_prod_obs = New frm_touch_subgrupos_produtos_obs
                    End If
                    form_touch_sub_prod_obs.TopLevel = False
                    e.Control = form_touch_sub_prod_obs
                    e.Control.Dock = DockStyle.Fill
                Case "pagFechamentoCaixa"
            End Select
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Each button stores the clicked row handle before acting, so routines that read
    ''' linhaSelecionadaGrid, such as ObterIdProdutoLancamento, work on the clicked row and not on
    ''' the focused one.
    ''' </summary>
    Private Sub tvProdutos_ContextButtonClick(sender As Object, e As ContextItemClickEventArgs) Handles tvProdutos.ContextButtonClick
        Try
            Select Case e.Item.Name
                Case "btnEdit"
                    linhaSelecionadaGrid = e.DataItem.RowHandle
                    EditaProdutoEspecial()
                Case "btnMais"
                    linhaSelecionadaGrid = e.DataItem.RowHandle
                    AlteraQtdProduto(True)
                Case "btnMenos"
                    linhaSelecionadaGrid = e.DataItem.RowHandle
                    AlteraQtdProduto(False)
                Case "btnExcluirProduto"
                    linhaSelecionadaGrid = e.DataItem.RowHandle
                    ExcluiProdutoSelecionado()
                Case "btnExcluiObs"
                    linhaSelecionadaGrid = e.DataItem.RowHandle
                    MsgBox(e.DataItem.text & " Excluir Obs")
            End Select
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Clicking a tile toggles the row's excluido flag and mirrors it in the tile's checked state.
    ''' Any value other than "0", and not only 1, is treated as marked and switched back to 0.
    ''' </summary>
    Private Sub tvProdutos_ItemClick(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs) Handles tvProdutos.ItemClick
        Try
            If (tvProdutos.GetRowCellValue(e.Item.RowHandle, "excluido").ToString = "0") Then
                e.Item.Checked = True
                Me.tvProdutos.SetRowCellValue(e.Item.RowHandle, "excluido", 1)
            Else
                e.Item.Checked = False
                Me.tvProdutos.SetRowCellValue(e.Item.RowHandle, "excluido", 0)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub

    Private Sub tvProdutos_ItemCustomize(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemCustomizeEventArgs) Handles tvProdutos.ItemCustomize
        Try
            ' Only the displayed text changes. ProperCase capitalizes the first letter of each
            ' word and lowercases the rest, so "COCA COLA LATA" shows as "Coca Cola Lata" while
            ' the data keeps the original text.
            e.Item("descricao_produto").Text = StrConv(e.Item("descricao_produto").Text, VbStrConv.ProperCase)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' This handler only ever sets buttons to Visible and never hides them, so any button not
    ''' matched here keeps its default visibility. In FastFood, INTEIRO rows get edit and other
    ''' types get plus and minus, a different pairing from the card layout in EsconderBotoesCard.
    ''' The supermarket modules show all three buttons.
    ''' </summary>
    Private Sub tvProdutos_ContextButtonCustomize(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewContextButtonCustomizeEventArgs) Handles tvProdutos.ContextButtonCustomize
        Try
            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case ModuloSistema.FastFood


                    ' And is not short-circuiting, so the row value is read and converted to text
                    ' on every branch test, even when the button name does not match.
                    If tvProdutos.GetRowCellValue(e.RowHandle, "tipo_produto").ToString = "INTEIRO" And e.Item.Name = "btnEdit" Then
                        e.Item.Visibility = ContextItemVisibility.Visible

                    ElseIf tvProdutos.GetRowCellValue(e.RowHandle, "tipo_produto").ToString <> "INTEIRO" And e.Item.Name = "btnMais" Then
                        e.Item.Visibility = ContextItemVisibility.Visible

                    ElseIf tvProdutos.GetRowCellValue(e.RowHandle, "tipo_produto").ToString <> "INTEIRO" And e.Item.Name = "btnMenos" Then
                        e.Item.Visibility = ContextItemVisibility.Visible
                    End If
                Case ModuloSistema.Supermercado_Consumidor, ModuloSistema.GwSupermercado
                    If e.Item.Name = "btnEdit" Then
                        e.Item.Visibility = ContextItemVisibility.Visible

                    ElseIf e.Item.Name = "btnMais" Then
                        e.Item.Visibility = ContextItemVisibility.Visible

                    ElseIf e.Item.Name = "btnMenos" Then
                        e.Item.Visibility = ContextItemVisibility.Visible

                    End If
            End Select
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

#Region "Botoes Rodapé"
    ''' <summary>
    ''' The footer buttons and the clock timer only forward to routines in this class. btnFinalizar,
    ''' the F9 key and the RECEBER tile all reach the same RealizaRecebimento.
    ''' </summary>
    Private Sub btnFinalizar_Click(sender As Object, e As EventArgs) Handles btnFinalizar.Click
        RealizaRecebimento()
    End Sub

    Private Sub btnNovaVenda_Click(sender As Object, e As EventArgs) Handles btnNovaVenda.Click
        NovaVenda()
    End Sub


    Private Sub btnDesconto_Click(sender As Object, e As EventArgs) Handles btnDesconto.Click
        DescontoProduto()
    End Sub

    Private Sub btnFechamentoConta_Click(sender As Object, e As EventArgs) Handles btnFechamentoConta.Click
        AbreFechamentoConta()
    End Sub

    Private Sub tmrHora_Tick(sender As Object, e As EventArgs) Handles tmrHora.Tick
        HoraSistema()
    End Sub

    Private Sub btnMenuElevado_Click(sender As Object, e As EventArgs) Handles btnMenuElevado.Click
        AbreMenuElevado()
    End Sub


#End Region

#End Region


    Private Sub tvProdutos_DataSourceChanged(sender As Object, e As EventArgs) Handles tvProdutos.DataSourceChanged

    End Sub

    ''' <summary>
    ''' INTEIRO rows are given the tile template named template0, and other rows keep the view's
    ''' default template. The loop reuses viewRowTemplate as its variable, so the instance created
    ''' above is replaced. If several templates share that name the last one wins, and if none
    ''' matches, e.Template is left unchanged.
    ''' </summary>
    Private Sub tvProdutos_CustomItemTemplate(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewCustomItemTemplateEventArgs) Handles tvProdutos.CustomItemTemplate
        Dim viewRowTemplate As New DevExpress.XtraGrid.Views.Tile.ItemTemplate()

        If tvProdutos.GetRowCellValue(e.RowHandle, "tipo_produto").ToString = "INTEIRO" Then
            For Each viewRowTemplate In tvProdutos.Templates
                If viewRowTemplate.Name = "template0" Then
                    e.Template = viewRowTemplate
                End If
            Next

        End If


    End Sub
End Class
