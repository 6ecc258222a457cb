''' <summary>
''' Shows the mandatory options for a special product as a touch grid grouped by titulo, and records
''' the choice the operator taps. The shared table cadastro.Produtos.DtProdutosObrigatorios feeds
''' the grid. It is filled only while it is empty, using
''' vendasFuncoes.LancamentoDados.CodigoProduto, and is then reused, so its check marks persist when
''' the form is shown again. A tap on a row or on its check box runs GravaItemLancado. That method
''' keeps one checked row per titulo, drops the earlier ListagemLancamento entry for that titulo and
''' passes the choice to the combo, hamburguer or pizza launch form chosen by opcaoProduto, which
''' callers must set before the form is shown. The up and down buttons page through the data rows,
''' and the field posicao keeps the page position between clicks.
''' </summary>
Public Class frm_pizza_obrigatorio_touch
    Dim codigoProdutoSelecionado As Double = 0
    Public opcaoProduto As GwCadastro.OpcaoProdutosEspeciais
    Dim posicaoGrupo As Integer = -1

    ''' <summary>
    ''' Data-row handle reached by the last scroll button click. Tapping a row does not change it,
    ''' so the next page step starts from where the buttons last left off.
    ''' </summary>
    Dim posicao As Integer = 0

    'Form
    Public Sub New()

        ' Esta chamada é exigida pelo designer.
        InitializeComponent()
        ' Runs after InitializeComponent because the column setup needs grdViewProdutos and
        ' grdControlProdutos to exist already.
        CriaGrid()
        ' Adicione qualquer inicialização após a chamada InitializeComponent().

    End Sub
    Public Sub CriaGrid()
        Try
            ' The check column stores 1 or 0 rather than a Boolean. GravaItemLancado writes those
            ' same numbers into the "check" field of the table.
            Dim checkOpcao As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit With {.ValueChecked = 1, .ValueUnchecked = 0, .ValueGrayed = ""}
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, True, "check", "check", DevExpress.Utils.FormatType.Custom, True, True, "", False, True, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "codigo", "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "descricao", "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "valor_venda", "Valor", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "und_venda", "Und", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "titulo", "Titulo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            grdViewProdutos.Columns.Item("check").ColumnEdit = checkOpcao
            grdViewProdutos.Appearance.GroupRow.BackColor = Color.FromArgb(249, 249, 249)
            grdViewProdutos.Columns.Item("descricao").AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
            grdViewProdutos.Appearance.GroupRow.Font = New Font("Roboto", 14, FontStyle.Bold)
            grdViewProdutos.Appearance.GroupRow.ForeColor = Color.FromArgb(111, 111, 111)
            grdViewProdutos.Appearance.GroupRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            grdViewProdutos.GroupRowHeight = 50
            grdViewProdutos.RowHeight = 50
            grdViewProdutos.OptionsView.ShowIndicator = False
            grdViewProdutos.PaintStyleName = "Web"
            grdViewProdutos.OptionsView.ShowChildrenInGroupPanel = False
            ' Changing a check box starts the same recording path as tapping the row, through
            ' eventoCheckOpcaoObrigatoria and then GravaItemLancado.
            AddHandler checkOpcao.CheckStateChanged, AddressOf eventoCheckOpcaoObrigatoria
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub
    ''' <summary>
    ''' Entry point used by the Shown event. LimpaForm currently does nothing, so the real work is
    ''' the product load.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            LimpaForm()
            CarregaProdutosObrigatorios()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    Public Sub CarregaProdutosObrigatorios()
        Try
            ' Loads only when the table has no rows. An already filled table is bound again as it
            ' is, along with the check marks chosen earlier.
            If cadastro.Produtos.DtProdutosObrigatorios.Rows.Count <= 0 Then
                cadastro.Produtos.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
                cadastro.Produtos.DadosGerais.CodigoProduto = vendasFuncoes.LancamentoDados.CodigoProduto
                ' Only COMBO and PIZZA fill the table, and only when a product code greater than
                ' zero is set. HAMBURGUER and ROTISSERIE leave it as it is, which may be empty.
                Select Case opcaoProduto
                    Case GwCadastro.OpcaoProdutosEspeciais.COMBO
                        If cadastro.Produtos.DadosGerais.CodigoProduto > 0 Then
                            cadastro.Produtos.CarregaProdutosEspeciais(GwCadastro.OpcaoProdutosEspeciais.COMBO)
                        End If
                        Exit Select

                    Case GwCadastro.OpcaoProdutosEspeciais.HAMBURGUER
                        Exit Select

                    Case GwCadastro.OpcaoProdutosEspeciais.PIZZA
                        If cadastro.Produtos.DadosGerais.CodigoProduto > 0 Then
                            cadastro.Produtos.CarregaProdutosEspeciais(GwCadastro.OpcaoProdutosEspeciais.PIZZA)
                        End If
                        Exit Select

                    Case GwCadastro.OpcaoProdutosEspeciais.ROTISSERIE
                        Exit Select
                End Select
            End If

            ' Setting the source to Nothing first makes the grid rebind to the same table object
            ' and pick up any rows that were just loaded.
            grdControlProdutos.DataSource = Nothing
            grdControlProdutos.DataSource = cadastro.Produtos.DtProdutosObrigatorios

            ' Grouping by titulo gives one header row for each set of options. Those group rows
            ' have negative row handles, which the scroll methods depend on.
            grdViewProdutos.Columns.Item("titulo").GroupIndex = 0
            grdViewProdutos.OptionsView.ShowColumnHeaders = False
            grdViewProdutos.OptionsView.ShowGroupExpandCollapseButtons = False
            grdViewProdutos.OptionsView.ShowIndicator = False
            grdViewProdutos.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.True
            grdViewProdutos.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False

            grdViewProdutos.ExpandAllGroups()

            grdViewProdutos.BestFitColumns()

            ' Row handle 0 is the first data row, which sits under the first expanded group
            ' header.
            If grdViewProdutos.RowCount > 0 Then
                grdViewProdutos.FocusedRowHandle = 0
                grdViewProdutos.Focus()
            End If

            ' The button states depend on the rows and focus set just above, so this call has to
            ' come after the grid has been rebound.
            ControleStatusBotoesEnableDisableProdutosVendidos()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Clears every check under one titulo and rebinds the grid. Because the table still has rows,
    ''' the reload does not fetch data again.
    ''' </summary>
    Public Sub ZeraSelecaoObrigatorio(titulo As String)
        Try
            For index As Integer = 0 To cadastro.Produtos.DtProdutosObrigatorios.Rows.Count - 1
                If cadastro.Produtos.DtProdutosObrigatorios.Rows(index).Item("titulo") = titulo Then
                    cadastro.Produtos.DtProdutosObrigatorios.Rows(index).Item("check") = 0
                End If
            Next

            CarregaProdutosObrigatorios()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    Public Sub LimpaForm()

        Try

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Works on the focused data row. If a group row is focused, GetFocusedDataRow gives Nothing
    ''' and the method does nothing.
    ''' </summary>
    Public Sub GravaItemLancado()
        Try
            If grdViewProdutos.RowCount > 0 Then
                Dim row As DataRow = grdViewProdutos.GetFocusedDataRow
                Dim classe As New TorvaBex.cls_lancamento_itens

                If Not IsNothing(row) Then
                    ' The first pass unchecks every option in the tapped row's group. The second
                    ' pass then checks only the first row that matches both codigo and titulo, so
                    ' each titulo behaves like a radio group.
                    For index As Integer = 0 To cadastro.Produtos.DtProdutosObrigatorios.Rows.Count - 1
                        If cadastro.Produtos.DtProdutosObrigatorios.Rows(index).Item("titulo") = row.Item("titulo").ToString Then
                            cadastro.Produtos.DtProdutosObrigatorios.Rows(index).Item("check") = 0
                        End If
                    Next

                    For indexLinha As Integer = 0 To cadastro.Produtos.DtProdutosObrigatorios.Rows.Count - 1
                        If cadastro.Produtos.DtProdutosObrigatorios.Rows(indexLinha).Item("codigo") = CDbl(row.Item("codigo").ToString) And cadastro.Produtos.DtProdutosObrigatorios.Rows(indexLinha).Item("titulo") = row.Item("titulo").ToString Then
                            cadastro.Produtos.DtProdutosObrigatorios.Rows(indexLinha).Item("check") = 1
                            Exit For
                        End If
                    Next

                    ' Assigns the same table again, without clearing it first, so the new check
                    ' values are shown.
                    grdControlProdutos.DataSource = cadastro.Produtos.DtProdutosObrigatorios
                    grdViewProdutos.BestFitColumns()

                    ' For COMBO, HAMBURGUER and PIZZA, the first launch entry whose Titulo matches
                    ' is removed. That way the earlier choice for this group is replaced by the
                    ' new one and is not added a second time.
                    Select Case opcaoProduto
                        Case GwCadastro.OpcaoProdutosEspeciais.COMBO
                            For index As Integer = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
                                If vendasFuncoes.LancamentoDados.ListagemLancamento.Item(index).Titulo = row.Item("titulo").ToString Then
                                    classe = vendasFuncoes.LancamentoDados.ListagemLancamento.Item(index)
                                    ' Exit For right after Remove stops the loop from going on
                                    ' with indexes over a list that has just become shorter.
                                    vendasFuncoes.LancamentoDados.ListagemLancamento.Remove(classe)
                                    Exit For
                                End If
                            Next

                            Exit Select

                        Case GwCadastro.OpcaoProdutosEspeciais.HAMBURGUER
                            For index As Integer = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
                                If vendasFuncoes.LancamentoDados.ListagemLancamento.Item(index).Titulo = row.Item("titulo").ToString Then
                                    classe = vendasFuncoes.LancamentoDados.ListagemLancamento.Item(index)
                                    vendasFuncoes.LancamentoDados.ListagemLancamento.Remove(classe)
                                    Exit For
                                End If
                            Next

                            Exit Select

                        Case GwCadastro.OpcaoProdutosEspeciais.PIZZA
                            For index As Integer = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
                                If vendasFuncoes.LancamentoDados.ListagemLancamento.Item(index).Titulo = row.Item("titulo").ToString Then
                                    classe = vendasFuncoes.LancamentoDados.ListagemLancamento.Item(index)
                                    vendasFuncoes.LancamentoDados.ListagemLancamento.Remove(classe)
                                    Exit For
                                End If
                            Next

                            Exit Select

                        Case GwCadastro.OpcaoProdutosEspeciais.ROTISSERIE
                            Exit Select
                    End Select

                    ' The chosen option's codigo becomes the current product code before the
                    ' launch form reads it when it records the item.
                    vendasFuncoes.LancamentoDados.CodigoProduto = row.Item("codigo").ToString

                    ' The combo and hamburguer forms are created the first time they are needed.
                    ' The pizza form is used as it already exists. Every branch passes
                    ' "OBRIGATORIO" together with the group's titulo.
                    Select Case opcaoProduto
                        Case GwCadastro.OpcaoProdutosEspeciais.COMBO
                            If IsNothing(form_combo_Lancamento_touch) Then
                                form_combo_Lancamento_touch = New frm_combo_lancamento
                            End If
                            form_combo_Lancamento_touch.GravaItemLancamentoCombo("OBRIGATORIO", row.Item("titulo").ToString, 0)
                            Exit Select

                        Case GwCadastro.OpcaoProdutosEspeciais.HAMBURGUER
                            If IsNothing(form_hamburguer_lancamento) Then
                                form_hamburguer_lancamento = New frm_hamburguer_lancamento
                            End If
                            form_hamburguer_lancamento.GravaItemLancamentoHamburguer("OBRIGATORIO", row.Item("titulo").ToString)
                            Exit Select

                        Case GwCadastro.OpcaoProdutosEspeciais.PIZZA
                            form_pizza_lancamento_touch.GravaItemLancamentoPizza("OBRIGATORIO", row.Item("titulo").ToString)
                            Exit Select

                        Case GwCadastro.OpcaoProdutosEspeciais.ROTISSERIE
                            Exit Select
                    End Select
                End If
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Enables btnCima and btnBaixo from the focused row handle and from how many rows fit in the
    ''' grid's height.
    ''' </summary>
    Public Sub ControleStatusBotoesEnableDisableProdutosVendidos()
        Try
            Dim altura = Me.grdControlProdutos.Height
            ' Assumes 70 pixels per visible row. For example, a height of 350 gives 5. The Double
            ' result is rounded when it is converted to Integer.
            Dim linhasSuportada As Integer = altura / 70
            Dim numeroGrupos As Integer = 0
            Dim index As Integer = -1
            Dim maxPosicaoBarra As Integer = 0

            ' Group rows have handles -1, -2 and so on. Checking one negative handle per visible
            ' row counts how many of them are valid, which gives the number of group rows.
            If grdViewProdutos.RowCount > 0 Then
                For rg As Integer = 0 To grdViewProdutos.RowCount - 1
                    If grdViewProdutos.IsValidRowHandle(index) Then
                        numeroGrupos += 1
                    End If
                    index -= 1
                Next

                ' This is the handle of the last data row. With 2 groups of 3 options, RowCount is
                ' 8 and the groups count 2, so the result is 8 - 1 - 2 = 5, and the data handles
                ' run from 0 to 5.
                maxPosicaoBarra = grdViewProdutos.RowCount - 1 - numeroGrupos

                ' Up is disabled on the first data row (0) and on the first group header (-1).
                If grdViewProdutos.FocusedRowHandle = 0 Or grdViewProdutos.FocusedRowHandle = -1 Then
                    btnCima.Enabled = False
                Else
                    btnCima.Enabled = True
                End If

                ' Down stays enabled only when there are more rows than fit in the grid and the
                ' last data row is not focused.
                If grdViewProdutos.RowCount > linhasSuportada Then
                    btnBaixo.Enabled = True

                    If grdViewProdutos.FocusedRowHandle = maxPosicaoBarra Then
                        btnBaixo.Enabled = False
                    Else
                        btnBaixo.Enabled = True
                    End If
                Else
                    btnBaixo.Enabled = False
                End If
            Else
                btnCima.Enabled = False
                btnBaixo.Enabled = False
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    Public Sub ControleBotaoScrollCimaBaixoGridView(paraCima As Boolean)
        ' Errors in this method are caught but not passed to GravaErroGeral, unlike in the other
        ' methods.
        Try
            Dim altura As Integer = Me.grdControlProdutos.Height
            Dim linhasSuportada As Integer = altura / 70
            Dim numeroGrupos As Integer = 0
            Dim index As Integer = -1
            Dim maxPosicaoBarra As Integer = 0

            ' A focused group header has a negative handle, so focus is moved back to the first
            ' data row before paging.
            If grdViewProdutos.FocusedRowHandle < 0 Then
                grdViewProdutos.FocusedRowHandle = 0
            End If

            If grdViewProdutos.RowCount > 0 Then
                For rg As Integer = 0 To grdViewProdutos.RowCount - 1
                    If grdViewProdutos.IsValidRowHandle(index) Then
                        numeroGrupos += 1
                    End If
                    index -= 1
                Next

                ' This is the number of data rows, one more than the last data handle. That is why
                ' the clamp below uses maxPosicaoBarra - 1.
                maxPosicaoBarra = grdViewProdutos.RowCount - numeroGrupos

                ' Each press moves by one page of linhasSuportada rows. For example, with 6 data
                ' rows and 5 rows per page, down goes from 0 to 5, and a second down gives 10,
                ' which is clamped to 5. Up from 5 goes back to 0.
                If paraCima = False Then
                    posicao += linhasSuportada
                    If posicao > maxPosicaoBarra - 1 Then
                        posicao = maxPosicaoBarra - 1
                    End If
                    grdViewProdutos.FocusedRowHandle = posicao
                Else
                    If posicao > 0 Then
                        posicao -= linhasSuportada
                        If posicao < 0 Then
                            posicao = 0
                        End If
                        grdViewProdutos.FocusedRowHandle = posicao
                    Else
                        posicao = 0
                    End If
                End If

                index = -1

                ' Finds the group header whose value equals the titulo of the data row at posicao,
                ' scanning handles -1, -2 and so on.
                For itensGrupos As Integer = 0 To grdViewProdutos.RowCount - 1
                    If grdViewProdutos.IsValidRowHandle(index) Then
                        If grdViewProdutos.GetGroupRowValue(index).ToString = grdViewProdutos.GetRowCellValue(posicao, "titulo").ToString Then
                            Exit For
                        End If
                    End If
                    index -= 1
                Next

                ' The group header is focused first and then the target row, so the header of the
                ' row's group also scrolls into view.
                grdViewProdutos.FocusedRowHandle = index
                grdViewProdutos.Focus()
                grdViewProdutos.FocusedRowHandle = posicao
                grdViewProdutos.Focus()
            End If

            ControleStatusBotoesEnableDisableProdutosVendidos()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub frm_pizza_obrigatorio_touch_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged


    End Sub

    ''' <summary>
    ''' Loads only while the form is visible, so a Shown event on a hidden form does not rebuild the
    ''' grid.
    ''' </summary>
    Private Sub frm_pizza_obrigatorio_touch_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Me.Visible = True Then
            NovoFormLoad()
        End If
    End Sub

    'Eventos
    Public Sub eventoCheckOpcaoObrigatoria(sender As Object, e As EventArgs)
        ' GravaItemLancado already logs its own errors, so this message box only appears for
        ' errors that escape it.
        Try
            GravaItemLancado()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Cydarel")
        End Try
    End Sub

    ''' <summary>
    ''' Any click on the grid records the focused row, so tapping an option selects it without
    ''' needing to tick the check box.
    ''' </summary>
    Private Sub grdViewProdutos_Click(sender As Object, e As EventArgs) Handles grdViewProdutos.Click
        GravaItemLancado()
    End Sub

    ''' <summary>
    ''' True pages upward and False pages downward. Both paths then refresh the button states.
    ''' </summary>
    Private Sub btnCima_Click(sender As Object, e As EventArgs) Handles btnCima.Click
        ControleBotaoScrollCimaBaixoGridView(True)
    End Sub

    Private Sub btnBaixo_Click(sender As Object, e As EventArgs) Handles btnBaixo.Click
        ControleBotaoScrollCimaBaixoGridView(False)
    End Sub
End Class
