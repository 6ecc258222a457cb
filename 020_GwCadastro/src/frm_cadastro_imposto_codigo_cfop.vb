' Maintains the list of CFOP codes for a chosen store. A grid lists the codes of the operation
' type picked in rdoTipoOperacao, two text boxes edit one code and its description, and ribbon
' buttons or function keys insert, alter, delete, refresh the table online and print. The mode
' lives in acaoFormulario, which changes only through AcoesBotoesFormulario; that method sets the
' button captions and enabling, then applies the profile flags. Gravar, Excluir,
' AtualizarTabelaCfop and ImprimirListaCfop do nothing while their button is disabled, so the mode
' also gates the shortcut keys. Every lookup, write and log goes through the shared cadastro
' object, whose Cfop properties must be filled before each call.
Option Compare Text

Public Class frm_cadastro_imposto_codigo_cfop
    Dim utilitarios As New CytaRio.Funcoes
    Dim licenca As New GwLicenca.Gw.Licenca
    ''' <summary>
    ''' cadastro keeps its state between calls: values set on cadastro.Produtos.Cfop, such as
    ''' CodigoCfop and Entrada, stay there for the next call. Each method therefore assigns every
    ''' property it relies on just before calling.
    ''' </summary>
    Dim cadastro As New GwCadastro.Operacoes

    ''' <summary>
    ''' Must be set before the form is shown. NovoFormLoad passes it to licenca.AlteraDadosEmpresa
    ''' and stops loading if that call fails.
    ''' </summary>
    Public idLojaCadastro As Integer = 0

    ''' <summary>
    ''' Copied into every log entry and onto cadastro before each write, delete or refresh.
    ''' </summary>
    Public CodigoOperadorLogado As Integer = 0
    Public NomeOperadorLogado As String = ""

    ''' <summary>
    ''' All profile flags start False. Unless the caller sets them, VerificaPermissoes keeps Gravar
    ''' disabled in both modes and Excluir always disabled.
    ''' </summary>
    Public PerfilVisualizar As Boolean = False
    Public PerfilGravar As Boolean = False
    Public PerfilEditar As Boolean = False
    Public PerfilExcluir As Boolean = False

    'Variáveis de controle do formulário
    Dim acaoFormulario As OperacoesFormularioEnum

    ''' <summary>
    ''' The grid columns are built once here, before any data exists. CarregaGridCfop only rebinds
    ''' the data source later.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        CriaGridCfop()
    End Sub

    ''' <summary>
    ''' Runs each time the form is shown. Licence data is loaded first because GravarLog reads the
    ''' store id from licenca.Cliente(0). If the store switch fails, it returns before logging or
    ''' loading the grid. On success it ends in CANCELAR mode, with the fields disabled and only
    ''' Novo available.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            licenca.ObterDadosLicenca()

            If Not licenca.AlteraDadosEmpresa(idLojaCadastro) Then
                MsgBox("Erro ao obter dados da loja selecionada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            GravarLog("O Operador " & NomeOperadorLogado & " acessou a tela de cadastro de CFOP.", OperacoesFormularioEnum.ACESSO)

            CarregaGridCfop()

            AcoesBotoesFormulario(OperacoesFormularioEnum.CANCELAR)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Acts only while the form is visible. The confirmation defaults to No, and the exit is logged
    ''' before the form is hidden.
    ''' </summary>
    Public Sub Fechar()
        Try
            If Visible = True Then
                If MsgBox("Deseja sair?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                    GravarLog("O operador " & NomeOperadorLogado & " fechou a tela de cadastro de CFOP.", OperacoesFormularioEnum.SAIDA)
                    Visible = False
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each call adds one column. The fourth argument is the data field it binds to and the fifth
    ''' is its caption. The long positional flag lists are passed through to the utilities routine
    ''' unchanged.
    ''' </summary>
    Public Sub CriaGridCfop()
        Try
            utilitarios.CriaColunaGridGeral(grdViewCfop, grdControlCfop, True, "cfop", "Código Cfop", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", False, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewCfop, grdControlCfop, False, "manual", "Inserção", DevExpress.Utils.FormatType.DateTime, False, True, "", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewCfop, grdControlCfop, False, "entrada", "Tipo de Operação", DevExpress.Utils.FormatType.None, False, True, "", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewCfop, grdControlCfop, False, "descricao", "Descrição", DevExpress.Utils.FormatType.None, False, True, "", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewCfop, grdControlCfop, False, "nome_operador", "Operador", DevExpress.Utils.FormatType.None, False, True, "", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewCfop, grdControlCfop, False, "datahora", "Data", DevExpress.Utils.FormatType.Custom, False, True, "", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' No data is bound yet, so at this point the widths fit only the headers.
            ' CarregaGridCfop fits them again after loading.
            grdViewCfop.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The grid is filtered by the radio group's EditValue, which is copied into Cfop.Entrada
    ''' before the fetch. Clearing DataSource first forces the grid to bind to the newly fetched
    ''' result.
    ''' </summary>
    Public Sub CarregaGridCfop()
        Try
            cadastro.Produtos.Cfop.Entrada = rdoTipoOperacao.EditValue
            grdControlCfop.DataSource = Nothing
            grdControlCfop.DataSource = cadastro.Produtos.Cfop.CarregaGridCfop
            grdViewCfop.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Any key other than a digit or Backspace is cancelled by replacing KeyChar with NullChar,
    ''' which the text box ignores. For example, "a" is dropped and "5" passes. With CampoMoeda
    ''' True, a comma also passes. Only typed keys are filtered, so Gravar and Excluir still check
    ''' IsNumeric.
    ''' </summary>
    Public Sub PermiteApenasNumerosEBackSpace(e As System.Windows.Forms.KeyPressEventArgs, Optional ByVal CampoMoeda As Boolean = False)
        Try
            If CampoMoeda = True Then
                If ((e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> ControlChars.Back) And e.KeyChar <> ","c Then
                    e.KeyChar = ControlChars.NullChar
                End If
            Else
                If ((e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> ControlChars.Back) Then
                    e.KeyChar = ControlChars.NullChar
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the focused grid row into the edit fields and switches to ALTERAR. With no focused
    ''' row it returns without touching the fields or the mode.
    ''' </summary>
    Public Sub ObterDadosDaGrid()
        Try
            Dim dtRow As DataRow = grdViewCfop.GetFocusedDataRow()

            If IsNothing(dtRow) Then Exit Sub

            LimparCampos()

            ' The cfop value is assigned through implicit conversion, so a DBNull would throw and
            ' be logged. The description uses ToString, which turns DBNull into an empty string.
            txtCfop.Text = dtRow("cfop")
            txtDescricao.Text = dtRow("descricao").ToString

            AcoesBotoesFormulario(OperacoesFormularioEnum.ALTERAR)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    Public Sub LimparCampos()
        Try
            txtCfop.Text = ""
            txtDescricao.Text = ""
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F3 and the Novo button toggle the mode. From INSERIR or ALTERAR it cancels to CANCELAR; from
    ''' CANCELAR it enters INSERIR and focuses the code box. The fields are cleared in every case.
    ''' </summary>
    Public Sub Novo()
        Try
            If acaoFormulario = OperacoesFormularioEnum.INSERIR Or acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                AcoesBotoesFormulario(OperacoesFormularioEnum.CANCELAR)
            ElseIf acaoFormulario = OperacoesFormularioEnum.CANCELAR Then
                AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
                txtCfop.Focus()
            End If

            LimparCampos()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' This is the only place acaoFormulario changes. Chr(13) &amp; Chr(10) puts the shortcut key
    ''' on a second caption line. VerificaPermissoes runs last, so profile restrictions override
    ''' whatever the chosen case enabled. A value other than the three handled ones only updates
    ''' acaoFormulario before the permission check.
    ''' </summary>
    Public Sub AcoesBotoesFormulario(opcao As OperacoesFormularioEnum)
        Try
            acaoFormulario = opcao

            Select Case opcao
                Case OperacoesFormularioEnum.INSERIR
                    btnNovo.Caption = "Cancelar" & Chr(13) & Chr(10) & "(F3)"
                    btnGravar.Caption = "Inserir" & Chr(13) & Chr(10) & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.save
                    btnGravar.Enabled = True
                    btnExcluir.Enabled = False
                    btnAtualizarTabela.Enabled = True
                    btnImprimir.Enabled = True
                    HabilitaCampos(True)
                Case OperacoesFormularioEnum.ALTERAR
                    btnNovo.Caption = "Cancelar" & Chr(13) & Chr(10) & "(F3)"
                    btnGravar.Caption = "Alterar" & Chr(13) & Chr(10) & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.edit
                    btnGravar.Enabled = True
                    btnExcluir.Enabled = True
                    btnAtualizarTabela.Enabled = True
                    btnImprimir.Enabled = True
                    HabilitaCampos(True)
                ' This is the resting mode: the fields are disabled and writing, deleting,
                ' refreshing and printing are all blocked until Novo or a grid row selects a mode.
                Case OperacoesFormularioEnum.CANCELAR
                    btnNovo.Caption = "Novo" & Chr(13) & Chr(10) & "(F3)"
                    btnGravar.Caption = "Inserir" & Chr(13) & Chr(10) & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.save
                    btnGravar.Enabled = False
                    btnExcluir.Enabled = False
                    btnAtualizarTabela.Enabled = False
                    btnImprimir.Enabled = False
                    HabilitaCampos(False)
            End Select

            VerificaPermissoes()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' This check can only disable buttons, never enable them. For example, in ALTERAR with
    ''' PerfilEditar False, Gravar ends disabled even though the ALTERAR case enabled it. Excluir is
    ''' disabled whenever PerfilExcluir is False, whatever the mode.
    ''' </summary>
    Public Sub VerificaPermissoes()
        Try
            ' A partir do formulário 'Perfil Usuário' verifica as permissões de usurário
            If PerfilGravar = False And acaoFormulario = OperacoesFormularioEnum.INSERIR Then btnGravar.Enabled = False
            If PerfilExcluir = False Then btnExcluir.Enabled = False
            If PerfilEditar = False And acaoFormulario = OperacoesFormularioEnum.ALTERAR Then btnGravar.Enabled = False
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    Public Sub Gravar()
        Try
            ' Verifica se o botão não está bloqueado
            If btnGravar.Enabled = False Then Exit Sub

            Dim tipoAcao As String = ""

            ' Verificações
            If Not IsNumeric(txtCfop.Text) Then
                MsgBox("Digite um código de Cfop válido!", MsgBoxStyle.Exclamation, "Gw")
                txtCfop.Focus()
                Exit Sub
            End If

            ' The text is compared with 0 numerically, so "0" is rejected here. The IsNumeric
            ' check above keeps this conversion from throwing.
            If txtCfop.Text <= 0 Then
                MsgBox("Digite um código de Cfop válido!", MsgBoxStyle.Exclamation, "Gw")
                txtCfop.Focus()
                Exit Sub
            End If

            ' tipoAcao only feeds the log and the messages. The ALTERAR confirmation defaults to
            ' No.
            If acaoFormulario = OperacoesFormularioEnum.INSERIR Then
                tipoAcao = "inserido"
            ElseIf acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                If MsgBox("Deseja alterar este Cfop?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then Exit Sub
                tipoAcao = "alterado"
            End If

            ' GravarCfop takes no arguments and is not given acaoFormulario. It receives only the
            ' properties set here.
            cadastro.Produtos.Cfop.CodigoOperadorLogado = CodigoOperadorLogado
            cadastro.Produtos.Cfop.NomeOperadorLogado = NomeOperadorLogado
            cadastro.Produtos.Cfop.CodigoCfop = txtCfop.Text

            ' Descricao is reset first so that an empty box does not carry text left on the shared
            ' object by an earlier call. Non-empty text passes through RemoveAcentuacao with fixed
            ' flags.
            cadastro.Produtos.Cfop.Descricao = ""
            If Not txtDescricao.Text = "" Then cadastro.Produtos.Cfop.Descricao = utilitarios.RemoveAcentuacao(txtDescricao.Text, False, True, 0L, False, False, False, False, False)
            ' The type is taken from the radio group at save time, so saving an existing code
            ' while a different type is selected sends that other type.
            cadastro.Produtos.Cfop.Entrada = rdoTipoOperacao.EditValue

            ' On success it logs with IdCfopReferenteLog as the reference, clears the fields and
            ' reloads the grid. ALTERAR returns to INSERIR so the form is ready for the next
            ' entry. If GravarCfop returns False, this method shows no message.
            If cadastro.Produtos.Cfop.GravarCfop = True Then
                GravarLog("O código Cfop " & txtCfop.Text & " foi " & tipoAcao & " pelo operador " & NomeOperadorLogado, acaoFormulario, cadastro.Produtos.Cfop.IdCfopReferenteLog)

                LimparCampos()
                CarregaGridCfop()
                If acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                    AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
                End If
                txtCfop.Focus()
                MsgBox("O código Cfop foi " & tipoAcao & " com sucesso!", MsgBoxStyle.Information, "Gw")
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Validates the code the same way as Gravar, then asks for confirmation with No as the
    ''' default.
    ''' </summary>
    Public Sub Excluir()
        Try
            ' Verifica se o botão não está bloqueado
            If btnExcluir.Enabled = False Then Exit Sub

            If Not IsNumeric(txtCfop.Text) Then
                MsgBox("Digite um código de Cfop válido!", MsgBoxStyle.Exclamation, "Gw")
                txtCfop.Focus()
                Exit Sub
            End If

            If txtCfop.Text <= 0 Then
                MsgBox("Digite um código de Cfop válido!", MsgBoxStyle.Exclamation, "Gw")
                txtCfop.Focus()
                Exit Sub
            End If

            If MsgBox("Deseja excluir este Cfop?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                cadastro.Produtos.Cfop.NomeOperadorLogado = NomeOperadorLogado
                cadastro.Produtos.Cfop.CodigoOperadorLogado = CodigoOperadorLogado
                cadastro.Produtos.Cfop.CodigoCfop = txtCfop.Text
                ' The code is also placed in DadosFiscal.CfopVenda before
                ' VerificaProdutoVinculadoAoCfop, which takes no argument.
                cadastro.Produtos.DadosFiscal.CfopVenda = txtCfop.Text

                ' Verifica se há produtos vinculados ao Cfop.
                ' Não há opção de excluir em cascata.
                If cadastro.Produtos.VerificaProdutoVinculadoAoCfop = True Then
                    MsgBox("Não foi possível excluir este Cfop!" & Chr(13) & Chr(10) & "Há produtos vinculados a este Cfop.")
                    txtCfop.Focus()
                    Exit Sub
                End If

                If cadastro.Produtos.Cfop.ExcluirCfop() = True Then
                    LimparCampos()
                    CarregaGridCfop()
                    If acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                        AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
                    End If
                    txtCfop.Focus()
                    MsgBox("O código Cfop foi excluido com sucesso!", MsgBoxStyle.Information, "Gw")
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only the two text boxes change. The radio group and the grid stay usable in every mode.
    ''' </summary>
    Public Sub HabilitaCampos(habilitado As Boolean)
        Try
            txtCfop.Enabled = habilitado
            txtDescricao.Enabled = habilitado
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the code box loses focus. Empty or non-numeric text returns with no lookup and no
    ''' mode change. When the code exists, the description and type are read back from the shared
    ''' Cfop properties after the lookup, not from dt.
    ''' </summary>
    Public Sub TrazCfopCadastrado()
        Try
            Dim dt As New DataTable

            If Not IsNumeric(txtCfop.Text) Then Exit Sub

            cadastro.Produtos.Cfop.CodigoCfop = txtCfop.Text
            dt = cadastro.Produtos.Cfop.VerificaSeCfopJaExiste

            ' Example: leaving the box with an existing code switches to ALTERAR and fills the
            ' fields. Setting EditValue to a different type raises SelectedIndexChanged, which
            ' reloads the grid for that type. An unknown code switches to INSERIR and blanks the
            ' description.
            If dt.Rows.Count > 0 Then
                AcoesBotoesFormulario(OperacoesFormularioEnum.ALTERAR)
                txtDescricao.Text = cadastro.Produtos.Cfop.Descricao
                rdoTipoOperacao.EditValue = cadastro.Produtos.Cfop.Entrada
            Else
                AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
                txtDescricao.Text = ""
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The whole form is disabled while the online update runs, and a status bar shows progress.
    ''' The Catch block closes the bar and re-enables the form, so a failure does not leave the
    ''' window locked.
    ''' </summary>
    Public Sub AtualizarTabelaCfop()
        Try
            ' Verifica se o botão não está bloqueado
            If btnAtualizarTabela.Enabled = False Then Exit Sub

            ' Questiona se o usuário tem certeza que deseja atualizar
            If MsgBox("Você confirma a atualização da tabela CFOP?", vbYesNo, "Gw") = vbNo Then Exit Sub

            Enabled = False
            cadastro.Produtos.Cfop.CodigoOperadorLogado = CodigoOperadorLogado
            cadastro.Produtos.Cfop.NomeOperadorLogado = NomeOperadorLogado

            funcoesLocais.BarraStatus(Me, 1, 1, "Gravando CFOP")
            ' The grid is reloaded only after the online update returns, so it shows the refreshed
            ' table filtered by the current type.
            cadastro.Produtos.Cfop.AtualizaTabelaCfopOnline(True)
            CarregaGridCfop()
            funcoesLocais.BarraFechar()
            Enabled = True

            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
        Catch ex As Exception
            ' Fecha a barra de carregamento
            funcoesLocais.BarraFechar()
            Enabled = True

            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Previews the grid view as it currently stands, with the type filter applied. An empty grid
    ''' is reported instead of previewed.
    ''' </summary>
    Public Sub ImprimirListaCfop()
        Try
            ' Verifica se o botão não está bloqueado
            If btnImprimir.Enabled = False Then Exit Sub

            If grdViewCfop.RowCount <= 0 Then
                MsgBox("Não há dados a serem impressos!", MsgBoxStyle.Exclamation, "Gw")
                Exit Sub
            End If

            grdViewCfop.ShowPrintPreview()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The store id comes from the first licence client entry, so ObterDadosLicenca must have run
    ''' first, as NovoFormLoad ensures. codigoReferencia defaults to 0 when no record applies. A
    ''' logging failure is recorded as a general error and does not stop the caller.
    ''' </summary>
    Public Sub GravarLog(ByVal descricaoOcorrencia As String, ByVal operacao As OperacoesFormularioEnum, Optional ByVal codigoReferencia As Integer = 0, Optional ByVal idTransacao As Integer = 0)
        Try
            cadastro.Log.Idloja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            cadastro.Log.CodigoOperador = CodigoOperadorLogado
            cadastro.Log.NomeOperador = NomeOperadorLogado
            cadastro.Log.SetorOperacao = SetorOperacaoLogEnum.CADASTRO_CFOP
            cadastro.Log.Acao = operacao
            cadastro.Log.DescricaoOperacao = descricaoOcorrencia
            cadastro.Log.CodigoReferencia = codigoReferencia

            cadastro.Log.GravaLogSistema(idTransacao)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loading is tied to Shown, so it repeats each time the hidden form is shown again.
    ''' </summary>
    Private Sub frm_cadastro_imposto_codigo_cfop_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Visible = True Then NovoFormLoad()
    End Sub

    Private Sub frm_cadastro_imposto_codigo_cfop_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing by the user is cancelled, so the form is only ever hidden, never disposed. Fechar
        ' decides whether to hide it after asking the user.
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        e.Cancel = True
        Fechar()
    End Sub

    ''' <summary>
    ''' F3 Novo, F5 Gravar, F6 Excluir, F7 table refresh, F9 print and Esc close. Each target except
    ''' Novo and Fechar checks its own button's state before acting.
    ''' </summary>
    Private Sub frm_cadastro_imposto_codigo_cfop_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then Gravar()
        If e.KeyCode = Keys.F6 Then Excluir()
        If e.KeyCode = Keys.F7 Then AtualizarTabelaCfop()
        If e.KeyCode = Keys.F9 Then ImprimirListaCfop()
        If e.KeyCode = Keys.Escape Then Fechar()
        If e.KeyCode = Keys.F3 Then Novo()
    End Sub

    ''' <summary>
    ''' This also fires when TrazCfopCadastrado sets EditValue, which reloads the grid for that
    ''' type.
    ''' </summary>
    Private Sub rdoTipoOperacao_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rdoTipoOperacao.SelectedIndexChanged
        CarregaGridCfop()
    End Sub

    ''' <summary>
    ''' Called without CampoMoeda, so no comma is accepted in the code.
    ''' </summary>
    Private Sub txtCfop_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCfop.KeyPress
        PermiteApenasNumerosEBackSpace(e)
    End Sub

    Private Sub grdViewCfop_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles grdViewCfop.RowClick
        ObterDadosDaGrid()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Fechar()
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub

    ''' <summary>
    ''' Ignored while the form is disabled during a table refresh. The Delete key reaches Excluir
    ''' only when the button is enabled, and Excluir still asks for confirmation.
    ''' </summary>
    Private Sub grdViewCfop_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewCfop.KeyDown
        If Enabled = False Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then ObterDadosDaGrid()
        If e.KeyCode = Keys.Delete And btnExcluir.Enabled = True Then Excluir()
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        Excluir()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub

    ''' <summary>
    ''' Enter in the description saves only when Gravar is enabled, which already reflects the mode
    ''' and the profile flags.
    ''' </summary>
    Private Sub txtDescricao_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescricao.KeyDown
        If Enabled = False Then Exit Sub
        If e.KeyCode = Keys.Enter And btnGravar.Enabled = True Then Gravar()
    End Sub

    Private Sub txtCfop_LostFocus(sender As Object, e As EventArgs) Handles txtCfop.LostFocus
        TrazCfopCadastrado()
    End Sub

    Private Sub btnImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        ImprimirListaCfop()
    End Sub

    Private Sub btnAtualizarTabela_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAtualizarTabela.ItemClick
        AtualizarTabelaCfop()
    End Sub
End Class
