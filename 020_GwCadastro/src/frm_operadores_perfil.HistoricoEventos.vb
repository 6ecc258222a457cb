' Drives the profile screen's events: the ribbon buttons, the nav links, the grid view, the
' profile combo and the history tab all call into this class's own routines. Profile permissions
' sit in grdViewPerfil as rows with visualizar, editar, gravar and excluir columns.
' DesativarCelulas locks cells per row, and PreCadastroPerfil fills presets into the rows that
' CarregarGrid loads. The history search writes a date window into
' cadastro.Operadores.PerfilCadastro before asking it for rows. With Option Compare Text, every
' string Select Case and comparison here ignores case.
Option Compare Text

Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports GwLicenca
Imports CytaRio
Imports DevExpress.XtraGrid.Views.Base
Imports GwCadastro.GwModuloSegurancaOperadores

Partial Public Class frm_operadores_perfil
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Métodos"


    ''' <summary>
    ''' Validates the two history date pickers, then loads the audit history into
    ''' tlGrdControlHistorico. The checks run in order, and the first one that fails shows a
    ''' message, focuses the offending picker and exits. Nothing is queried unless all of them pass.
    ''' </summary>
    Public Sub PesquisaHistorico()
        Try

            Dim dataAtual = DateTime.Now

            ' Only the date parts are compared, so a start date of today passes whatever the time
            ' is.
            If dtpDataInicialHistorico.DateTime.Date > dataAtual.Date Then

                MsgBox("Data inicial superior a data de hoje!", vbCritical, "Gw")
                dtpDataInicialHistorico.Focus()
                Exit Sub

            ElseIf dtpDataInicialHistorico.Text = "" Then

                MsgBox("Data inicial não informada!", vbCritical, "Gw")
                dtpDataInicialHistorico.Focus()
                Exit Sub

            ElseIf dtpDataFinalHistorico.Text = "" Then

                MsgBox("Data final não informada!", vbCritical, "Gw")
                dtpDataFinalHistorico.Focus()
                Exit Sub

            ElseIf dtpDataFinalHistorico.DateTime.Date < dtpDataInicialHistorico.DateTime.Date Then

                MsgBox("Data final inferior a data inicial!", vbCritical, "Gw")
                dtpDataFinalHistorico.Focus()
                Exit Sub

            Else

                ' With Option Compare Text and the & operator, the date becomes text in the
                ' current culture and the time is appended to it. The window runs from midnight of
                ' the start date to 23:59:59 of the end date.
                cadastro.Operadores.PerfilCadastro.DataInicioHistorico = dtpDataInicialHistorico.DateTime.Date & " 00:00:00"
                cadastro.Operadores.PerfilCadastro.DataFinalHistorico = dtpDataFinalHistorico.DateTime.Date & " 23:59:59"
                ' Clearing DataSource first makes the grid rebind even if PesquisaHistorico
                ' returns the same object as before.
                tlGrdControlHistorico.DataSource = Nothing
                tlGrdControlHistorico.DataSource = cadastro.Operadores.PerfilCadastro.PesquisaHistorico()

            End If

        Catch ex As Exception

            ' Exceptions from the query or from the date conversion are logged, and the grid is
            ' left as it was.
            utilitarios.GravaErroGeral(ex)

        End Try
    End Sub
    ''' <summary>
    ''' Handles ShowingEditor for grdViewPerfil. It cancels the editor on the gravar, editar and
    ''' excluir cells of rows that only use the visualizar permission, so those cells stay read-only
    ''' while visualizar can still be edited. A row is locked if either its group or its description
    ''' is in the lists below, and the two checks are independent.
    ''' </summary>
    Public Sub DesativarCelulas(e As CancelEventArgs)
        Try
            Dim colunas, grupo, descricao As String
            colunas = grdViewPerfil.FocusedColumn.FieldName
            ' GetRowCellValue returns an Object that is converted to String implicitly. If the
            ' conversion throws, the catch logs it and the editor opens normally, because e.Cancel
            ' was never set.
            grupo = grdViewPerfil.GetRowCellValue(grdViewPerfil.FocusedRowHandle, "grupo_perfil")
            descricao = grdViewPerfil.GetRowCellValue(grdViewPerfil.FocusedRowHandle, "descricao_perfil")
            ' Because of Option Compare Text, "vendas" or "VENDAS" in the data also match these
            ' labels.
            Select Case grupo
                'Bloqueando coluns pelo grupo
                Case "Vendas", "Informações e Alertas", "Gw"

                    Select Case colunas
                        Case "gravar", "editar", "excluir"
                            e.Cancel = True
                    End Select

            End Select
            ' If a description is listed here, its row is locked in whatever group it belongs to.
            Select Case descricao
                'Bloqueando coluns pela descricao da operação
                Case "Permitir Visualizar Documentos", "Permitir Acesso a Gestor de Layout", "Permitir Acesso As Configurações",
                "Permitir Visualizar Documentos", "Permitir Acesso a Requisição de Mercadoria", "Permitir Acesso ao Provisionamento de Contas",
                "Permitir Acesso ao Fluxo de Caixa", "Permitir Acesso ao Livro Caixa", "Permitir Acesso a Carteira Bancária",
                "Permitir Acesso a Configuração DRE", "Permitir Acesso a Feriados", "Permitir Acesso ao Gestor de Comissões",
                "Permitir Acesso a Faturamento", "Permitir Acesso ao Gestor Markup", "Permitir Acesso ao Gerente Virtual",
                "Permitir Acesso a Markup", "Permitir Acesso a Controle de Aporte/Empréstimo", "Permitir Acesso a Compensar Contas",
                "Permitir Acesso a Ponto de Equilíbrio", "Permitir Acesso a Conciliação de Caixa", "Permitir Acesso ao Lançamento de Crédito/Débito",
                "Permitir Acesso ao Visualizar Todos os Vendedores", "Permitir Acesso ao gestor de Boletos", "Permitir Acesso ao Gestor de Cobranças",
                "Permitir Acesso ao Calendário", "Permitir Acesso ao Gestor Gw", "Permitir Acesso a Valores", "Permitir Acesso Gestor App/Ecommerce",
                "Permitir Acesso Receitas X Desopesas Realizadas Ano", "Permitir Visualizar Todos os Orçamentos", "Permitir Visualizar Resumo", "Permitir Acesso ao Gestor"

                    Select Case colunas
                        Case "gravar", "editar", "excluir"
                            e.Cancel = True
                    End Select

            End Select
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Only disables buttons and never re-enables them, so a button that was turned off for one
    ''' action stays off until something else sets Enabled again. Which flag applies depends on
    ''' acaoFormulario. On insert or save, saving needs PerfilGravar; on alter it needs
    ''' PerfilEditar; deleting needs PerfilExcluir in all three cases.
    ''' </summary>
    Public Sub verificarPermissoes()
        Try
            Select Case acaoFormulario

                Case OperacoesFormularioEnum.GRAVAR, OperacoesFormularioEnum.INSERIR

                    If PerfilGravar = False Then
                        btnGravar.Enabled = False
                    End If

                    If PerfilExcluir = False Then
                        btnExcluirPerfil.Enabled = False
                    End If

                Case OperacoesFormularioEnum.ALTERAR

                    If PerfilEditar = False Then
                        btnGravar.Enabled = False
                    End If

                    If PerfilExcluir = False Then
                        btnExcluirPerfil.Enabled = False
                    End If

                Case OperacoesFormularioEnum.EXCLUIR

                    If PerfilExcluir = False Then
                        btnExcluirPerfil.Enabled = False
                    End If

            End Select

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the grid with one of three presets ("ADM", "Caixa" or "Gerente"). It reloads the grid
    ''' through CarregarGrid and sets all four permission columns to True on the rows that fit the
    ''' preset. It never sets a cell to False, so rows outside the preset keep the values
    ''' CarregarGrid loaded.
    ''' </summary>
    Public Sub PreCadastroPerfil(ByVal Perfil As String)
        Try
            Dim dataview As DataView
            Dim coluns, grupo, descricao As String
            ' Clearing the name first means it ends up empty if no row matches the preset. In that
            ' case the combo text stays blank.
            cboNomePerfil.Text = ""
            ' The argument is uppercased, and Option Compare Text still lets "CAIXA" match Case
            ' "Caixa" below. For example, btnCaixa passes "Caixa", which becomes "CAIXA" and takes
            ' the Caixa branch.
            Perfil = UCase(Perfil)
            CarregarGrid()

            ' Assumes CarregarGrid has bound a DataView to the view. Any other DataSource type
            ' fails here and is logged by the catch.
            dataview = grdViewPerfil.DataSource
            With dataview.Table
                ' The loop index i is used as the grid row handle for both reading and writing
                ' cells.
                For i = 0 To .Rows.Count - 1
                    ' The inner loop scans the column names but only acts on descricao_perfil. Its
                    ' body therefore runs once per row, as long as that column exists.
                    For j = 0 To dataview.Table.Columns.Count - 1
                        coluns = dataview.Table.Columns(j).ColumnName
                        If coluns = "descricao_perfil" Then

                            descricao = grdViewPerfil.GetRowCellValue(i, "descricao_perfil")

                            Select Case Perfil

                                ' ADM grants everything on every row and ticks the master-profile
                                ' check box. The combo text and focus are set again on each row,
                                ' with the same result.
                                Case "ADM"
                                    chkPerfilMaster.Checked = True
                                    cboNomePerfil.Text = Perfil
                                    grdViewPerfil.SetRowCellValue(i, "visualizar", True)
                                    grdViewPerfil.SetRowCellValue(i, "editar", True)
                                    grdViewPerfil.SetRowCellValue(i, "gravar", True)
                                    grdViewPerfil.SetRowCellValue(i, "excluir", True)
                                    cboNomePerfil.Focus()

                                Case "Caixa"

                                    Select Case descricao

                                        'Adicionar Permissões
                                        Case "Permitir Abertura de Caixas", "Permitir Acesso ao Caixa Delivery", "Permitir Acesso a Central de Delivery",
                                        "Permitir Alterar Quantidade", "Permitir Fechamento de Caixa", "Permitir Visualizar Mapa de Cartões", "Permitir Bloquear/Desbloquear Cartões",
                                        "Permitir Reabertura de Mesas", "Permitir Liberar Mesa/Cartão Abertos", "Permitir Incluir Troco", "Permitir Acesso a Area Administrativa TEF",
                                        "Permitir Fechamento de Conta", "Permitir Abrir Gaveta de Dinheiro", "Permitir Abrir Sistema Caixa"

                                            ' The combo shows the uppercased preset name, for
                                            ' example "CAIXA". Because that name is not in the
                                            ' combo's list, the EditValueChanged handler switches
                                            ' the form to insert mode.
                                            cboNomePerfil.Text = Perfil
                                            grdViewPerfil.SetRowCellValue(i, "visualizar", True)
                                            grdViewPerfil.SetRowCellValue(i, "editar", True)
                                            grdViewPerfil.SetRowCellValue(i, "gravar", True)
                                            grdViewPerfil.SetRowCellValue(i, "excluir", True)
                                            cboNomePerfil.Focus()

                                    End Select

                                Case "Gerente"
                                    ' ToString throws on a Nothing value, and the catch logs it,
                                    ' stopping the preset partway through.
                                    grupo = grdViewPerfil.GetRowCellValue(i, "grupo_perfil").ToString
                                    Select Case grupo
                                        'Bloqueando coluns pelo grupo
                                        Case "Vendas", "Impostos", "Configurações", "Portaria", "Cadastros", "Relatório de Cadastros"

                                            ' Inside the allowed groups, only the "Cadastro de
                                            ' Perfis" row is left out, so a Gerente preset cannot
                                            ' manage profiles.
                                            If descricao <> "Cadastro de Perfis" Then
                                                cboNomePerfil.Text = Perfil
                                                grdViewPerfil.SetRowCellValue(i, "visualizar", True)
                                                grdViewPerfil.SetRowCellValue(i, "editar", True)
                                                grdViewPerfil.SetRowCellValue(i, "gravar", True)
                                                grdViewPerfil.SetRowCellValue(i, "excluir", True)
                                                cboNomePerfil.Focus()
                                            End If

                                    End Select

                            End Select


                        End If

                    Next

                Next

            End With
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the shared cadastro.Log object field by field and then writes it with GravaLogSistema.
    ''' The fields must be set before that call, because it is the only write. The setor is always
    ''' CADASTRO_PERFIL. codigoReferencia and idTransacao default to 0 when omitted.
    ''' </summary>
    Public Sub GravarLog(descricaoOcorrencia As String, operacao As OperacoesFormularioEnum, Optional codigoReferencia As Integer = 0, Optional idTransacao As Integer = 0)
        Try

            ' The store id comes from the first client in the licence, so this throws if
            ' licenca.Cliente is empty, and the catch logs it.
            cadastro.Log.Idloja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Log.CodigoOperador = cadastro.Operadores.CodigoOperador
            cadastro.Log.NomeOperador = cadastro.Operadores.NomeCompleto
            cadastro.Log.SetorOperacao = SetorOperacaoLogEnum.CADASTRO_PERFIL
            cadastro.Log.Acao = operacao
            cadastro.Log.DescricaoOperacao = descricaoOcorrencia
            cadastro.Log.CodigoReferencia = codigoReferencia
            cadastro.Log.GravaLogSistema(idTransacao)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
#End Region

#Region "Eventos"

#Region "Form"

    Private Sub frm_operadores_perfil_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' NovoFormLoad runs only if the form is still visible when Shown fires.
        If Me.Visible = True Then
            NovoFormLoad()
        End If

    End Sub
    ''' <summary>
    ''' Keyboard shortcuts mirror the ribbon. Escape closes, F3 starts a new profile, and F5, F6,
    ''' F7, F8 and F9 act only while their matching button is enabled or visible. Each branch exits
    ''' after acting, so one key press triggers at most one action, and nothing runs while the form
    ''' is disabled.
    ''' </summary>
    Private Sub frm_operadores_perfil_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If Me.Enabled = False Then
            Exit Sub
        End If

        If e.KeyCode = Keys.Escape Then
            Fechar()
            Exit Sub
        End If

        ' F7 behaves like btnHabilitarTodos and F8 like btnDesabilitarTodos, passing the same
        ' argument as those buttons.
        If e.KeyCode = Keys.F7 And btnHabilitarTodos.Enabled = True Then

            'Marcando todos os Checks
            MarcarChecks(False)

            Exit Sub

        End If

        If e.KeyCode = Keys.F8 And btnDesabilitarTodos.Enabled = True Then

            'Desmarcando todos os Checks
            MarcarChecks(True)

            Exit Sub

        End If

        If e.KeyCode = Keys.F5 And btnGravar.Enabled = True Then
            Gravar()
            Exit Sub
        End If

        ' F3 has no enabled check, unlike the other action keys.
        If e.KeyCode = Keys.F3 Then
            NovoPerfil()
            Exit Sub
        End If

        If e.KeyCode = Keys.F6 And btnExcluirPerfil.Enabled = True Then
            ExcluirPerfil()
            Exit Sub
        End If

        If e.KeyCode = Keys.F9 And grpBtnImprimirHistorico.Visible = True Then
            ImprimirHistorico()
            Exit Sub
        End If

    End Sub

#End Region

#Region "Grupo Opções"

    Private Sub btnVoltar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnVoltar.ItemClick
        Fechar()
    End Sub
    Private Sub btnHabilitarTodos_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnHabilitarTodos.ItemClick
        'Marcando todos os Checks
        MarcarChecks(False)
    End Sub
    Private Sub btnDesabilitarTodos_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDesabilitarTodos.ItemClick
        'Desmarcando todos os Checks
        MarcarChecks(True)
    End Sub

#End Region

#Region "Grupo Gravar/Excluir"

    Private Sub btnGravar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub
    Private Sub btnNovoPerfil_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnNovoPerfil.ItemClick
        NovoPerfil()
    End Sub
    Private Sub btnExcluirPerfil_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnExcluirPerfil.ItemClick
        ExcluirPerfil()
    End Sub

#End Region

#Region "Grupo Histórico"

    Private Sub btnImprimirHistorico_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnImprimirHistorico.ItemClick
        ImprimirHistorico()
    End Sub

#End Region

#Region "Links / Itens"

    ''' <summary>
    ''' Each nav link calls RolarGrid with the column grupo_perfil and one group label. The same
    ''' labels ("Vendas", "Configurações", "Cadastros", ...) are also used in the group checks of
    ''' DesativarCelulas and PreCadastroPerfil.
    ''' </summary>
    Private Sub btnBarArquivoDigital_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles btnBarArquivoDigital.LinkClicked
        RolarGrid("grupo_perfil", "Arquivo Digital")
    End Sub
    Private Sub btnBarAssistencia_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles btnBarAssistencia.LinkClicked
        RolarGrid("grupo_perfil", "Assistência")
    End Sub
    Private Sub btnBarBilheteiro_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles btnBarBilheteiro.LinkClicked
        RolarGrid("grupo_perfil", "Bilheteiro")
    End Sub
    Private Sub btnBarCadastro_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles btnBarCadastro.LinkClicked
        RolarGrid("grupo_perfil", "Cadastros")
    End Sub
    Private Sub btnBarCompras_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles btnBarCompras.LinkClicked
        RolarGrid("grupo_perfil", "Compras")
    End Sub
    Private Sub btnBarConfiguracoes_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles btnBarConfiguracoes.LinkClicked
        RolarGrid("grupo_perfil", "Configurações")
    End Sub
    Private Sub btnBarDocumentos_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles btnBarDocumentos.LinkClicked
        RolarGrid("grupo_perfil", "Documentos")
    End Sub
    Private Sub btnBarEstoque_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles btnBarEstoque.LinkClicked
        RolarGrid("grupo_perfil", "Estoque")
    End Sub
    Private Sub btnBarFianceiro_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles btnBarFianceiro.LinkClicked
        RolarGrid("grupo_perfil", "Financeiro")
    End Sub
    Private Sub btnBarGw_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles btnBarGw.LinkClicked
        RolarGrid("grupo_perfil", "Gw")
    End Sub
    Private Sub btnBarImposto_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles btnBarImposto.LinkClicked
        RolarGrid("grupo_perfil", "Impostos")
    End Sub
    Private Sub btnBarInformacoes_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles btnBarInformacoes.LinkClicked
        RolarGrid("grupo_perfil", "Informações e Alertas")
    End Sub
    Private Sub btnBarNfe_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles btnBarNfe.LinkClicked
        RolarGrid("grupo_perfil", "NFE")
    End Sub
    Private Sub btnBarOrcamento_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles btnBarOrcamento.LinkClicked
        RolarGrid("grupo_perfil", "Orcamentos")
    End Sub
    Private Sub btnBarPortaria_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles btnBarPortaria.LinkClicked
        RolarGrid("grupo_perfil", "Portaria")
    End Sub
    Private Sub btnBarRelatorios_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles btnBarRelatorios.LinkClicked
        RolarGrid("grupo_perfil", "Relatório de Cadastros")
    End Sub
    Private Sub btnBarVendas_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles btnBarVendas.LinkClicked
        RolarGrid("grupo_perfil", "Vendas")
    End Sub

#End Region

#Region "Grid / Grid View"

    Private Sub grdViewPerfil_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grdViewPerfil.CustomDrawCell

        ' TryCast yields Nothing if the sender is not a GridView, and that Nothing is passed on to
        ' ColocarImagens as it is.
        Dim viewGrid = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        ColocarImagens(e, viewGrid)

    End Sub
    Private Sub btnPesquisarHistorico_Click(sender As Object, e As EventArgs) Handles btnPesquisarHistorico.Click
        PesquisaHistorico()
    End Sub

#End Region

    ''' <summary>
    ''' The print-history button's state follows the selected tab, and the F9 shortcut checks
    ''' grpBtnImprimirHistorico.Visible to match.
    ''' </summary>
    Private Sub tabPaneUsuariosHistoricoPerfil_SelectedPageChanged(sender As Object, e As DevExpress.XtraBars.Navigation.SelectedPageChangedEventArgs) Handles tabPaneUsuariosHistoricoPerfil.SelectedPageChanged
        'Habilitando botao de imprimir na aba de historico de papeis
        HabilitarBotaoImprimirHistorico()
    End Sub

    Private Sub grdViewPerfil_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles grdViewPerfil.SelectionChanged
        SelecionaGrupo()
    End Sub
    ''' <summary>
    ''' Every attempt to open a cell editor goes through DesativarCelulas, which can cancel it.
    ''' </summary>
    Private Sub grdViewPerfil_ShowingEditor(sender As Object, e As CancelEventArgs) Handles grdViewPerfil.ShowingEditor
        DesativarCelulas(e)
    End Sub
    Private Sub cboNomePerfil_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboNomePerfil.SelectedValueChanged
        ' Picking another profile in the combo reloads the permission grid for it.
        CarregarGrid()
    End Sub
    Private Sub cboNomePerfil_EditValueChanged(sender As Object, e As EventArgs) Handles cboNomePerfil.EditValueChanged
        Try

            ' A negative SelectedIndex means the typed name is not in the list, so the form treats
            ' it as a new profile. A name from the list switches to update mode.
            If cboNomePerfil.SelectedIndex < 0 Then
                'Inserção
                AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
            Else
                'Atualização
                AcoesBotoesFormulario(OperacoesFormularioEnum.ALTERAR)
            End If

        Catch ex As Exception
            ' Unlike the other handlers, an error here is shown in a message box rather than
            ' logged through GravaErroGeral.
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try

    End Sub
    Private Sub btnAdm_Click(sender As Object, e As EventArgs) Handles btnAdm.Click
        ' Each preset button calls PreCadastroPerfil with its own profile name.
        PreCadastroPerfil("ADM")
    End Sub
    Private Sub btnCaixa_Click(sender As Object, e As EventArgs) Handles btnCaixa.Click
        PreCadastroPerfil("Caixa")
    End Sub
    Private Sub btnGerente_Click(sender As Object, e As EventArgs) Handles btnGerente.Click
        PreCadastroPerfil("Gerente")
    End Sub
    Private Sub btnBarBackOffice_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles btnBarBackOffice.LinkClicked
        ' Scrolls the grid to the Back-Office group, as the other nav links do.
        RolarGrid("grupo_perfil", "Back-Office")
    End Sub
    Private Sub RibbonControl1_Click(sender As Object, e As EventArgs) Handles RibbonControl1.Click

    End Sub
#End Region

End Class
