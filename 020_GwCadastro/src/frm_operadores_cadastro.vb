' Windows Forms screen that lists the operators of the store in idLojaCadastro in a DevExpress
' grid grouped by profile. It shows the focused operator's details, photo and change history, and
' lets the user open the operator editor, delete an operator, toggle its disabled flag or send
' operators to the Live provider. The constructor builds the grid columns, and the data loads when
' the form is shown, after the licence switches to idLojaCadastro. Each data action copies the
' logged operator's code, name and profile flags, plus the target row's code, into the shared
' cadastro.Operadores or cadastro.Log object, calls the action, then reloads the grid and re-reads
' the focused row. Button state has two steps: AcoesBotoesFormulario records the mode in
' acaoFormulario and enables buttons, then verificarPermissoes disables whatever the Perfil flags
' forbid.
Option Compare Text

Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports GwOffice.EnumGw
Imports CytaRio


Public Class frm_operadores_cadastro
    ''' <summary>
    ''' Shared service object. Its Operadores and Log members act as parameter holders, so each
    ''' method here sets the properties it needs on them right before calling an action method.
    ''' </summary>
    Public cadastro As New Operacoes
    Dim utilitarios As New CytaRio.Funcoes
    Dim licenca As New GwLicenca.Gw.Licenca
    ''' <summary>
    ''' Public so the caller can set it after construction. NovoFormLoad hands it to the licence and
    ''' to cadastro.Operadores, and the list load and the editor use it.
    ''' </summary>
    Public idLojaCadastro As Integer = 0
    ''' <summary>
    ''' Mode last stored by AcoesBotoesFormulario. verificarPermissoes reads it to choose which
    ''' Perfil flags apply.
    ''' </summary>
    Dim acaoFormulario As OperacoesFormularioEnum
    ''' <summary>
    ''' Permission flags set by the caller; 0 converts to False. If they are left unset, ALTERAR
    ''' mode ends with Gravar and Excluir disabled by verificarPermissoes, and btnDesabilitar stays
    ''' off because it copies PerfilEditar.
    ''' </summary>
    Public PerfilGravar As Boolean = 0
    Public PerfilExcluir As Boolean = 0
    Public PerfilEditar As Boolean = 0
    ''' <summary>
    ''' Identity of the logged operator. It goes into every audit entry and acts as the acting
    ''' operator in every action, and Excluir compares it with the row's code to block
    ''' self-deletion. senhaOperadorLogado is passed to the editor as SenhaOperadorCadastrado.
    ''' </summary>
    Public CodigoOperadorLogado As Integer = 0
    Public NomeOperadorLogado As String = ""
    Public perfilOperadorLogado As String = ""
    Public senhaOperadorLogado As String = ""
    Sub New()
        InitializeComponent()
        ' The columns exist before any data is bound, so CarregaGridListaOperadores can group by
        ' perfil on every reload.
        CriaGridOperadoresLista()
    End Sub

    ''' <summary>
    ''' Runs from the Shown event. The licence is read first and switched to idLojaCadastro. If that
    ''' fails, the error and the close prompt appear, and loading stops whatever the answer, so no
    ''' list is bound.
    ''' </summary>
    Sub NovoFormLoad()
        Try
            licenca.ObterDadosLicenca()
            If licenca.AlteraDadosEmpresa(idLojaCadastro) = False Then
                MsgBox("Não foi possível selecionar a loja informada!", MsgBoxStyle.Critical, "Gw")
                Fechar()
                Exit Sub
            End If
            utilitarios.ObterConfigServidor()
            ' The Live ribbon group is shown only when the server configuration just read sets
            ' AtualizarLiveApp, so the Live button is not shown otherwise.
            If utilitarios.AtualizarLiveApp = False Then
                rpgOperadoresLive.Visible = False
            End If
            GravarLog("O operador " & NomeOperadorLogado & ", acessou a tela de cadastro de operadores.", OperacoesFormularioEnum.ACESSO)
            lblEmpresa.Caption = licenca.Cliente(0).DadosFiscais.Fantasia
            ' IdLoja is set before the list is loaded through the same Operadores object.
            cadastro.Operadores.IdLoja = idLojaCadastro
            CarregaGridListaOperadores()
            CapturaDadosOperadorSelecionado()
            ' Runs after CapturaDadosOperadorSelecionado, which may already have switched to
            ' ALTERAR for a focused row. This call disables Gravar, Excluir and Desabilitar again,
            ' so they stay off until the user clicks a row or moves with the arrow keys.
            AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
        Catch Ex As Exception
            utilitarios.GravaErroGeral(Ex, ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' The confirmation defaults to No, and only Yes logs the exit and closes the form. GravarLog
    ''' catches its own errors, so a failed log write does not stop Close.
    ''' </summary>
    Sub Fechar()
        Try
            If MessageBox.Show("Deseja sair?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                GravarLog("O operador " & NomeOperadorLogado & ", fechou a tela de cadastro de operadores.", OperacoesFormularioEnum.SAIDA)
                Close()
            End If
        Catch Ex As Exception
            utilitarios.GravaErroGeral(Ex, ModuloSistema.GERAL, True)
        End Try
    End Sub

#Region "Grid Condição: Carrregando a listagem de operadores"
    ''' <summary>
    ''' Defines every list column once. The field names must match the columns of the DataTable from
    ''' CarregaGridListaOperadores, and codigo, perfil and desabilitado are also read by name
    ''' elsewhere in this form. BestFitColumns sizes the columns after all of them exist.
    ''' </summary>
    Sub CriaGridOperadoresLista()
        Try
            utilitarios.CriaColunaGridGeral(grdViewListaOperdores, grdControlListaOperadores, True, "codigo", "Código", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewListaOperdores, grdControlListaOperadores, False, "nome", "Nome", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewListaOperdores, grdControlListaOperadores, False, "sobrenome", "Sobre Nome", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewListaOperdores, grdControlListaOperadores, False, "cep", "CEP", FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewListaOperdores, grdControlListaOperadores, False, "endereco", "Endereço", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewListaOperdores, grdControlListaOperadores, False, "numero", "Numero", FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewListaOperdores, grdControlListaOperadores, False, "complemento", "Complemento", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewListaOperdores, grdControlListaOperadores, False, "referencia", "Referencia", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewListaOperdores, grdControlListaOperadores, False, "bairro", "Bairro", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewListaOperdores, grdControlListaOperadores, False, "municipio", "Municipio", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewListaOperdores, grdControlListaOperadores, False, "cidade", "Cidade", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewListaOperdores, grdControlListaOperadores, False, "estado", "Estado", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewListaOperdores, grdControlListaOperadores, False, "telfixo", "Telefone Fixo", FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewListaOperdores, grdControlListaOperadores, False, "celular", "Celular", FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewListaOperdores, grdControlListaOperadores, False, "email", "Email", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewListaOperdores, grdControlListaOperadores, False, "perfil", "Perfil", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewListaOperdores, grdControlListaOperadores, False, "desabilitado", "Desabilitado", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewListaOperdores, grdControlListaOperadores, False, "funcao", "Cargo", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewListaOperdores, grdControlListaOperadores, False, "caminho_foto", "Caminho Foto", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            grdViewListaOperdores.BestFitColumns()
        Catch Ex As Exception
            utilitarios.GravaErroGeral(Ex, ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads every operator ordered by code, labels blank profiles and regroups the view by
    ''' perfil.
    ''' </summary>
    Sub CarregaGridListaOperadores()
        Try
            Dim dt As New DataTable

            ' Detaching first makes the grid drop the old table before the new one is bound.
            grdControlListaOperadores.DataSource = Nothing
            dt = cadastro.Operadores.CarregaGridListaOperadores(TipoContratoOperadorEnum.TODOS, OrdenacaoOperadorEnum.CODIGO)
            If dt.Rows.Count > 0 Then
                Dim colunaDesabilitado As Integer = dt.Rows(0).Item("desabilitado")
                For i As Integer = 0 To dt.Rows.Count - 1
                    ' A blank perfil is replaced in the DataTable before binding, so those
                    ' operators form their own labelled group. For example, two operators with
                    ' perfil "" appear together under "Usuários sem perfil".
                    If dt.Rows(i)("perfil") = "" Then
                        dt.Rows(i)("perfil") = "Usuários sem perfil"
                    End If
                Next
            End If
            grdControlListaOperadores.DataSource = dt
            ' Grouping is reapplied after each rebind, and all groups are expanded so every data
            ' row is visible. Group rows get negative row handles and no DataRow, which is why the
            ' handlers below test for a non-negative handle or a missing DataRow.
            grdViewListaOperdores.Columns("perfil").Group()
            grdViewListaOperdores.ExpandAllGroups()

        Catch Ex As Exception
            utilitarios.GravaErroGeral(Ex, ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the detail panel from the focused row and sets the button mode. A data row
    ''' switches to ALTERAR. A group row or no row, both with a negative handle, shows placeholders
    ''' and switches to INSERIR. History and permissions are then reloaded, unless a data-row handle
    ''' yields no DataRow, in which case the early Exit Sub skips them.
    ''' </summary>
    Sub CapturaDadosOperadorSelecionado()
        Try
            Dim dr As DataRow
            Dim dtFicha As New DataTable

            grdcontrolOperadoresContato.DataSource = Nothing
            pctFotoOperadorTelaInicial.Image = Nothing
            Dim FocusedRowHandle As Integer = grdViewListaOperdores.FocusedRowHandle
            If FocusedRowHandle >= 0 Then
                AcoesBotoesFormulario(OperacoesFormularioEnum.ALTERAR)
                dr = grdViewListaOperdores.GetFocusedDataRow
                If IsNothing(dr) Then Exit Sub
                If dr.Table.Columns.Count > 0 Then
                    ' Copies the focused row into a new one-row table with the same column names,
                    ' so the contact grid shows only this operator. Columns.Add(name) creates
                    ' String columns, so the copied values are held as text.
                    For x As Integer = 0 To dr.Table.Columns.Count - 1
                        dtFicha.Columns.Add(dr.Table.Columns.Item(x).ToString)
                    Next
                End If
                dtFicha.Rows.Add(dr.ItemArray)
            Else
                lblNomeOperadorCadastrado.Text = "Nome"
                lblCargoOperadorCadastrado.Text = "Cargo"
                pctFotoOperadorTelaInicial.Image = My.Resources.Resources.usuarioPadrao_48
                AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
            End If
            If dtFicha.Rows.Count > 0 Then
                ' The button offers the opposite of the current state: desabilitado 0 shows
                ' Desabilitar, 1 shows Habilitar. Any other value leaves the caption from the
                ' previous row in place.
                If dtFicha.Rows(0)("desabilitado") = 0 Then
                    btnDesabilitar.ImageOptions.LargeImage = My.Resources.Resources.desabilitarUsuario
                    btnDesabilitar.Caption = "Desabilitar" & ChrW(13) & ChrW(10) & "(F8)"
                End If
                If dtFicha.Rows(0)("desabilitado") = 1 Then
                    btnDesabilitar.ImageOptions.LargeImage = My.Resources.Resources.habilitarUsuario
                    btnDesabilitar.Caption = "Habilitar" & ChrW(13) & ChrW(10) & "(F8)"
                End If

                grdcontrolOperadoresContato.DataSource = dtFicha
                ' The photo path must be set before CarregaFotoUsuario fills the picture box that
                ' was cleared at the top of this method.
                cadastro.Operadores.CaminhoFoto = dtFicha.Rows(0)("caminho_foto")
                cadastro.Operadores.CarregaFotoUsuario(pctFotoOperadorTelaInicial)
                lblNomeOperadorCadastrado.Text = (dtFicha.Rows(0)("nome") & " " & dtFicha.Rows(0)("sobrenome")).ToString
                lblCargoOperadorCadastrado.Text = dtFicha.Rows(0)("funcao").ToString
            End If
            ' Runs for data rows and placeholders alike. Here verificarPermissoes trims what
            ' AcoesBotoesFormulario enabled above.
            CarregarHistorico()
            verificarPermissoes()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the disabled flag of the first selected row after confirmation. For example, a row
    ''' with desabilitado 0 gets the prompt "Deseja desabilitar" and is saved with 1, and a row with
    ''' 1 is saved with 0. Afterwards the list is reloaded, focus returns to the same row handle,
    ''' and the details are refreshed so the button caption flips.
    ''' </summary>
    Sub UsuarioHabilitadoDesabilitado()
        Try
            If grdViewListaOperdores.RowCount <= 0 Then Exit Sub
            ' Uses the selection, not the focused row. If nothing is selected, selectedRows(0)
            ' throws and the Catch logs the error.
            Dim selectedRows As Integer() = grdViewListaOperdores.GetSelectedRows
            Dim colunaDesabilitado As Integer
            Dim dr As DataRow = grdViewListaOperdores.GetDataRow(selectedRows(0))
            colunaDesabilitado = dr.Item("desabilitado")
            Dim msgConfirmacao As String
            If colunaDesabilitado = 0 Then
                msgConfirmacao = "desabilitar"
            Else
                msgConfirmacao = "habilitar"
            End If
            If MessageBox.Show("Deseja " & msgConfirmacao & " este usuário?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' Checked only after the user confirms. btnDesabilitar.Enabled carries the
                ' ALTERAR-mode and PerfilEditar conditions into this path.
                If IsNothing(dr) Or btnDesabilitar.Enabled = False Then
                    MsgBox("Por favor selecione um registro para habilitar ou desabilitar", MsgBoxStyle.Exclamation, "Gw")
                    grdViewListaOperdores.Focus()
                    Exit Sub
                End If

                If colunaDesabilitado = 0 Then colunaDesabilitado = 1 Else colunaDesabilitado = 0
                cadastro.Operadores.UsuarioDesabilitado = colunaDesabilitado
                cadastro.Operadores.NumeroDoCaixa = CInt(licenca.Cliente(0).DadosFiscais.NumeroCaixa)
                cadastro.Operadores.CodigoOperador = dr("codigo")
                cadastro.Operadores.NomeCompleto = NomeOperadorLogado
                cadastro.Operadores.CodigoOperadorLogado = CodigoOperadorLogado
                cadastro.Operadores.DesabilitarUsuario()
                CarregaGridListaOperadores()
                grdViewListaOperdores.FocusedRowHandle = selectedRows(0)
                CapturaDadosOperadorSelecionado()
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the mode, enables or disables the action buttons for it, then calls
    ''' verificarPermissoes, which can only disable further. INSERIR disables everything and stores
    ''' CANCELAR, which matches no case in verificarPermissoes. GRAVAR and EXCLUIR change no buttons
    ''' here and only record the mode; btnNovo is never disabled.
    ''' </summary>
    Sub AcoesBotoesFormulario(ByVal opcao As OperacoesFormularioEnum)
        Try
            acaoFormulario = opcao
            Select Case opcao
                Case OperacoesFormularioEnum.CANCELAR
                    ' Only CANCELAR restores the Novo caption with its F3 hint.
                    btnNovo.Caption = "Novo" & ChrW(13) & ChrW(10) & "(F3)"
                    btnGravar.Enabled = False
                    btnExcluir.Enabled = False
                    btnDesabilitar.Enabled = False
                Case OperacoesFormularioEnum.INSERIR
                    btnGravar.Enabled = False
                    btnExcluir.Enabled = False
                    btnDesabilitar.Enabled = False
                    acaoFormulario = OperacoesFormularioEnum.CANCELAR
                Case OperacoesFormularioEnum.ALTERAR
                    btnGravar.Enabled = True
                    btnExcluir.Enabled = True
                    ' For example, with PerfilEditar True and PerfilExcluir False, all three
                    ' buttons are enabled here, then verificarPermissoes turns Excluir off.
                    btnDesabilitar.Enabled = PerfilEditar
                Case OperacoesFormularioEnum.GRAVAR
                Case OperacoesFormularioEnum.EXCLUIR
            End Select
            verificarPermissoes()
        Catch Ex As Exception
            utilitarios.GravaErroGeral(Ex, ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Only ever disables buttons, never enables them, so it has to run after AcoesBotoesFormulario
    ''' has set the mode. btnDesabilitar follows PerfilEditar in AcoesBotoesFormulario.
    ''' </summary>
    Sub verificarPermissoes()
        Try
            ' AcoesBotoesFormulario never stores INSERIR, so from that path only GRAVAR reaches
            ' the first case.
            Select Case acaoFormulario
                Case OperacoesFormularioEnum.GRAVAR, OperacoesFormularioEnum.INSERIR 'AQUI É PASSADO O OPERADO LOGADO NECESSARIO VALIDAR SE O MESMO TEM PERMISSÃO DE GRAVAÇÃO OU IDEXCLUSAO
                    If PerfilGravar = False Then
                        btnGravar.Enabled = False
                    End If
                    If PerfilExcluir = False Then
                        btnExcluir.Enabled = False
                    End If
                ' In ALTERAR, btnGravar opens editing of the focused operator, so PerfilEditar
                ' gates it rather than PerfilGravar.
                Case OperacoesFormularioEnum.ALTERAR
                    If PerfilEditar = False Then
                        btnGravar.Enabled = False
                    End If
                    If PerfilExcluir = False Then
                        btnExcluir.Enabled = False
                    End If
                Case OperacoesFormularioEnum.EXCLUIR
                    If PerfilExcluir = False Then
                        btnExcluir.Enabled = False
                    End If
            End Select
        Catch Ex As Exception
            utilitarios.GravaErroGeral(Ex, ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Called for every cell by RowCellStyle, and group rows have no DataRow, so they are skipped.
    ''' Disabled operators (desabilitado 1) are drawn white on gray. For 0, New Color is
    ''' Color.Empty, which clears both colors so the cell uses the view's own appearance.
    ''' </summary>
    Sub PintarUsuarioBloqueado(ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs)
        Try
            Dim dr As DataRow = grdViewListaOperdores.GetDataRow(e.RowHandle)
            If IsNothing(dr) Then Exit Sub
            If dr.Item("desabilitado") = 1 Then
                e.Appearance.BackColor = System.Drawing.Color.Gray
                e.Appearance.ForeColor = System.Drawing.Color.White
            End If
            If dr.Item("desabilitado") = 0 Then
                e.Appearance.BackColor = New Color
                e.Appearance.ForeColor = New Color
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.GERAL, True)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Deletes the focused operator after three guards: a focused data row with btnExcluir enabled,
    ''' a row that is not the logged operator, and a confirmation that defaults to No.
    ''' </summary>
    Sub Excluir()
        Try
            If grdViewListaOperdores.RowCount <= 0 Then Exit Sub
            Dim dr As DataRow = grdViewListaOperdores.GetFocusedDataRow()
            If IsNothing(dr) Or btnExcluir.Enabled = False Then
                MsgBox("Por favor selecione um registro para exclusão!", MsgBoxStyle.Exclamation, "Gw")
                grdViewListaOperdores.Focus()
                Exit Sub
            End If
            ' For example, with CodigoOperadorLogado 7, the row with codigo 7 cannot be deleted
            ' even when PerfilExcluir is True.
            If CodigoOperadorLogado = dr("codigo") Then
                MsgBox("Não foi possível excluir registro!" & vbNewLine & "Operador cadastro é o mesmo que o operador logado!", MsgBoxStyle.Exclamation, "Gw")
                Exit Sub
            End If
            If MessageBox.Show("Deseja realmente excluir este usuário?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                cadastro.Operadores.NumeroDoCaixa = CInt(licenca.Cliente(0).DadosFiscais.NumeroCaixa)
                cadastro.Operadores.CodigoOperador = dr("codigo")
                cadastro.Operadores.NomeCompleto = NomeOperadorLogado
                cadastro.Operadores.CodigoOperadorLogado = CodigoOperadorLogado
                ' The same permission flag that gated the button is passed on to
                ' cadastro.Operadores.Excluir.
                cadastro.Operadores.PerfilExcluir = PerfilExcluir
                cadastro.Operadores.Excluir()
                ' The list is reloaded and the details are refreshed from whatever row now has
                ' focus, before the success message appears.
                CarregaGridListaOperadores()
                CapturaDadosOperadorSelecionado()
                MsgBox("Exclusão realizada com sucesso!", MsgBoxStyle.Information, "Gw")
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the change history of the focused operator into the history grid. With no focused data
    ''' row it returns before clearing, so the grid keeps the previous operator's history.
    ''' </summary>
    Sub CarregarHistorico()
        Try
            If grdViewListaOperdores.RowCount <= 0 Then Exit Sub
            Dim dr As DataRow = grdViewListaOperdores.GetFocusedDataRow()
            If IsNothing(dr) Then Exit Sub

            ' cadastro.Log is shared with GravarLog, so store, sector and reference code are all
            ' set here before GerarLog. The store is read from the licence data, not from
            ' idLojaCadastro.
            cadastro.Log.Idloja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            cadastro.Log.SetorOperacao = SetorOperacaoLogEnum.CADASTRO_OPERADORES
            cadastro.Log.CodigoReferencia = dr("codigo")

            grdControlHistoricoExcluidos.DataSource = Nothing
            grdControlHistoricoExcluidos.DataSource = cadastro.Log.GerarLog(False, False)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the operator editor through cadastro.Operadores, either for the focused row (ALTERAR)
    ''' or for a new record (INSERIR). AcoesBotoesFormulario runs first, so after INSERIR the
    ''' Gravar, Excluir and Desabilitar buttons remain disabled once the editor call returns. The
    ''' list is then reloaded and the contact grid and photo are cleared, while the name and cargo
    ''' labels keep their last text.
    ''' </summary>
    Sub EditarNovo(ByVal opcao As OperacoesFormularioEnum)
        Try
            AcoesBotoesFormulario(opcao)
            cadastro.Operadores.SetorPermissao = DescricaoPerfilEnum.GERENCIAMENTO_OPERADORES


            If opcao = OperacoesFormularioEnum.ALTERAR Then
                Dim dr As DataRow = grdViewListaOperdores.GetFocusedDataRow()
                ' This checks that a data row is focused and that its table has rows.
                If IsNothing(dr) OrElse dr.Table.Rows.Count <= 0 Then
                    MsgBox("Selecionar pelo menos um registro para editar!")
                    AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
                    Exit Sub
                End If
                cadastro.Operadores.IdLoja = idLojaCadastro
                ' Passes the row's code and disabled flag along with the logged operator's
                ' context. SenhaOperadorCadastrado receives senhaOperadorLogado.
                cadastro.Operadores.CodigoOperador = dr("codigo").ToString
                cadastro.Operadores.Desabilitado = dr("desabilitado")
                cadastro.Operadores.NomeCompleto = NomeOperadorLogado
                cadastro.Operadores.CodigoOperadorLogado = CodigoOperadorLogado
                cadastro.Operadores.PerfilEditar = PerfilEditar
                cadastro.Operadores.PerfilExcluir = PerfilExcluir
                cadastro.Operadores.PerfilGravar = PerfilGravar
                cadastro.Operadores.PerfilOperadorLogado = perfilOperadorLogado
                cadastro.Operadores.SenhaOperadorCadastrado = senhaOperadorLogado
                cadastro.Operadores.AbreTelaCadastroOperadorNovo()
                CarregaGridListaOperadores()
                grdcontrolOperadoresContato.DataSource = Nothing
                pctFotoOperadorTelaInicial.EditValue = Nothing

            End If
            If opcao = OperacoesFormularioEnum.INSERIR Then
                ' Same context as ALTERAR, but CodigoOperador is 0 and Desabilitado is not
                ' assigned, so it keeps any value an earlier ALTERAR wrote on the same object.
                cadastro.Operadores.CodigoOperador = 0
                cadastro.Operadores.IdLoja = idLojaCadastro
                cadastro.Operadores.NomeCompleto = NomeOperadorLogado
                cadastro.Operadores.CodigoOperadorLogado = CodigoOperadorLogado
                cadastro.Operadores.PerfilEditar = PerfilEditar
                cadastro.Operadores.PerfilExcluir = PerfilExcluir
                cadastro.Operadores.PerfilGravar = PerfilGravar
                cadastro.Operadores.PerfilOperadorLogado = perfilOperadorLogado
                cadastro.Operadores.SenhaOperadorCadastrado = senhaOperadorLogado
                cadastro.Operadores.AbreTelaCadastroOperadorNovo()
                CarregaGridListaOperadores()
                grdcontrolOperadoresContato.DataSource = Nothing
                pctFotoOperadorTelaInicial.EditValue = Nothing
            End If
        Catch Ex As Exception
            utilitarios.GravaErroGeral(Ex, ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the focused operator's phones (eTelefone True) or e-mails in a message box, one per
    ''' line. For example, two contact rows with ddd 11 and telefone 1234 and 5678 give "(11) 1234"
    ''' and "(11) 5678" on separate lines. Nothing is shown when the contact table is empty or the
    ''' text stays empty.
    ''' </summary>
    Sub VisualizaEmailTelefone(ByVal eTelefone As Boolean)
        Try
            If grdViewListaOperdores.RowCount <= 0 Then Exit Sub
            Dim dr As DataRow = grdViewListaOperdores.GetFocusedDataRow()
            Dim dtContato As New DataTable
            Dim opcoesMsg As New DevExpress.XtraEditors.XtraMessageBoxArgs
            Dim mensagem As String

            mensagem = ""
            If IsNothing(dr) Then Exit Sub
            ' cadastro is a public field that outside code can reassign, so a Nothing value is
            ' replaced by a new Operacoes before use.
            If IsNothing(cadastro) Then cadastro = New Operacoes
            cadastro.Operadores.CodigoOperador = dr("codigo").ToString
            ' The store comes from the licence data here, while the list load uses idLojaCadastro.
            cadastro.Operadores.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            dtContato = cadastro.Operadores.CarregaDadosContato
            If dtContato.Rows.Count > 0 Then
                For i As Integer = 0 To dtContato.Rows.Count - 1
                    If eTelefone = True Then
                        ' The first entry starts the text and each later one is prefixed with a
                        ' line break, so there is no leading or trailing newline.
                        If mensagem = "" Then
                            mensagem = "(" & dtContato.Rows(i)("ddd") & ") " & dtContato.Rows(i)("telefone")
                        Else
                            mensagem += vbNewLine & "(" & dtContato.Rows(i)("ddd") & ") " & dtContato.Rows(i)("telefone")
                        End If
                    Else
                        If mensagem = "" Then
                            mensagem = dtContato.Rows(i)("email")
                        Else
                            mensagem += vbNewLine & dtContato.Rows(i)("email")
                        End If
                    End If
                Next
                If mensagem <> "" Then
                    ' A Delay of 0 leaves auto-close off, so the box stays until the single OK
                    ' button, which is the default, is pressed.
                    opcoesMsg.AutoCloseOptions.Delay = 0
                    opcoesMsg.AutoCloseOptions.ShowTimerOnDefaultButton = False
                    opcoesMsg.DefaultButtonIndex = 0  ' Focar botao ok 
                    opcoesMsg.Caption = IIf(eTelefone = True, "Telefone", "Email")
                    opcoesMsg.Text = mensagem
                    opcoesMsg.Buttons = New DialogResult() {DialogResult.OK}
                    DevExpress.XtraEditors.XtraMessageBox.Show(opcoesMsg).ToString()
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.GERAL, True)
        End Try

    End Sub

    ''' <summary>
    ''' Writes one audit entry for the logged operator in the CADASTRO_OPERADORES sector. Every Log
    ''' property used here is set on each call because cadastro.Log is shared with
    ''' CarregarHistorico. The calls in this form pass only description and action, so reference
    ''' code and transaction default to 0. Errors go to GravaErroGeral and are not rethrown, so
    ''' callers carry on.
    ''' </summary>
    Sub GravarLog(ByVal descricaoOcorrencia As String, ByVal operacao As OperacoesFormularioEnum, Optional ByVal codigoReferencia As Integer = 0, Optional ByVal idTransacao As Integer = 0)
        Try
            cadastro.Log.Idloja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            cadastro.Log.CodigoOperador = CodigoOperadorLogado
            cadastro.Log.NomeOperador = NomeOperadorLogado
            cadastro.Log.SetorOperacao = SetorOperacaoLogEnum.CADASTRO_OPERADORES
            cadastro.Log.Acao = operacao
            cadastro.Log.DescricaoOperacao = descricaoOcorrencia
            cadastro.Log.CodigoReferencia = codigoReferencia
            cadastro.Log.GravaLogSistema(idTransacao)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Sends operators to the Live provider after a confirmation that defaults to Yes. The form is
    ''' disabled during the call, so the key handlers, which check Me.Enabled, ignore shortcuts. The
    ''' Catch re-enables it too, so a failure does not leave the form locked.
    ''' </summary>
    Sub OperadoresLive()
        Try
            If MessageBox.Show("Você confirma o envio dos operadores para o provedor?" & ControlChars.NewLine & ControlChars.NewLine & "Atenção: Somente operadores com o perfil ( Permitir acesso ao App Live ) habilitado , serão enviado ao provedor!", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then Exit Sub
            Me.Enabled = False
            cadastro.Operadores.GravaOperadoresLive()
            Me.Enabled = True
            MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            Me.Enabled = True
            utilitarios.GravaErroGeral(ex, ModuloSistema.GERAL, True)
        End Try
    End Sub

#Region "Bloco de Eventos da tela"
    ''' <summary>
    ''' Loading is tied to Shown rather than the constructor, so idLojaCadastro, the Perfil flags
    ''' and the operator fields set by the caller after New are already in place.
    ''' </summary>
    Private Sub frm_operadores_cadastro_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Me.Visible = True Then NovoFormLoad()
    End Sub

    ''' <summary>
    ''' Each shortcut checks the matching button's Enabled state, so mode and permissions apply to
    ''' the keyboard the same way. F5 edits like btnGravar, and F3 opens a new record.
    ''' </summary>
    Private Sub frm_operadores_cadastro_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If Me.Enabled = False Then Exit Sub
        If e.KeyCode = Keys.Escape Then Fechar()
        If e.KeyCode = Keys.F8 And btnDesabilitar.Enabled = True Then UsuarioHabilitadoDesabilitado()
        If e.KeyCode = Keys.F6 And btnExcluir.Enabled = True Then Excluir()
        If e.KeyCode = Keys.F9 And rbnGrpImprimirHistorico.Visible = True Then tlGrdViewHistoricoExcluidos.ShowPrintPreview()
        If e.KeyCode = Keys.F5 And btnGravar.Enabled = True Then EditarNovo(OperacoesFormularioEnum.ALTERAR)
        If e.KeyCode = Keys.F3 And btnNovo.Enabled = True Then EditarNovo(OperacoesFormularioEnum.INSERIR)
    End Sub

    Private Sub btnSair_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSair.ItemClick
        Fechar()
    End Sub

    Private Sub grdViewListaOperdores_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles grdViewListaOperdores.RowClick
        CapturaDadosOperadorSelecionado()
    End Sub

    ''' <summary>
    ''' Arrow keys move the focus without raising RowClick, so the details are refreshed here.
    ''' </summary>
    Private Sub grdViewListaOperdores_KeyUp(sender As Object, e As KeyEventArgs) Handles grdViewListaOperdores.KeyUp
        If Me.Enabled = False Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CapturaDadosOperadorSelecionado()
        End If
    End Sub

    Private Sub grdViewListaOperdores_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewListaOperdores.RowCellStyle
        PintarUsuarioBloqueado(e)
    End Sub

    Private Sub btnDesabilitar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDesabilitar.ItemClick
        UsuarioHabilitadoDesabilitado()
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        Excluir()
    End Sub

    ''' <summary>
    ''' Gravar opens the editor for the focused operator; it does not save anything on this form.
    ''' </summary>
    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        EditarNovo(OperacoesFormularioEnum.ALTERAR)
    End Sub

    ''' <summary>
    ''' F9 in the form's KeyUp prints the same history view, but only while rbnGrpImprimirHistorico
    ''' is visible.
    ''' </summary>
    Private Sub btnImprimirHistorico_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirHistorico.ItemClick
        tlGrdViewHistoricoExcluidos.ShowPrintPreview()
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        EditarNovo(OperacoesFormularioEnum.INSERIR)
    End Sub

    ''' <summary>
    ''' Double-click takes the same EditarNovo(ALTERAR) path as F5 and Enter.
    ''' </summary>
    Private Sub grdViewListaOperdores_DoubleClick(sender As Object, e As EventArgs) Handles grdViewListaOperdores.DoubleClick
        EditarNovo(OperacoesFormularioEnum.ALTERAR)
    End Sub

    ''' <summary>
    ''' Enter edits and Delete deletes, each only while the matching button is enabled.
    ''' </summary>
    Private Sub grdViewListaOperdores_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewListaOperdores.KeyDown
        If e.KeyCode = Keys.Enter And btnGravar.Enabled = True Then EditarNovo(OperacoesFormularioEnum.ALTERAR)
        If e.KeyCode = Keys.Delete And btnExcluir.Enabled = True Then Excluir()
    End Sub

    ''' <summary>
    ''' Dispatches on the panel button's caption, so the captions must stay "Telefone" and "Email".
    ''' Option Compare Text makes this match ignore case.
    ''' </summary>
    Private Sub winBtnPainelContato_ButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles winBtnPainelContato.ButtonClick
        Try
            Dim nomeBotao As String = e.Button.Properties.Caption
            Select Case nomeBotao
                Case "Telefone"
                    VisualizaEmailTelefone(True)
                Case "Email"
                    VisualizaEmailTelefone(False)
            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnOperadoresLive_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOperadoresLive.ItemClick
        OperadoresLive()
    End Sub
#End Region

End Class
