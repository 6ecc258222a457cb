' Shows the saved observations for one product as a vertical list of tiles and writes the one
' chosen, or free text typed in a separate dialog, onto the product being assembled on the burger,
' combo or pizza launch form picked by `formulario`. `codigoProdutoObs` and `formulario` must be
' set before `CarregaObsTile` and before any tile or button is used, since every write and delete
' dispatches on `formulario`. Those launch forms live in shared variables and are created on
' demand when still `Nothing`. Up and down buttons scroll the tiles by a fixed step and are
' enabled or disabled from the control's current and maximum scroll offset.
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports TorvaBex

Public Class frm_observacao_montagem

    ''' <summary>
    ''' Product whose observations are listed; while it stays 0, `CarregaObsTile` runs no query and
    ''' the tile list is left empty.
    ''' </summary>
    Public codigoProdutoObs As Integer = 0
    Public formulario As FormularioObsEnum

    Public Sub New()
        ' Esta chamada é requerida pelo designer.
        InitializeComponent()
        ' Adicione qualquer inicialização após a chamada InitializeComponent().
    End Sub

    ''' <summary>
    ''' Called from `Load`; sets up the buttons and then the scroll buttons' state for whatever
    ''' tiles exist at that moment.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseBtn, espacoEsquerdo)
            ControleEnableDisableBotoesCimaBaixo(tcObs, btnCima, btnBaixo)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub

    Public Sub Fechar()
        ' Hides instead of closing, so the instance and its `codigoProdutoObs` and `formulario`
        ' values stay alive for the next time it is shown.
        Me.Hide()
    End Sub


    ''' <summary>
    ''' Rebuilds the tile list from scratch on each call, so it can be re-run when
    ''' `codigoProdutoObs` changes.
    ''' </summary>
    Public Sub CarregaObsTile()
        Try
            Dim grupoObs As TileGroup
            Dim dtObs As New DataTable
            Dim indexGrupoObs As Integer

            tcObs.Groups.Clear()
            tcObs.ItemSize = 60
            tcObs.Orientation = Orientation.Vertical
            ' Drag and drop are turned off so the tiles keep the order of the query rows.
            tcObs.AllowDrop = False
            tcObs.AllowDrag = False
            indexGrupoObs = tcObs.Groups.Add(New TileBarGroup)

            grupoObs = tcObs.Groups(indexGrupoObs)

            ' The store id comes from the first licensed client and is set on both the product
            ' object and its observation object before the query.
            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.Observacao.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.Observacao.CodigoProduto = codigoProdutoObs
            If cadastro.Produtos.Observacao.CodigoProduto > 0 Then
                dtObs = cadastro.Produtos.Observacao.CarregaObservacaoCodigoProduto
            End If

            ' Each tile is added at index `contador` of a group that started empty, so
            ' `grupoObs.Items(contador)` is the tile just created and gets the click handler.
            For contador = 0 To dtObs.Rows.Count - 1
                funcoesLocais.TileAdicionaGrupoItem(dtObs.Rows(contador).Item("obs"), dtObs.Rows(contador).Item("obs"), Nothing, grupoObs, contador, SetorTileEvento.PRODUTOS, "", "", TileItemSize.Wide, Nothing, Nothing, Nothing, TileItemContentAlignment.TopLeft, 0, TileItemContentAlignment.BottomLeft, 0, DevExpress.Utils.HorzAlignment.Default)
                AddHandler grupoObs.Items(contador).ItemClick, AddressOf eventoObs
            Next

            ' Rechecked after filling because the number of tiles changes the maximum scroll
            ' offset.
            ControleEnableDisableBotoesCimaBaixo(tcObs, btnCima, btnBaixo)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches a chosen observation to the launch form named by `formulario`; the burger and
    ''' pizza forms do the write themselves through their own `GravaObservacao`.
    ''' </summary>
    Private Sub GravaObservacao(obsSelecionada As String)
        Try

            Select Case formulario
                Case FormularioObsEnum.HAMBURGUER_MONTAGEM
                    If IsNothing(form_hamburguer_lancamento) Then
                        form_hamburguer_lancamento = New frm_hamburguer_lancamento
                    End If
                    form_hamburguer_lancamento.GravaObservacao(obsSelecionada, 0)
                Case FormularioObsEnum.COMBO_MONTAGEM
                    GravaObsComboMontagem(obsSelecionada)
                Case FormularioObsEnum.PIZZA_MONATGEM
                    If IsNothing(form_pizza_lancamento_touch) Then
                        form_pizza_lancamento_touch = New frm_pizza_lancamento_touch
                    End If
                    form_pizza_lancamento_touch.GravaObservacao(obsSelecionada, 0)
            End Select


        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Appends the observation to the launched item whose `CodigoProduto` equals the `codigo` of
    ''' the focused grid row; it returns without change when nothing is launched, the grid is empty
    ''' or no row is focused. Only the first matching entry is changed because of `Exit For`.
    ''' </summary>
    Private Sub GravaObsComboMontagem(obsSelecionada As String)
        Try
            Dim drFocado As DataRow

            If vendasFuncoes.LancamentoDados.ListagemLancamento.Count <= 0 Then
                Exit Sub
            Else

                ' Reached from `GravaObservacao` only with `COMBO_MONTAGEM`, so on that path the
                ' combo branch is the one taken.
                Select Case formulario
                    Case FormularioObsEnum.HAMBURGUER_MONTAGEM
                        If IsNothing(form_hamburguer_lancamento) Then
                            form_hamburguer_lancamento = New frm_hamburguer_lancamento
                        End If
                        form_hamburguer_lancamento.GravaObservacao(obsSelecionada, 0)
                    Case FormularioObsEnum.COMBO_MONTAGEM
                        If IsNothing(form_combo_Lancamento_touch) Then
                            form_combo_Lancamento_touch = New frm_combo_lancamento
                        End If
                        If form_combo_Lancamento_touch.tvProdutos.RowCount > 0 Then
                            drFocado = form_combo_Lancamento_touch.tvProdutos.GetFocusedDataRow
                            If IsNothing(drFocado) Then
                                Exit Sub
                            End If
                            For i = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
                                If vendasFuncoes.LancamentoDados.ListagemLancamento(i).CodigoProduto = drFocado("codigo").ToString Then
                                    ' A space is always put first, e.g. "sem sal" plus "bem
                                    ' passado" gives "sem sal bem passado", and an empty
                                    ' observation becomes " bem passado".
                                    vendasFuncoes.LancamentoDados.ListagemLancamento(i).Observacao &= " " & obsSelecionada
                                    Exit For
                                End If
                            Next
                            ' Reloads the combo grid so the changed observation shows.
                            form_combo_Lancamento_touch.CarregaProdutosLancados()
                        End If

                    Case FormularioObsEnum.PIZZA_MONATGEM
                        If IsNothing(form_pizza_lancamento_touch) Then
                            form_pizza_lancamento_touch = New frm_pizza_lancamento_touch
                        End If
                        If form_pizza_lancamento_touch.tvProdutos.RowCount > 0 Then
                            drFocado = form_pizza_lancamento_touch.tvProdutos.GetFocusedDataRow
                            If IsNothing(drFocado) Then
                                Exit Sub
                            End If
                            For i = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
                                If vendasFuncoes.LancamentoDados.ListagemLancamento(i).CodigoProduto = drFocado("codigo").ToString Then
                                    vendasFuncoes.LancamentoDados.ListagemLancamento(i).Observacao &= " " & obsSelecionada
                                    Exit For
                                End If
                            Next
                            form_pizza_lancamento_touch.CarregaProdutosLancados()
                        End If
                End Select
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Opens the free-text dialog modally and saves its text only when something was typed.
    ''' </summary>
    Private Sub AbreFormularioObs()

        Try
            If IsNothing(form_observacao) Then
                form_observacao = New frm_observacao
            End If
            ' Cleared before showing because the dialog instance is reused, so an earlier answer
            ' is not saved again when the user enters nothing.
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
    ''' Clears the observation of the current product on the form named by `formulario`, using the
    ''' same dispatch as `GravaObservacao`.
    ''' </summary>
    Private Sub ExcluirObservacao()
        Try
            Select Case formulario
                Case FormularioObsEnum.HAMBURGUER_MONTAGEM
                    If IsNothing(form_hamburguer_lancamento) Then
                        form_hamburguer_lancamento = New frm_hamburguer_lancamento
                    End If
                    form_hamburguer_lancamento.ZeraObservacaoProduto()

                Case FormularioObsEnum.COMBO_MONTAGEM
                    ZeraObservacaoCombo()

                Case FormularioObsEnum.PIZZA_MONATGEM
                    If IsNothing(form_pizza_lancamento_touch) Then
                        form_pizza_lancamento_touch = New frm_pizza_lancamento_touch
                    End If
                    form_pizza_lancamento_touch.ZeraObservacaoProduto()
            End Select

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Same lookup as `GravaObsComboMontagem`, but it sets the first matching item's observation to
    ''' empty and then reloads the combo grid.
    ''' </summary>
    Private Sub ZeraObservacaoCombo()
        Try
            Dim drFocado As DataRow

            If vendasFuncoes.LancamentoDados.ListagemLancamento.Count <= 0 Then
                Exit Sub
            Else
                If IsNothing(form_combo_Lancamento_touch) Then
                    form_combo_Lancamento_touch = New frm_combo_lancamento
                End If
                If form_combo_Lancamento_touch.tvProdutos.RowCount > 0 Then
                    drFocado = form_combo_Lancamento_touch.tvProdutos.GetFocusedDataRow
                    If IsNothing(drFocado) Then
                        Exit Sub
                    End If
                    For i = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
                        If vendasFuncoes.LancamentoDados.ListagemLancamento(i).CodigoProduto = drFocado("codigo").ToString Then
                            vendasFuncoes.LancamentoDados.ListagemLancamento(i).Observacao = ""
                            Exit For
                        End If
                    Next
                    form_combo_Lancamento_touch.CarregaProdutosLancados()
                End If
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub
    ''' <summary>
    ''' Up is disabled at offset 0 and down is disabled at the maximum offset. When the content fits
    ''' with no scrolling, both offsets are 0 and both buttons end up disabled.
    ''' </summary>
    Public Sub ControleEnableDisableBotoesCimaBaixo(tcBase As TileControl, btnCima As SimpleButton, btnBaixo As SimpleButton)

        Dim posicaoMaxima As Integer = 0

        Try
            ' Refreshed first so the view info reflects the current tiles before the offsets are
            ' read.
            tcBase.Refresh()
            Dim viewInfo As TileControlViewInfo = DirectCast(tcBase, ITileControl).ViewInfo
            ' `MaxOffset` is non-public, so it is read by reflection. If the property is not
            ' found, `GetProperty` returns `Nothing`, and the `GetValue` call below throws and
            ' lands in the `Catch`.
            Dim maxOffset As System.Reflection.PropertyInfo = viewInfo.[GetType]().GetProperty("MaxOffset", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic)

            posicaoMaxima = maxOffset.GetValue(viewInfo, Nothing)

            If viewInfo.Offset = 0 Then
                btnCima.Enabled = False
            Else
                btnCima.Enabled = True
            End If
            If viewInfo.Offset = posicaoMaxima Then
                btnBaixo.Enabled = False
            Else
                btnBaixo.Enabled = True
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the tile view one step up or down and then recomputes which scroll buttons are
    ''' enabled.
    ''' </summary>
    Public Sub ControleBotaoScrollCimaBaixo(paraCima As Boolean, tcBase As TileControl, btnCima As SimpleButton, btnBaixo As SimpleButton)
        Try
            Dim altura As Integer = 0
            Dim btnItemPosition As System.Drawing.Rectangle = System.Drawing.Rectangle.Empty
            Dim viewInfo As TileControlViewInfo = DirectCast(tcBase, ITileControl).ViewInfo
            ' With no groups or no items, the step stays 0, so the position does not move but the
            ' buttons are still updated.
            If tcBase.Groups.Count > 0 Then
                If tcBase.Groups(0).Items.Count > 0 Then
                    btnItemPosition = viewInfo.Groups(0).Items(0).OuterBounds
                    If tcBase.Name = "tcSubGrupos" Then
                        ' Integer division gives 69 for `tcSubGrupos`.
                        altura = 139 \ 2
                    ElseIf tcBase.Name = "tcObservacao" Then
                        ' 129 / 2 is 64.5, and assigning it to an Integer rounds half to even,
                        ' giving 64.
                        altura = 129 / 2
                    Else
                        altura = 129 / 2
                    End If
                End If
            End If

            If paraCima Then
                ' Moves relative to the current `Position`; the new value is handed to
                ' `SetPosition` without being clamped here.
                viewInfo.SetPosition(tcBase.Position - altura)
            Else
                viewInfo.SetPosition(tcBase.Position + altura)
            End If

            ControleEnableDisableBotoesCimaBaixo(tcBase, btnCima, btnBaixo)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub

    Private Sub frm_observacao_montagem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NovoFormLoad()
    End Sub

    Private Sub frm_observacao_montagem_Shown(sender As Object, e As EventArgs) Handles Me.Shown

    End Sub


    Private Sub eventoObs(sender As Object, e As TileItemEventArgs)
        Try
            ' The tile's `Tag` is taken as the observation text to save.
            GravaObservacao(e.Item.Tag)
        Catch ex As Exception
            ' Errors here are shown in a message box instead of going to `GravaErroGeral` like the
            ' other handlers.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try

    End Sub


    Private Sub btnAdicionarObservacao_Click(sender As Object, e As EventArgs) Handles btnAdicionarObservacao.Click
        AbreFormularioObs()
    End Sub

    Private Sub btnExcluirObs_Click(sender As Object, e As EventArgs) Handles btnExcluirObs.Click
        ExcluirObservacao()
    End Sub

    Private Sub btnCima_Click(sender As Object, e As EventArgs) Handles btnCima.Click
        ' The tile control and both buttons are passed in, so the scroll helpers can serve other
        ' tile controls too.
        ControleBotaoScrollCimaBaixo(True, tcObs, btnCima, btnBaixo)
    End Sub

    Private Sub btnBaixo_Click(sender As Object, e As EventArgs) Handles btnBaixo.Click
        ControleBotaoScrollCimaBaixo(False, tcObs, btnCima, btnBaixo)
    End Sub
End Class
