''' <summary>
''' Shows one group of a combo's assembly at a time, takes that group's product rows from the shared
''' table cadastro.Produtos.DtProdutosMontagem, and lets the user raise or lower each product's
''' quantity within the group's limit. CarregaProdutosMontagem filters the shared rows for the
''' current group into a local table bound to the grid, and it also sets the group limit, the
''' launched total, the header label and the navigation buttons. AlteraQuantidadeItem writes
''' quantity changes back into the shared table and rebuilds the matching entry in
''' vendasFuncoes.LancamentoDados.ListagemLancamento through the combo launch form. After that it
''' reloads the grid. Observation text goes to the item focused in that launch form's grid, not in
''' this form's grid. The scroll buttons move the focus by a page of rows.
''' </summary>
Public Class frm_combo_montagem

#Region " Variaveis Privadas "

    ''' <summary>
    ''' Local copy of only the current group's rows, bound to grdControlProdutos. Its column order
    ''' must match the Rows.Add call in CarregaProdutosMontagem.
    ''' </summary>
    Dim dtProdutosMontagem As DataTable
    ''' <summary>
    ''' Current group number, starting at 1. It is compared with the shared table's "grupo" column,
    ''' and CarregaGrupoMontagemSelecao clamps it to the range 1..totalGrupos.
    ''' </summary>
    Public posicaoMontagem As Integer = 1
    ''' <summary>
    ''' Overwritten from every shared row during each load, so the value from the last row read is
    ''' the one kept.
    ''' </summary>
    Dim totalGrupos As Integer = 0
    ''' <summary>
    ''' Limit for the current group. It is set only while a row of that group is being read, so a
    ''' group with no rows keeps the previous group's value.
    ''' </summary>
    Dim qtdMaxima As Double = 0
    Dim subGrupoMontagem As String = ""
    ''' <summary>
    ''' Sum of "qtd" over the current group's rows. It is reset at each load and is used only for
    ''' the header label.
    ''' </summary>
    Dim qtdLancadoNoGrupo As Double = 0

#End Region

#Region " Gerenciamento da Montagem "

    ''' <summary>
    ''' Created once by IncluiFormObs and then hosted inside pcObs as a child control.
    ''' </summary>
    Dim formObs As frm_observacao_montagem

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Called from the Shown handler. It builds the table columns and fills the grid, then loads
    ''' the observation tiles for the combo's main product and then centres the navigation buttons.
    ''' </summary>
    Sub NovoFormLoad()

        Try

            CriaColunasProdutosMontagem()

            CarregaProdutosMontagem()

            ' Makes sure a launch form instance exists before its codigoProdutoPrincipal is read.
            If IsNothing(form_combo_Lancamento_touch) Then
                form_combo_Lancamento_touch = New frm_combo_lancamento
            End If

            IncluiFormObs(form_combo_Lancamento_touch.codigoProdutoPrincipal)

            CentralizaBotacao()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the left spacer to half of the width the two buttons leave free, so the buttons sit in
    ''' the middle. For example, a width of 800 with buttons of 150 + 150 gives (800 - 300) / 2 =
    ''' 250.
    ''' </summary>
    Sub CentralizaBotacao()
        Try

            Dim largBtn As Integer = Me.Width
            Dim larEspacoEsq As Integer = 0
            Dim lagEspaco As Integer = 0

            larEspacoEsq = lciBtnAnterior.Width + lciBtnProximo.Width

            lagEspaco = largBtn - larEspacoEsq
            ' The "/" operator gives a Double, and storing it in an Integer rounds it: 501 / 2 =
            ' 250.5 becomes 250, because halves round to the even number.
            lagEspaco = lagEspaco / 2

            ' Setting the minimum and maximum to the same size fixes the spacer's width, so the
            ' layout cannot stretch or shrink it.
            espacoEsquerdo.MinSize = New Size(lagEspaco, 0)
            espacoEsquerdo.MaxSize = New Size(lagEspaco, 0)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Each call points the observation form at the given product and reloads its tiles, but the
    ''' form is created and configured only on the first call.
    ''' </summary>
    Public Sub IncluiFormObs(codigoProdutoPrincipal As Integer)
        Try

            If IsNothing(formObs) Then
                formObs = New frm_observacao_montagem()
                formObs.formulario = FormularioObsEnum.COMBO_MONTAGEM
                ' A Form must not be top-level before it can be added to another control's
                ' Controls collection.
                formObs.TopLevel = False
            End If

            formObs.codigoProdutoObs = codigoProdutoPrincipal

            formObs.CarregaObsTile()

            ' The form is added and shown only while the panel is empty, so repeated calls don't
            ' add it a second time.
            If Not pcObs.Controls.Count > 0 Then
                pcObs.Controls.Add(formObs)
                formObs.Show()
            End If


        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub CarregaProdutosGrid()
        Try
            grdControlProdutos.DataSource = dtProdutosMontagem
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the grid for posicaoMontagem from the shared table. It recomputes the group limit
    ''' and the launched total, and it updates the header and the button states.
    ''' </summary>
    Public Sub CarregaProdutosMontagem()
        Try

            If IsNothing(form_combo_Lancamento_touch) Then
                form_combo_Lancamento_touch = New frm_combo_lancamento
            End If

            If IsNothing(dtProdutosMontagem) Then
                dtProdutosMontagem = New DataTable
                CriaColunasProdutosMontagem()
            End If

            ' Clearing the rows and the total first stops a reload from duplicating rows or adding
            ' to the old sum.
            dtProdutosMontagem.Rows.Clear()
            qtdLancadoNoGrupo = 0

            For i = 0 To cadastro.Produtos.DtProdutosMontagem.Rows.Count - 1

                totalGrupos = cadastro.Produtos.DtProdutosMontagem.Rows(i).Item("totalGrupos")

                If cadastro.Produtos.DtProdutosMontagem.Rows(i).Item("grupo") = posicaoMontagem Then

                    ' The stored per-group limit is multiplied by the base quantity of the combo
                    ' launch form. For example, a qtdMaxima of 2 with a qtdBaseProduto of 3 allows
                    ' 6 items in the group.
                    qtdMaxima = cadastro.Produtos.DtProdutosMontagem.Rows(i).Item("qtdMaxima") * form_combo_Lancamento_touch.qtdBaseProduto

                    subGrupoMontagem = cadastro.Produtos.DtProdutosMontagem.Rows(i).Item("nome_categoria")

                    qtdLancadoNoGrupo += cadastro.Produtos.DtProdutosMontagem.Rows(i).Item("qtd")

                    ' The values are added by position in the column order of
                    ' CriaColunasProdutosMontagem. The description cell gets "<br>Código: " and
                    ' the product code appended to it.
                    dtProdutosMontagem.Rows.Add(cadastro.Produtos.DtProdutosMontagem.Rows(i).Item("codigo"),
                                                cadastro.Produtos.DtProdutosMontagem.Rows(i).Item("descricao") & "<br>Código: " & cadastro.Produtos.DtProdutosMontagem.Rows(i).Item("codigo"),
                                                cadastro.Produtos.DtProdutosMontagem.Rows(i).Item("und_venda"),
                                                cadastro.Produtos.DtProdutosMontagem.Rows(i).Item("valor_venda"),
                                               cadastro.Produtos.DtProdutosMontagem.Rows(i).Item("subgrupo"),
                                               cadastro.Produtos.DtProdutosMontagem.Rows(i).Item("impressao"),
                                               cadastro.Produtos.DtProdutosMontagem.Rows(i).Item("idloja"),
                                               cadastro.Produtos.DtProdutosMontagem.Rows(i).Item("totalGrupos"),
                                               cadastro.Produtos.DtProdutosMontagem.Rows(i).Item("grupo"),
                                               cadastro.Produtos.DtProdutosMontagem.Rows(i).Item("qtd"),
                                               cadastro.Produtos.DtProdutosMontagem.Rows(i).Item("qtdMaxima"))

                End If

            Next

            ' Both buttons are re-enabled first, so only the edge condition below disables one of
            ' them.
            btnAnterior.Enabled = True
            btnProximo.Enabled = True

            ' With several groups, Previous is disabled on group 1 and Next on the last group.
            ' With one group or none, both layout items are hidden.
            If totalGrupos > 1 Then

                If posicaoMontagem = 1 Then
                    btnAnterior.Enabled = False
                ElseIf posicaoMontagem = totalGrupos Then
                    btnProximo.Enabled = False
                ElseIf posicaoMontagem < totalGrupos Then

                End If

            Else
                lciBtnAnterior.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciBtnProximo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

            ' Header text is the group name in upper case, and on a new line the launched and
            ' maximum counts, for example "Lançada: 2 Máximo: 6".
            lblDescricao.Text = UCase(subGrupoMontagem) & vbNewLine & "Lançada: " & qtdLancadoNoGrupo & " Máximo: " & qtdMaxima

            CarregaProdutosGrid()


            ' Rebinding the grid changes the row count and the focus, so the scroll button states
            ' are recalculated.
            ControleStatusBotoesEnableDisableProdutosVendidos()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try

    End Sub

    ''' <summary>
    ''' Always replaces dtProdutosMontagem with a new empty table that has the eleven columns.
    ''' CarregaProdutosMontagem calls it itself only when the table is Nothing.
    ''' </summary>
    Public Sub CriaColunasProdutosMontagem()
        Try

            dtProdutosMontagem = New DataTable

            dtProdutosMontagem.Columns.Add("codigo", GetType(Double))
            dtProdutosMontagem.Columns.Add("descricao", GetType(String))
            dtProdutosMontagem.Columns.Add("und_venda", GetType(String))
            dtProdutosMontagem.Columns.Add("valor_venda", GetType(Double))
            dtProdutosMontagem.Columns.Add("subgrupo", GetType(String))
            dtProdutosMontagem.Columns.Add("impressao", GetType(String))
            dtProdutosMontagem.Columns.Add("idloja", GetType(String))
            dtProdutosMontagem.Columns.Add("totalGrupos", GetType(Integer))
            dtProdutosMontagem.Columns.Add("grupo", GetType(Integer))
            dtProdutosMontagem.Columns.Add("qtd", GetType(Double))
            dtProdutosMontagem.Columns.Add("qtdMaxima", GetType(Double))

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Moves one group forward or back and then reloads. For example, with 3 groups, pressing Next
    ''' on group 3 gives 4, which is clamped back to 3.
    ''' </summary>
    Sub CarregaGrupoMontagemSelecao(adicionar As Boolean)
        Try

            If adicionar Then
                posicaoMontagem += 1
            Else
                posicaoMontagem -= 1
            End If

            If posicaoMontagem > totalGrupos Then
                posicaoMontagem = totalGrupos
            ElseIf posicaoMontagem <= 0 Then
                posicaoMontagem = 1
            End If

            CarregaProdutosMontagem()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' The row handle comes from the grid's context button. Adding is refused when it would exceed
    ''' the group limit, while lowering a quantity is never blocked.
    ''' </summary>
    Sub AlteraQuantidadeItem(adicionar As Boolean, linha As Integer)
        Try
            If IsNothing(form_combo_Lancamento_touch) Then
                form_combo_Lancamento_touch = New frm_combo_lancamento
            End If

            If tvProdutos.RowCount <= 0 Then Exit Sub

            ' Focusing the clicked row makes GetFocusedDataRow return that row's data.
            tvProdutos.FocusedRowHandle = linha

            Dim drProduto As DataRow = tvProdutos.GetFocusedDataRow()

            If IsNothing(drProduto) Then Exit Sub

            Dim qtdLancada As Double = 0
            Dim itemMemoria As New TorvaBex.cls_lancamento_itens
            Dim novaQtd As Double = 0

            ' The group total is summed again from the shared table instead of using
            ' qtdLancadoNoGrupo, so it reflects the table's current values.
            For iLocal As Integer = 0 To cadastro.Produtos.DtProdutosMontagem.Rows.Count - 1
                If cadastro.Produtos.DtProdutosMontagem.Rows(iLocal).Item("grupo") = posicaoMontagem Then
                    qtdLancada += cadastro.Produtos.DtProdutosMontagem.Rows(iLocal).Item("qtd")
                End If
            Next

            If adicionar Then
                qtdLancada += 1
            End If


            ' Only an addition can push the total over the limit. For example, with a limit of 6
            ' and 6 already launched, adding gives 7, which is over 6, so the message shows and
            ' nothing changes.
            If qtdLancada > qtdMaxima Then
                MsgBox("Quantidade superior ao permitido no grupo!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If

            'Pego a qtd do gd e dou baixa ou exemento
            For i As Integer = 0 To cadastro.Produtos.DtProdutosMontagem.Rows.Count - 1

                ' Group and code are compared as strings. Only the first matching row is changed.
                If cadastro.Produtos.DtProdutosMontagem.Rows(i).Item("grupo") = CStr(posicaoMontagem) And cadastro.Produtos.DtProdutosMontagem.Rows(i).Item("codigo") = drProduto("codigo").ToString Then
                    If adicionar Then
                        cadastro.Produtos.DtProdutosMontagem.Rows(i).Item("qtd") += 1
                    Else
                        cadastro.Produtos.DtProdutosMontagem.Rows(i).Item("qtd") -= 1
                        ' A decrement never leaves a quantity below zero.
                        If cadastro.Produtos.DtProdutosMontagem.Rows(i).Item("qtd") < 0 Then cadastro.Produtos.DtProdutosMontagem.Rows(i).Item("qtd") = 0
                    End If
                    novaQtd = cadastro.Produtos.DtProdutosMontagem.Rows(i).Item("qtd")
                    Exit For
                End If

            Next


            'Aqui exluo caso zerou a qtd
            For iView As Integer = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1

                ' The launched entry whose Titulo is the group number and whose CodigoProduto is
                ' the product code is always removed. Exit For is needed because the list shrinks
                ' while it is being walked by index.
                If vendasFuncoes.LancamentoDados.ListagemLancamento.Item(iView).Titulo = CStr(posicaoMontagem) And vendasFuncoes.LancamentoDados.ListagemLancamento.Item(iView).CodigoProduto = drProduto("codigo").ToString Then
                    itemMemoria = vendasFuncoes.LancamentoDados.ListagemLancamento.Item(iView)
                    vendasFuncoes.LancamentoDados.ListagemLancamento.Remove(itemMemoria)
                    Exit For
                End If
            Next

            ' Stores the clicked product's code in the shared launch data before the item is
            ' re-recorded or the list is refreshed.
            vendasFuncoes.LancamentoDados.CodigoProduto = drProduto("codigo").ToString

            ' A positive quantity re-records the item under "MONTAGEM" with the group number and
            ' the new quantity. A quantity of zero leaves it removed and only refreshes the launch
            ' form's list.
            If novaQtd > 0 Then
                form_combo_Lancamento_touch.GravaItemLancamentoCombo("MONTAGEM", posicaoMontagem, novaQtd)
            Else
                form_combo_Lancamento_touch.CarregaProdutosLancados()
            End If

            ' Reloading rebinds the grid and loses the focus, so the clicked row is focused again
            ' afterwards.
            CarregaProdutosMontagem()
            tvProdutos.FocusedRowHandle = linha
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Appends text, separated by a space, to the observation of the first launched entry whose
    ''' code matches the row focused in the launch form's grid. For example, "POUCO SAL" becomes
    ''' "POUCO SAL SEM GELO".
    ''' </summary>
    Public Sub GravaObservacao(obsSelecionada As String)
        Try
            '*** Defino se sera zerado ou acrescentado validando a opcao apagar observacao ***

            If IsNothing(form_combo_Lancamento_touch) Then
                form_combo_Lancamento_touch = New frm_combo_lancamento
            End If

            ' Returns early when nothing has been launched or the launch form's grid has no rows,
            ' because there is then no target entry.
            If vendasFuncoes.LancamentoDados.ListagemLancamento.Count <= 0 Then Exit Sub

            If Not form_combo_Lancamento_touch.tvProdutos.RowCount > 0 Then Exit Sub

            Dim drProduto As DataRow = form_combo_Lancamento_touch.tvProdutos.GetFocusedDataRow()

            If IsNothing(drProduto) Then Exit Sub

            For i As Integer = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
                If vendasFuncoes.LancamentoDados.ListagemLancamento.Item(i).CodigoProduto = drProduto("codigo").ToString Then
                    vendasFuncoes.LancamentoDados.ListagemLancamento.Item(i).Observacao += " " & obsSelecionada
                    Exit For
                End If
            Next

            form_combo_Lancamento_touch.CarregaProdutosLancados()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the observation of the first launched entry whose code matches the row focused in the
    ''' launch form's grid, then refreshes that form's list.
    ''' </summary>
    Public Sub ZeraObservacao()
        Try

            '*** Defino se sera zerado ou acrescentado validando a opcao apagar observacao ***

            If vendasFuncoes.LancamentoDados.ListagemLancamento.Count <= 0 Then Exit Sub

            If IsNothing(form_combo_Lancamento_touch) Then
                form_combo_Lancamento_touch = New frm_combo_lancamento
            End If

            If Not form_combo_Lancamento_touch.tvProdutos.RowCount > 0 Then Exit Sub

            Dim drProduto As DataRow = form_combo_Lancamento_touch.tvProdutos.GetFocusedDataRow()

            If IsNothing(drProduto) Then Exit Sub

            For i As Integer = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
                If vendasFuncoes.LancamentoDados.ListagemLancamento.Item(i).CodigoProduto = drProduto("codigo").ToString Then
                    vendasFuncoes.LancamentoDados.ListagemLancamento.Item(i).Observacao = ""
                    Exit For
                End If
            Next

            form_combo_Lancamento_touch.CarregaProdutosLancados()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    Public Sub AbreFormularioObs()
        Try

            If IsNothing(form_observacao) Then
                form_observacao = New frm_observacao
            End If

            ' Resetting the text before the modal dialog keeps text from an earlier opening from
            ' being saved again when the dialog is closed without input.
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
    ''' Enables Up unless the first row is focused. Enables Down only when there are more rows than
    ''' fit and the last row isn't focused.
    ''' </summary>
    Public Sub ControleStatusBotoesEnableDisableProdutosVendidos()
        Try

            Dim altura As Integer = grdControlProdutos.Height
            ' About one row per 50 pixels of grid height is assumed, so a height of 400 gives 8
            ' rows per page.
            Dim paraCalcular As Integer = altura / 50

            If tvProdutos.RowCount > 0 Then

                If tvProdutos.FocusedRowHandle = 0 Then
                    btnCima.Enabled = False
                Else
                    btnCima.Enabled = True
                End If

                If tvProdutos.RowCount > paraCalcular Then

                    lciBtnBaixo.Enabled = True

                    If tvProdutos.FocusedRowHandle = tvProdutos.RowCount - 1 Then
                        lciBtnBaixo.Enabled = False
                    Else
                        lciBtnBaixo.Enabled = True
                    End If

                Else
                    lciBtnBaixo.Enabled = False
                End If


            Else
                btnCima.Enabled = False
                lciBtnBaixo.Enabled = False
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the focus down or up by one page of rows and keeps it within the row range. For
    ''' example, with 20 rows and 8 per page, Down from row 15 gives 23, which is clamped to 19, and
    ''' Up from row 5 gives -3, which is clamped to 0.
    ''' </summary>
    Public Sub ControleBotaoScrollCimaBaixoGridView(paraCima As Boolean)
        Dim altura As Integer
        Dim paraCalcular As Integer
        Dim iConta As Integer = 0

        Try

            altura = grdControlProdutos.Height
            paraCalcular = altura / 50

            ' A negative handle means no row is focused, so paging starts from the first row.
            If tvProdutos.FocusedRowHandle < 0 Then tvProdutos.FocusedRowHandle = 0

            If tvProdutos.RowCount > 0 Then

                If paraCima = False Then 'para baixo

                    iConta = (tvProdutos.FocusedRowHandle + paraCalcular)

                    If iConta > tvProdutos.RowCount - 1 Then iConta = tvProdutos.RowCount - 1

                    tvProdutos.FocusedRowHandle = iConta

                Else
                    'para cima

                    If tvProdutos.FocusedRowHandle > 0 Then

                        iConta = (tvProdutos.FocusedRowHandle - paraCalcular)

                        If iConta < 0 Then iConta = 0

                        tvProdutos.FocusedRowHandle = iConta

                    End If

                End If

                ' Gives the grid input focus after the focused row has been moved.
                tvProdutos.Focus()

            End If

            ' Called even when the grid is empty, so both scroll buttons are set again after every
            ' press.
            ControleStatusBotoesEnableDisableProdutosVendidos()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

#End Region

#Region " Eventos - Menu  "

    ''' <summary>
    ''' Loading runs only when the form is actually visible as it is shown.
    ''' </summary>
    Private Sub frm_combo_montagem_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Me.Visible Then NovoFormLoad()
    End Sub

    Private Sub btnAnterior_Click(sender As Object, e As EventArgs) Handles btnAnterior.Click
        CarregaGrupoMontagemSelecao(False)
    End Sub

    Private Sub btnProximo_Click(sender As Object, e As EventArgs) Handles btnProximo.Click
        CarregaGrupoMontagemSelecao(True)
    End Sub

    ''' <summary>
    ''' Picks the quantity change from the context button's name and passes on the row the button
    ''' belongs to.
    ''' </summary>
    Private Sub tvProdutos_ContextButtonClick(sender As Object, e As DevExpress.Utils.ContextItemClickEventArgs) Handles tvProdutos.ContextButtonClick

        Try
            Select Case e.Item.Name

                Case "btnMenos"
                    AlteraQuantidadeItem(False, e.DataItem.RowHandle)
                Case "btnMais"
                    AlteraQuantidadeItem(True, e.DataItem.RowHandle)

            End Select
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try


    End Sub

    ''' <summary>
    ''' The tile's Tag holds the observation text. Errors here are shown in a message box rather
    ''' than logged.
    ''' </summary>
    Private Sub eventoObs(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs)
        Try

            GravaObservacao(e.Item.Tag)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try

    End Sub

    Private Sub btnApagaObs_Click(sender As Object, e As EventArgs)
        ZeraObservacao()

    End Sub

    Private Sub btnNovaObs_Click(sender As Object, e As EventArgs)
        AbreFormularioObs()

    End Sub

    Private Sub btnCima_Click(sender As Object, e As EventArgs) Handles btnCima.Click
        ControleBotaoScrollCimaBaixoGridView(True)
    End Sub

    ''' <summary>
    ''' SimpleButton2 pages the grid down.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        ControleBotaoScrollCimaBaixoGridView(False)
    End Sub

#End Region

End Class
