' Manages the display order, tile colours and images of product groups and subgroups, e-commerce
' categories and the tablet menu list, all shown as tiles in one grid whose source changes with
' the rdoVisualizar option (0 subgroups, 1 e-commerce categories, 2 tablet menu). Every load path
' goes through FiltrarGrid, which toggles the colour controls and column visibility and then calls
' the matching Carrega method; each loader adds an unbound "check" column that drives tile
' selection. Gravar stores each tile's position as its order, in one batch per store. In option 0
' it also stores the tile's colours, which DefinirCores or Novo edit and PintaQuadro parses when
' the tile is drawn. Data access goes through the shared cadastro object, whose properties must be
' set before each of its methods is called.
Option Compare Text

Public Class frm_cadastro_grupo_subgrupo_ordenacao

    Private utilitarios As New CytaRio.Funcoes
    Private licenca As New GwLicenca.Gw.Licenca
    ''' <summary>
    ''' Shared state object: IdLoja, Grupo, Subgrupo, IdGrupo and similar properties are assigned
    ''' just before each GrupoSubgrupo, Operadores or Log call, so the order of assignments then
    ''' call matters and values persist between calls.
    ''' </summary>
    Private cadastro As New Operacoes

    Public CodigoOperadorLogado As Integer
    Public NomeOperadorLogado As String
    Public idLojaCadastro As Integer
    ''' <summary>
    ''' Holds the state last passed to AcoesBotoesFormulario; Novo reads it to decide whether F3
    ''' starts or cancels the bulk recolouring.
    ''' </summary>
    Private acaoFormulario As OperacoesFormularioEnum

    ''' <summary>
    ''' When True, the form is shown embedded: StyleCardapioTablet hides its chrome and NovoFormLoad
    ''' opens in option 2 instead of 0.
    ''' </summary>
    Public cardapioTablet As Boolean
    ''' <summary>
    ''' Mirrors the enabled state of the add and remove image buttons so a host listening to
    ''' AtivarBtnImagemTablet can read it after the event fires.
    ''' </summary>
    Public addImgAtivo, removerImgAtivo As Boolean


    ''' <summary>
    ''' Raised at the end of every AtivarBtnImagem call, after addImgAtivo and removerImgAtivo are
    ''' updated.
    ''' </summary>
    Public Event AtivarBtnImagemTablet As EventHandler

    Private _setorCardapio As String
    ''' <summary>
    ''' Sector filter for the e-commerce category load; when non-empty, Novo only reloads that
    ''' filtered category list.
    ''' </summary>
    Public Property SetorCardapio() As String
        Get
            Return _setorCardapio
        End Get
        Set
            _setorCardapio = Value
        End Set
    End Property

    ''' <summary>
    ''' Removes the view selector, ribbon, status bar and border so only the tile grid remains; it
    ''' does nothing unless cardapioTablet is set before the form is shown.
    ''' </summary>
    Public Sub StyleCardapioTablet()
        Try
            If cardapioTablet = True Then
                lciVisualizar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                RibbonControl1.Visible = False
                RibbonStatusBar1.Visible = False
                FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, Nothing, True)
        End Try
    End Sub

    ''' <summary>
    ''' Runs from the Shown event. It validates the licence and store, logs the access, picks the
    ''' starting option and loads the grid.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            licenca.ObterDadosLicenca()

            ' If the store's data can't be switched to idLojaCadastro, the grid is never loaded;
            ' Exit Sub still passes through the Finally block.
            If Not licenca.AlteraDadosEmpresa(idLojaCadastro) Then
                MsgBox("Não foi possível obter dados da loja informada!", vbCritical, "Gw")
                Exit Sub
            End If

            GravarLog("O operador " & NomeOperadorLogado & " acessou o cadastro de ordenação do subgrupo.", OperacoesFormularioEnum.ACESSO)
            lblEmpresa.Caption = licenca.Cliente(0).DadosFiscais.Fantasia
            ' Changing SelectedIndex may already run FiltrarGrid through
            ' rdoVisualizar_SelectedIndexChanged; the explicit call below still loads the grid
            ' when the index doesn't change.
            rdoVisualizar.SelectedIndex = 0

            If cardapioTablet = True Then
                rdoVisualizar.SelectedIndex = 2
            End If

            Me.Wait(True)
            FiltrarGrid()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, Nothing, True)
        Finally
            Me.Wait(False)
        End Try
    End Sub

    ''' <summary>
    ''' Hides instead of closing so the same instance can be shown again; the confirmation defaults
    ''' to No (vbDefaultButton2), and nothing happens if the form is already hidden.
    ''' </summary>
    Public Sub Fechar()
        Try
            If Me.Visible Then
                If MsgBox("Deseja sair?", vbYesNo + vbQuestion + vbDefaultButton2, "Gw") = vbYes Then
                    GravarLog("O operador " & NomeOperadorLogado & ", fechou a tela de cadastro de ordenação de subgrupo.", OperacoesFormularioEnum.SAIDA)
                    Me.Hide()
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, Nothing, True)
        End Try
    End Sub

    ''' <summary>
    ''' Loads option 0 (subgroups) or, with CarregaEcommerce True, option 1 (e-commerce categories
    ''' filtered by SetorCardapio), in the order given by ordem. Multi-select and dragging are
    ''' turned on so tiles can be reordered before Gravar.
    ''' </summary>
    Public Sub CarregaGridGrupoSubGrupo(Optional CarregaEcommerce As Boolean = False, Optional ordem As GwEnum.Enuns.OrdenacaoCadastrosGerais = GwEnum.Enuns.OrdenacaoCadastrosGerais.Padrao)
        Try
            Dim dtsorce As New DataTable

            cadastro.Produtos.GrupoSubgrupo.IdLoja = idLojaCadastro

            ' Clearing the source first means that an empty result leaves the grid empty instead
            ' of showing the previous list.
            grdControlOrdenacao.DataSource = Nothing
            grdViewGrupoOrdenacao.OptionsSelection.MultiSelect = True
            grdViewGrupoOrdenacao.OptionsDragDrop.AllowDrag = True

            If CarregaEcommerce = True Then
                dtsorce = cadastro.Produtos.GrupoSubgrupo.CarregaCategoriaEcommerce(ordem, _setorCardapio)
            Else
                dtsorce = cadastro.Produtos.GrupoSubgrupo.CarregaGridGrupoSubgrupo(ordem, True)
            End If

            ' Unbound column backing the tile check state read by GetCheckedRows; the 0 assigned
            ' below becomes False, so every reload starts with nothing checked.
            dtsorce.Columns.Add("check", GetType(Boolean))

            If dtsorce.Rows.Count > 0 Then
                For i As Integer = 0 To dtsorce.Rows.Count - 1
                    dtsorce.Rows(i)("check") = 0
                Next

                grdControlOrdenacao.DataSource = dtsorce
            End If

            ' Reloading clears all checks, so the image buttons are re-evaluated (normally
            ' disabled) after each load.
            AtivarBtnImagem()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, Nothing, True)
        End Try
    End Sub

    ''' <summary>
    ''' Loads option 2 (tablet menu) for SetorCardapio. Unlike the other loader, it assigns the
    ''' source even when it is empty.
    ''' </summary>
    Public Sub CarregarGridTabletMesa()
        Try
            Dim dtsorce As New DataTable

            cadastro.Produtos.GrupoSubgrupo.IdLoja = idLojaCadastro

            grdViewGrupoOrdenacao.OptionsSelection.MultiSelect = True
            grdViewGrupoOrdenacao.OptionsDragDrop.AllowDrag = True

            dtsorce = cadastro.Produtos.GrupoSubgrupo.CarregarTabletMesa(_setorCardapio)

            dtsorce.Columns.Add("check", GetType(Boolean))
            ' The tablet source has no colour columns, so empty back_color and fore_color are
            ' added; PintaQuadro treats an empty value as "use the default colour".
            dtsorce.Columns.Add("back_color")
            dtsorce.Columns.Add("fore_color")

            If dtsorce.Rows.Count > 0 Then
                For i As Integer = 0 To dtsorce.Rows.Count - 1
                    dtsorce.Rows(i)("back_color") = ""
                    dtsorce.Rows(i)("fore_color") = ""
                    dtsorce.Rows(i)("check") = 0
                Next

            End If

            grdControlOrdenacao.DataSource = dtsorce
            AtivarBtnImagem()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, Nothing, True)
        End Try
    End Sub

    ''' <summary>
    ''' Uploads an image for the first checked tile; AtivarBtnImagem enables the add button only
    ''' when exactly one tile is checked.
    ''' </summary>
    Private Sub GravarImagemSubgrupo()
        Try

            Dim uriImg As String = String.Empty

            Dim idxGrid As Integer = grdViewGrupoOrdenacao.GetCheckedRows()(0)
            Dim dr As DataRow = grdViewGrupoOrdenacao.GetDataRow(idxGrid)

            If Not IsNothing(dr) Then

                Using ofd As New OpenFileDialog
                    ofd.Filter = "JPEG (*.jpg)|*.jpg|PNG (*.png)|*.png"
                    Dim dlgImagem As DialogResult = ofd.ShowDialog()

                    If dlgImagem = DialogResult.OK Then
                        Me.Wait(True)
                        ' Option 2 stores the image against the tablet menu entry (subgroup name
                        ' plus id); every other option stores it against the subgroup id. Each
                        ' branch then reloads its own list so the new image is drawn.
                        If rdoVisualizar.EditValue = 2 Then
                            ' The store id comes from the licence data here, not from
                            ' idLojaCadastro as in the loaders.
                            cadastro.Produtos.GrupoSubgrupo.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
                            cadastro.Produtos.GrupoSubgrupo.Subgrupo = dr("subgrupo")
                            cadastro.Produtos.GrupoSubgrupo.IdGrupo = dr("id")

                            cadastro.Produtos.GrupoSubgrupo.InserirImagemTabletMesa(ofd.FileName)
                            CarregarGridTabletMesa()
                        Else
                            cadastro.Produtos.GrupoSubgrupo.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
                            cadastro.Produtos.GrupoSubgrupo.IdGrupo = dr("id")

                            cadastro.Produtos.GrupoSubgrupo.InserirImagemSubgrupo(ofd.FileName)
                            CarregaGridGrupoSubGrupo()
                        End If
                    End If
                End Using
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, Nothing, True)
        Finally
            Me.Wait(False)
        End Try
    End Sub


    ''' <summary>
    ''' Removes the image of the first checked tile after a confirmation. The Boolean passed to
    ''' RemoverImgemSubgrupo is True only in option 2, and the grid matching the option is reloaded
    ''' afterwards.
    ''' </summary>
    Private Sub RemoverImagem()
        Try
            If MessageBox.Show("Tem certeza de que deseja Remover a Imagem do Subgrupo?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
            Dim idxGrid() As Integer = grdViewGrupoOrdenacao.GetCheckedRows()
            Dim dr As DataRow
            If idxGrid.Length > 0 Then
                dr = grdViewGrupoOrdenacao.GetDataRow(idxGrid(0))
                If Not IsNothing(dr) Then
                    cadastro.Produtos.GrupoSubgrupo.IdGrupo = dr("id")

                    If rdoVisualizar.EditValue = 2 Then
                        cadastro.Produtos.GrupoSubgrupo.RemoverImgemSubgrupo(True)
                        CarregarGridTabletMesa()
                    Else
                        cadastro.Produtos.GrupoSubgrupo.RemoverImgemSubgrupo(False)
                        CarregaGridGrupoSubGrupo()
                    End If
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, Nothing, True)
        End Try
    End Sub

    ''' <summary>
    ''' Single entry point used by the tablet host, choosing between upload and removal.
    ''' </summary>
    Public Sub AddRemoverImagem(addImg As Boolean)
        Try
            If addImg Then
                GravarImagemSubgrupo()
            Else
                RemoverImagem()
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, Nothing, True)
        End Try
    End Sub

    ''' <summary>
    ''' The flag selects the ordering enum: True loads by Codigo and False by Descricao. Option 0
    ''' passes CarregaEcommerce False and option 1 passes True; option 2 ignores the flag and simply
    ''' reloads the tablet list.
    ''' </summary>
    Public Sub OrdenacaoASCDESC(asc As Boolean)
        Try
            If rdoVisualizar.SelectedIndex = 2 Then
                CarregarGridTabletMesa()
            ElseIf asc = False Then
                CarregaGridGrupoSubGrupo(IIf(rdoVisualizar.SelectedIndex = 0, False, True), GwEnum.Enuns.OrdenacaoCadastrosGerais.Descricao)
            Else
                CarregaGridGrupoSubGrupo(IIf(rdoVisualizar.SelectedIndex = 0, False, True), GwEnum.Enuns.OrdenacaoCadastrosGerais.Codigo)
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, Nothing, True)
        End Try
    End Sub

    ''' <summary>
    ''' Bound to F3 and btnNovo. It toggles between two states through acaoFormulario. In the
    ''' INSERIR state, a press switches to CANCELAR and recolours every tile with the default
    ''' "0;100;0" background and "White" text. In any other state, a press switches back to INSERIR
    ''' and reloads the grid, which discards unsaved colour edits.
    ''' </summary>
    Public Sub Novo()
        Try

            ' With a sector set, the form acts only as a category list, so the toggle is skipped
            ' and the filtered categories are reloaded.
            If Not String.IsNullOrEmpty(_setorCardapio) Then
                CarregaGridGrupoSubGrupo(True)
                Exit Sub
            End If

            ' Option 1 (e-commerce categories) has no colours to reset.
            If rdoVisualizar.EditValue = 1 Then
                Exit Sub
            End If

            If acaoFormulario = OperacoesFormularioEnum.INSERIR Then
                AcoesBotoesFormulario(OperacoesFormularioEnum.CANCELAR)
                If grdViewGrupoOrdenacao.RowCount <= 0 Then Exit Sub
                grdViewGrupoOrdenacao.SelectAll()
                Dim idxGrid() As Integer = grdViewGrupoOrdenacao.GetSelectedRows()

                If idxGrid.Length > 0 Then
                    For i As Integer = 0 To idxGrid.Length - 1
                        ' "0;100;0" uses the numeric format that PintaQuadro splits on ";" into
                        ' Color.FromArgb(0, 100, 0); "White" takes the Color.FromName path.
                        grdViewGrupoOrdenacao.SetRowCellValue(idxGrid(i), "back_color", "0;100;0")
                        grdViewGrupoOrdenacao.SetRowCellValue(idxGrid(i), "fore_color", "White")
                    Next

                    ' The pickers are cleared so that a later DefinirCores doesn't reapply the
                    ' previous choice without the user noticing.
                    clrCorDeFundo.EditValue = Nothing
                    clrCorDaFonte.EditValue = Nothing
                End If

            Else
                AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
                If rdoVisualizar.EditValue = 2 Then
                    CarregarGridTabletMesa()
                Else
                    CarregaGridGrupoSubGrupo()
                End If

            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, Nothing, True)
        End Try
    End Sub

    ''' <summary>
    ''' Sets "check" on every row, or clears it when desmarcar is True; only rows whose value
    ''' differs are written. SelectAll is used just to get every row handle, and it leaves all rows
    ''' selected.
    ''' </summary>
    Public Sub MarcarTodos(Optional desmarcar As Boolean = False)
        Try
            If grdViewGrupoOrdenacao.RowCount <= 0 Then Exit Sub
            grdViewGrupoOrdenacao.SelectAll()
            Dim idxGrid() As Integer = grdViewGrupoOrdenacao.GetSelectedRows()

            If idxGrid.Length > 0 Then
                Dim checkadoSelecao As Boolean
                For i As Integer = 0 To idxGrid.Length - 1
                    checkadoSelecao = grdViewGrupoOrdenacao.GetRowCellValue(idxGrid(i), "check")
                    If Not desmarcar Then
                        If Not checkadoSelecao Then
                            grdViewGrupoOrdenacao.SetRowCellValue(idxGrid(i), "check", True)
                        End If
                    Else
                        If checkadoSelecao Then
                            grdViewGrupoOrdenacao.SetRowCellValue(idxGrid(i), "check", False)
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, Nothing, True)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the new state and relabels btnNovo; Chr(13) &amp; Chr(10) puts the F3 hint on a
    ''' second caption line.
    ''' </summary>
    Public Sub AcoesBotoesFormulario(ByVal opcao As OperacoesFormularioEnum)
        Try
            acaoFormulario = opcao

            Select Case opcao
                Case OperacoesFormularioEnum.INSERIR
                    btnNovo.Caption = "Novo" & Chr(13) & Chr(10) & "(F3)"
                Case OperacoesFormularioEnum.CANCELAR
                    btnNovo.Caption = "Cancelar" & Chr(13) & Chr(10) & "(F3)"
            End Select

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, Nothing, True)
        End Try
    End Sub

    ''' <summary>
    ''' Entry point for every change of view. Each case sets whether the colour controls are enabled
    ''' and which of the subgroup or e-commerce category columns is shown, then loads the matching
    ''' source; only option 0 allows recolouring.
    ''' </summary>
    Public Sub FiltrarGrid()
        Try
            ' A missing selection is treated as option 0 so that the CInt below always gets a
            ' value.
            If rdoVisualizar.EditValue = Nothing Then
                rdoVisualizar.EditValue = 0
            End If

            Select Case CInt(rdoVisualizar.EditValue)
                Case 0
                    clrCorDaFonte.Enabled = True
                    clrCorDeFundo.Enabled = True
                    btnPintarQuadros.Enabled = True
                    grdViewGrupoOrdenacao.Columns("subgrupo").Visible = True
                    grdViewGrupoOrdenacao.Columns("categoria_ecommerce").Visible = False

                    CarregaGridGrupoSubGrupo()
                Case 1
                    clrCorDaFonte.Enabled = False
                    clrCorDeFundo.Enabled = False
                    btnPintarQuadros.Enabled = False
                    grdViewGrupoOrdenacao.Columns("subgrupo").Visible = False
                    grdViewGrupoOrdenacao.Columns("categoria_ecommerce").Visible = True

                    ' E-commerce categories are always loaded in their saved order (Ordem), so the
                    ' user starts from the current sequence.
                    CarregaGridGrupoSubGrupo(True, GwEnum.Enuns.OrdenacaoCadastrosGerais.Ordem)
                Case 2
                    clrCorDaFonte.Enabled = False
                    clrCorDeFundo.Enabled = False
                    btnPintarQuadros.Enabled = False
                    grdViewGrupoOrdenacao.Columns("subgrupo").Visible = True
                    grdViewGrupoOrdenacao.Columns("categoria_ecommerce").Visible = False

                    CarregarGridTabletMesa()
            End Select

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, Nothing, True)
        End Try
    End Sub

    ''' <summary>
    ''' Per-row variant of Gravar. It writes and logs each tile separately, shares one transaction
    ''' code across those log entries, and writes only to idLojaCadastro.
    ''' </summary>
    Public Sub GravarAntigo()
        Try
            Dim dr As DataRow
            Dim dtms As String = ""
            Dim codReferenciaLog As Integer = 0
            Dim qtdLoop As Integer = grdViewGrupoOrdenacao.DataRowCount

            pgbStatusLoad.EditValue = 1
            pgbStatusLoad.EditWidth = 250
            pgbStatusLoad.AutoFillWidth = True
            pgbStatusLoad.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

            cadastro.Produtos.GrupoSubgrupo.IdLoja = idLojaCadastro
            cadastro.Produtos.GrupoSubgrupo.NomeCompleto = NomeOperadorLogado
            cadastro.Produtos.GrupoSubgrupo.CodigoOperador = CodigoOperadorLogado

            cadastro.Operadores.IdLoja = idLojaCadastro
            cadastro.Operadores.CodigoOperador = CodigoOperadorLogado
            ' Loads the logged operator's record; Gravar later uses cadastro.Operadores.Perfil
            ' from it to find the extra stores.
            cadastro.Operadores.CarregaDadosOperador(OpcaoConsultaOPeradorEnum.CODIGO)

            lblStatusOperacao.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

            barraDeProgresso.Minimum = 0
            barraDeProgresso.Maximum = qtdLoop

            ' One transaction code groups all log entries written by this save.
            codReferenciaLog = cadastro.Log.GerarCodigoTransacao()

            ' The form is disabled while saving; KeyDown checks Enabled, so F5 pressed during
            ' DoEvents can't start a second save.
            Me.Enabled = False

            ' Row handle i follows the view's current order, so a tile's position after dragging
            ' becomes its stored order (0-based).
            For i As Integer = 0 To qtdLoop - 1
                dr = grdViewGrupoOrdenacao.GetDataRow(i)
                ' A missing row stops the save silently and restores the UI, leaving rows written
                ' so far in place.
                If IsNothing(dr) Then
                    Me.Enabled = True
                    pgbStatusLoad.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    lblStatusOperacao.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    Exit Sub
                End If

                pgbStatusLoad.EditValue = i + 1

                ' Lets the progress bar repaint during the synchronous loop.
                Application.DoEvents()
                If rdoVisualizar.EditValue = 1 Then
                    cadastro.Produtos.GrupoSubgrupo.OrdemSubGrupo = i
                    cadastro.Produtos.GrupoSubgrupo.CategoriaApp = dr("categoria_ecommerce")

                    cadastro.Produtos.GrupoSubgrupo.GravarOrdemCategoriaApp()

                    GravarLog("Gravando ordem App " & i & ", na categoria " & dr("categoria_ecommerce"), OperacoesFormularioEnum.ALTERAR, cadastro.Produtos.GrupoSubgrupo.IdGrupoSubgrupoReferenteLog, codReferenciaLog)
                    dtms = "Ordem"
                Else
                    cadastro.Produtos.GrupoSubgrupo.Grupo = dr("grupo")
                    cadastro.Produtos.GrupoSubgrupo.Subgrupo = dr("subgrupo")
                    cadastro.Produtos.GrupoSubgrupo.ForeColor = dr("fore_color")
                    cadastro.Produtos.GrupoSubgrupo.BackColor = dr("back_color")
                    cadastro.Produtos.GrupoSubgrupo.OrdemSubGrupo = i
                    cadastro.Produtos.GrupoSubgrupo.GravaOrdemSubGrupos()

                    GravarLog("Alterando ordem " & i & ", backcolor " & dr("back_color") & " e forecolor " & dr("fore_color") & " no grupo " & dr("grupo") & " e subgrupo " & dr("subgrupo"), OperacoesFormularioEnum.ALTERAR, cadastro.Produtos.GrupoSubgrupo.IdGrupoSubgrupoReferenteLog, codReferenciaLog)
                    dtms = "Ordem e Cores"
                End If

            Next

            MsgBox(dtms & " gravada com sucesso!", vbInformation, "Gw")
            Me.Enabled = True
            pgbStatusLoad.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            lblStatusOperacao.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Catch ex As Exception
            Me.Enabled = True
            pgbStatusLoad.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            lblStatusOperacao.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            utilitarios.GravaErroGeral(ex, Nothing, True)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the current tile order for the active option. Option 2 writes each row directly and
    ''' returns. Options 0 and 1 first build a list of cls_cadastro_grupo_subgrupo, write it in one
    ''' batch for idLojaCadastro, log it once, and then repeat the batch for every store returned by
    ''' MultilojaSelecao.
    ''' </summary>
    Public Sub Gravar()
        ' Declared outside Try so that the Catch can also drop the list.
        Dim lstOrdemSubgrupo As New List(Of cls_cadastro_grupo_subgrupo)
        Try
            Dim dr As DataRow
            Dim dtms As String = ""
            Dim codReferenciaLog As Integer = 0
            Dim qtdLoop As Integer = grdViewGrupoOrdenacao.DataRowCount

            pgbStatusLoad.EditValue = 1
            pgbStatusLoad.EditWidth = 250
            pgbStatusLoad.AutoFillWidth = True
            pgbStatusLoad.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

            cadastro.Produtos.GrupoSubgrupo.IdLoja = idLojaCadastro
            cadastro.Produtos.GrupoSubgrupo.NomeCompleto = NomeOperadorLogado
            cadastro.Produtos.GrupoSubgrupo.CodigoOperador = CodigoOperadorLogado

            cadastro.Operadores.IdLoja = idLojaCadastro
            cadastro.Operadores.CodigoOperador = CodigoOperadorLogado
            cadastro.Operadores.CarregaDadosOperador(OpcaoConsultaOPeradorEnum.CODIGO)

            lblStatusOperacao.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

            barraDeProgresso.Minimum = 0
            barraDeProgresso.Maximum = qtdLoop

            codReferenciaLog = cadastro.Log.GerarCodigoTransacao()

            Me.Enabled = False
            ' The tablet path writes OrdemApp per row and exits early, so it doesn't build the
            ' batch, write a log or replicate to other stores.
            If rdoVisualizar.EditValue = 2 Then
                For i As Integer = 0 To qtdLoop - 1
                    dr = grdViewGrupoOrdenacao.GetDataRow(i)
                    cadastro.Produtos.GrupoSubgrupo.IdGrupo = dr("id")
                    cadastro.Produtos.GrupoSubgrupo.OrdemApp = i
                    cadastro.Produtos.GrupoSubgrupo.GravarOrdemTabletMesa()
                Next

                CarregarGridTabletMesa()
                MsgBox("Ordem gravada com sucesso!", vbInformation, "Gw")
                Me.Enabled = True
                pgbStatusLoad.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                lblStatusOperacao.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                Exit Sub
            End If

            ' Each item takes its position i as its order. For example, a tile dragged to the
            ' third position is stored with order 2.
            For i As Integer = 0 To qtdLoop - 1
                dr = grdViewGrupoOrdenacao.GetDataRow(i)
                If IsNothing(dr) Then
                    Me.Enabled = True
                    pgbStatusLoad.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    lblStatusOperacao.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    Exit Sub
                End If

                pgbStatusLoad.EditValue = i + 1

                Application.DoEvents()

                ' The caption names the current store; the multi-store loop later reuses it for
                ' each extra store.
                lblStatusOperacao.Caption = "Gravando dados na loja " & idLojaCadastro

                ' Option 1 items carry only the category and OrdemApp. Option 0 items also carry
                ' group, subgroup, both colour strings and OrdemSubGrupo.
                If rdoVisualizar.EditValue = 1 Then
                    lstOrdemSubgrupo.Add(New cls_cadastro_grupo_subgrupo With {
                                         .IdLoja = idLojaCadastro,
                                         .CategoriaApp = dr("categoria_ecommerce"),
                                         .OrdemApp = i})
                Else
                    lstOrdemSubgrupo.Add(New cls_cadastro_grupo_subgrupo With {
                                         .IdLoja = idLojaCadastro,
                                         .CategoriaApp = dr("categoria_ecommerce"),
                                         .Grupo = dr("grupo"),
                                         .Subgrupo = dr("subgrupo"),
                                         .ForeColor = dr("fore_color"),
                                         .BackColor = dr("back_color"),
                                         .OrdemSubGrupo = i
                                         })
                End If
            Next

            'Grava o lote de registros
            If rdoVisualizar.EditValue = 1 Then
                ' The log id written after the batch is whatever IdGrupoSubgrupoReferenteLog holds
                ' once the batch call returns.
                cadastro.Produtos.GrupoSubgrupo.GravarOrdemCategoriaApp(lstOrdemSubgrupo)

                GravarLog("Gravando ordem App , na categoria categoria ecommerce", OperacoesFormularioEnum.ALTERAR, cadastro.Produtos.GrupoSubgrupo.IdGrupoSubgrupoReferenteLog, codReferenciaLog)
                dtms = "Ordem"
            Else
                cadastro.Produtos.GrupoSubgrupo.GravaOrdemSubGrupos(lstOrdemSubgrupo)

                GravarLog("Alterando ordem, backcolor e forecolor no grupo e subgrupo", OperacoesFormularioEnum.ALTERAR, cadastro.Produtos.GrupoSubgrupo.IdGrupoSubgrupoReferenteLog, codReferenciaLog)
                dtms = "Ordem e Cores"
            End If

            'Verificar se precisa gravar em multilojas
            Dim fidelidadeMultiloja As List(Of gw_perfil_empresas) = cadastro.MultilojaSelecao(cadastro.Operadores.Perfil, idLojaCadastro, False, CodigoOperadorLogado)
            ' A Nothing result means no other stores receive the change; only idLojaCadastro was
            ' written.
            If Not IsNothing(fidelidadeMultiloja) Then
                barraDeProgresso.Maximum = fidelidadeMultiloja.Count
                Dim idxPgb As Integer = 1
                pgbStatusLoad.EditValue = idxPgb

                ' The same list instances are reused for every store: IdLoja is overwritten in
                ' place before each batch, so the order and colours written are identical across
                ' stores.
                For Each itemMultiloja In fidelidadeMultiloja

                    lblStatusOperacao.Caption = "Gravando dados na loja " & itemMultiloja.idloja

                    'Ajustar IdLoja.
                    lstOrdemSubgrupo.ForEach(Sub(x)
                                                 x.IdLoja = itemMultiloja.idloja
                                             End Sub)

                    'Alteraçao do idxPgb
                    idxPgb += 1
                    ' The progress counter starts at 1 and is incremented before each store, so
                    ' with two extra stores it shows 2 and then 3.
                    pgbStatusLoad.EditValue = idxPgb
                    Application.DoEvents()

                    If rdoVisualizar.EditValue = 1 Then
                        cadastro.Produtos.GrupoSubgrupo.GravarOrdemCategoriaApp(lstOrdemSubgrupo)
                    Else
                        cadastro.Produtos.GrupoSubgrupo.GravaOrdemSubGrupos(lstOrdemSubgrupo)
                    End If
                Next
            End If

            lstOrdemSubgrupo = Nothing

            'carregando grid
            If rdoVisualizar.EditValue = 1 Then
                ' Reloading after the save shows what was stored and resets every check. Option 1
                ' reloads in Ordem sequence to confirm the new order.
                CarregaGridGrupoSubGrupo(True, GwEnum.Enuns.OrdenacaoCadastrosGerais.Ordem)
            Else
                CarregaGridGrupoSubGrupo()
            End If

            MsgBox(dtms & " gravada com sucesso!", vbInformation, "Gw")
            Me.Enabled = True
            pgbStatusLoad.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            lblStatusOperacao.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Catch ex As Exception
            Me.Enabled = True
            lstOrdemSubgrupo = Nothing
            pgbStatusLoad.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            lblStatusOperacao.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            utilitarios.GravaErroGeral(ex, Nothing, True)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the picker texts as back_color and fore_color to every checked tile and unchecks it,
    ''' so repeated presses only affect newly checked tiles. Nothing is stored until Gravar.
    ''' </summary>
    Public Sub DefinirCores()
        Try
            Dim idxGrid() As Integer = grdViewGrupoOrdenacao.GetCheckedRows()

            If idxGrid.Length > 0 Then
                For i As Integer = 0 To idxGrid.Length - 1
                    grdViewGrupoOrdenacao.SetRowCellValue(idxGrid(i), "back_color", clrCorDeFundo.Text.ToString())
                    grdViewGrupoOrdenacao.SetRowCellValue(idxGrid(i), "fore_color", clrCorDaFonte.Text.ToString())
                    grdViewGrupoOrdenacao.SetRowCellValue(idxGrid(i), "check", False)
                Next
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, Nothing, True)
        End Try
    End Sub

    ''' <summary>
    ''' Called for each tile from ItemCustomize. It turns the row's colour strings into the tile
    ''' appearance and downloads the row's image.
    ''' </summary>
    Public Sub PintaQuadro(ByVal e As DevExpress.XtraGrid.Views.Tile.TileViewItem)
        Dim dr As DataRow
        Dim cor As System.Drawing.Color
        Try
            ' The view can pass no item, and the handle may map to no data row.
            If IsNothing(e) Then Exit Sub

            Dim corBack As String = ""
            Dim corFore As String = ""

            dr = grdViewGrupoOrdenacao.GetDataRow(e.RowHandle)
            If IsNothing(dr) Then Exit Sub

            ' Category tiles in option 1 always use a fixed colour pair, whatever their stored
            ' colours are.
            If rdoVisualizar.EditValue = 1 Then
                e.AppearanceItem.Normal.BackColor = Color.FromArgb(0, 100, 0)
                e.AppearanceItem.Normal.ForeColor = Color.White
                Exit Sub
            End If

            Dim separador() As String

            ' Two colour formats are accepted. A value starting with a digit is read as "R;G;B"
            ' (for example "0;100;0" gives FromArgb(0, 100, 0)); any other value is looked up with
            ' Color.FromName. Option Compare Text makes the empty-string test here
            ' case-insensitive.
            If dr("back_color") <> "" Then
                corBack = dr("back_color").ToString
                'Antigo
                If IsNumeric(Mid(corBack, 1, 1)) Then
                    separador = Split(corBack, ";")
                    ' Fewer than three parts leaves cor unchanged from its previous value.
                    If separador.Length > 2 Then
                        cor = Color.FromArgb(separador(0), separador(1), separador(2))
                    End If
                Else
                    'Novo
                    cor = Color.FromName(dr("back_color").ToString)
                End If

                e.AppearanceItem.Normal.BackColor = cor
            Else
                ' Background used when back_color is empty, as for every tablet row.
                e.AppearanceItem.Normal.BackColor = Color.FromArgb(83, 155, 51)
            End If

            ' Same two-format parsing as the background, reusing the same cor variable; White is
            ' the fallback when the value is empty.
            If dr("fore_color") <> "" Then
                'Antigo
                If IsNumeric(Mid(dr("fore_color").ToString, 1, 1)) Then
                    separador = Split(dr("fore_color").ToString, ";")
                    If separador.Length > 2 Then
                        cor = Color.FromArgb(separador(0), separador(1), separador(2))
                    End If
                Else
                    'Novo
                    cor = Color.FromName(dr("fore_color").ToString)
                End If

                e.AppearanceItem.Normal.ForeColor = cor
            Else
                e.AppearanceItem.Normal.ForeColor = Color.White
            End If

            ' Option 2 values are appended to the server path as they are; other options go
            ' through the download endpoint with the value in the arquivo query parameter.
            If dr("imagem_subgrupo") <> "" Then
                Try
                    Dim path As String
                    If rdoVisualizar.EditValue = 2 Then
                        path = utilitarios.CaminhoCompletoServidorWamp & dr("imagem_subgrupo")
                    Else
                        path = utilitarios.CaminhoCompletoServidorWamp & "/GwApiPdv/api/util/download/?arquivo=" & dr("imagem_subgrupo")
                    End If

                    Using wb As New System.Net.WebClient
                        utilitarios.ObterConfigServidor()

                        ' The download runs synchronously on the UI thread each time the view
                        ' customizes the tile. The image is shown on the left and scaled to fit
                        ' inside the tile.
                        Using returnStream As IO.Stream = New IO.MemoryStream(wb.DownloadData(path))
                            e.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Left
                            e.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
                            e.Image = Image.FromStream(returnStream)
                        End Using
                    End Using
                Catch ex As Exception
                    ' Download errors are logged with False instead of True, and the colours
                    ' already set are kept.
                    utilitarios.GravaErroGeral(ex, Nothing, False)
                End Try
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, Nothing, True)
        End Try
    End Sub

    ''' <summary>
    ''' Writes one log entry for this form's sector. codigoReferencia ties the entry to a record,
    ''' and idTransacao groups entries from the same save; both default to 0.
    ''' </summary>
    Public Sub GravarLog(descricaoOcorrencia As String, operacao As OperacoesFormularioEnum, Optional codigoReferencia As Integer = 0, Optional idTransacao As Integer = 0)
        Try
            ' The logged store comes from the licence data, not from idLojaCadastro.
            cadastro.Log.Idloja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            cadastro.Log.CodigoOperador = CodigoOperadorLogado
            cadastro.Log.NomeOperador = NomeOperadorLogado
            cadastro.Log.SetorOperacao = SetorOperacaoLogEnum.CADASTRO_ORDENACAO_SUBGRUPO
            cadastro.Log.Acao = operacao
            cadastro.Log.DescricaoOperacao = descricaoOcorrencia
            cadastro.Log.CodigoReferencia = codigoReferencia
            cadastro.Log.GravaLogSistema(idTransacao)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, Nothing, True)
        End Try
    End Sub

    ''' <summary>
    ''' Add is enabled only when exactly one tile is checked. Remove also needs that tile's
    ''' imagem_subgrupo to be non-empty. For example, two checked tiles disable both buttons, and
    ''' one checked tile without an image enables only Add.
    ''' </summary>
    Public Sub AtivarBtnImagem()
        Try
            Dim idxChecados() As Integer = grdViewGrupoOrdenacao.GetCheckedRows()
            Dim ckeadoComImagem As Boolean = False
            If idxChecados.Length > 0 Then
                Dim drSelecao As DataRow = grdViewGrupoOrdenacao.GetDataRow(idxChecados(0))
                If Not IsNothing(drSelecao) Then
                    ckeadoComImagem = Not String.IsNullOrEmpty(drSelecao("imagem_subgrupo"))
                End If
            End If

            ' And evaluates both sides; the image test uses only the first checked row, which with
            ' one checked row is that row.
            Me.removerImgAtivo = grdViewGrupoOrdenacao.GetCheckedRows().Length = 1 And ckeadoComImagem
            Me.addImgAtivo = grdViewGrupoOrdenacao.GetCheckedRows().Length = 1

            rpgBtnRemoverImagem.Enabled = removerImgAtivo
            rpgBtnAddImagem.Enabled = addImgAtivo
            ' Raised after the fields are updated so a listener sees the new values.
            RaiseEvent AtivarBtnImagemTablet(Me, EventArgs.Empty)
        Catch ex As Exception
            ' Errors here are logged with False instead of the True used elsewhere.
            utilitarios.GravaErroGeral(ex, Nothing, False)
        End Try
    End Sub

    'Eventos
    Private Sub frm_cadastro_grupo_subgrupo_ordenacao_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Loading runs only if the form is actually visible; styling is applied in either case.
        If Me.Visible Then
            NovoFormLoad()
        End If
        StyleCardapioTablet()
    End Sub

    Private Sub frm_cadastro_grupo_subgrupo_ordenacao_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is cancelled except on application exit or system shutdown, so the form is only
        ' ever hidden through Fechar and the same instance stays alive for reuse.
        If e.CloseReason = CloseReason.ApplicationExitCall OrElse e.CloseReason = CloseReason.WindowsShutDown Then Exit Sub
        e.Cancel = True
        Fechar()
    End Sub

    ''' <summary>
    ''' Shortcuts: F5 saves, F3 toggles Novo, Esc asks to close. They are ignored while Gravar has
    ''' the form disabled.
    ''' </summary>
    Private Sub frm_cadastro_grupo_subgrupo_ordenacao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Not Me.Enabled Then Exit Sub
        If e.KeyCode = Keys.F5 Then Gravar()
        If e.KeyCode = Keys.F3 Then Novo()
        If e.KeyCode = Keys.Escape Then Fechar()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Fechar()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub

    Private Sub grdViewGrupoOrdenacao_ItemClick(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs) Handles grdViewGrupoOrdenacao.ItemClick
        If IsNothing(e.Item) Then Exit Sub
        ' Tiles can't be checked in option 1, so the image buttons stay as they were after the
        ' last load.
        If rdoVisualizar.EditValue = 1 Then Exit Sub

        ' Checking is toggled by hand on each click, and the image buttons are re-evaluated right
        ' after.
        e.Item.Checked = Not e.Item.Checked
        AtivarBtnImagem()
    End Sub

    Private Sub grdViewGrupoOrdenacao_ItemCustomize(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemCustomizeEventArgs) Handles grdViewGrupoOrdenacao.ItemCustomize
        ' Fires whenever the view prepares a tile, so colours and images are recomputed on every
        ' redraw.
        PintaQuadro(e.Item)
    End Sub

    Private Sub btnPintarQuadros_Click(sender As Object, e As EventArgs) Handles btnPintarQuadros.Click
        DefinirCores()
    End Sub

    Private Sub btnMarcarTodos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMarcarTodos.ItemClick
        MarcarTodos()
    End Sub

    Private Sub btnDesmarcarTodos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDesmarcarTodos.ItemClick
        MarcarTodos(True)
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub

    Private Sub rdoVisualizar_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rdoVisualizar.SelectedIndexChanged
        ' Every change of view reloads the grid, which discards unsaved reordering and colour
        ' edits.
        FiltrarGrid()
    End Sub


    Private Sub btbOrdemAsc_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btbOrdemAsc.ItemClick
        OrdenacaoASCDESC(True)
    End Sub

    Private Sub btnOrdemDesc_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOrdemDesc.ItemClick
        OrdenacaoASCDESC(False)
    End Sub

    Private Sub btnAddImagem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAddImagem.ItemClick
        GravarImagemSubgrupo()
    End Sub

    Private Sub btnRemoverImagem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRemoverImagem.ItemClick
        RemoverImagem()
    End Sub
End Class
