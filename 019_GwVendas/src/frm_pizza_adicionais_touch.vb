''' <summary>
''' Shows add-on products as touch tiles, with a search box, up/down scroll buttons and an
''' observation form nested in a panel. Each time the form becomes visible, NovoFormLoad clears it,
''' rebuilds the tiles from cadastro.Produtos.DtProdutosAdicionais and embeds the observation form
''' again. Typing in txtProcura filters that same table and rebuilds the tiles one row at a time.
''' Clicking a tile passes its Tag to GravaProdutoAdicional, which stores the code in
''' vendasFuncoes.LancamentoDados.CodigoProduto and hands the launch to the combo, hamburger or
''' pizza form chosen by opcaoProduto. The public fields opcaoProduto and formularioSetor are read
''' during these calls, so they must be set before the form is shown.
''' </summary>
Public Class frm_pizza_adicionais_touch

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

#Region " VARIÁVEIS LOCAIS"
    ''' <summary>
    ''' On a full load this holds the code of the first row. During a search it holds the code of
    ''' the row added last. It is reset to 0 before a full rebuild.
    ''' </summary>
    Private codigoProdutoSelecionado As Double = 0D
    ''' <summary>
    ''' Chooses which launch form GravaProdutoAdicional delegates to. A value with no matching case
    ''' launches nothing.
    ''' </summary>
    Public opcaoProduto As GwCadastro.OpcaoProdutosEspeciais
    ''' <summary>
    ''' Copied into the observation form's formulario field each time IncluiFormObservacao runs,
    ''' including when the form is reused.
    ''' </summary>
    Public formularioSetor As FormularioObsEnum

    ''' <summary>
    ''' Observation form hosted as a child control of pcObservacao. LimpaForm disposes it, and
    ''' IncluiFormObservacao creates a new one when it is Nothing.
    ''' </summary>
    Private formObs As frm_observacao_montagem
    ''' <summary>
    ''' Flipped by button 1 of txtProcura. While it is False, AbreTecladoPesquisa shows no keyboard.
    ''' </summary>
    Private tecladoAtivo As Boolean = True
#End Region

#Region " ROTINAS LOCAIS "
    ''' <summary>
    ''' LimpaForm must run first: it empties pcObservacao, and IncluiFormObservacao only adds the
    ''' new observation form when the panel has no controls. The search field is shown only on
    ''' touch-screen openings.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try

            LimpaForm()

            CarregaProdutosTile(Nothing, True, 0)
            ' Code 0 embeds the observation form without loading the tiles of any product.
            IncluiFormObservacao(0)

            If vendasFuncoes.Abertura.ETelaTouch Then
                lciPesquisaProduto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            Else
                lciPesquisaProduto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Disposing and clearing the panel together keeps the invariant that pcObservacao holds at
    ''' most the current formObs.
    ''' </summary>
    Public Sub LimpaForm()
        Try


            If formObs IsNot Nothing Then formObs.Dispose()
            formObs = Nothing
            txtProcura.Text = ""
            pcObservacao.Controls.Clear()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Reuses the shared keyboard form and returns at once if it is already showing, so focusing
    ''' the field again does not move it. It is placed at the bottom of the main balcony form. For
    ''' example, with a main form 1366 wide and a cart panel 400 wide, the free width is 1366 - 400
    ''' - 169 = 797. A keyboard up to 797 wide then goes at X = (797 - 90) / 2 = 353.5, which
    ''' converts to 354. A wider keyboard is centred in the working area of the screen instead.
    ''' </summary>
    Public Sub AbreTecladoPesquisa()
        Try

            Dim larguraSugestao As Integer = 0
            If IsNothing(form_teclado_touch_pesquisa_produto) Then form_teclado_touch_pesquisa_produto = New frm_teclado_touch_pesquisa_produto

            If form_teclado_touch_pesquisa_produto.Visible Then Exit Sub

            Dim area As New Rectangle(0, 0, form_mesa_cartao_balcao_touch.Width, form_mesa_cartao_balcao_touch.Height)
            If tecladoAtivo Then
                larguraSugestao = area.Width - form_mesa_cartao_balcao_touch.pnlCarrinho.Width - 169

                If larguraSugestao >= form_teclado_touch_pesquisa_produto.Width Then
                    form_teclado_touch_pesquisa_produto.Location = New Point((larguraSugestao - 90) / 2, area.Height - form_teclado_touch_pesquisa_produto.Height)
                Else
                    area = Screen.GetWorkingArea(form_mesa_cartao_balcao_touch)
                    form_teclado_touch_pesquisa_produto.Location = New Point((area.Width - form_teclado_touch_pesquisa_produto.Width) / 2, area.Height - form_teclado_touch_pesquisa_produto.Height)
                End If


                funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.PRODUTOS_ADICIONAIS_LANCAMENTO
                ' An owned form stays above its owner, so the keyboard is not hidden behind this
                ' form.
                form_teclado_touch_pesquisa_produto.Owner = Me
                form_teclado_touch_pesquisa_produto.Anchor = AnchorStyles.Bottom
                form_teclado_touch_pesquisa_produto.Show()
                ' Moving focus off txtProcura lets a later tap on the field raise GotFocus again
                ' and reopen the keyboard.
                tcProdutos.Focus()
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' TopLevel must be False before a Form can be added to another control's Controls collection.
    ''' Passing a code above zero loads that product's observation tiles into the reused form.
    ''' </summary>
    Public Sub IncluiFormObservacao(codigoProdutoObservacao As Integer)
        Try


            If IsNothing(formObs) Then formObs = New frm_observacao_montagem()
            formObs.formulario = formularioSetor

            formObs.TopLevel = False

            If codigoProdutoObservacao > 0 Then
                formObs.codigoProdutoObs = codigoProdutoObservacao
                formObs.CarregaObsTile()
            End If


            ' The count check keeps repeated calls from adding the same form to the panel twice.
            If pcObservacao.Controls.Count <= 0 Then
                pcObservacao.Controls.Add(formObs)
                formObs.Show()
            End If

            pcObservacao.Refresh()


        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


    ''' <summary>
    ''' Has two modes. With no row, it clears and rebuilds the whole list, one Wide tile per table
    ''' row. With a row, it adds one tile at indiceProcura to group 0, and clears and recreates the
    ''' group first only when limpaRegistros is True. Handlers are attached via Items(index), so
    ''' indices must follow insertion order. For example, a search with three matches calls (row0,
    ''' True, 0), (row1, False, 1) and (row2, False, 2). Calling with limpaRegistros False when no
    ''' group exists makes Groups(0) fail, and the error is logged.
    ''' </summary>
    Public Sub CarregaProdutosTile(Optional drLinha As DataRow = Nothing, Optional limpaRegistros As Boolean = True, Optional indiceProcura As Integer = 0)
        Try


            If IsNothing(drLinha) Then

                tcProdutos.Groups.Clear()

                codigoProdutoSelecionado = 0D

                tcProdutos.ItemSize = 60

                tcProdutos.Orientation = Orientation.Vertical
                tcProdutos.AllowDrop = False
                tcProdutos.AllowDrag = False

                ' Groups.Add returns the new group's index, which is used to fetch it back as a
                ' TileGroup.
                Dim idx As Integer = tcProdutos.Groups.Add(New DevExpress.XtraBars.Navigation.TileBarGroup())
                Dim ob1 As DevExpress.XtraEditors.TileGroup = tcProdutos.Groups(idx)


                If IsNothing(cadastro.Produtos.DtProdutosAdicionais) = False Then
                    For i As Integer = 0 To cadastro.Produtos.DtProdutosAdicionais.Rows.Count - 1

                        If codigoProdutoSelecionado = 0 Then

                            codigoProdutoSelecionado = cadastro.Produtos.DtProdutosAdicionais.Rows(i)("codigo")
                        End If
                        ' The caption is the description, a line break, then "R$ " and the sale
                        ' value formatted with two decimals.
                        funcoesLocais.TileAdicionaGrupoItem(cadastro.Produtos.DtProdutosAdicionais.Rows(i)("descricao") & "<br>R$ " & utilitarios.FormataMoedaBrasil(cadastro.Produtos.DtProdutosAdicionais.Rows(i)("valor_venda"), True, 2),
                                                            cadastro.Produtos.DtProdutosAdicionais.Rows(i)("codigo"), Nothing, ob1, i, SetorTileEvento.PRODUTOS, cadastro.Produtos.DtProdutosAdicionais.Rows(i)("cor_fundo"),
                                                            cadastro.Produtos.DtProdutosAdicionais.Rows(i)("cor_fonte"), DevExpress.XtraEditors.TileItemSize.Wide, Nothing, Nothing, New Size(),
                                                            DevExpress.XtraEditors.TileItemContentAlignment.TopLeft, 0, DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft, 0, DevExpress.Utils.HorzAlignment.[Default])

                        AddHandler ob1.Items(i).ItemClick, AddressOf eventoSubGrupo

                    Next
                End If


            Else

                If limpaRegistros Then

                    tcProdutos.Groups.Clear()

                    tcProdutos.ItemSize = 60

                    tcProdutos.Orientation = Orientation.Vertical
                    tcProdutos.AllowDrop = False
                    tcProdutos.AllowDrag = False

                    Dim idx As Integer = tcProdutos.Groups.Add(New DevExpress.XtraBars.Navigation.TileBarGroup())
                End If


                Dim ob1 As DevExpress.XtraEditors.TileGroup = tcProdutos.Groups(0)

                codigoProdutoSelecionado = drLinha("codigo")
                funcoesLocais.TileAdicionaGrupoItem(drLinha("descricao") & "<br>R$ " & utilitarios.FormataMoedaBrasil(drLinha("valor_venda"), True, 2),
                                                        drLinha("codigo"), Nothing, ob1, indiceProcura, SetorTileEvento.PRODUTOS, drLinha("cor_fundo"),
                                                            drLinha("cor_fonte"), DevExpress.XtraEditors.TileItemSize.Wide, Nothing, Nothing, New Size(),
                                                            DevExpress.XtraEditors.TileItemContentAlignment.TopLeft, 0, DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft, 0, DevExpress.Utils.HorzAlignment.[Default])
                AddHandler ob1.Items(indiceProcura).ItemClick, AddressOf eventoSubGrupo

            End If

            ' Runs after every rebuild so the scroll buttons match the new content height.
            ControleEnableDisableBotoesCimaBaixo(tcProdutos, btnCima, btnBaixo)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub


    ''' <summary>
    ''' Each case stores the code before calling its launch form. The keyboard is hidden afterwards
    ''' in every case, including RODIZIO, which launches nothing.
    ''' </summary>
    Public Sub GravaProdutoAdicional(codigoItem As Double)
        Try

            If IsNothing(form_teclado_touch_pesquisa_produto) Then form_teclado_touch_pesquisa_produto = New frm_teclado_touch_pesquisa_produto

            Select Case opcaoProduto
                Case GwCadastro.OpcaoProdutosEspeciais.COMBO

                    If IsNothing(form_combo_Lancamento_touch) Then form_combo_Lancamento_touch = New frm_combo_lancamento

                    vendasFuncoes.LancamentoDados.CodigoProduto = codigoItem
                    form_combo_Lancamento_touch.GravaItemLancamentoCombo("ADICIONAL", "9998", 0)

                Case GwCadastro.OpcaoProdutosEspeciais.HAMBURGUER

                    vendasFuncoes.LancamentoDados.CodigoProduto = codigoItem
                    form_hamburguer_lancamento.GravaItemLancamentoHamburguer("ADICIONAL", "")

                Case GwCadastro.OpcaoProdutosEspeciais.PIZZA

                    If IsNothing(form_pizza_lancamento_touch) Then form_pizza_lancamento_touch = New frm_pizza_lancamento_touch

                    vendasFuncoes.LancamentoDados.CodigoProduto = codigoItem
                    form_pizza_lancamento_touch.GravaItemLancamentoPizza("ADICIONAL", "")

                Case GwCadastro.OpcaoProdutosEspeciais.RODIZIO
            End Select


            If form_teclado_touch_pesquisa_produto.Visible Then form_teclado_touch_pesquisa_produto.Hide()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Only button index 1 toggles the keyboard state and swaps its icon between the active and
    ''' inactive images. Clicks on other buttons change nothing.
    ''' </summary>
    Public Sub TrocarImagemCampoBuscaTeclado(botao As DevExpress.XtraEditors.Controls.EditorButton)
        Try

            If botao Is txtProcura.Properties.Buttons(1) Then   'Foi selecionado o botão de ativar/desativar o teclado

                If tecladoAtivo = False Then
                    tecladoAtivo = True
                Else
                    tecladoAtivo = False
                End If

                If tecladoAtivo Then  'exibindo

                    txtProcura.Properties.Buttons(1).ImageOptions.Image = My.Resources.Resources.NewkeyboardAtivadoVerde

                Else
                    txtProcura.Properties.Buttons(1).ImageOptions.Image = My.Resources.Resources.NewkeyboardDesativado


                End If

            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the tiles first. If the table is Nothing or empty, the list stays empty, and a search
    ''' with no matches also leaves it empty. Accents are removed and the text trimmed before
    ''' filtering. An empty result after trimming reloads the full list. For example, "queijo"
    ''' becomes the filter descricao like '%queijo%'.
    ''' </summary>
    Public Sub ProcuraAdicionais()
        Try

            Dim resultados() As DataRow
            Dim i As Integer = 0
            Dim pesquisa As String = txtProcura.Text


            tcProdutos.Groups.Clear()
            'fazer filtro no datatable
            pesquisa = Trim(utilitarios.RemoveAcentuacao(pesquisa, False, True, 0L, False, False, False, False, False))

            If IsNothing(cadastro.Produtos.DtProdutosAdicionais) = False Then
                If cadastro.Produtos.DtProdutosAdicionais.Rows.Count > 0 Then
                    If Not (pesquisa = "") Then
                        ' Single quotes are doubled so the search text cannot end the string
                        ' literal in the filter expression; *, %, [ and ] are bracketed so they
                        ' match as typed.
                        resultados = cadastro.Produtos.DtProdutosAdicionais.Select("descricao like '%" & System.Text.RegularExpressions.Regex.Replace(pesquisa, "[\[\]*%]", "[$0]").Replace("'", "''") & "%'")
                        For Each rowFound As DataRow In resultados


                            ' Only the first match resets the group. Later matches are appended at
                            ' their running index.
                            CarregaProdutosTile(rowFound, If(i = 0, True, False), i)
                            i += 1

                        Next


                    Else

                        CarregaProdutosTile(Nothing, True, 0)

                    End If


                End If



            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


#End Region

#Region " FUNÇÕES "

    ''' <summary>
    ''' Refresh runs first so the view info reflects the current tiles. MaxOffset is read through
    ''' reflection as a non-public instance property. If that property is not found, the resulting
    ''' exception is logged. For example, with Offset 0 and MaxOffset 264, the up button is disabled
    ''' and the down button enabled.
    ''' </summary>
    Public Sub ControleEnableDisableBotoesCimaBaixo(tcBase As DevExpress.XtraEditors.TileControl, btnCima As DevExpress.XtraEditors.SimpleButton, btnBaixo As DevExpress.XtraEditors.SimpleButton)
        Try

            Dim viewInfo As DevExpress.XtraEditors.TileControlViewInfo
            Dim propriedadeDeslocamento As System.Reflection.PropertyInfo
            Dim deslocamentoMaximo As Integer = 0

            tcBase.Refresh()
            viewInfo = CType(tcBase, DevExpress.XtraEditors.ITileControl).ViewInfo
            propriedadeDeslocamento = viewInfo.GetType().GetProperty("MaxOffset", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic)
            deslocamentoMaximo = CInt(propriedadeDeslocamento.GetValue(viewInfo, Nothing))

            If viewInfo.Offset = 0 Then
                btnCima.Enabled = False
            Else
                btnCima.Enabled = True
            End If

            If viewInfo.Offset = deslocamentoMaximo Then
                btnBaixo.Enabled = False
            Else
                btnBaixo.Enabled = True
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' The scroll step depends on the control's name: 69 for tcSubGrupos, 64 for tcObservacao and
    ''' 132 otherwise. A control with no groups or items keeps step 0, so its position does not
    ''' change. For example, pressing up on tcProdutos at position 132 sets it to 0, and the button
    ''' check then disables the up button.
    ''' </summary>
    Public Sub ControleBotaoScrollCimaBaixo(paraCima As Boolean, tcBase As DevExpress.XtraEditors.TileControl, btnCima As DevExpress.XtraEditors.SimpleButton, btnBaixo As DevExpress.XtraEditors.SimpleButton)
        Try

            Dim viewInfo As DevExpress.XtraEditors.TileControlViewInfo
            Dim deslocamento As Integer = 0
            Dim limitesItem As Rectangle = Rectangle.Empty

            viewInfo = CType(tcBase, DevExpress.XtraEditors.ITileControl).ViewInfo

            If tcBase.Groups.Count > 0 Then
                If tcBase.Groups(0).Items.Count > 0 Then
                    limitesItem = viewInfo.Groups(0).Items(0).OuterBounds

                    If tcBase.Name = "tcSubGrupos" Then
                        deslocamento = 69
                    ElseIf tcBase.Name = "tcObservacao" Then
                        deslocamento = 64
                    Else
                        deslocamento = 132
                    End If
                End If
            End If

            If paraCima Then
                viewInfo.SetPosition(tcBase.Position - deslocamento)
            Else
                viewInfo.SetPosition(tcBase.Position + deslocamento)
            End If

            ControleEnableDisableBotoesCimaBaixo(tcBase, btnCima, btnBaixo)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

#End Region

#Region " EVENTOS TILE "


    ''' <summary>
    ''' Showing the form rebuilds it from scratch. Hiding it also hides the shared keyboard,
    ''' creating it first if needed so the Visible check cannot fail.
    ''' </summary>
    Private Sub frm_pizza_adicionais_touch_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged

        If Me.Visible Then
            NovoFormLoad()
        ElseIf Me.Visible = False Then
            If IsNothing(form_teclado_touch_pesquisa_produto) Then form_teclado_touch_pesquisa_produto = New frm_teclado_touch_pesquisa_produto
            If form_teclado_touch_pesquisa_produto.Visible Then form_teclado_touch_pesquisa_produto.Hide()

        End If
    End Sub

    ''' <summary>
    ''' The tile Tag is converted implicitly to Double for GravaProdutoAdicional. Errors here go to
    ''' a message box rather than the error log.
    ''' </summary>
    Private Sub eventoSubGrupo(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs)
        Try
            GravaProdutoAdicional(e.Item.Tag)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub



#End Region

#Region " CONTROLES DO FORMULÁRIO"

    ''' <summary>
    ''' Any exception from toggling the keyboard button is ignored.
    ''' </summary>
    Private Sub txtProcura_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtProcura.ButtonClick
        Try
            Dim textedit As DevExpress.XtraEditors.ButtonEdit = TryCast(sender, DevExpress.XtraEditors.ButtonEdit)
            TrocarImagemCampoBuscaTeclado(e.Button)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Every edit reruns the search, so the tiles are rebuilt on each keystroke.
    ''' </summary>
    Private Sub txtProcura_EditValueChanged(sender As Object, e As EventArgs) Handles txtProcura.EditValueChanged
        ProcuraAdicionais()
    End Sub
    Private Sub txtProcura_GotFocus(sender As Object, e As EventArgs) Handles txtProcura.GotFocus
        AbreTecladoPesquisa()
    End Sub

    ''' <summary>
    ''' Both scroll buttons act on tcProdutos and then recompute their own enabled state.
    ''' </summary>
    Private Sub btnCima_Click(sender As Object, e As EventArgs) Handles btnCima.Click
        ControleBotaoScrollCimaBaixo(True, tcProdutos, btnCima, btnBaixo)
    End Sub

    Private Sub btnBaixo_Click(sender As Object, e As EventArgs) Handles btnBaixo.Click
        ControleBotaoScrollCimaBaixo(False, tcProdutos, btnCima, btnBaixo)
    End Sub
#End Region

End Class
