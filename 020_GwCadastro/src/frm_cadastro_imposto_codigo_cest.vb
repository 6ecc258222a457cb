' Form for maintaining CEST codes paired with NCM codes: it lists them in a grid and inserts,
' edits, deletes, prints and refreshes them from an online download. On first display,
' NovoFormLoad switches to the store in idLojaCadastro, logs the access, loads the grid and starts
' in CANCELAR mode with the fields locked. The mode in acaoFormulario is set only through
' AcoesBotoesFormulario, which then applies the operator's permission flags; Gravar, Novo and
' VerificaPermissoes branch on it. The caller must set the public store, operator and permission
' fields before showing the form. Closing only hides the form, so one instance is reused.
Option Compare Text
Imports System.Data.SqlClient
Imports CytaRio
Imports GwLicenca.Gw
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Public Class frm_cadastro_imposto_codigo_cest
    '==============================================================================================================================================================
    ' PROPRIEDADES
    '==============================================================================================================================================================
    Private utilitarios As New CytaRio.Funcoes
    ''' <summary>
    ''' Loaded by NovoFormLoad; Cliente(0) then supplies the store name in the header and the IdLoja
    ''' used by GravarLog and Excluir.
    ''' </summary>
    Private licenca As New GwLicenca.Gw.Licenca
    ''' <summary>
    ''' One shared Operacoes instance. Its Produtos.Ncm properties carry the parameters of each
    ''' database call and keep their values between calls, so every caller sets them again just
    ''' before calling.
    ''' </summary>
    Private cadastro As New Operacoes

    ''' <summary>
    ''' Passed to AlteraDadosEmpresa when the form loads; if the switch fails, loading stops there.
    ''' </summary>
    Public idLojaCadastro As Integer = 0
    Public CodigoOperadorLogado As Integer = 0
    Public NomeOperadorLogado As String = ""
    ''' <summary>
    ''' PerfilGravar, PerfilEditar and PerfilExcluir are read in VerificaPermissoes, after each mode
    ''' change.
    ''' </summary>
    Public PerfilVisualizar As Boolean = False
    Public PerfilGravar As Boolean = False
    Public PerfilEditar As Boolean = False
    Public PerfilExcluir As Boolean = False

    ''' <summary>
    ''' Current mode (INSERIR, ALTERAR or CANCELAR). It decides which buttons are on, the wording of
    ''' the success message and the action recorded in the log.
    ''' </summary>
    Private acaoFormulario As OperacoesFormularioEnum

    Public Sub New()
        InitializeComponent()
        ' Columns are built once, before any data is bound, so CarregaGridCest can rebind the
        ' DataSource many times without recreating them.
        CriaColunaGridCest()
    End Sub

    '==============================================================================================================================================================
    ' METODOS DO FORMULÁRIO
    '==============================================================================================================================================================

#Region "Metodos de formulários"

    ''' <summary>
    ''' The order matters: the licence must be read before the store switch, and the store must be
    ''' set before GravarLog reads IdLoja from Cliente(0).
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            licenca.ObterDadosLicenca()

            ' On failure the method exits before logging and loading the grid, so the buttons keep
            ' their designer state.
            If licenca.AlteraDadosEmpresa(idLojaCadastro) = False Then
                MsgBox("Não foi possível alterar loja selecionada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            GravarLog("O operador " & NomeOperadorLogado & " acessou a tela de cadastro de codigo cest", OperacoesFormularioEnum.ACESSO)
            lblEmpresa.Caption = licenca.Cliente(0).DadosFiscais.Fantasia
            CarregaGridCest()
            ' Starts locked: the text boxes are disabled and Gravar, Excluir, Imprimir and
            ' Atualizar are off until Novo or a grid row changes the mode.
            AcoesBotoesFormulario(OperacoesFormularioEnum.CANCELAR)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Acts only while the form is visible, so a second Escape or close on a hidden form does
    ''' nothing.
    ''' </summary>
    Public Sub Fechar()
        Try
            If Me.Visible = True Then
                ' DefaultButton2 makes No the default, so pressing Enter on the prompt keeps the
                ' form open.
                If Not (MsgBox("Deseja sair?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes) Then Exit Sub
                GravarLog("O operador " & NomeOperadorLogado & " fechou a tela de cadastro de codigo cest", OperacoesFormularioEnum.SAIDA)
                Me.Visible = False
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
#End Region
#Region "Metodos do grid de cest"
    ''' <summary>
    ''' The third argument is the visibility flag from the parameter list above, so only the cest
    ''' column shows. The ncm, descricao and other columns still exist in the bound table, so
    ''' ObterDadosGrid can read them from the focused row.
    ''' </summary>
    Public Sub CriaColunaGridCest()
        'Parâmetros - [gridView] [gridControl] [visible] [campo] [caption] [formatType - TEXTO,DATA ou NUMÈRICO] [readOnly] [allowSort] [anchor] [allowGroup] [allowFocus] [False] [False] [mostrarTotal] [Total] [Valor inicial total] [True] [emDestaque] [true] [true] [true] [True]
        Try
            utilitarios.CriaColunaGridGeral(grdViewCest, grdControlCest, True, "cest", "Código Cest", DevExpress.Utils.FormatType.Numeric, False, True, , True, True, True, , , False, 0, False, False, False, True, True, True, , , , , True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Count, False, True)
            utilitarios.CriaColunaGridGeral(grdViewCest, grdControlCest, False, "ncm", "Código Ncm", DevExpress.Utils.FormatType.Numeric, False, True, , False, True, True, , , True, 0, True, , , , True, True, , , , , True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True)
            utilitarios.CriaColunaGridGeral(grdViewCest, grdControlCest, False, "nome_operador", "Operador", DevExpress.Utils.FormatType.Numeric, False, True, , False, True, True, , , True, 0, True, , , , True, True, , , , , True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True)
            utilitarios.CriaColunaGridGeral(grdViewCest, grdControlCest, False, "datahora", "Data", DevExpress.Utils.FormatType.Custom, False, True, , False, True, True, , , True, 0, True, , , , True, True, , , , , True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True)
            utilitarios.CriaColunaGridGeral(grdViewCest, grdControlCest, False, "manual", "Inserção", DevExpress.Utils.FormatType.Numeric, False, True, , False, True, True, , , True, 0, True, , , , True, True, , , , , True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True)
            utilitarios.CriaColunaGridGeral(grdViewCest, grdControlCest, False, "descricao", "Descrição", DevExpress.Utils.FormatType.None, False, True, , False, False, True, , , True, 0, True, , , , True, True, , , , , True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, , True)
            grdViewCest.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Queries the table again on each call. Clearing DataSource first makes the grid drop the old
    ''' binding before it takes the new table.
    ''' </summary>
    Public Sub CarregaGridCest()
        Try
            grdControlCest.DataSource = Nothing
            grdControlCest.DataSource = cadastro.Produtos.Ncm.CarregaTabelaCest
            grdViewCest.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
#End Region

#Region "Objetos do formulários"
    ''' <summary>
    ''' Compares against the ASCII codes of the digits 0 to 9 and backspace (8). Any other key has
    ''' its KeyChar overwritten, so the text box does not accept it.
    ''' </summary>
    Public Sub PermiteApenasNumerosEBackSpace(e As System.Windows.Forms.KeyPressEventArgs, Optional CampoMoeda As Boolean = False)
        Try
            ' Currency mode also lets the comma (44) through as a decimal separator. Both callers
            ' in this form use the default digit-only mode.
            If CampoMoeda = True Then
                If (e.KeyChar < Chr(48) Or e.KeyChar > Chr(57)) And e.KeyChar <> Chr(8) And e.KeyChar <> Chr(44) Then
                    e.KeyChar = ""
                End If
            Else
                If (e.KeyChar < Chr(48) Or e.KeyChar > Chr(57)) And e.KeyChar <> Chr(8) Then
                    e.KeyChar = ""
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the underlying DataRow rather than the visible columns, so the hidden ncm and
    ''' descricao values are available. When no row is focused (for example an empty grid) it exits
    ''' without changing the mode.
    ''' </summary>
    Public Sub ObterDadosGrid()
        Try
            Dim linha As DataRow = grdViewCest.GetFocusedDataRow
            If IsNothing(linha) Then Exit Sub

            Me.txtCest.Text = linha("cest")
            Me.txtNcm.Text = linha("ncm")
            Me.txtDescricao.Text = linha("descricao").ToString
            ' Selecting a row switches to ALTERAR, which enables the fields and, with
            ' PerfilExcluir, the Excluir button.
            AcoesBotoesFormulario(OperacoesFormularioEnum.ALTERAR)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    Public Sub LimparCampos()
        Try
            Me.txtCest.Text = ""
            Me.txtNcm.Text = ""
            Me.txtDescricao.Text = ""
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Enter in the description and F5 reach this method directly, so the btnGravar.Enabled check
    ''' applies the mode and permission rules to those shortcuts as well. In CANCELAR the button is
    ''' off, so msgOperacao is always set once the checks pass.
    ''' </summary>
    Public Sub Gravar()
        Try
            If Not Me.btnGravar.Enabled Then Exit Sub
            Dim msgOperacao As String = ""
            If VerificaCampos() = False Then Exit Sub

            If acaoFormulario = OperacoesFormularioEnum.INSERIR Then
                msgOperacao = "inserido"
            ElseIf acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                ' Only edits ask for confirmation. No is the default answer, and choosing it
                ' leaves the fields and the mode unchanged.
                If (MsgBox("Deseja alterar este código Cest?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No) Then Exit Sub
                msgOperacao = "alterado"
            End If
            '------------------------------------

            cadastro.Produtos.Ncm.CodigoOperadorLogado = Me.CodigoOperadorLogado
            cadastro.Produtos.Ncm.NomeOperadorLogado = Me.NomeOperadorLogado
            ' The same save call is used for insert and edit. The form passes the operator, the
            ' two codes and the description, and no mode flag.
            cadastro.Produtos.Ncm.CodigoCest = txtCest.Text
            cadastro.Produtos.Ncm.CodigoNcm = txtNcm.Text
            ' Accents are removed from the description before storing it; an empty description is
            ' passed as an empty string without the conversion.
            cadastro.Produtos.Ncm.Descricao = If(Me.txtDescricao.Text <> "", utilitarios.RemoveAcentuacao(Me.txtDescricao.Text), "")

            If cadastro.Produtos.Ncm.GravarCodigoCest Then
                ' The log records the current mode as its action, and IdCestReferenteLog, read
                ' after the save, as the reference code.
                GravarLog("O código cest " & txtCest.Text & " para o ncm " & txtNcm.Text & " foi " & msgOperacao & " pelo operador " & NomeOperadorLogado, acaoFormulario, cadastro.Produtos.Ncm.IdCestReferenteLog)
                LimparCampos()
                CarregaGridCest()
                ' After an edit the form returns to INSERIR, so the cleared fields accept a new
                ' code. After an insert it is already in INSERIR and stays there.
                If acaoFormulario = OperacoesFormularioEnum.ALTERAR Then AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
                Me.txtCest.Focus()
                MsgBox("Código cest " & msgOperacao & " com sucesso!", MsgBoxStyle.Information, "Gw")
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Every mode change goes through here: it stores the mode, sets captions, icons and enabled
    ''' buttons, locks or unlocks the fields, and then applies permissions.
    ''' </summary>
    Public Sub AcoesBotoesFormulario(ByVal opcao As OperacoesFormularioEnum)
        'Parâmetros: [opcao - Inserir, Alterar ou Cancelar] 
        'Toda vez que a tela é acessada ou cancelada as opções que podem ser realizadas podem ser diferentes. 
        'Desta forma, de acordo com o botão acionado as opções poderam ser ligadas ou desligadas.         
        Try
            ' Stored before the Select and before VerificaPermissoes, because both read
            ' acaoFormulario rather than opcao.
            acaoFormulario = opcao
            Select Case Me.acaoFormulario
                ' INSERIR and ALTERAR differ only in the Gravar caption and icon, and in Excluir
                ' being enabled in ALTERAR.
                Case OperacoesFormularioEnum.INSERIR
                    '=========================
                    Me.btnNovo.Caption = "Cancelar" & vbNewLine & "(F3)"
                    Me.btnGravar.Enabled = True
                    Me.btnGravar.Caption = "Inserir" & vbNewLine & "(F5)"
                    Me.btnGravar.ImageOptions.LargeImage = My.Resources.save
                    Me.btnExcluir.Enabled = False
                    Me.btnImprimir.Enabled = True
                    Me.btnAtualizarTabela.Enabled = True
                    HabilitaCampos(True)
                Case OperacoesFormularioEnum.ALTERAR
                    Me.btnNovo.Caption = "Cancelar" & vbNewLine & "(F3)"
                    Me.btnGravar.Enabled = True
                    Me.btnGravar.Caption = "Alterar" & vbNewLine & "(F5)"
                    Me.btnGravar.ImageOptions.LargeImage = My.Resources.edit
                    Me.btnExcluir.Enabled = True
                    Me.btnImprimir.Enabled = True
                    Me.btnAtualizarTabela.Enabled = True
                    HabilitaCampos(True)
                ' In CANCELAR only Novo (and Voltar) stays usable. btnNovo reads "Novo" again, so
                ' the next press starts an insert.
                Case OperacoesFormularioEnum.CANCELAR
                    Me.btnNovo.Caption = "Novo" & vbNewLine & "(F3)"
                    Me.btnGravar.Enabled = False
                    Me.btnGravar.Caption = "Inserir" & vbNewLine & "(F5)"
                    Me.btnGravar.ImageOptions.LargeImage = My.Resources.save
                    Me.btnExcluir.Enabled = False
                    Me.btnImprimir.Enabled = False
                    Me.btnAtualizarTabela.Enabled = False
                    HabilitaCampos(False)
            End Select
            ' Runs last, so permissions can only turn off what the mode turned on, never the
            ' reverse.
            VerificaPermissoes()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Example: with PerfilGravar False and PerfilEditar True, Gravar is off in INSERIR but on in
    ''' ALTERAR. Without PerfilExcluir, Excluir is off in every mode.
    ''' </summary>
    Public Sub VerificaPermissoes()
        Try
            If Not Me.PerfilGravar And acaoFormulario = OperacoesFormularioEnum.INSERIR Then
                Me.btnGravar.Enabled = False
            End If
            If Not Me.PerfilExcluir Then
                Me.btnExcluir.Enabled = False
            End If
            If Not Me.PerfilEditar And acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                Me.btnGravar.Enabled = False
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' F3 and btnNovo toggle: from INSERIR or ALTERAR they cancel back to CANCELAR; from CANCELAR
    ''' they start INSERIR and focus the CEST box. The fields are cleared in every case.
    ''' </summary>
    Public Sub Novo()
        Try
            LimparCampos()
            If acaoFormulario = OperacoesFormularioEnum.INSERIR Or acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                AcoesBotoesFormulario(OperacoesFormularioEnum.CANCELAR)
            ElseIf acaoFormulario = OperacoesFormularioEnum.CANCELAR Then
                AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
                Me.txtCest.Focus()
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    Public Sub HabilitaCampos(ByVal habilitado As Boolean)
        Try
            txtCest.Enabled = habilitado
            txtNcm.Enabled = habilitado
            txtDescricao.Enabled = habilitado
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the code shown in the text boxes, which ObterDadosGrid or TazCestCadastrado filled,
    ''' not necessarily the focused grid row.
    ''' </summary>
    Public Sub Excluir()
        Try
            If Not Me.btnExcluir.Enabled Then Exit Sub
            If Me.txtCest.Text = "" Then
                MsgBox("Selecione um registro para exclusão!", MsgBoxStyle.Exclamation, "Gw")
                Me.txtCest.Focus()
                Exit Sub
            End If

            If MsgBox("Deseja excluir cadastro desse código cest?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                cadastro.Produtos.Ncm.NomeOperadorLogado = Me.NomeOperadorLogado
                cadastro.Produtos.Ncm.CodigoOperadorLogado = Me.CodigoOperadorLogado
                cadastro.Produtos.Ncm.CodigoCest = txtCest.Text
                cadastro.Produtos.Ncm.CodigoNcm = txtNcm.Text
                ' The linked-product check uses the store id and DadosFiscal.CodigoCest, so both
                ' are set before VerificaProdutoVinculadoAoCest. When it finds products, the
                ' method stops and deletes nothing.
                cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                cadastro.Produtos.DadosFiscal.CodigoCest = txtCest.Text
                If cadastro.Produtos.VerificaProdutoVinculadoAoCest = True Then
                    MsgBox("Não foi possível excluir Código Cest!" & vbNewLine & "Há produtos vinculados a este código cest.")
                    Exit Sub
                End If

                If cadastro.Produtos.Ncm.ExcluirCodigoCest Then
                    LimparCampos()
                    CarregaGridCest()
                    ' Same clean-up as after a save: the grid reloads and ALTERAR falls back to
                    ' INSERIR. Deletions are not written to the log here.
                    If acaoFormulario = OperacoesFormularioEnum.ALTERAR Then AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
                    Me.txtCest.Focus()
                    MsgBox("código cest excluído com sucesso!", MsgBoxStyle.Information, "Gw")
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Needs Imprimir enabled (that is, a mode other than CANCELAR) and at least one grid row
    ''' before it opens the print preview.
    ''' </summary>
    Public Sub ImprimirTabelaCest()
        Try
            If Not btnImprimir.Enabled Then Exit Sub

            If grdViewCest.RowCount <= 0 Then
                MsgBox("Não há registros para serem impressos!", MsgBoxStyle.Exclamation, "Gw")
                Exit Sub
            End If

            grdViewCest.ShowPrintPreview()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The whole form is disabled during the download. The KeyDown and grid KeyUp handlers check
    ''' Me.Enabled, so shortcuts are ignored until it finishes.
    ''' </summary>
    Public Sub AtualizarTabelaCest()
        Try
            If Not Me.btnAtualizarTabela.Enabled Then Exit Sub
            If (MsgBox("Você confirma a atualização da tabela do CEST?", vbYesNo, "Gw") = vbNo) Then Exit Sub
            Me.Enabled = False
            Call mdl_formularios.funcoesLocais.BarraStatus(Me, 1, 2, "Realizando o download da tabela, aguarde...")
            cadastro.Produtos.Ncm.CodigoOperadorLogado = Me.CodigoOperadorLogado
            cadastro.Produtos.Ncm.NomeOperadorLogado = Me.NomeOperadorLogado
            ' The operator fields are set beforehand because this call reads them from the shared
            ' Ncm object.
            cadastro.Produtos.Ncm.AtualizaTabelaCestOnline(True)
            CarregaGridCest()
            Call mdl_formularios.funcoesLocais.BarraFechar()
            Me.Enabled = True
            MsgBox("Operação concluída com sucesso!", vbInformation, "Gw")
        Catch ex As Exception
            ' The error path also closes the status bar and re-enables the form, so a failed
            ' download does not leave the screen locked.
            Call mdl_formularios.funcoesLocais.BarraFechar()
            Me.Enabled = True
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Runs when either code box loses focus and does nothing until both hold numbers. It checks
    ''' whether the pair already exists and chooses the mode: for example, a CEST and NCM that are
    ''' found fill in the stored description and switch to ALTERAR, while a new pair clears the
    ''' description and switches to INSERIR.
    ''' </summary>
    Public Sub TazCestCadastrado()
        Try
            Dim dt As New DataTable
            If Not IsNumeric(Me.txtNcm.Text) Or Not IsNumeric(Me.txtCest.Text) Then Exit Sub
            cadastro.Produtos.Ncm.CodigoCest = Me.txtCest.Text
            cadastro.Produtos.Ncm.CodigoNcm = Me.txtNcm.Text
            dt = cadastro.Produtos.Ncm.VerificaCestExiste
            If dt.Rows.Count > 0 Then
                Me.txtDescricao.Text = dt.Rows(0)("descricao")
                AcoesBotoesFormulario(OperacoesFormularioEnum.ALTERAR)
            Else
                Me.txtDescricao.Text = ""
                AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
#End Region

#Region "Log"
    ''' <summary>
    ''' Fills the shared Log object with the store, the operator, the fixed CADASTRO_CEST sector,
    ''' the action and the text, then saves it. The reference code defaults to 0 for access and exit
    ''' entries.
    ''' </summary>
    Public Sub GravarLog(ByVal descricaoOcorrencia As String, ByVal operacao As OperacoesFormularioEnum, Optional ByVal codigoReferencia As Integer = 0, Optional idTransacao As Integer = 0)
        Try

            cadastro.Log.Idloja = Me.licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Log.CodigoOperador = Me.CodigoOperadorLogado
            cadastro.Log.NomeOperador = Me.NomeOperadorLogado
            cadastro.Log.SetorOperacao = SetorOperacaoLogEnum.CADASTRO_CEST
            cadastro.Log.Acao = operacao
            cadastro.Log.DescricaoOperacao = descricaoOcorrencia
            cadastro.Log.CodigoReferencia = codigoReferencia
            cadastro.Log.GravaLogSistema(idTransacao)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
#End Region

    '==============================================================================================================================================================
    ' EVENTOS
    '==============================================================================================================================================================
    Public Function VerificaCampos() As Boolean
        ' Both codes must be numeric, and the first failure moves focus to the offending box. If
        ' an exception is caught, the function ends without a Return and yields False, so Gravar
        ' stops.
        Try
            If Not IsNumeric(txtCest.Text) Then
                MsgBox("O código cest informado é inválido!", MsgBoxStyle.Exclamation, "Gw")
                Me.txtCest.Focus()
                Return False
            End If
            If Not IsNumeric(txtNcm.Text) Then
                MsgBox("O código ncm informado é inválido!", MsgBoxStyle.Exclamation, "Gw")
                Me.txtNcm.Focus()
                Return False
            End If


            Return True
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Function
    Private Sub frm_cadastro_imposto_codigo_cest_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' WinForms raises Shown only on the first display, so showing the hidden instance again
        ' does not repeat NovoFormLoad.
        If Me.Visible = True Then NovoFormLoad()
    End Sub
    Private Sub frm_cadastro_imposto_codigo_cest_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing by the user is cancelled, so the form is only ever hidden and the same instance is
        ' reused. Fechar hides it after the operator confirms; removing this line would dispose
        ' the form on the first close.
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        e.Cancel = True
        Fechar()
    End Sub
    ''' <summary>
    ''' Each target method checks its own button's Enabled state, so the shortcut keys follow the
    ''' same mode and permission rules as the toolbar.
    ''' </summary>
    Private Sub frm_cadastro_imposto_codigo_cest_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Not Me.Enabled Then Exit Sub
        If e.KeyCode = Keys.F5 Then Gravar()
        If e.KeyCode = Keys.F6 Then Excluir()
        If e.KeyCode = Keys.F9 Then ImprimirTabelaCest()
        If e.KeyCode = Keys.F7 Then AtualizarTabelaCest()
        If e.KeyCode = Keys.F3 Then Novo()
        If e.KeyCode = Keys.Escape Then Fechar()
    End Sub
    Private Sub txtCest_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCest.KeyPress
        PermiteApenasNumerosEBackSpace(e)
    End Sub

    Private Sub txtNcm_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNcm.KeyPress
        PermiteApenasNumerosEBackSpace(e)
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnVoltar.ItemClick
        Fechar()
    End Sub

    ''' <summary>
    ''' Clicking a row loads it into the text boxes and puts the form into ALTERAR.
    ''' </summary>
    Private Sub grdViewCest_RowClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles grdViewCest.RowClick
        ObterDadosGrid()
    End Sub

    ''' <summary>
    ''' KeyUp fires after the grid has moved its focus, so ObterDadosGrid reads the newly focused
    ''' row when the user navigates with the arrow keys.
    ''' </summary>
    Private Sub grdViewCest_KeyUp(sender As Object, e As KeyEventArgs) Handles grdViewCest.KeyUp
        If Not Me.Enabled Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then ObterDadosGrid()
    End Sub

    ''' <summary>
    ''' Enter in the description saves directly, but only while Gravar is enabled in the current
    ''' mode.
    ''' </summary>
    Private Sub txtDescricao_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescricao.KeyDown
        If e.KeyCode = Keys.Enter And Me.btnGravar.Enabled Then Gravar()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnExcluir.ItemClick
        Excluir()
    End Sub

    ''' <summary>
    ''' Leaving either code box triggers the lookup, so the mode follows whatever pair is typed,
    ''' including one edited after a grid row was loaded.
    ''' </summary>
    Private Sub txtNcm_LostFocus(sender As Object, e As EventArgs) Handles txtNcm.LostFocus
        TazCestCadastrado()
    End Sub

    Private Sub txtCest_LostFocus(sender As Object, e As EventArgs) Handles txtCest.LostFocus
        TazCestCadastrado()
    End Sub

    ''' <summary>
    ''' Delete in the grid removes the record loaded in the text boxes, which the last click or
    ''' arrow navigation placed there.
    ''' </summary>
    Private Sub grdControlCest_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlCest.KeyDown
        If e.KeyCode = Keys.Delete And Me.btnExcluir.Enabled Then Excluir()
    End Sub

    ''' <summary>
    ''' Goes through the same enabled check and confirmation as F7.
    ''' </summary>
    Private Sub btnAtualizarTabela_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnAtualizarTabela.ItemClick
        AtualizarTabelaCest()
    End Sub


End Class
