' Links products to a sector chosen in cboSetorCardapio, working through three grids in a chain.
' The focused group row loads the subgroups, and the focused subgroup row loads the products that
' can be selected. Gravar writes each checked product to the sector, tagged with the selected
' group and subgroup. The linked grid lists the sector's products, which Excluir removes and
' AtivarDesativarCardapio switches on or off. All data calls go through the shared
' cadastro.Produtos object, whose IdLoja, operator and filter properties are set right before each
' call. Every loader reads licenca.Cliente(0), so ObterDadosLicenca in NovoFormLoad must run
' before any of them.
Option Compare Text
Imports System.Data.OleDb
Imports GwEnum
Imports DevExpress
Imports MireVel.Configuracao

Public Class frm_cadastro_produto_cardapio_setor
    Dim utilitarios As New CytaRio.Funcoes
    Dim cadastro As New Operacoes
    Dim licenca As New GwLicenca.Gw.Licenca
    Dim configuracao As New Funcoes
    Dim cadastroTablet As New cls_cardapio_digital
    ''' <summary>
    ''' Set by the caller before showing the form. When above zero, it switches the license company
    ''' in NovoFormLoad. It is also passed directly to the sector listing, variable-loading and
    ''' activation calls, whereas Gravar and Excluir use licenca.Cliente(0).DadosFiscais.IdLoja.
    ''' </summary>
    Public idlojaCadastro As Long
    Public codigoOperador As Long
    Public nomeOperador As String
    ''' <summary>
    ''' Read when the form is first shown, to strip the window chrome, and after an activation
    ''' change, to decide whether Atualizar is raised.
    ''' </summary>
    Public cardapioTablet As Boolean
    ''' <summary>
    ''' When not empty, it replaces the default "CARDAPIO DIGITAL" selection in
    ''' CarregaComboOpcaoSetor.
    ''' </summary>
    Public setorCardapio As String

    ''' <summary>
    ''' Raised only from AtivarDesativarCardapio, and only when cardapioTablet is True, after a
    ''' successful activation change.
    ''' </summary>
    Public Event Atualizar As EventHandler

    ''' <summary>
    ''' Columns are created here, before Load, because the loaders look up Columns("codigo") and
    ''' Columns("codigo_produto") by name and would fail if those columns did not exist yet.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        CriaColunasGrid()
    End Sub

    ''' <summary>
    ''' Runs from Shown, so cardapioTablet must be set before the first display. Tablet mode gives a
    ''' borderless form with the ribbon and status bar hidden; otherwise the sizable border and
    ''' ribbon are restored. DoEvents repaints the form straight away.
    ''' </summary>
    Sub StyleCardapioDigital()
        Try
            If cardapioTablet Then
                lcgGrupo.AppearanceGroup.BackColor = Color.White
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                RibbonPageGroup3.Visible = False
                RibbonControl1.Visible = False
                RibbonStatusBar1.Visible = False
            Else
                lcgGrupo.AppearanceGroup.BackColor = Nothing
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
                RibbonPageGroup3.Visible = True
                RibbonControl1.Visible = True
                RibbonStatusBar1.Visible = True
            End If
            Application.DoEvents()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces four of the helper instances with fresh ones; cadastroTablet is left as it was.
    ''' </summary>
    Sub InstanciaClasses()
        Try
            utilitarios = New CytaRio.Funcoes
            cadastro = New Operacoes
            licenca = New GwLicenca.Gw.Licenca
            configuracao = New Funcoes
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The field names given here ("grupo", "subgrupo", "codigo", "descricao", "codigo_produto",
    ''' "descricao_produto") must match the columns returned by the loaders, because Gravar and
    ''' Excluir read row values by those same names.
    ''' </summary>
    Sub CriaColunasGrid()
        Try
            utilitarios.CriaColunaGridGeral(Me.grdViewGrupo, grdControlGrupo, True, "grupo", "Grupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            Me.grdViewGrupo.BestFitColumns()
            utilitarios.CriaColunaGridGeral(Me.grdViewSubGrupo, grdControlSubGrupo, True, "subgrupo", "Subgrupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            Me.grdViewSubGrupo.BestFitColumns()
            utilitarios.CriaColunaGridGeral(Me.grdViewProdutoSelecao, grdControlProdutoSelecao, True, "codigo", "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(Me.grdViewProdutoSelecao, grdControlProdutoSelecao, False, "descricao", "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            Me.grdViewProdutoSelecao.BestFitColumns()

            utilitarios.CriaColunaGridGeral(Me.grdViewVinculados, grdControlVinculados, True, "codigo_produto", "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(Me.grdViewVinculados, grdControlVinculados, False, "descricao_produto", "Descrição", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            Me.grdViewVinculados.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' The order matters. The license comes first because every loader reads it. The combo comes
    ''' before the linked grid, which reads the combo text. The group grid comes before the subgroup
    ''' grid, which reads the focused group row. CarregaGridSubgrupo already calls
    ''' CarregaGridProdutoSelecao, so the product grid is loaded twice here.
    ''' </summary>
    Sub NovoFormLoad()
        Try
            licenca.ObterDadosLicenca()
            If idlojaCadastro > 0 Then licenca.AlteraDadosEmpresa(CInt(idlojaCadastro))
            CarregaComboOpcaoSetor()
            CarregaGridGrupo()
            CarregaGridSubgrupo()
            CarregaGridProdutoSelecao()
            CarregaGridProdutosVinculados()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' The grid and status label are cleared first, so an empty combo leaves an empty grid and a
    ''' blank status. Option Compare Text makes both the empty check and the "ATIVO" test
    ''' case-insensitive.
    ''' </summary>
    Sub CarregaGridProdutosVinculados()
        Try
            grdControlVinculados.DataSource = Nothing
            lblStatus.Text = ""
            If cboSetorCardapio.Text = "" Then
                grdControlVinculados.DataSource = Nothing
                Exit Sub
            End If

            grdViewVinculados.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
            grdViewVinculados.Columns("codigo_produto").View.OptionsSelection.MultiSelect = True

            ' Reloaded after every save, delete and activation change, so those actions always end
            ' with this grid and the button caption refreshed.
            grdControlVinculados.DataSource = cadastro.Produtos.SetorCardapioProdutos(cboSetorCardapio.Text, idlojaCadastro, False)
            grdViewVinculados.BestFitColumns()

            ' Fills DadosGerais.StatusCardapio, which the next line reads.
            cadastro.Produtos.SetorCardapioCarregaVariavies(cboSetorCardapio.Text, idlojaCadastro)
            lblStatus.Text = cadastro.Produtos.DadosGerais.StatusCardapio
            ' The button caption written here is the state that btnAtivar_ItemClick and
            ' AtivarDesativarCardapio read back. Any status other than "ATIVO", including an empty
            ' one, shows red with the "Ativar Cardápio" caption.
            If lblStatus.Text = "ATIVO" Then
                btnAtivar.Caption = "Desativar Cardápio"
                btnAtivar.LargeGlyph = My.Resources.unCheck
                lblStatus.BackColor = Color.DarkGreen
                lblStatus.ForeColor = Color.White
            Else
                btnAtivar.Caption = "Ativar Cardápio"
                btnAtivar.LargeGlyph = My.Resources.check
                lblStatus.BackColor = Color.DarkRed
                lblStatus.ForeColor = Color.White
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the focused subgroup row. With no focused row it exits before clearing, so the grid
    ''' keeps whatever it showed before.
    ''' </summary>
    Sub CarregaGridProdutoSelecao()
        Try
            Dim dtRow As DataRow = grdViewSubGrupo.GetFocusedDataRow
            If IsNothing(dtRow) = True Then Exit Sub
            ' SubGrupo and IdLoja act as the filter for CarregaProdutosPeloSubGrupo through the
            ' shared cadastro.Produtos object, so they must be set before that call.
            cadastro.Produtos.DadosGerais.SubGrupo = dtRow("subgrupo").ToString
            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            grdViewProdutoSelecao.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
            grdViewProdutoSelecao.Columns("codigo").View.OptionsSelection.MultiSelect = True

            grdControlProdutoSelecao.DataSource = Nothing
            ' If the load returns False, the grid stays empty because the data source was cleared
            ' just above.
            If cadastro.Produtos.CarregaProdutosPeloSubGrupo(CytaRio.TipoConexaoBancoDados.SERVIDOR, OrdenacaoProduto.CODIGO, True, True, False) Then
                grdControlProdutoSelecao.DataSource = cadastro.Produtos.DtProdutosPesquisa
            End If
            grdViewProdutoSelecao.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    Sub CarregaGridGrupo()
        Try
            cadastro.Produtos.GrupoSubgrupo.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            grdControlGrupo.DataSource = Nothing
            ' Loads with the first argument False, while CarregaGridSubgrupo passes True after
            ' setting GrupoSubgrupo.Grupo.
            grdControlGrupo.DataSource = cadastro.Produtos.GrupoSubgrupo.CarregaGrupoSubgruposQueAparecemNoPdv(False, True)
            grdViewGrupo.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    Sub CarregaGridSubgrupo()
        Try
            ' No focused group row means the subgroup and product grids are left unchanged.
            Dim dtRow As DataRow = grdViewGrupo.GetFocusedDataRow
            If IsNothing(dtRow) = True Then Exit Sub
            cadastro.Produtos.GrupoSubgrupo.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.GrupoSubgrupo.Grupo = dtRow("grupo").ToString
            grdControlSubGrupo.DataSource = Nothing
            grdControlSubGrupo.DataSource = cadastro.Produtos.GrupoSubgrupo.CarregaGrupoSubgruposQueAparecemNoPdv(True, True)
            grdViewSubGrupo.BestFitColumns()

            ' Cascades down the chain, so a change of group also refreshes the product list for
            ' the newly focused subgroup.
            CarregaGridProdutoSelecao()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' The list is rebuilt from scratch: four fixed entries, followed by the "text" column of each
    ''' row from AppCarregaSetoresTablet. For example, two rows there give six items in all.
    ''' </summary>
    Sub CarregaComboOpcaoSetor()
        Try
            Dim dtCardapio As New DataTable
            dtCardapio = configuracao.AppCarregaSetoresTablet()

            cboSetorCardapio.Properties.Items.Clear()

            cboSetorCardapio.Properties.Items.Add("CARDAPIO DIGITAL")
            cboSetorCardapio.Properties.Items.Add("GW FAST")
            cboSetorCardapio.Properties.Items.Add("GW COMANDA")
            cboSetorCardapio.Properties.Items.Add("GW TOTEM")
            For i As Integer = 0 To dtCardapio.Rows.Count - 1
                cboSetorCardapio.Properties.Items.Add(dtCardapio.Rows(i)("text"))
            Next

            cboSetorCardapio.Text = "CARDAPIO DIGITAL"
            If Not String.IsNullOrEmpty(setorCardapio) Then cboSetorCardapio.Text = setorCardapio

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    Sub Gravar()
        Try
            Dim dtRow As DataRow
            Dim Linhas(), linhasGrupo(), linhasSubGrupo() As Integer
            Dim acao As OperacoesFormularioEnum
            Dim descricao, vGrupo, vSubGrupo As String
            Dim i As Integer
            descricao = ""
            i = 0
            vGrupo = ""
            vSubGrupo = ""

            ' Checked because the F5 path in KeyDown calls this method directly, bypassing the
            ' button's own enabled state.
            If btnGravar.Enabled = False Then Exit Sub

            ' The sector text is the key every product is saved under, so an empty value stops the
            ' save.
            If cboSetorCardapio.Text = "" Then
                MsgBox("Insira uma descrição para o grupo!", MsgBoxStyle.Exclamation, "Gw")
                cboSetorCardapio.Focus()
                Exit Sub
            End If

            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.CodigoOperadorLogado = codigoOperador
            cadastro.Produtos.NomeOperadorLogado = nomeOperador

            ' When the product grid has no rows, nothing happens and no message is shown.
            If grdViewProdutoSelecao.RowCount > 0 Then
                Linhas = grdViewProdutoSelecao.GetSelectedRows
                linhasGrupo = grdViewGrupo.GetSelectedRows
                linhasSubGrupo = grdViewSubGrupo.GetSelectedRows

                ' In CheckBoxRowSelect mode, GetSelectedRows returns the checked rows.
                If Linhas.Count <= 0 Then
                    MsgBox("Selecione pelo menos um produto para gravação!", MsgBoxStyle.Exclamation, "Gw")
                    cboSetorCardapio.Focus()
                    Exit Sub
                End If

                ' Exactly one selected row is required in both the group grid and the subgroup
                ' grid. Zero or several rows abort the save before anything is written.
                If linhasGrupo.Count = 1 Then
                    dtRow = grdViewGrupo.GetDataRow(linhasGrupo(0))
                    vGrupo = dtRow("grupo")
                Else
                    MsgBox("Selecione GRUPO para gravação!", MsgBoxStyle.Exclamation, "Gw")
                    Exit Sub
                End If

                If linhasSubGrupo.Count = 1 Then
                    dtRow = grdViewSubGrupo.GetDataRow(linhasSubGrupo(0))
                    vSubGrupo = dtRow("subgrupo")
                Else
                    MsgBox("Selecione SUBGRUPO para gravação!", MsgBoxStyle.Exclamation, "Gw")
                    Exit Sub
                End If

                ' Disabling the form keeps KeyDown (which checks Me.Enabled) from re-entering
                ' while DoEvents runs inside the loop. The Catch block restores the form if a
                ' write fails.
                Me.Enabled = False
                For i2 As Integer = 0 To Linhas.Count - 1
                    Me.Text = "Excluido item " & i2 + 1 & " de " & Linhas.Count
                    dtRow = grdViewProdutoSelecao.GetDataRow(Linhas(i2))
                    ' One write per checked row. For example, 3 checked rows give 3 calls, and the
                    ' title steps through "1 de 3" to "3 de 3". Rows written before a failure stay
                    ' written.
                    cadastro.Produtos.SetorCardapioGravaProduto(dtRow("codigo"), dtRow("descricao"), cboSetorCardapio.Text, vGrupo, vSubGrupo)
                    Application.DoEvents()
                Next
                Me.Text = "Cardápio por Setores"
                Me.Enabled = True

                CarregaGridProdutosVinculados()

                MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The product grid is emptied after saving, so the user must click a subgroup
                ' again to reload it.
                grdControlProdutoSelecao.DataSource = Nothing
                cboSetorCardapio.Focus()

            End If

        Catch ex As Exception
            Me.Text = "Cardápio por Setores"
            Me.Enabled = True
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    Sub Excluir()
        Try
            ' Uses the same btnGravar guard as Gravar; this path is reached from the Delete key in
            ' the linked grid.
            If btnGravar.Enabled = False Then Exit Sub

            If cboSetorCardapio.Text = "" Then
                MsgBox("Insira uma descrição para o grupo!", MsgBoxStyle.Exclamation, "Gw")
                cboSetorCardapio.Focus()
                Exit Sub
            End If
            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.CodigoOperadorLogado = codigoOperador
            cadastro.Produtos.NomeOperadorLogado = nomeOperador

            If grdViewVinculados.RowCount > 0 Then
                Dim dtRow As DataRow
                Dim Linhas() As Integer = grdViewVinculados.GetSelectedRows

                If Linhas.Count <= 0 Then
                    MsgBox("Selecione pelo menos um produto para exclusão!", MsgBoxStyle.Exclamation, "Gw")
                    cboSetorCardapio.Focus()
                    Exit Sub
                End If

                ' "No" is the default button, so pressing Enter cancels the delete.
                If MessageBox.Show("Você confirma a exclusão?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                    Exit Sub
                End If

                Me.Enabled = False

                ' Store and operator are set once on cadastroTablet, and only CodigoProduto
                ' changes for each row.
                cadastroTablet.Idloja = licenca.Cliente(0).DadosFiscais.IdLoja
                cadastroTablet.CodigoOperadorExclusao = codigoOperador
                cadastroTablet.NomeOperadorExclusao = nomeOperador

                For i As Integer = 0 To Linhas.Count - 1
                    Me.Text = "Excluido item " & i + 1 & " de " & Linhas.Count
                    dtRow = grdViewVinculados.GetDataRow(Linhas(i))
                    ' Each product is removed twice: first its link to the sector, then through
                    ' DeletarProdutoDestaque. If the loop fails partway, rows already processed
                    ' stay removed.
                    cadastro.Produtos.SetorCardapioExcluir(dtRow("codigo_produto"), cboSetorCardapio.Text, licenca.Cliente(0).DadosFiscais.IdLoja)

                    cadastroTablet.CodigoProduto = dtRow("codigo_produto")
                    cadastroTablet.DeletarProdutoDestaque()

                    Application.DoEvents()
                Next

                Me.Text = "Cardápio por Setores"
                Me.Enabled = True

                CarregaGridProdutosVinculados()

                MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Clears the product selection grid; the linked grid was already refreshed above.
                grdControlProdutoSelecao.DataSource = Nothing
                cboSetorCardapio.Focus()
            End If
        Catch ex As Exception
            Me.Text = "Cardápio por Setores"
            Me.Enabled = True
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    Sub AtivarDesativarCardapio(ativar As Boolean)
        Try
            ' The mode is taken from the button caption, so the argument passed in has no effect
            ' on the result. For example, with the caption "Ativar Cardápio", ativar becomes True.
            ativar = IIf(btnAtivar.Caption = "Ativar Cardápio", True, False)
            ' Activation is refused for a sector that has no linked products.
            If grdViewVinculados.RowCount = 0 Then
                MessageBox.Show("Nenhum produto vinculado!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            If MessageBox.Show("Deseja realmente " & IIf(ativar = True, "ativar", "desativar") & " o cardápio?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Exit Sub
            End If
            cadastro.Produtos.SetorCardapioAtivaDesativaCardapio(ativar, cboSetorCardapio.Text, idlojaCadastro)

            ' The reload reads the new status back, which flips the button caption for the next
            ' click.
            CarregaGridProdutosVinculados()

            MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)

            If cardapioTablet Then
                RaiseEvent Atualizar(Me, EventArgs.Empty)
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Hides rather than closes, so the instance survives. Load and Shown do not fire again on a
    ''' later Show, which means NovoFormLoad and StyleCardapioDigital do not rerun.
    ''' </summary>
    Sub Fechar()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Reuses one shared instance of frm_vincular_cardapio_comanda, creating it only when none
    ''' exists. The owner is set on every call, and the form opens modally.
    ''' </summary>
    Sub VincularComandas()
        Try
            If IsNothing(form_vincular_cardapio_comanda) Then
                form_vincular_cardapio_comanda = New frm_vincular_cardapio_comanda
            End If
            form_vincular_cardapio_comanda.Owner = Me
            form_vincular_cardapio_comanda.ShowDialog()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTROS, True)
        End Try
    End Sub

    Sub AtualizarTabelas()
        Try
            Dim dt As New DataTable
            ' The linked grid's data source is taken as a DataTable. When it is Nothing, reading
            ' Rows throws, and the Catch block logs the error and re-enables the form.
            dt = grdControlVinculados.DataSource
            If IsNothing(cadastro) Then cadastro = New Operacoes
            If dt.Rows.Count > 0 Then
                Me.Enabled = False
            End If
            Me.Enabled = True

        Catch ex As Exception
            Me.Enabled = True
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTROS, True)
        End Try
    End Sub

    Private Sub frm_cadastro_produto_cardapio_setor_Load(sender As Object, e As EventArgs) Handles Me.Load
        NovoFormLoad()
    End Sub

    Private Sub frm_cadastro_produto_cardapio_setor_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Ignored while a save or delete loop has the form disabled.
        If Me.Enabled = False Then Exit Sub
        If e.KeyCode = Keys.F5 Then Gravar()
        If e.KeyCode = Keys.Escape Then Fechar()
    End Sub

    Private Sub grdViewGrupo_Click(sender As Object, e As EventArgs) Handles grdViewGrupo.Click
        CarregaGridSubgrupo()
    End Sub

    ''' <summary>
    ''' Uses KeyUp so the focused row has already moved when the subgroups are reloaded.
    ''' </summary>
    Private Sub grdViewGrupo_KeyUp(sender As Object, e As KeyEventArgs) Handles grdViewGrupo.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaGridSubgrupo()
        End If
    End Sub

    Private Sub grdViewSubGrupo_Click(sender As Object, e As EventArgs) Handles grdViewSubGrupo.Click
        CarregaGridProdutoSelecao()
    End Sub

    ''' <summary>
    ''' Uses KeyUp so the focused subgroup has already changed before the products are reloaded.
    ''' </summary>
    Private Sub grdViewSubGrupo_KeyUp(sender As Object, e As KeyEventArgs) Handles grdViewSubGrupo.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaGridProdutoSelecao()
        End If
    End Sub

    ''' <summary>
    ''' Changing the sector reloads its linked products and the activation status.
    ''' </summary>
    Private Sub cboSetorCardapio_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboSetorCardapio.SelectedIndexChanged
        CarregaGridProdutosVinculados()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub

    Private Sub grdViewVinculados_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewVinculados.KeyDown
        If e.KeyCode = Keys.Delete Then
            Excluir()
        End If
    End Sub

    ''' <summary>
    ''' Both branches end in the same caption check inside AtivarDesativarCardapio.
    ''' </summary>
    Private Sub btnAtivar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAtivar.ItemClick
        If btnAtivar.Caption = "Ativar Cardápio" Then
            AtivarDesativarCardapio(True)
        Else
            AtivarDesativarCardapio(False)
        End If
    End Sub

    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        Fechar()
    End Sub

    Private Sub btnVincularComandas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVincularComandas.ItemClick
        VincularComandas()
    End Sub

    ''' <summary>
    ''' Styling runs on Shown rather than Load, so caller-set flags and the loaded controls are both
    ''' in place.
    ''' </summary>
    Private Sub frm_cadastro_produto_cardapio_setor_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        StyleCardapioDigital()
    End Sub

End Class
