' Manages a store's payment receipt methods ("formas de recebimento") on a DevExpress form,
' including their links to the iFood integration gateway. The constructor creates the columns of
' the four grids once. NovoFormLoad switches the license to IdLojaCadastro, then fills the combos,
' the grids and the button state. ObtemDadosDaGrid and GravarFormaRecebimento share the
' cadastro.FormasRecebimento object: selecting a row copies that record into it, and saving
' refills it from the editors, checks for duplicates, and inserts or updates according to
' acaoFormulario. After a save, all three data grids are reloaded so they show the stored state.
Option Compare Text

Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Partial Public Class frm_cadastro_formas_pagamento
    Inherits DevExpress.XtraEditors.XtraForm

    Dim utilitarios As CytaRio.Funcoes = New CytaRio.Funcoes
    ''' <summary>
    ''' Its FormasRecebimento object holds the current record between calls, so selection, saving
    ''' and grid loading all read and overwrite the same properties.
    ''' </summary>
    Dim cadastro As Operacoes = New Operacoes
    ''' <summary>
    ''' NovoFormLoad points this at the selected store; every later read of Cliente(0) takes the
    ''' store id and trade name from it.
    ''' </summary>
    Dim licenca As GwLicenca.Gw.Licenca = New GwLicenca.Gw.Licenca

    ''' <summary>
    ''' These are the store to open and the operator whose code and name go into saved records and
    ''' log messages; they default to 0 and empty.
    ''' </summary>
    Public IdLojaCadastro As Integer = 0
    Public CodigoOperadorLogado As Integer = 0
    Public NomeOperadorLogado As String = ""
    Public PerfilGravar As Boolean = False
    Public PerfilEditar As Boolean = False
    Public PerfilExcluir As Boolean = False

    ''' <summary>
    ''' Columns are created here, once, before any data exists; the Carrega* methods later only
    ''' replace each grid's DataSource.
    ''' </summary>
    Sub New()
        InitializeComponent()
        CriaColunasGrid()
    End Sub

    ''' <summary>
    ''' The order matters: license data is read first, and only after the store switch succeeds are
    ''' Cliente(0), the combos and the grids used. Any exception is passed to GravaErroGeral, which
    ''' can leave the form only partly loaded.
    ''' </summary>
    Sub NovoFormLoad()
        Try
            licenca.ObterDadosLicenca()
            ' If the switch to IdLojaCadastro fails, the method returns before logging or loading,
            ' and every grid stays empty.
            If licenca.AlteraDadosEmpresa(IdLojaCadastro) = False Then
                MsgBox("Não foi possível obter dados da loja selecionada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            ' Access is logged with 0 as the record id because no record is selected yet.
            GravarLog("O operador " & NomeOperadorLogado & " acessou o cadastro de formas de recebimento.", OperacoesFormularioEnum.ACESSO, 0, 0)

            lblEmpresa.Caption = licenca.Cliente(0).DadosFiscais.Fantasia
            CarregaCombos()
            CarregaGridFormasRecebimento()
            CarregaGridFormasRecebimentoIntegracao()
            CarregaGridOrdenacao()
            ' Ends in the CANCELAR button state, so the form opens with no record in edit.
            AcoesBotoesFormulario(OperacoesFormularioEnum.CANCELAR)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the type combo and the integration lookup. Both must be filled before any record is
    ''' selected or saved.
    ''' </summary>
    Sub CarregaCombos()
        Try
            Dim dtGateway As New DataTable
            dtGateway.Columns.Add("Código", GetType(String))
            dtGateway.Columns.Add("Descrição", GetType(String))

            cmbTipo.Properties.Items.Clear()
            ' Only column 0 of the two-column array is shown. GravarFormaRecebimento maps
            ' cmbTipo.SelectedIndex back to column 1 of the same array, so combo order must match
            ' array row order: picking the third item stores element (2, 1).
            For i As Integer = 0 To cadastro.FormasRecebimento.ListaFormasRecebimento().GetLength(0) - 1
                cmbTipo.Properties.Items.Add(cadastro.FormasRecebimento.ListaFormasRecebimento()(i, 0))
            Next

            ' The gateway combo has a single fixed entry, and index 0 selects it.
            cmbGateway.Properties.Items.Clear()
            cmbGateway.Properties.Items.Add("IFood")
            cmbGateway.SelectedIndex = 0

            ' The gateway is set on the shared object before the lookup's list is read on the next
            ' lines, so that list is fetched with this gateway already assigned.
            cadastro.FormasRecebimento.GatewayIntegracao = cmbGateway.Text

            ' The DataSource is cleared before it is reassigned, so the lookup binds to the list
            ' again. "Código" is the value saved as IntegracaoCodigo, and "Descrição" is the text
            ' shown and saved as IntegracaoDescricao.
            lkpIntegracao.Properties.DataSource = Nothing
            lkpIntegracao.Properties.DataSource = cadastro.FormasRecebimento.ListaFormasRecebimentoGatewayIntegracao
            lkpIntegracao.Properties.DisplayMember = "Descrição"
            lkpIntegracao.Properties.ValueMember = "Código"
            ' An empty EditValue means no integration is chosen; this same empty value reaches
            ' IntegracaoCodigo if the user picks nothing.
            lkpIntegracao.EditValue = ""

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Acts only while the form is visible. No is the default button. On Yes the exit is logged and
    ''' the form is hidden, not closed, so the instance and its fields stay in memory.
    ''' </summary>
    Sub Fechar()
        Try
            If Visible Then
                If MsgBox("Deseja sair?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                    GravarLog("O operador " & NomeOperadorLogado & " fechou o cadastro de formas de recebimento.", OperacoesFormularioEnum.SAIDA, 0, 0)
                    Hide()
                End If
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

#Region "Grid Principal"

#Region "Colunas Grid"

    ''' <summary>
    ''' Defines four grids: the main list, the integration list, the methods available for linking,
    ''' and those already linked. Field names must match the bound DataTable columns exactly; the
    ''' main grid also relies on the three text columns that CarregaGridFormasRecebimento adds. The
    ''' third argument is True only for the first column of each grid.
    ''' </summary>
    Sub CriaColunasGrid()
        Try
            'Grid de formas de recebimento
            utilitarios.CriaColunaGridGeral(grdViewFormasRecebimento, grdControlFormasRecebimento, True, "id", "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, False, False, "", False, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewFormasRecebimento, grdControlFormasRecebimento, False, "descricao", "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, False, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewFormasRecebimento, grdControlFormasRecebimento, False, "tipo", "Tipo", DevExpress.Utils.FormatType.None, False, True, "", False, True, False, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewFormasRecebimento, grdControlFormasRecebimento, False, "posicao", "Posição", DevExpress.Utils.FormatType.None, False, True, "", False, False, False, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewFormasRecebimento, grdControlFormasRecebimento, False, "nao_visualizar_pdv", "Visualizar PDV", DevExpress.Utils.FormatType.None, False, True, "", False, False, False, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewFormasRecebimento, grdControlFormasRecebimento, False, "gravar_ecf", "Gravar ECF", DevExpress.Utils.FormatType.None, False, True, "", False, False, False, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewFormasRecebimento, grdControlFormasRecebimento, False, "portal", "Ecommerce", DevExpress.Utils.FormatType.None, False, True, "", False, False, False, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewFormasRecebimento, grdControlFormasRecebimento, False, "datahora", "Data", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, False, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewFormasRecebimento, grdControlFormasRecebimento, False, "nome_operador", "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, False, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' These three field names are the SIM/NAO text columns built from the numeric flag
            ' columns portal, gravar_ecf and nao_visualizar_pdv.
            utilitarios.CriaColunaGridGeral(grdViewFormasRecebimento, grdControlFormasRecebimento, False, "Ecommerce", "Ecommerce", DevExpress.Utils.FormatType.None, False, True, "", False, True, False, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewFormasRecebimento, grdControlFormasRecebimento, False, "Gravar ECF", "Gravar ECF", DevExpress.Utils.FormatType.None, False, True, "", False, True, False, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewFormasRecebimento, grdControlFormasRecebimento, False, "Não visualizar PDV", "Não visualizar PDV", DevExpress.Utils.FormatType.None, False, True, "", False, True, False, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            grdViewFormasRecebimento.BestFitColumns()

            'Grid de formas de recebimento gateway de integracao
            utilitarios.CriaColunaGridGeral(grdViewFormasRecebimentoIntegacao, grdControlFormasRecebimentoIntegracao, True, "id", "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", False, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewFormasRecebimentoIntegacao, grdControlFormasRecebimentoIntegracao, False, "descricao", "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewFormasRecebimentoIntegacao, grdControlFormasRecebimentoIntegracao, False, "tipo", "Tipo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' Checkbox multi-select here matters for ObtemDadosDaGrid: the available and linked
            ' grids are refreshed only while at most one integration row is checked.
            grdViewFormasRecebimentoIntegacao.OptionsSelection.MultiSelect = True
            grdViewFormasRecebimentoIntegacao.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
            grdViewFormasRecebimentoIntegacao.BestFitColumns()

            'Grid de formas de recebimento gateway de integracao - Disponiveis para vinculacao
            utilitarios.CriaColunaGridGeral(grdViewFormasRecebimentoDisponiveis, grdControlFormasRecebimentoDisponiveis, True, "Código", "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", False, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewFormasRecebimentoDisponiveis, grdControlFormasRecebimentoDisponiveis, False, "Descrição", "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            grdViewFormasRecebimentoDisponiveis.OptionsSelection.MultiSelect = True
            grdViewFormasRecebimentoDisponiveis.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
            grdViewFormasRecebimentoDisponiveis.BestFitColumns()

            'Grid de formas de recebimento gateway de integracao - já vinculada
            utilitarios.CriaColunaGridGeral(grdViewFormasRecebimentoVinculadas, grdControlFormasRecebimentoVinculadas, True, "codigo_ifood", "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", False, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewFormasRecebimentoVinculadas, grdControlFormasRecebimentoVinculadas, False, "descricao_ifood", "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            grdViewFormasRecebimentoVinculadas.OptionsSelection.MultiSelect = True
            grdViewFormasRecebimentoVinculadas.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
            grdViewFormasRecebimentoVinculadas.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Unbinds the grid first, so if the query returns no rows the method exits and the grid stays
    ''' empty rather than showing stale data.
    ''' </summary>
    Sub CarregaGridFormasRecebimento()
        Try

            Dim dt As New DataTable

            grdControlFormasRecebimento.DataSource = Nothing

            ' The store id comes from the license switched in NovoFormLoad, so the list belongs to
            ' that store.
            cadastro.FormasRecebimento.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            dt = cadastro.FormasRecebimento.CarregaFormasRecebimento(OpcaoFormasRecebimento.TODOS)
            If dt.Rows.Count > 0 Then
                ' These text columns exist only in this DataTable and turn each flag into a
                ' display value. For example, portal 1 and gravar_ecf 0 become Ecommerce "SIM" and
                ' Gravar ECF "NAO"; any value other than 1 gives "NAO".
                dt.Columns.Add("Ecommerce", GetType(String))
                dt.Columns.Add("Gravar ECF", GetType(String))
                dt.Columns.Add("Não visualizar PDV", GetType(String))
                For linha As Integer = 0 To dt.Rows.Count - 1
                    If dt.Rows(linha)("portal") = 1 Then
                        dt.Rows(linha)("Ecommerce") = "SIM"
                    Else
                        dt.Rows(linha)("Ecommerce") = "NAO"
                    End If

                    If dt.Rows(linha)("gravar_ecf") = 1 Then
                        dt.Rows(linha)("Gravar ECF") = "SIM"
                    Else
                        dt.Rows(linha)("Gravar ECF") = "NAO"
                    End If

                    If dt.Rows(linha)("nao_visualizar_pdv") = 1 Then
                        dt.Rows(linha)("Não visualizar PDV") = "SIM"
                    Else
                        dt.Rows(linha)("Não visualizar PDV") = "NAO"
                    End If
                Next

                grdControlFormasRecebimento.DataSource = dt
                grdViewFormasRecebimento.BestFitColumns()
            Else
                Exit Sub
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Reached with a late-bound view object. It acts only for the main grid, the ordering view and
    ''' the integration grid, and only when a focused DataRow exists. That row must carry id,
    ''' descricao and tipo columns.
    ''' </summary>
    Sub ObtemDadosDaGrid(grid As Object)
        Try
            If grid.Equals(grdViewFormasRecebimento) = False And grid.Equals(tlViewOrdenacao) = False And grid.Equals(grdViewFormasRecebimentoIntegacao) = False Then Exit Sub
            If grid.RowCount <= 0 Then Exit Sub

            Dim row As DataRow = grid.GetFocusedDataRow()
            If IsNothing(row) Then Exit Sub

            ' Id, description and type are written first, because CarregaVariaveisFormaRecebimento
            ' uses the DESCRICAO option to load the rest of the record into the shared object.
            ' CarregaCampos then reads it.
            cadastro.FormasRecebimento.IdFormaRecebimento = row("id")
            cadastro.FormasRecebimento.Descricao = row("descricao")
            cadastro.FormasRecebimento.Tipo = row("tipo")
            cadastro.FormasRecebimento.CarregaVariaveisFormaRecebimento(OpcaoConsultaFormaRecebimentoEnum.DESCRICAO)

            CarregaCampos()
            CarregaGridHistoricoExcluido()

            ' With two or more integration rows checked, the available and linked grids keep their
            ' previous contents.
            If grdViewFormasRecebimentoIntegacao.SelectedRowsCount <= 1 Then
                CarregaGridFormasRecebimentoDisponiveis()
                CarregaGridFormasRecebimentoVinduladas()
            End If

            ' ALTERAR is the state that sends GravarFormaRecebimento down the update path for this
            ' record.
            AcoesBotoesFormulario(OperacoesFormularioEnum.ALTERAR)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Runs in this order: button and confirmation checks, then required fields, then filling the
    ''' shared object, a duplicate check, insert or update, and finally reloading the grids. Each
    ''' early Exit Sub leaves the database unchanged.
    ''' </summary>
    Sub GravarFormaRecebimento()
        Try
            ' Returns without doing anything while the save button is disabled, so the button
            ' state set by AcoesBotoesFormulario controls every path into this method.
            If btnGravar.Enabled = False Then Exit Sub
            If acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                If MsgBox("Deseja alterar a forma de recebimento?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
            End If

            ' Blank description or type stops the save and puts focus on the field to fix.
            If txtDescricao.Text = "" Then
                MsgBox("Informe uma descrição ou selecione um registro!", MsgBoxStyle.Exclamation, "Gw")
                txtDescricao.Focus()
                Exit Sub
            End If

            If cmbTipo.Text = "" Then
                MsgBox("Informe um tipo de recebimento!", MsgBoxStyle.Exclamation, "Gw")
                cmbTipo.Focus()
                Exit Sub
            End If

            cadastro.FormasRecebimento.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.FormasRecebimento.CodigoOperadorLogado = CodigoOperadorLogado
            cadastro.FormasRecebimento.NomeOperadorLogado = NomeOperadorLogado
            ' Accents are stripped before storage, so descriptions typed with and without accents
            ' are stored the same way.
            cadastro.FormasRecebimento.Descricao = utilitarios.RemoveAcentuacao(txtDescricao.Text, False, True, 0L, False, False, False, False, False)
            ' The stored type is column 1 of the row chosen in cmbTipo, not the text shown in the
            ' combo.
            cadastro.FormasRecebimento.Tipo = cadastro.FormasRecebimento.ListaFormasRecebimento()(cmbTipo.SelectedIndex, 1)
            cadastro.FormasRecebimento.Portal = chkCadastrarNoSite.Checked
            cadastro.FormasRecebimento.CadastrarNoEcf = chkCadastrarNoEcf.Checked
            cadastro.FormasRecebimento.NaoVisualizarPdv = chkNaoVisualizar.Checked
            ' EditValue is empty when no integration is chosen, as CarregaCombos sets it.
            cadastro.FormasRecebimento.IntegracaoCodigo = lkpIntegracao.EditValue
            cadastro.FormasRecebimento.IntegracaoDescricao = lkpIntegracao.Text

            ' An empty observation is stored as "" without going through RemoveAcentuacao.
            If memObservacao.Text <> "" Then
                cadastro.FormasRecebimento.Observacao = utilitarios.RemoveAcentuacao(memObservacao.Text, False, True, 0L, False, False, False, False, False)
            Else
                cadastro.FormasRecebimento.Observacao = ""
            End If

            ' The existing record's id is compared with the code being edited, or 0 for a new
            ' record. Example: inserting (txtCodigo empty, expected 0) when a match returns 7
            ' gives a mismatch, so the duplicate message appears; editing record 7 when a match
            ' returns 7 lets the save go on.
            If cadastro.FormasRecebimento.VerificaSeFormaRecebimentoExiste(False) <> IIf(txtCodigo.Text = "", 0, txtCodigo.Text) Then
                MsgBox("Já existe um cadastrado com esses dados!", MsgBoxStyle.Exclamation, "Gw")
                Exit Sub
            End If

            If acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                ' The update receives the current code and writes the returned value back into
                ' txtCodigo, which the log line then uses as the record id. Only this path saves
                ' the ordering.
                txtCodigo.Text = cadastro.FormasRecebimento.GravarFormasRecebimento(txtCodigo.Text)
                GravarLog("o operador " & NomeOperadorLogado & " alterou a forma de recebimento " & txtDescricao.Text, OperacoesFormularioEnum.ALTERAR, txtCodigo.Text, 0)
                GravarOrdenacao()

            ElseIf acaoFormulario = OperacoesFormularioEnum.INSERIR Then
                ' A new record gets ordering value 9999 instead of a value from the ordering grid.
                cadastro.FormasRecebimento.Ordenacao = 9999
                ' Passing 0 makes this an insert; the returned code fills txtCodigo, so a later
                ' save of the same record goes through the duplicate check with its real id.
                txtCodigo.Text = cadastro.FormasRecebimento.GravarFormasRecebimento(0)
                GravarLog("o operador " & NomeOperadorLogado & " inseriu a forma de recebimento " & txtDescricao.Text, OperacoesFormularioEnum.INSERIR, txtCodigo.Text, 0)
            End If

            ' Yes clears the editors for another entry. No switches to ALTERAR, so the record just
            ' saved stays open for editing under its new code.
            If MsgBox("Forma de recebimento gravada fom sucesso!" & vbNewLine &
                      "Deseja gravar mais formas de recebimento?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.Yes Then
                LimparCampos()
            Else
                AcoesBotoesFormulario(OperacoesFormularioEnum.ALTERAR)
            End If

            ' All three data grids are reloaded after either answer, so they show the saved record
            ' and its ordering.
            CarregaGridFormasRecebimento()
            CarregaGridFormasRecebimentoIntegracao()
            CarregaGridOrdenacao()
            txtDescricao.Focus()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

#End Region


End Class
