' Handles this touch sales screen's tile clicks and launches the chosen product into the sale
' through the shared vendasFuncoes.LancamentoDados, either recording it directly or opening a
' pizza, combo or hamburger assembly form. State is shared through codigoProdutoSelecionado,
' subGrupoSelecionado, observacaoSelecionada and lblQtdPadrao, and cadastro.Produtos.DadosGerais
' is refilled by each product lookup. A product click runs the scale check before the launch, so a
' weight typed on the quantity keypad is already in lblQtdPadrao when the launch reads it. After
' each launch, CarregaListagemProdutosVendidos refreshes the cart, clears the selection and resets
' the default quantity to 1.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports GwCadastro

' The touch screen's handlers and launch steps that its other pieces call: tile clicks (sub-group, product,
' note), the product launch and its special forms, the keyboards, and the form's Load/Resize/Shown.
Partial Public Class frm_touch_subgrupos_produtos_obs

#Region "Eventos dos tiles"
    ''' <summary>A sub-group tile: its Tag is the sub-group; the product tiles are reloaded for it.</summary>
    Private Sub eventoSubGrupo(sender As Object, e As TileItemEventArgs)
        Try
            ' If(Tag, "") turns a tile without a Tag into an empty string, so ToString never runs
            ' on Nothing.
            subGrupoSelecionado = If(e.Item.Tag, "").ToString
            CarregaProdutosTile()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>A product tile: its Tag is the product code, which is launched in the sale.</summary>
    Private Sub eventoProdutos(sender As Object, e As TileItemEventArgs)
        Try
            ' A Tag that is not numeric, including Nothing, ignores the click and records nothing.
            If Not IsNumeric(e.Item.Tag) Then Exit Sub
            codigoProdutoSelecionado = CDbl(e.Item.Tag)
            ' This must come before GravaProdutoVenda, because the keypad it may open replaces
            ' lblQtdPadrao, which the launch then reads.
            BalancaVerificaProduto()
            GravaProdutoVenda()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>A note tile: its Tag is the note text, written on the selected cart item.</summary>
    Private Sub eventoObservacao(sender As Object, e As TileItemEventArgs)
        Try
            observacaoSelecionada = If(e.Item.Tag, "").ToString
            ' An empty note text records nothing on the cart.
            If observacaoSelecionada <> "" Then GravaObservacaoNoProduto()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub
#End Region

#Region "Lançamento"
    ''' <summary>
    ''' Launches codigoProdutoSelecionado with the quantity in lblQtdPadrao: a pizza, combo or hamburger with linked
    ''' items opens its assembly form, a rodizio records nothing here, any other product is recorded directly.
    ''' </summary>
    Public Sub GravaProdutoVenda()
        Try
            If codigoProdutoSelecionado <= 0 Then Exit Sub

            Dim quantidade As Double = 1
            ' The label text becomes the quantity only when it is a number above zero. For
            ' example, "3" gives 3, while "0" or "abc" falls back to 1.
            If IsNumeric(lblQtdPadrao.Text) AndAlso CDbl(lblQtdPadrao.Text) > 0 Then quantidade = CDbl(lblQtdPadrao.Text)

            cadastro.Produtos.DadosGerais.CodigoProduto = codigoProdutoSelecionado
            ' The lookup fills DadosGerais, and the Pizza, Combo, Hamburguer, Rodizio and
            ' PossuiItemVinculado flags read below come from it.
            If Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto() Then
                MessageBox.Show("Produto não encontrado!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' Reset to 0 so a cart row id left here by GravaObservacaoNoProduto is not carried
            ' into this new launch.
            vendasFuncoes.LancamentoDados.IdProdutoLancamento = 0
            vendasFuncoes.LancamentoDados.CodigoProduto = codigoProdutoSelecionado
            vendasFuncoes.LancamentoDados.NumeroTerminalLancamento = licenca.Cliente(0).DadosFiscais.NumeroCaixa
            ' A sale with no attendant (the counter) is the till operator's, as on the keyboard screen.
            If vendasFuncoes.LancamentoDados.CodigoAtendente <= 0 Then
                vendasFuncoes.LancamentoDados.CodigoAtendente = vendasFuncoes.Abertura.CodigoOperadorAbertura
                vendasFuncoes.LancamentoDados.NomeAtendente = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura
            End If
            ' Cleared so a note written earlier through GravaObservacaoNoProduto is not attached
            ' to the new item.
            vendasFuncoes.LancamentoDados.ObservacaoPedido = ""
            vendasFuncoes.LancamentoDados.Quantidade = quantidade
            vendasFuncoes.LancamentoDados.SetorLancamentoPedido = TorvaBex.SetorLancamento.CAIXA
            vendasFuncoes.LancamentoDados.TipoProduto = TorvaBex.TipoProdutoVenda.INTEIRO

            Dim formularioEspecialAberto As Boolean = False
            ' When IgnorarProdutosEspeciais is set, every product skips the special handling and
            ' is recorded directly.
            If Not configuracao.Caixa.IgnorarProdutosEspeciais Then
                With cadastro.Produtos.DadosGerais
                    If .Pizza Then
                        cadastro.Produtos.CarregaProdutosEspeciais(OpcaoProdutosEspeciais.PIZZA)
                    ElseIf .Combo Then
                        cadastro.Produtos.CarregaProdutosEspeciais(OpcaoProdutosEspeciais.COMBO)
                    ElseIf .Hamburguer Then
                        cadastro.Produtos.CarregaProdutosEspeciais(OpcaoProdutosEspeciais.HAMBURGUER)
                    Else
                        ' Only products that are not pizza, combo or hamburger load mandatory and
                        ' additional items and recompute PossuiItemVinculado. The other three keep
                        ' the value the lookup left.
                        cadastro.Produtos.CarregaProdutosObrigatorios(OpcaoProdutosEspeciais.NaoFAZNADA)
                        cadastro.Produtos.CarregaProdutoAdicionais(OpcaoProdutosEspeciais.NaoFAZNADA)
                        .PossuiItemVinculado = cadastro.Produtos.VerificaItemVinculadoProdutoEspecial()
                    End If

                    ' The branches are tried in order. A pizza without linked items skips its
                    ' form, and is recorded directly unless it is also a rodizio. A plain product
                    ' with a linked item that is not a rodizio opens the hamburger form, and a
                    ' hamburger opens that form even without linked items.
                    If .Pizza AndAlso .PossuiItemVinculado Then
                        AbreFormularioPizza(False, 0)
                        formularioEspecialAberto = True
                    ElseIf .Combo AndAlso .PossuiItemVinculado Then
                        AbreFormularioCombo(False, 0)
                        formularioEspecialAberto = True
                    ElseIf .Hamburguer OrElse (.PossuiItemVinculado AndAlso Not .Rodizio) Then
                        AbreFormularioHamburguer(False, 0)
                        formularioEspecialAberto = True
                    ElseIf .Rodizio Then
                        ' A rodizio sets the flag only so that nothing is recorded here, while the
                        ' cart refresh below still runs.
                        formularioEspecialAberto = True
                    End If
                End With
            End If

            If Not formularioEspecialAberto Then
                If Not vendasFuncoes.GravaProdutoVenda(TorvaBex.SetorLancamento.CAIXA, False, False) Then
                    MsgBox("Erro no lançamento do produto!", MsgBoxStyle.Critical, "Cydarel")
                    ' On a failed record the method exits before the cart refresh, so the
                    ' selection and the quantity label are not reset.
                    Exit Sub
                End If
            End If

            CarregaListagemProdutosVendidos(True)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>A product sold by weight (Balanca_gravar_preco) takes its weight from the quantity keypad.</summary>
    Public Sub BalancaVerificaProduto()
        Try
            If codigoProdutoSelecionado <= 0 Then Exit Sub
            cadastro.Produtos.DadosGerais.CodigoProduto = codigoProdutoSelecionado
            If Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto() Then Exit Sub
            ' Only an accepted keypad quantity changes lblQtdPadrao. Cancelling keeps the previous
            ' default.
            If cadastro.Produtos.DadosGerais.Balanca_gravar_preco Then AbreTecladoQuantidade()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>Writes observacaoSelecionada on the item focused in the cart of the touch sales screen.</summary>
    Public Sub GravaObservacaoNoProduto()
        Try
            If observacaoSelecionada = "" Then Exit Sub
            Dim row As DataRow = form_mesa_cartao_balcao_touch.ltViewProdutos.GetFocusedDataRow()
            ' The note goes on the row focused in the cart grid of the table/counter form. With no
            ' focused row, nothing is written.
            If IsNothing(row) Then Exit Sub
            vendasFuncoes.LancamentoDados.IdProdutoLancamento = row.Item("id").ToString
            ' Single quotes are stripped, so "sem 'sal'" is saved as "sem sal".
            vendasFuncoes.LancamentoDados.ObservacaoPedido = observacaoSelecionada.Replace("'", "")
            vendasFuncoes.GravaObservacaoProdutoLancado()
            CarregaListagemProdutosVendidos(False)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    Public Sub AbreFormularioPizza(ByVal zerarCodigoProduto As Boolean, ByVal idLancamentoEdicao As Double)
        ' The selected code is passed to funcoesLocais, and the cart is refreshed after the form
        ' closes, whatever was done in it.
        funcoesLocais.AbreFormularioPizza(zerarCodigoProduto, idLancamentoEdicao, CLng(codigoProdutoSelecionado), Me)
        CarregaListagemProdutosVendidos(False)
    End Sub

    Public Sub AbreFormularioHamburguer(ByVal zerarCodigoProduto As Boolean, ByVal idLancamentoEdicao As Double)
        funcoesLocais.AbreFormularioHamburguer(zerarCodigoProduto, idLancamentoEdicao, CLng(codigoProdutoSelecionado), Me)
        CarregaListagemProdutosVendidos(False)
    End Sub

    Public Sub AbreFormularioCombo(ByVal zerarCodigoProduto As Boolean, ByVal idEdicaoProduto As Integer)
        Try
            ' The combo form is created once and reused on later calls.
            If IsNothing(form_combo_Lancamento_touch) Then form_combo_Lancamento_touch = New frm_combo_lancamento
            If zerarCodigoProduto Then vendasFuncoes.LancamentoDados.CodigoProduto = 0
            ' An edit id above zero clears the selected code, so the combo form receives 0 as its
            ' main product.
            If idEdicaoProduto > 0 Then codigoProdutoSelecionado = 0

            form_combo_Lancamento_touch.opcaoProduto = OpcaoProdutosEspeciais.COMBO
            form_combo_Lancamento_touch.codigoProdutoPrincipal = codigoProdutoSelecionado
            ' When called from GravaProdutoVenda, this quantity has already been set there from
            ' lblQtdPadrao.
            form_combo_Lancamento_touch.qtdBaseProduto = vendasFuncoes.LancamentoDados.Quantidade
            form_combo_Lancamento_touch.idLancamentoEdicao = idEdicaoProduto
            form_combo_Lancamento_touch.ShowDialog()
            CarregaListagemProdutosVendidos(False)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>Plus adds one to the default quantity, minus takes one away down to 1.</summary>
    Public Sub SomarSubtrairQuantidade(ByVal btn As SimpleButton)
        Try
            ' A non-numeric label counts as 1. For example, "3" with plus gives 4, and "1" with
            ' minus gives Max(1, 0) = 1.
            Dim quantidade As Double = If(IsNumeric(lblQtdPadrao.Text), CDbl(lblQtdPadrao.Text), 1)
            If btn Is btnMais Then
                quantidade += 1
            ElseIf btn Is btnMenos Then
                quantidade = Math.Max(1, quantidade - 1)
            End If
            ' The text is rewritten even for another button, so "abc" becomes "1".
            lblQtdPadrao.Text = quantidade.ToString
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    Public Sub AbreDetalhesDaVenda()
        Try
            If IsNothing(form_resumo_venda) Then form_resumo_venda = New frm_resumo_venda
            form_resumo_venda.ShowDialog()
            CarregaListagemProdutosVendidos(False)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>Asks the table position (numeric keypad) and keeps it for the next launches.</summary>
    Public Sub CarregaPosicaoMesaCartao()
        Try
            Dim posicao As String = InputBox("Posição da mesa:", "Cydarel", vendasFuncoes.LancamentoDados.PosicaoMesa.ToString)
            ' Cancel or an empty answer fails IsNumeric, and negatives are rejected, so in those
            ' cases the position and button caption stay as they were.
            If IsNumeric(posicao) AndAlso CInt(posicao) >= 0 Then
                vendasFuncoes.LancamentoDados.PosicaoMesa = CInt(posicao)
                btnPosicaoMesa.Text = posicao
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub
#End Region

#Region "Teclados"
    ''' <summary>Opens the quantity keypad; an accepted quantity becomes the default quantity.</summary>
    Public Sub AbreTecladoQuantidade()
        Try
            ' A new keypad is built on each call. form_teclado_qtd_produto is set only while it is
            ' open, which lets FechaTeclaAlfaNumericoENumerico close it.
            form_teclado_qtd_produto = New frm_teclado_touch_qtd_produto
            ' NovoFormLoad zeroes Quantidade and shows the current default, so only an OK result
            ' carries a new value, which is always above zero.
            form_teclado_qtd_produto.NovoFormLoad(lblQtdPadrao.Text)
            If form_teclado_qtd_produto.ShowDialog(Me) = DialogResult.OK Then
                lblQtdPadrao.Text = form_teclado_qtd_produto.Quantidade.ToString
            End If
            form_teclado_qtd_produto = Nothing
        Catch ex As Exception
            ' The reference is dropped on failure too, so no closed keypad is left for
            ' FechaTeclaAlfaNumericoENumerico to close.
            form_teclado_qtd_produto = Nothing
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>Opens the search keyboard under the search box while the keyboard button is on.</summary>
    Public Sub AbreTecladoPesquisa()
        Try
            ' tecladoAtivo is switched by the keyboard button in TrocarImagemCampoBuscaTeclado.
            If Not tecladoAtivo Then Exit Sub
            If IsNothing(form_teclado_touch_pesquisa_produto) Then form_teclado_touch_pesquisa_produto = New frm_teclado_touch_pesquisa_produto
            ' An already visible keyboard is left as it is instead of being shown again.
            If form_teclado_touch_pesquisa_produto.Visible Then Exit Sub
            form_teclado_touch_pesquisa_produto.StartPosition = FormStartPosition.Manual
            ' The keyboard is centred horizontally against the bottom edge, and Math.Max keeps it
            ' on screen when it is larger than the form. For example, a 1024x768 form with an
            ' 800x300 keyboard gives (112, 468).
            form_teclado_touch_pesquisa_produto.Location = New Point(Math.Max(0, (Me.Width - form_teclado_touch_pesquisa_produto.Width) \ 2),
                                                                     Math.Max(0, Me.Height - form_teclado_touch_pesquisa_produto.Height))
            form_teclado_touch_pesquisa_produto.Owner = Me
            form_teclado_touch_pesquisa_produto.Show()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>The keyboard button of the search box turns the on-screen keyboard on and off.</summary>
    Public Sub TrocarImagemCampoBuscaTeclado(ByVal botao As EditorButton)
        Try
            ' Only the second editor button, at index 1, toggles the keyboard, and the Count check
            ' avoids an index error when that button is absent.
            If txtBtnPesquisa.Properties.Buttons.Count > 1 AndAlso botao Is txtBtnPesquisa.Properties.Buttons(1) Then
                tecladoAtivo = Not tecladoAtivo
                txtBtnPesquisa.Properties.Buttons(1).ImageOptions.Image = If(tecladoAtivo, My.Resources.NewkeyboardAtivadoVerde, My.Resources.NewkeyboardDesativado)
                ' Switching off also hides any open keyboards.
                If Not tecladoAtivo Then FechaTeclaAlfaNumericoENumerico()
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>Hides the search keyboard and closes the quantity keypad.</summary>
    Public Sub FechaTeclaAlfaNumericoENumerico()
        Try
            If Not IsNothing(form_teclado_touch_pesquisa_produto) AndAlso form_teclado_touch_pesquisa_produto.Visible Then form_teclado_touch_pesquisa_produto.Hide()
            ' Closing the modal keypad makes its ShowDialog return without OK, so the default
            ' quantity stays unchanged.
            If Not IsNothing(form_teclado_qtd_produto) Then form_teclado_qtd_produto.Close()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>An image is fetched only from an absolute http(s) address.</summary>
    Private Function ValidaUrl(ByVal caminho As String) As Boolean
        Dim uri As Uri = Nothing
        Return Uri.TryCreate(caminho, UriKind.Absolute, uri) AndAlso (uri.Scheme = Uri.UriSchemeHttp OrElse uri.Scheme = Uri.UriSchemeHttps)
    End Function
#End Region

#Region "Eventos do formulário"
    Private Sub frm_touch_subgrupos_produtos_obs_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Load sets the default quantity before Shown runs.
        lblQtdPadrao.Text = "1"
    End Sub

    Private Sub frm_touch_subgrupos_produtos_obs_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NovoFormLoad()
        ' Runs after NovoFormLoad, so the scroll buttons match the state it leaves.
        AtualizaBotoesScroll()
    End Sub

    Private Sub frm_touch_subgrupos_produtos_obs_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' A resize changes how much of each tile panel fits, so the buttons are recomputed.
        AtualizaBotoesScroll()
    End Sub

    ''' <summary>Enables the up/down buttons of each tile panel as its content allows, and refreshes the cart position.</summary>
    Private Sub AtualizaBotoesScroll()
        Try
            ControleEnableDisableBotoesCimaBaixo(tcSubGrupos, pctBtnScrollCimaSubgrupos, pctBtnScrollBaixoSubgrupos)
            ControleEnableDisableBotoesCimaBaixo(tcProdutos, pctBtnScrollCimaProdutos, pctBtnScrollBaixoProdutos)
            ControleEnableDisableBotoesCimaBaixo(tcObservacao, pctBtnScrollCimaObs, pctBtnScrollBaixoObs)
            ' The cart form can still be Nothing when Resize fires before it exists, so its scroll
            ' position is updated only when it is set.
            If Not IsNothing(form_mesa_cartao_balcao_touch) Then PosicaoScrollCarrinho(False)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub
#End Region

End Class
