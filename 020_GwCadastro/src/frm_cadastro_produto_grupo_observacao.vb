Option Compare Text

Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports GwLicenca.Gw
Imports GwEnum.Gw
Imports CytaRio

Public Class frm_cadastro_produto_grupo_observacao
    ''' <summary>
    ''' Shared data-access object: its Produtos.Observacao properties are overwritten before every
    ''' call, so the values one method sets are only meaningful until the next method runs.
    ''' </summary>
    Private cadastro As New Operacoes
    Private utilitarios As New CytaRio.Funcoes
    ''' <summary>
    ''' License data is loaded in NovoFormLoad and afterwards read through Cliente(0) for the store
    ''' name and the store id used by the load methods.
    ''' </summary>
    Private licenca As New GwLicenca.Gw.Licenca

    ''' <summary>
    ''' Store id that Gravar and Excluir write for, and that is handed to licenca.AlteraDadosEmpresa
    ''' on load; the grids are instead loaded with the id the license reports after that call.
    ''' </summary>
    Public idLojaCadastro As Integer = 0
    Public CodigoOperadorLogado As Integer = 0
    Public NomeOperadorLogado As String = ""

    ''' <summary>
    ''' Profile passed to MultilojaSelecao when Gravar and Excluir pick the additional stores that
    ''' receive the same writes.
    ''' </summary>
    Public PerfilLogado As String = ""
    ''' <summary>
    ''' These flags are read only in VerificaPermissoes, where a False value switches a button off
    ''' in the matching mode; they never enable anything.
    ''' </summary>
    Public PerfilGravar As Boolean = False
    Public PerfilEditar As Boolean = False
    Public PerfilExcluir As Boolean = False
    ''' <summary>
    ''' Current mode; Novo and VerificaPermissoes read it, and AcoesBotoesFormulario is the only
    ''' place that assigns it.
    ''' </summary>
    Private acaoFormulario As OperacoesFormularioEnum
    Public Sub New()
        InitializeComponent()
        ' Columns are created once here, before any data source is bound, so the load methods only
        ' swap DataSource and the columns remain.
        CriaColunasGrids()
    End Sub
    ''' <summary>
    ''' Nothing is loaded or logged unless AlteraDadosEmpresa accepts idLojaCadastro. After that,
    ''' the store name and the id used by every load come from licenca.Cliente(0). The method ends
    ''' in CANCELAR mode, so only the titles grid is usable until a title is clicked or F3 is
    ''' pressed.
    ''' </summary>
    Sub NovoFormLoad()
        Try
            licenca.ObterDadosLicenca()
            If licenca.AlteraDadosEmpresa(idLojaCadastro) Then
                GravalogEntradaESaida("O operador " & NomeOperadorLogado & " acessou o cadastro de titulos e grupos de observação.", OperacoesFormularioEnum.ACESSO)
                lblEmpresa.Caption = licenca.Cliente(0).DadosFiscais.Fantasia
                CarregaGridTitulos()
                ' An empty title loads the observation grid with no title chosen, the same call
                ' Novo makes when starting a new group.
                CarregaGridObservacoes("")
                AcoesBotoesFormulario(OperacoesFormularioEnum.CANCELAR)
            Else
                MsgBox("Não foi possível obter dados da loja selecionada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Acts only while the form is visible. The question defaults to No, and on Yes the exit is
    ''' logged and the form hidden rather than disposed.
    ''' </summary>
    Sub Fechar()
        Try
            If Me.Visible Then
                If MsgBox("Deseja sair?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                    GravalogEntradaESaida("O operador " & NomeOperadorLogado & " fechou o cadastro de titulos e grupos de observação.", OperacoesFormularioEnum.SAIDA)
                    Me.Hide()
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Columns are bound by field name (titulo, codigo, obs, id), and the other methods read rows
    ''' by these same names, so the tables returned by the load calls must carry them. The ordering
    ''' tile view gets no columns here, yet GravarOrdem reads codigo, obs and titulo from its rows.
    ''' </summary>
    Sub CriaColunasGrids()
        Try
            utilitarios.CriaColunaGridGeral(grdViewTitulos, grdControlTitulos, True, "titulo", "Título", FormatType.None, False, True, "", False, True, True, False, "", False, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            grdViewTitulos.BestFitColumns()

            utilitarios.CriaColunaGridGeral(grdViewObservacoes, grdControlObservacoes, True, "codigo", "Código", FormatType.Numeric, False, True, "", False, True, True, False, "", False, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewObservacoes, grdControlObservacoes, False, "obs", "Observação", FormatType.None, False, True, "", False, True, True, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            grdViewObservacoes.BestFitColumns()

            utilitarios.CriaColunaGridGeral(grdViewVinculadas, grdControlVinculadas, True, "id", "Id", FormatType.Numeric, False, True, "", False, False, True, False, "", False, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewVinculadas, grdControlVinculadas, False, "codigo", "Código", FormatType.Numeric, False, True, "", False, True, True, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewVinculadas, grdControlVinculadas, False, "obs", "Observação", FormatType.None, False, True, "", False, True, True, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            grdViewVinculadas.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    Sub CarregaGridTitulos()
        Try
            ' Clearing DataSource before the query means a failing load leaves an empty grid
            ' instead of rows from the previous title.
            grdControlTitulos.DataSource = Nothing
            cadastro.Produtos.Observacao.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            grdControlTitulos.DataSource = cadastro.Produtos.Observacao.CarregaListagemObservacao(OpcaoAgrupamentoObservacaoEnum.TITULO)
            grdViewTitulos.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the checkbox grid from which Gravar takes the observations to link. The title passed
    ''' in is set on the shared object before the query; Novo and NovoFormLoad pass an empty string.
    ''' </summary>
    Sub CarregaGridObservacoes(titulo As String)
        Try
            grdControlObservacoes.DataSource = Nothing

            ' Checkbox selection is what Gravar reads through GetSelectedRows, so only rows the
            ' user has ticked are linked.
            grdViewObservacoes.OptionsSelection.MultiSelect = True
            grdViewObservacoes.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect

            cadastro.Produtos.Observacao.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.Observacao.Titulo = titulo
            grdControlObservacoes.DataSource = cadastro.Produtos.Observacao.FiltrarObservacaoParaAmarracaoDoTitulo()
            grdViewObservacoes.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing when the titles grid is empty or has no focused data row, so the linked grid
    ''' keeps whatever it showed before.
    ''' </summary>
    Sub CarregaGridVinculados()
        Try
            If grdViewTitulos.RowCount > 0 Then
                ' GetFocusedDataRow can return Nothing even when rows exist, for example when a
                ' group row holds the focus, hence the second check.
                Dim row As DataRow = grdViewTitulos.GetFocusedDataRow
                If IsNothing(row) Then Exit Sub
                grdControlVinculadas.DataSource = Nothing
                grdViewVinculadas.OptionsSelection.MultiSelect = True
                grdViewVinculadas.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect

                cadastro.Produtos.Observacao.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                cadastro.Produtos.Observacao.Titulo = row("titulo").ToString
                ' CarregaGridOrdenacao runs the same query; this copy feeds Excluir, the other
                ' feeds GravarOrdem.
                grdControlVinculadas.DataSource = cadastro.Produtos.Observacao.CarregaObservacaoPeloTitulo()
                grdViewVinculadas.BestFitColumns()
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the ordering tile view from the focused title with the same guards as
    ''' CarregaGridVinculados. Dragging is turned on so the ItemDrop handler can fire and save the
    ''' new order.
    ''' </summary>
    Sub CarregaGridOrdenacao()
        Try
            If grdViewTitulos.RowCount > 0 Then
                Dim row As DataRow = grdViewTitulos.GetFocusedDataRow
                If IsNothing(row) Then Exit Sub
                grdControlOrdenacao.DataSource = Nothing
                cadastro.Produtos.Observacao.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                cadastro.Produtos.Observacao.Titulo = row("titulo").ToString
                tlViewOrdenacao.OptionsSelection.MultiSelect = True
                tlViewOrdenacao.OptionsDragDrop.AllowDrag = True
                grdControlOrdenacao.DataSource = cadastro.Produtos.Observacao.CarregaObservacaoPeloTitulo()
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub


    ''' <summary>
    ''' Entry point for a title row click. It switches to ALTERAR, which disables txtTitulo, fills
    ''' the other three grids from the clicked title and copies that title into txtTitulo, where
    ''' Gravar and Excluir read it.
    ''' </summary>
    Sub ObtemDadosDasGrids()
        Try
            Dim row As DataRow = grdViewTitulos.GetFocusedDataRow
            If IsNothing(row) Then Exit Sub
            AcoesBotoesFormulario(OperacoesFormularioEnum.ALTERAR)
            CarregaGridObservacoes(row("titulo").ToString)
            CarregaGridVinculados()
            CarregaGridOrdenacao()
            txtTitulo.Text = row("titulo").ToString
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Exits at once when btnGravar is disabled, which covers CANCELAR mode and the permission
    ''' checks; the button, F5 and Enter in the title box all come through here.
    ''' </summary>
    Sub Gravar()
        Try
            If Not btnGravar.Enabled Then Exit Sub
            Dim logcodigotransacao As Integer = 0
            ' Option Compare Text makes this comparison case-insensitive. A title made only of
            ' spaces is not equal to the empty string and passes.
            If txtTitulo.Text = "" Then
                MsgBox("Insitra um título para o grupo de observção", MsgBoxStyle.Exclamation, "Gw")
                txtTitulo.Focus()
                Exit Sub
            End If

            cadastro.Produtos.Observacao.IdLoja = idLojaCadastro
            cadastro.Produtos.Observacao.NomeOperador = NomeOperadorLogado
            cadastro.Produtos.Observacao.CodigoOperador = CodigoOperadorLogado
            ' The transformed text, not the typed text, is what gets stored and what the titles
            ' grid is later searched for.
            Dim tituloGravado As String = utilitarios.RemoveAcentuacao(txtTitulo.Text, False, True, 0L, False, False, False, False, False)
            cadastro.Produtos.Observacao.Titulo = tituloGravado
            ' One transaction code is shared by every write of this save, across all observations
            ' and all stores.
            logcodigotransacao = cadastro.Log.GerarCodigoTransacao
            ' Only checked rows are linked. An empty grid and a grid with nothing checked each
            ' show their own message and write nothing.
            If grdViewObservacoes.RowCount > 0 Then
                If grdViewObservacoes.SelectedRowsCount > 0 Then
                    'grava grupo de observações selecionadas
                    Dim linhas = grdViewObservacoes.GetSelectedRows
                    If linhas.Count > 0 Then
                        pgbrEditstatus.EditWidth = 300
                        pgbrEditstatus.AutoFillWidth = True
                        pgbrStatus.Minimum = 0
                        pgbrStatus.Maximum = linhas.Count
                        pgbrEditstatus.Visibility = BarItemVisibility.Always
                        lblStatus.Caption = "Gravando ítens no título aguarde..."
                        lblStatus.Visibility = BarItemVisibility.Always
                        ' The form stays disabled for the whole loop. Application.DoEvents keeps
                        ' the status bar painting, and the KeyDown handler ignores keys while
                        ' Me.Enabled is False.
                        Me.Enabled = False

                        ' The store list is fetched once before the loop and reused for every
                        ' observation.
                        Dim empresasVinculadas = cadastro.MultilojaSelecao(PerfilLogado, idLojaCadastro, False, CodigoOperadorLogado)

                        Dim rownew As DataRow
                        For i = 0 To linhas.Count - 1
                            rownew = grdViewObservacoes.GetDataRow(linhas(i))
                            ' IdLoja has to be reset on each pass because the inner store loop
                            ' leaves it set to the last linked store.
                            cadastro.Produtos.Observacao.IdLoja = idLojaCadastro
                            cadastro.Produtos.Observacao.LogCodigoTransacao = logcodigotransacao
                            cadastro.Produtos.Observacao.Observacao = rownew("obs").ToString
                            cadastro.Produtos.Observacao.CodigoObservacao = rownew("codigo")
                            ' Every new link is written with order 9999. GravarOrdem, called at
                            ' the end of this method, then rewrites the order as 0, 1, 2 and so on
                            ' from the tile list.
                            cadastro.Produtos.Observacao.OrdemObservacao = 9999
                            cadastro.Produtos.Observacao.GravarGrupoDeObservacao()

                            ' The same observation is written again for each extra store. With two
                            ' extra stores and three checked observations, GravarGrupoDeObservacao
                            ' runs nine times (3 × (1 + 2)).
                            For h As Long = 0 To empresasVinculadas.Count - 1
                                cadastro.Produtos.Observacao.IdLoja = empresasVinculadas(h).idloja
                                cadastro.Produtos.Observacao.GravarGrupoDeObservacao()
                            Next

                            pgbrEditstatus.EditValue = i + 1
                            ' The bar counts observations, not individual writes; after the last
                            ' of three observations it shows 3, which equals the Maximum set
                            ' above.
                            Application.DoEvents()
                        Next
                        pgbrEditstatus.Visibility = BarItemVisibility.Never
                        lblStatus.Visibility = BarItemVisibility.Never
                        Me.Enabled = True
                        'aqui carrega todas as grids
                        CarregaGridTitulos()
                        ' Focus is moved to the saved title because CarregaGridOrdenacao and
                        ' CarregaGridVinculados read the focused row. The match is
                        ' case-insensitive under Option Compare Text. If no row matches, those
                        ' grids load whichever title currently holds the focus.
                        For handleTitulo As Integer = 0 To grdViewTitulos.RowCount - 1
                            If Convert.ToString(grdViewTitulos.GetRowCellValue(handleTitulo, "titulo")) = tituloGravado Then
                                grdViewTitulos.FocusedRowHandle = handleTitulo
                                Exit For
                            End If
                        Next
                        CarregaGridObservacoes(tituloGravado)
                        CarregaGridOrdenacao()
                        CarregaGridVinculados()
                    Else
                        Exit Sub
                    End If
                Else
                    MsgBox("Selecione pelo menos uma observação!", MsgBoxStyle.Exclamation, "Gw")
                    Exit Sub
                End If
            Else
                MsgBox("Não há observações disponíveis!", MsgBoxStyle.Exclamation, "Gw")
                Exit Sub
            End If
            ' Reached only after a completed link pass, because every other branch exits earlier;
            ' it saves the order shown in the freshly loaded tile view.
            GravarOrdem()
        Catch ex As Exception
            ' Hides the progress bar and re-enables the form so that a failed write does not leave
            ' the window locked.
            pgbrEditstatus.Visibility = BarItemVisibility.Never
            lblStatus.Visibility = BarItemVisibility.Never
            Me.Enabled = True
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Works as a toggle: from INSERIR or ALTERAR it cancels, and from CANCELAR it opens INSERIR.
    ''' Either way the observation grid is reloaded with no title, the linked and ordering grids are
    ''' emptied and the title box is cleared.
    ''' </summary>
    Sub Novo()
        Try
            If acaoFormulario = OperacoesFormularioEnum.INSERIR Or acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                AcoesBotoesFormulario(OperacoesFormularioEnum.CANCELAR)
            ElseIf acaoFormulario = OperacoesFormularioEnum.CANCELAR Then
                AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
            End If
            CarregaGridObservacoes("")
            grdControlVinculadas.DataSource = Nothing
            grdControlOrdenacao.DataSource = Nothing
            txtTitulo.Text = ""
            txtTitulo.Focus()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    Sub AcoesBotoesFormulario(opcao As OperacoesFormularioEnum)
        Try
            ' The mode is stored before anything else so that VerificaPermissoes, at the end,
            ' judges the new mode.
            acaoFormulario = opcao
            Select Case opcao
                Case OperacoesFormularioEnum.INSERIR
                    btnNovo.Caption = "Cancelar" & vbCrLf & "(F3)"
                    btnGravar.Enabled = True
                    btnGravar.Caption = "Inserir" & vbCrLf & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.save
                    txtTitulo.Enabled = True
                    btnExcluir.Enabled = False
                    grdControlObservacoes.Enabled = True
                    grdControlOrdenacao.Enabled = True
                    grdControlTitulos.Enabled = True
                    grdControlVinculadas.Enabled = True
                Case OperacoesFormularioEnum.ALTERAR
                    btnNovo.Caption = "Cancelar" & vbCrLf & "(F3)"
                    btnGravar.Enabled = True
                    btnGravar.Caption = "Alterar" & vbCrLf & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.edit
                    ' The title cannot be edited in ALTERAR, so a save adds links to the clicked
                    ' title and cannot rename it.
                    txtTitulo.Enabled = False
                    btnExcluir.Enabled = True
                    grdControlObservacoes.Enabled = True
                    grdControlOrdenacao.Enabled = True
                    grdControlTitulos.Enabled = True
                    grdControlVinculadas.Enabled = True
                Case OperacoesFormularioEnum.CANCELAR
                    btnNovo.Caption = "Novo" & vbCrLf & "(F3)"
                    btnGravar.Enabled = False
                    btnGravar.Caption = "Inserir" & vbCrLf & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.save
                    txtTitulo.Enabled = False
                    btnExcluir.Enabled = False
                    grdControlObservacoes.Enabled = False
                    grdControlOrdenacao.Enabled = False
                    ' In CANCELAR the titles grid stays enabled so a title can still be clicked,
                    ' which moves the form to ALTERAR.
                    grdControlTitulos.Enabled = True
                    grdControlVinculadas.Enabled = False
            End Select
            ' Permissions run last and can only switch buttons off. For example, ALTERAR with
            ' PerfilEditar False leaves btnGravar disabled, so Gravar and the tile drop handler
            ' both stop at their first check.
            VerificaPermissoes()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    Sub VerificaPermissoes()
        Try
            ' Each check needs both of its conditions: PerfilGravar matters only in INSERIR and
            ' PerfilEditar only in ALTERAR, while PerfilExcluir applies in every mode.
            If Not PerfilGravar And acaoFormulario = OperacoesFormularioEnum.INSERIR Then
                btnGravar.Enabled = False
            End If
            If Not PerfilEditar And acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                btnGravar.Enabled = False
            End If
            If Not PerfilExcluir Then
                btnExcluir.Enabled = False
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the checked rows of the linked grid from the title in txtTitulo, for the current
    ''' store and for each store from MultilojaSelecao, under one transaction code. If the linked
    ''' grid is empty, nothing happens and no message is shown.
    ''' </summary>
    Sub Excluir()
        Try
            If Not btnExcluir.Enabled Then Exit Sub
            Dim logcodigotransacao As Integer = 0
            If grdViewVinculadas.RowCount > 0 Then
                Dim linhas = grdViewVinculadas.GetSelectedRows
                If linhas.Count > 0 Then
                    If MsgBox("Deseja excluir esta observação do Grupo de observação " & txtTitulo.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                        cadastro.Produtos.Observacao.IdLoja = idLojaCadastro
                        cadastro.Produtos.Observacao.NomeOperador = NomeOperadorLogado
                        cadastro.Produtos.Observacao.CodigoOperador = CodigoOperadorLogado
                        cadastro.Produtos.Observacao.Titulo = txtTitulo.Text
                        logcodigotransacao = cadastro.Log.GerarCodigoTransacao

                        pgbrEditstatus.EditWidth = 300
                        pgbrEditstatus.AutoFillWidth = True
                        pgbrStatus.Minimum = 0
                        pgbrStatus.Maximum = linhas.Count
                        pgbrEditstatus.Visibility = BarItemVisibility.Always
                        lblStatus.Caption = "Excluindo registros aguarde..."
                        lblStatus.Visibility = BarItemVisibility.Always
                        Me.Enabled = False

                        ' As in Gravar, the extra stores are fetched once before the loop and
                        ' reused for every row.
                        Dim empresasVinculadas = cadastro.MultilojaSelecao(PerfilLogado, idLojaCadastro, False, CodigoOperadorLogado)

                        Dim row As DataRow
                        For i = 0 To linhas.Count - 1
                            row = grdViewVinculadas.GetDataRow(linhas(i))
                            cadastro.Produtos.Observacao.IdLoja = idLojaCadastro
                            cadastro.Produtos.Observacao.LogCodigoTransacao = logcodigotransacao
                            cadastro.Produtos.Observacao.CodigoObservacao = row("codigo")

                            ' Runs only when every linked row is selected, that is, when the title
                            ' would be left with no observations. If
                            ' VerificaProdutovinculadoAoGrupoObservacao reports that a product
                            ' uses the group, the loop stops at that row, the UI is restored and
                            ' the grids are reloaded, and the remaining rows are not processed.
                            If grdViewVinculadas.RowCount = grdViewVinculadas.SelectedRowsCount Then
                                Dim VerificaVinculoComProduto As Boolean = cadastro.Produtos.Observacao.VerificaProdutovinculadoAoGrupoObservacao
                                If VerificaVinculoComProduto Then
                                    MsgBox("Não foi possível excluir grupo de observação!" & vbCrLf &
                                           "O grupo de observação está sendo usado por algum produto.", MsgBoxStyle.Exclamation, "Gw")
                                    pgbrEditstatus.Visibility = BarItemVisibility.Never
                                    lblStatus.Visibility = BarItemVisibility.Never
                                    Me.Enabled = True
                                    CarregaGridVinculados()
                                    CarregaGridObservacoes(txtTitulo.Text)
                                    Exit Sub
                                End If
                            End If

                            cadastro.Produtos.Observacao.ExcluirObservacaoVinculada()

                            ' Repeats the delete for each extra store. The top of the loop resets
                            ' IdLoja because this inner loop leaves it at the last store.
                            For h As Long = 0 To empresasVinculadas.Count - 1
                                cadastro.Produtos.Observacao.IdLoja = empresasVinculadas(h).idloja
                                cadastro.Produtos.Observacao.ExcluirObservacaoVinculada()
                            Next

                            pgbrEditstatus.EditValue = i + 1
                            Application.DoEvents()
                        Next
                        pgbrEditstatus.Visibility = BarItemVisibility.Never
                        lblStatus.Visibility = BarItemVisibility.Never
                        Me.Enabled = True
                        CarregaGridVinculados()
                        CarregaGridObservacoes(txtTitulo.Text)
                        CarregaGridOrdenacao()
                        CarregaGridTitulos()
                        ' Once the title has no links left, the title box is cleared.
                        If grdViewVinculadas.RowCount <= 0 Then
                            txtTitulo.Text = ""
                        End If
                    End If
                Else
                    MsgBox("Selecione pelo menos uma observação vinculada!", MsgBoxStyle.Exclamation, "Gw")
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            pgbrEditstatus.Visibility = BarItemVisibility.Never
            lblStatus.Visibility = BarItemVisibility.Never
            Me.Enabled = True
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the order of the tiles. SelectAll makes every tile part of GetSelectedRows, and each
    ''' tile's order is its index in that array, so three tiles get 0, 1 and 2. Unlike Gravar and
    ''' Excluir, it writes only for the store taken from the license, not for the linked stores.
    ''' </summary>
    Sub GravarOrdem()
        Try
            Dim logcodigotransacao As Integer = 0
            If tlViewOrdenacao.RowCount > 0 Then
                tlViewOrdenacao.SelectAll()
                If tlViewOrdenacao.SelectedRowsCount > 0 Then
                    Dim linhas = tlViewOrdenacao.GetSelectedRows
                    If linhas.Count > 0 Then
                        ' IdLoja is set once before the loop, and nothing inside the loop changes
                        ' it.
                        cadastro.Produtos.Observacao.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                        logcodigotransacao = cadastro.Log.GerarCodigoTransacao

                        pgbrEditstatus.EditWidth = 300
                        pgbrEditstatus.AutoFillWidth = True
                        pgbrStatus.Minimum = 0
                        pgbrStatus.Maximum = linhas.Count
                        pgbrEditstatus.Visibility = BarItemVisibility.Always
                        lblStatus.Caption = "Gravando ordenação aguarde..."
                        lblStatus.Visibility = BarItemVisibility.Always
                        Me.Enabled = False

                        Dim row As DataRow
                        For i = 0 To linhas.Count - 1
                            row = tlViewOrdenacao.GetDataRow(linhas(i))
                            cadastro.Produtos.Observacao.LogCodigoTransacao = logcodigotransacao
                            cadastro.Produtos.Observacao.CodigoObservacao = row("codigo")
                            cadastro.Produtos.Observacao.Observacao = row("obs").ToString
                            ' The title comes from each tile's own row, not from txtTitulo.
                            cadastro.Produtos.Observacao.Titulo = row("titulo").ToString
                            cadastro.Produtos.Observacao.OrdemObservacao = i
                            cadastro.Produtos.Observacao.GravarOrdemObservacao()
                            pgbrEditstatus.EditValue = i + 1
                            Application.DoEvents()
                        Next

                        pgbrEditstatus.Visibility = BarItemVisibility.Never
                        lblStatus.Visibility = BarItemVisibility.Never
                        Me.Enabled = True

                        ' Both views are reloaded so that the linked grid and the tiles reflect
                        ' the order just stored.
                        CarregaGridVinculados()
                        CarregaGridOrdenacao()
                    End If
                End If
            End If
        Catch ex As Exception
            pgbrEditstatus.Visibility = BarItemVisibility.Never
            lblStatus.Visibility = BarItemVisibility.Never
            Me.Enabled = True
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' The store id comes from the license, so this relies on licenca having been loaded, as
    ''' NovoFormLoad does before its first call. The ocorrencia text and the action are stored
    ''' together.
    ''' </summary>
    Sub GravalogEntradaESaida(ocorrencia As String, acao As OperacoesFormularioEnum)
        Try
            cadastro.Produtos.Observacao.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.Observacao.NomeOperador = NomeOperadorLogado
            cadastro.Produtos.Observacao.CodigoOperador = CodigoOperadorLogado
            cadastro.Produtos.Observacao.LogOcorrencia = ocorrencia
            cadastro.Produtos.Observacao.LogOperacao = acao
            cadastro.Produtos.Observacao.GravarLog()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' WinForms raises Shown only the first time a form is displayed, so a hidden instance that is
    ''' shown again is not reloaded by this handler.
    ''' </summary>
    Private Sub frm_cadastro_produto_grupo_observacao_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Me.Visible Then
            NovoFormLoad()
        End If
    End Sub

    Private Sub frm_cadastro_produto_grupo_observacao_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing by the user is cancelled here. The form is only hidden through Fechar after the
        ' user confirms, so the same instance and its field values survive between uses.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Fechar()
        End If
    End Sub

    ''' <summary>
    ''' Keys are ignored while Me.Enabled is False, which is the case during the save, delete and
    ''' order loops, where DoEvents can still deliver key presses.
    ''' </summary>
    Private Sub frm_cadastro_produto_grupo_observacao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Not Me.Enabled Then Exit Sub
        If e.KeyCode = Keys.F3 Then
            Novo()
        End If
        If e.KeyCode = Keys.F5 Then
            Gravar()
        End If
        If e.KeyCode = Keys.F6 Then
            Excluir()
        End If
        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
    End Sub

    Private Sub grdViewTitulos_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles grdViewTitulos.RowClick
        ' Any row click, including one on the row that already has focus, switches to ALTERAR and
        ' reloads the three other grids.
        ObtemDadosDasGrids()
    End Sub

    Private Sub tlViewOrdenacao_ItemDrop(sender As Object, e As DevExpress.XtraGrid.Views.Tile.ItemDropEventArgs) Handles tlViewOrdenacao.ItemDrop
        ' When saving is allowed, every drop immediately rewrites the order of all tiles. There is
        ' no separate save step for reordering.
        If Not btnGravar.Enabled Then Exit Sub
        GravarOrdem()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnVoltar.ItemClick
        Fechar()
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnExcluir.ItemClick
        Excluir()
    End Sub

    Private Sub txtTitulo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTitulo.KeyDown
        ' Enter saves. txtTitulo is enabled only in INSERIR, so this is the keyboard path for
        ' creating a new title.
        If e.KeyCode = Keys.Enter Then
            Gravar()
        End If
    End Sub
End Class
