' Runs a touch-screen pizza assembly screen. It shows the rows of
' cadastro.Produtos.DtProdutosMontagem as tiles in tcProdutos, embeds an observation form in pcObs
' for the selected product, and filters the tiles by the text in txtProcura. Tapping a tile passes
' its code through vendasFuncoes.LancamentoDados.CodigoProduto to form_pizza_lancamento_touch,
' which records the item, and then the tiles and observations are rebuilt.
' codigoProdutoSelecionado links the tile loader to the observation form, so tiles must load
' before observations. The launch form, the on-screen keyboard and the observation dialog are
' global instances created on first use.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.Utils.Menu
Imports TorvaBex
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports GwCadastro
Imports GwEnum
Imports GwUtil

Public Class frm_pizza_montagem_touch
    ''' <summary>
    ''' Product whose observations formObs shows. Each full tile reload sets it to the first listed
    ''' row, each filtered row sets it to that row, and choosing a tile sets it to the chosen code.
    ''' </summary>
    Public codigoProdutoSelecionado As Double = 0
    Private formObs As frm_observacao_montagem
    ''' <summary>
    ''' Decides whether AbreTecladoPesquisa shows the on-screen keyboard. OcultaTeclado sets it, and
    ''' the second button of txtProcura flips it.
    ''' </summary>
    Private tecladoAtivo As Boolean = True
    ''' <summary>
    ''' Read only in VerificaSeTemAlgumProdutoSelecionado. When it is True and the launch grid has
    ''' no rows, the product check in cadastro runs.
    ''' </summary>
    Public montagemManual As Boolean = False

    ''' <summary>
    ''' The order matters. formObs is created first because CarregaObsTile uses it without a null
    ''' check. CarregaProdutosTile runs before CarregaObsTile and IncluiFormObs because it fills
    ''' codigoProdutoSelecionado from the first product row.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            If IsNothing(formObs) Then formObs = New frm_observacao_montagem
            LimpaForm()
            VerificaSeTemAlgumProdutoSelecionado()
            CarregaProdutosTile()
            CarregaObsTile()
            IncluiFormObs()
            OcultaTeclado()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Oculta ou exibe o teclado
    ''' </summary>
    Public Sub OcultaTeclado()
        Try
            ' On a non-touch screen the search row is hidden and the keyboard is marked off. On a
            ' touch screen the row is shown with the keyboard marked on.
            If Not vendasFuncoes.Abertura.ETelaTouch Then

                txtProcura.Properties.Buttons(1).ImageOptions.Image = My.Resources.NewkeyboardDesativado
                ' tecladoAtivo is cleared before txtProcura.Select. Any GotFocus this raises then
                ' reaches AbreTecladoPesquisa with the flag off, so the keyboard stays closed.
                tecladoAtivo = False

                lciProcuraProdutos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                ' If the box held text, clearing it raises EditValueChanged, and ProcuraAdicionais
                ' then reloads the full product list.
                txtProcura.Text = ""
                txtProcura.Select()
            Else
                lciProcuraProdutos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                txtProcura.Properties.Buttons(1).ImageOptions.Image = My.Resources.NewkeyboardAtivadoVerde
                tecladoAtivo = True
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


    Public Sub VerificaSeTemAlgumProdutoSelecionado()
        Try
            If IsNothing(form_pizza_lancamento_touch) Then form_pizza_lancamento_touch = New frm_pizza_lancamento_touch
            If montagemManual And form_pizza_lancamento_touch.tvProdutos.RowCount <= 0 Then
                cadastro.Produtos.VerificaProdutoComPizzaHabilitado()
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Inclui o formulário de observação novo
    ''' </summary>
    Public Sub IncluiFormObs()
        Try
            If IsNothing(formObs) Then formObs = New frm_observacao_montagem
            formObs.formulario = FormularioObsEnum.PIZZA_MONATGEM
            ' A Form must stop being top-level before it can be added to another control's
            ' Controls collection. Otherwise WinForms throws when it is added.
            formObs.TopLevel = False

            formObs.codigoProdutoObs = codigoProdutoSelecionado
            formObs.CarregaObsTile()

            ' The form is added only while pcObs is empty. Repeated calls then only refresh the
            ' observation tiles for the current product and never add a second copy.
            If Not pcObs.Controls.Count > 0 Then
                pcObs.Controls.Add(formObs)
                formObs.Show()
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


    ''' <summary>
    ''' Carrega os produtos
    ''' </summary>
    Public Sub CarregaProdutosTile(Optional ByVal drLinha As DataRow = Nothing, Optional ByVal limpaRegistros As Boolean = True, Optional ByVal indiceProcura As Integer = 0)
        Try
            ' Full mode rebuilds the single tile group from every montagem row and resets the
            ' selected product to 0. The first row with a non-zero code then becomes the selected
            ' product.
            If IsNothing(drLinha) Then
                tcProdutos.Groups.Clear()
                codigoProdutoSelecionado = 0
                tcProdutos.ItemSize = 60
                tcProdutos.Orientation = Orientation.Vertical
                tcProdutos.AllowDrop = False
                tcProdutos.AllowDrag = False

                Dim indice = tcProdutos.Groups.Add(New TileBarGroup)
                Dim grupo = tcProdutos.Groups(indice)

                If Not IsNothing(cadastro.Produtos.DtProdutosMontagem) Then
                    For x = 0 To cadastro.Produtos.DtProdutosMontagem.Rows.Count - 1
                        If codigoProdutoSelecionado = 0 Then codigoProdutoSelecionado = cadastro.Produtos.DtProdutosMontagem.Rows(x)("codigo")
                        funcoesLocais.TileAdicionaGrupoItem(cadastro.Produtos.DtProdutosMontagem.Rows(x)("descricao") & "<br>Cod: " & cadastro.Produtos.DtProdutosMontagem.Rows(x)("codigo") & "<br>R$ " & utilitarios.FormataMoedaBrasil(cadastro.Produtos.DtProdutosMontagem.Rows(x)("valor_venda"), True, 2), cadastro.Produtos.DtProdutosMontagem.Rows(x)("codigo"), Nothing, grupo, x, SetorTileEvento.PRODUTOS, cadastro.Produtos.DtProdutosMontagem.Rows(x)("cor_fundo"), cadastro.Produtos.DtProdutosMontagem.Rows(x)("cor_fonte"), TileItemSize.Wide, Nothing, Nothing, New Size(), TileItemContentAlignment.TopLeft, 0, TileItemContentAlignment.BottomLeft, 0, DevExpress.Utils.HorzAlignment.Default)
                        ' The handler is attached by index x. This relies on each
                        ' TileAdicionaGrupoItem call adding exactly one item to the group, in row
                        ' order.
                        AddHandler grupo.Items(x).ItemClick, AddressOf eventoSubGrupo
                    Next
                End If
            Else

                ' Row mode adds one filtered row. With limpaRegistros the group is rebuilt empty
                ' first. Otherwise the row is appended to group 0, which must already exist, or
                ' the lookup below throws and is logged.
                If limpaRegistros Then
                    tcProdutos.Groups.Clear()
                    tcProdutos.ItemSize = 60
                    tcProdutos.Orientation = Orientation.Vertical
                    tcProdutos.AllowDrop = False
                    tcProdutos.AllowDrag = False
                    Dim indice = tcProdutos.Groups.Add(New TileBarGroup)
                End If

                Dim grupo = tcProdutos.Groups(0)
                ' Each appended row overwrites the selection. After a search matching three rows,
                ' codigoProdutoSelecionado ends as the third row's code. These tiles omit the
                ' "Cod:" line that full mode shows.
                codigoProdutoSelecionado = drLinha("codigo")
                funcoesLocais.TileAdicionaGrupoItem(drLinha("descricao") & "<br>R$ " & utilitarios.FormataMoedaBrasil(drLinha("valor_venda"), True, 2), drLinha("codigo"), Nothing, grupo, indiceProcura, SetorTileEvento.PRODUTOS, drLinha("cor_fundo"), drLinha("cor_fonte"), TileItemSize.Wide, Nothing, Nothing, New Size(), TileItemContentAlignment.TopLeft, 0, TileItemContentAlignment.BottomLeft, 0, DevExpress.Utils.HorzAlignment.Default)
                AddHandler grupo.Items(indiceProcura).ItemClick, AddressOf eventoSubGrupo
            End If

            ' Runs after every load so the scroll buttons match the new number of tiles.
            ControleEnableDisableBotoesCimaBaixo(tcProdutos, btnCima, btnBaixo)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Carrega as observações
    ''' </summary>
    Public Sub CarregaObsTile()
        Try
            ' Keeps a product code already set on formObs and only fills it in when none is set
            ' (zero or negative).
            If formObs.codigoProdutoObs <= 0 Then formObs.codigoProdutoObs = codigoProdutoSelecionado
            formObs.CarregaObsTile()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Limpa os campos do formulário
    ''' </summary>
    Public Sub LimpaForm()
        Try
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Método que grava o item na montagem
    ''' </summary>
    ''' <param name="codigoItem"></param>
    Public Sub GravaItemMontagem(ByVal codigoItem As Double)
        Try
            If IsNothing(form_pizza_lancamento_touch) Then
                form_pizza_lancamento_touch = New frm_pizza_lancamento_touch
            End If
            ' The product code reaches the launch form through this shared field, because
            ' GravaItemLancamentoPizza receives only the two strings. It must therefore be set
            ' before the call.
            vendasFuncoes.LancamentoDados.CodigoProduto = codigoItem
            form_pizza_lancamento_touch.GravaItemLancamentoPizza("MONTAGEM", "")
            codigoProdutoSelecionado = codigoItem

            ' With at most one launched row, this is the first item of the pizza. Similar products
            ' are loaded for it and the launch form is reloaded without its full reset (argument
            ' False).
            If form_pizza_lancamento_touch.tvProdutos.RowCount <= 1 Then
                cadastro.Produtos.DadosGerais.CodigoProduto = codigoProdutoSelecionado
                cadastro.Produtos.CarregaProdutosEspeciais(OpcaoProdutosEspeciais.SEMELHANTES)
                vendasFuncoes.LancamentoDados.CodigoProduto = codigoProdutoSelecionado

                form_pizza_lancamento_touch.NovoFormLoad(False)
            End If

            ' The full reload resets codigoProdutoSelecionado to the first listed row. The
            ' assignment of codigoItem above only serves the similar-products block.
            CarregaProdutosTile()
            CarregaObsTile()
            If IsNothing(form_teclado_touch_pesquisa_produto) Then form_teclado_touch_pesquisa_produto = New frm_teclado_touch_pesquisa_produto
            ' Closes the search keyboard once a product has been chosen.
            If form_teclado_touch_pesquisa_produto.Visible Then form_teclado_touch_pesquisa_produto.Hide()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub GravaObservacao(ByVal obsSelecionada As String)
        Try
            If IsNothing(form_pizza_lancamento_touch) Then
                form_pizza_lancamento_touch = New frm_pizza_lancamento_touch
            End If
            form_pizza_lancamento_touch.GravaObservacao(obsSelecionada, 0)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Zera a observação do produto para que o mesmo seja alterado
    ''' </summary>
    Public Sub ZeraObservacao()
        Try
            If IsNothing(form_pizza_lancamento_touch) Then form_pizza_lancamento_touch = New frm_pizza_lancamento_touch
            form_pizza_lancamento_touch.ZeraObservacaoProduto()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Abre o formulário de observação 
    ''' </summary>
    Public Sub AbreFormularioObs()
        Try
            If IsNothing(form_observacao) Then form_observacao = New frm_observacao
            ' The result is cleared before ShowDialog, so a value left from an earlier opening is
            ' not saved again when the dialog is cancelled. ShowDialog blocks until the dialog
            ' closes.
            form_observacao.observacaoInformada = ""
            form_observacao.ShowDialog()
            If form_observacao.observacaoInformada <> "" Then
                GravaObservacao(form_observacao.observacaoInformada)
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' troca da imagem do botão de acordo se o teclado está vísivel ou não
    ''' </summary>
    ''' <param name="botao"></param>
    Public Sub TrocarImagemCampoBuscaTeclado(ByVal botao As EditorButton)
        Try
            ' Only the second button of the search box toggles the keyboard. The new state applies
            ' the next time the box gains focus, because the keyboard is not opened or closed
            ' here.
            If botao Is txtProcura.Properties.Buttons(1) Then
                If tecladoAtivo Then
                    tecladoAtivo = False
                Else
                    tecladoAtivo = True
                End If

                If tecladoAtivo Then
                    txtProcura.Properties.Buttons(1).ImageOptions.Image = My.Resources.NewkeyboardAtivadoVerde
                Else
                    txtProcura.Properties.Buttons(1).ImageOptions.Image = My.Resources.NewkeyboardDesativado
                End If
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Método que abre o teclado de pesquisa
    ''' </summary>
    Public Sub AbreTecladoPesquisa()
        Try
            Dim margens As Rectangle
            Dim localizacao = 0
            If IsNothing(form_teclado_touch_pesquisa_produto) Then form_teclado_touch_pesquisa_produto = New frm_teclado_touch_pesquisa_produto
            If IsNothing(form_mesa_cartao_balcao_touch) Then form_mesa_cartao_balcao_touch = New frm_mesa_cartao_balcao_touch

            ' If the keyboard is already open it is left where it is and not placed again.
            If form_teclado_touch_pesquisa_produto.Visible Then : Exit Sub : End If

            margens = New Rectangle(0, 0, form_mesa_cartao_balcao_touch.Width, form_mesa_cartao_balcao_touch.Height)

            If tecladoAtivo Then

                ' Width left beside the cart panel. For example, a form 1920 wide with a cart 401
                ' wide gives 1920-401-169 = 1350. A keyboard 1000 wide fits, so it is placed at x
                ' = (1350-90)/2 = 630, against the bottom edge of the form.
                localizacao = margens.Width - form_mesa_cartao_balcao_touch.pnlCarrinho.Width - 169

                If localizacao >= form_teclado_touch_pesquisa_produto.Width Then 'maximizado
                    form_teclado_touch_pesquisa_produto.Location = New Point((localizacao - 90) / 2, margens.Height - form_teclado_touch_pesquisa_produto.Height)
                Else 'minimizado
                    ' When the keyboard does not fit, it is centred on the screen working area
                    ' instead, again against the bottom.
                    margens = Screen.GetWorkingArea(form_mesa_cartao_balcao_touch)
                    form_teclado_touch_pesquisa_produto.Location = New Point((margens.Width - form_teclado_touch_pesquisa_produto.Width) / 2, margens.Height - form_teclado_touch_pesquisa_produto.Height)
                End If

                funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.PRODUTOS_MONTAGEM_PIZZA
                ' Making this form the owner keeps the keyboard above it and ties the keyboard's
                ' lifetime to it.
                form_teclado_touch_pesquisa_produto.Owner = Me
                form_teclado_touch_pesquisa_produto.Anchor = AnchorStyles.Bottom
                form_teclado_touch_pesquisa_produto.Show()
                ' Moves focus off txtProcura, so the next tap on the box raises GotFocus and can
                ' reopen the keyboard.
                tcProdutos.Focus()
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Busca adicionais com o filtro selecionado
    ''' </summary>
    Public Sub ProcuraAdicionais()
        Try
            Dim drProdutos() As DataRow
            Dim contador As Integer = 0
            Dim nome As String = txtProcura.Text
            tcProdutos.Groups.Clear()

            ' Runs on every text change. Accents are removed from the typed text and it is trimmed
            ' before filtering. The descricao column is compared as stored.
            nome = Trim(utilitarios.RemoveAcentuacao(nome, False, True, 0, False, False, False, False, False))

            If Not IsNothing(cadastro.Produtos.DtProdutosMontagem) Then
                If cadastro.Produtos.DtProdutosMontagem.Rows.Count > 0 Then
                    If nome <> "" Then
                        ' Single quotes are doubled so the text stays inside the Select string
                        ' literal, e.g. d'agua becomes 'd''agua'. With no matches the control
                        ' stays empty, because the groups were already cleared above.
                        ' *, %, [ and ] are bracketed so they match as typed.
                        drProdutos = cadastro.Produtos.DtProdutosMontagem.Select("descricao like '%" & System.Text.RegularExpressions.Regex.Replace(nome, "[\[\]*%]", "[$0]").Replace("'", "''") & "%'")

                        For Each linha As DataRow In drProdutos
                            ' Only the first match clears the control. For matches r0, r1 and r2
                            ' the calls are (r0, True, 0), (r1, False, 1) and (r2, False, 2), so
                            ' the indexes line up with the item positions.
                            CarregaProdutosTile(linha, IIf(contador = 0, True, False), contador)
                            contador += 1
                        Next
                    Else
                        ' An empty filter restores the full list, including the selected product
                        ' reset.
                        CarregaProdutosTile()
                    End If
                End If
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Desabilita os botões do scroll
    ''' </summary>
    Public Sub ControleEnableDisableBotoesCimaBaixo(ByVal tcBase As DevExpress.XtraEditors.TileControl,
                                                    ByVal btnCima As SimpleButton,
                                                    ByVal btnBaixo As SimpleButton)
        Try
            Dim tvInfo As TileControlViewInfo
            Dim prop As Reflection.PropertyInfo
            Dim maxOffSet As Integer = 0
            ' Refresh lays the tiles out again, so ViewInfo reflects items that were just added or
            ' removed before the offsets are read.
            tcBase.Refresh()

            tvInfo = CType(tcBase, ITileControl).ViewInfo
            ' MaxOffset is not public, so it is read through reflection. If the property is not
            ' found, GetValue on Nothing throws, the error is logged, and both buttons keep their
            ' state.
            prop = tvInfo.GetType.GetProperty("MaxOffset", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            maxOffSet = prop.GetValue(tvInfo, Nothing)

            ' Up is disabled at the top (offset 0). Down is disabled at the maximum offset. When
            ' all tiles fit, both checks can hold and both buttons are disabled.
            If tvInfo.Offset = 0 Then
                btnCima.Enabled = False
            Else
                btnCima.Enabled = True
            End If
            If tvInfo.Offset = maxOffSet Then
                btnBaixo.Enabled = False
            Else
                btnBaixo.Enabled = True
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Método usado para navegar entre os produtos
    ''' </summary>
    ''' <param name="paraCima"></param>
    ''' <param name="tcBase"></param>
    ''' <param name="btnCima"></param>
    ''' <param name="btnBaixo"></param>
    Public Sub ControleBotaoScrollCimaBaixo(ByVal paraCima As Boolean,
                                            ByVal tcBase As TileControl,
                                            ByVal btnCima As SimpleButton,
                                            ByVal btnBaixo As SimpleButton)
        Try
            Dim offset As Integer = 0
            Dim bounds As Rectangle = Nothing

            Dim tvInfo As TileControlViewInfo = CType(tcBase, ITileControl).ViewInfo

            ' With no group or no items the step stays 0. The position does not change, but the
            ' buttons are still re-evaluated.
            If tcBase.Groups.Count > 0 Then
                If tcBase.Groups(0).Items.Count > 0 Then
                    bounds = tvInfo.Groups(0).Items(0).OuterBounds

                    ' The step size is chosen by the control's name. tcProdutos uses the default
                    ' of 132.
                    If tcBase.Name = "tcSubGrupos" Then
                        offset = 69
                    ElseIf tcBase.Name = "tcObservacao" Then
                        offset = 64
                    Else
                        offset = 132
                    End If
                End If
            End If

            ' Moving up subtracts the step and moving down adds it. For example, position 264
            ' moves up to 132.
            If paraCima Then
                tvInfo.SetPosition(tcBase.Position - offset)
            Else
                tvInfo.SetPosition(tcBase.Position + offset)
            End If

            ControleEnableDisableBotoesCimaBaixo(tcBase, btnCima, btnBaixo)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Shown is raised only the first time the form is displayed. Any later reload needs an
    ''' explicit call to NovoFormLoad.
    ''' </summary>
    Private Sub frm_pizza_montagem_touch_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        NovoFormLoad()
    End Sub

    Private Sub frm_pizza_montagem_touch_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
    End Sub

    Private Sub eventoSubGrupo(sender As Object, e As TileItemEventArgs)
        Try
            ' The Tag is converted to Double in the call. A Tag that cannot convert fails here and
            ' is shown in a message box. Errors inside GravaItemMontagem are logged by its own
            ' handler.
            GravaItemMontagem(e.Item.Tag)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub

    Private Sub eventoObs(sender As Object, e As TileItemEventArgs)
        Try
            GravaObservacao(e.Item.Tag)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub

    Private Sub btnEditaObs_Click(sender As Object, e As EventArgs)
        ZeraObservacao()
    End Sub

    Private Sub btnNovaObs_Click(sender As Object, e As EventArgs)
        AbreFormularioObs()
    End Sub

    Private Sub txtProcura_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtProcura.ButtonClick
        Try
            Dim editor As ButtonEdit
            editor = TryCast(sender, ButtonEdit)

            TrocarImagemCampoBuscaTeclado(e.Button)

        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtProcura_GotFocus(sender As Object, e As EventArgs) Handles txtProcura.GotFocus
        AbreTecladoPesquisa()
    End Sub

    Private Sub txtProcura_EditValueChanged(sender As Object, e As EventArgs) Handles txtProcura.EditValueChanged
        ProcuraAdicionais()
    End Sub

    Private Sub btnCima_Click(sender As Object, e As EventArgs) Handles btnCima.Click
        ControleBotaoScrollCimaBaixo(True, tcProdutos, btnCima, btnBaixo)
    End Sub

    Private Sub btnBaixo_Click(sender As Object, e As EventArgs) Handles btnBaixo.Click
        ControleBotaoScrollCimaBaixo(False, tcProdutos, btnCima, btnBaixo)
    End Sub

    Private Sub txtProcura_KeyDown(sender As Object, e As KeyEventArgs) Handles txtProcura.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter moves focus to the tiles only when there are results. With no match, focus
                ' stays in the search box.
                If tcProdutos.RowCount > 0 Then
                    tcProdutos.Focus()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
