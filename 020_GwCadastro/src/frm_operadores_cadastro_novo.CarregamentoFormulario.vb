' Sets up and drives the operator registration form. The constructor builds the contacts grid
' columns. Callers set the public store, permission and operator fields, then run NovoFormLoad,
' which loads license data, switches to the chosen store, clears the form, fills the combos and
' picks insert or edit mode. AcoesBotoesFormulario records the current action in acaoFormulario
' and sets button state, then calls verificarPermissoes, which can only disable buttons that the
' profile flags forbid. NovoCadastro toggles between insert and cancel states, and LimparCampos
' resets either the whole form or only the contact entry fields.
Imports GwCadastro.FuncoesGw.Classes
Imports GwDllNFC
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports GwEnum
Imports GwEnum.Enum
Imports CytaRio.Operacoes.Logs
Imports GwFidelidadeDll
Imports GwLicenca

Partial Public Class frm_operadores_cadastro_novo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' VerificaEdicao fills cadastro.Operadores with the logged user, store, code and cashier
    ''' number before asking it to load an operator by code.
    ''' </summary>
    Dim cadastro As New Operacoes
    Dim utilitarios As New CytaRio.Funcoes
    ''' <summary>
    ''' Cliente(0) from this object supplies the store name, cashier number and default DDD;
    ''' NovoFormLoad calls ObterDadosLicenca before any of these reads happen during load.
    ''' </summary>
    Dim licenca As New GwLicenca.Gw.Licenca
    ''' <summary>
    ''' Store passed to AlteraDadosEmpresa on load; if the switch fails, the form shows an error and
    ''' offers to close.
    ''' </summary>
    Public idLojaCadastro As Integer = 0
    ''' <summary>
    ''' Profile flags read by verificarPermissoes; a False value disables buttons, so these must be
    ''' set before NovoFormLoad chooses the mode.
    ''' </summary>
    Public PerfilGravar As Boolean = False
    Public PerfilExcluir As Boolean = False
    Public PerfilEditar As Boolean = False
    ''' <summary>
    ''' Identity of the logged-in user, used in log texts and copied into cadastro.Operadores in
    ''' edit mode.
    ''' </summary>
    Public CodigoOperadorLogado As Integer = 0
    Public NomeOperadorLogado As String = ""
    Public usuarioDesabilitado As Integer = 0
    ''' <summary>
    ''' Zero means a new operator is being registered; any other value is the code that
    ''' VerificaEdicao loads for editing.
    ''' </summary>
    Public CodigoOperadorCadastrado As Integer = 0
    Public perfilCadastroOperadorLogado As String = ""
    Public senhaOperadorLogado As String = ""
    ''' <summary>
    ''' Both paths of LimparCampos reset this to zero.
    ''' </summary>
    Dim idContato As Integer = 0

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Columns are built right after InitializeComponent, when the grid controls exist, so they
        ' are created once per form instance rather than on every NovoFormLoad.
        CriaColunasGridContatos()
    End Sub


    ''' <summary>
    ''' Formato carga do formulario
    ''' </summary>
    Public Sub NovoFormLoad()
        ' The order matters: license data first, then the store switch, then clearing (which reads
        ' the store's DDD), and mode selection last.
        Try
            'obtem dados da licenca para validacao do sistema
            licenca.ObterDadosLicenca()
            'se nao alterou a empresa ao abrie form, nao prossegue.
            If Not licenca.AlteraDadosEmpresa(idLojaCadastro) Then
                ' Fechar asks the user to confirm; the Return below runs either way, so if the
                ' user refuses to close, the form stays open without finishing the load.
                MsgBox("Não foi possível selecionar a loja informada!", vbCritical, "Gw")
                Me.Fechar()
                Return
            End If
            'grava log do sistema
            Me.GravarLog("O operador " & NomeOperadorLogado & ", abriu a tela para cadastro de um novo operador", OperacoesFormularioEnum.ACESSO, 0, 0)
            ' Read after AlteraDadosEmpresa, so the label shows the trade name for the store just
            ' selected.
            lblEmpresa.Caption = licenca.Cliente(0).DadosFiscais.Fantasia
            'limpa codigo operador
            txtCodigoOperador.Text = ""
            'limpa dados do formulario
            LimparCampos()

            ' VerificaEdicao runs last because in edit mode it fills the fields, and the
            ' LimparCampos call above would otherwise wipe them.
            CarregaCombos()
            'verifica se esta para cadastrar novo usuario ou alterar user
            VerificaEdicao()

        Catch ex As Exception
            ' Any error is logged through GravaErroGeral and the load stops where it failed; every
            ' method in this class follows the same catch pattern.
            Utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Cria as colunas do grid de contatos
    ''' </summary>
    Public Sub CriaColunasGridContatos()
        Try
            ' Delete-button editor; it is configured and assigned to the first column only after
            ' all columns exist.
            Dim riBotaoExcluir As New RepositoryItemButtonEdit
            ' excluirContato must be created first, because the code below attaches the delete
            ' button to Columns(0); it is also the only call that passes True as the third
            ' argument.
            utilitarios.CriaColunaGridGeral(grdViewContatos, grdControlContatos, True, "excluirContato", "Excluir", FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, False, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewContatos, grdControlContatos, False, "nome_contato", "Nome", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewContatos, grdControlContatos, False, "tipo_contato", "Cargo", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' ddd, telefone and ramal are the only columns created with FormatType.Numeric.
            utilitarios.CriaColunaGridGeral(grdViewContatos, grdControlContatos, False, "ddd", "DDD", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewContatos, grdControlContatos, False, "telefone", "Telefone", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewContatos, grdControlContatos, False, "ramal", "Ramal", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewContatos, grdControlContatos, False, "email", "Email", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewContatos, grdControlContatos, False, "rede_social", "Rede Social", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewContatos, grdControlContatos, False, "email_smtp", "SMTP", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewContatos, grdControlContatos, False, "email_porta", "Porta", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewContatos, grdControlContatos, False, "email_requer_autenticacao", "Autenticação", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewContatos, grdControlContatos, False, "email_senha", "Senha", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewContatos, grdControlContatos, False, "id", "ID", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewContatos, grdControlContatos, False, "descricao_setor", "Descrição Setor", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            grdViewContatos.BestFitColumns()
            ' ShowAlways makes the X button visible in every row, not only in the focused cell.
            grdViewContatos.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
            ' Hiding the text editor leaves just the button, captioned "X", in each cell of the
            ' delete column.
            riBotaoExcluir.TextEditStyle = TextEditStyles.HideTextEditor
            riBotaoExcluir.Buttons(0).Caption = "X"
            riBotaoExcluir.Buttons(0).Kind = ButtonPredefines.Glyph
            ' This depends on column order: if another column were created before excluirContato,
            ' the button would land on that column instead.
            grdViewContatos.Columns(0).ColumnEdit = riBotaoExcluir
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Verifica se esta cadastrando novo operador ou alterando
    ''' </summary>
    Public Sub VerificaEdicao()
        Try
            'se esta inserindo novo operador
            If Me.CodigoOperadorCadastrado = 0 Then
                ' Insert mode only sets button state; no operator data is loaded.
                AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
                'se esta alterando algum operador
            Else
                'dados de login dos operadores que faz a atualizacao dos cadastros
                cadastro.Operadores.CodigoOperadorLogado = Me.CodigoOperadorLogado
                ' NomeCompleto receives the logged-in operator's name here, not the name of the
                ' operator being edited.
                cadastro.Operadores.NomeCompleto = Me.NomeOperadorLogado
                cadastro.Operadores.IdLoja = Me.idLojaCadastro
                'codigo do operador
                cadastro.Operadores.CodigoOperador = Me.CodigoOperadorCadastrado
                'numero do caixa que esta logado
                cadastro.Operadores.NumeroDoCaixa = licenca.Cliente(0).DadosFiscais.NumeroCaixa
                'acoes de botoes da form, define como alterar
                AcoesBotoesFormulario(OperacoesFormularioEnum.ALTERAR)

                ' ALTERAR is already set at this point, so a failed lookup by code switches back
                ' to INSERIR and clears the fields, leaving a blank new registration while
                ' CodigoOperadorCadastrado keeps its value.
                If Not cadastro.Operadores.CarregaDadosOperador(OpcaoConsultaOPeradorEnum.CODIGO) Then
                    AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
                    LimparCampos()
                    Return
                End If
                ' Reached only after a successful load, so the fields are filled from what
                ' cadastro.Operadores just read.
                Me.PreencheCampos()
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    Public Sub Fechar()
        Try
            ' Button2 (No) is the default, so pressing Enter on the prompt does not close the
            ' form.
            If MessageBox.Show("Deseja sair?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                'grava log
                Me.GravarLog("O operador " & NomeOperadorLogado & " fechou a tela para novo cadastro de operador.", OperacoesFormularioEnum.SAIDA, 0, 0)
                ' Fields are cleared before Close, together with the SAIDA log entry; choosing No
                ' skips all of this.
                LimparCampos()
                Me.Close()
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' This only ever disables buttons, so it must run after AcoesBotoesFormulario has enabled them
    ''' for the current mode; CANCELAR has no case here and keeps the buttons as set.
    ''' </summary>
    Public Sub verificarPermissoes()
        Try
            Select Case acaoFormulario
                ' Example: INSERIR with PerfilGravar False enables Inserir in
                ' AcoesBotoesFormulario, then this block disables it along with add-contact and
                ' password.
                Case OperacoesFormularioEnum.GRAVAR, OperacoesFormularioEnum.INSERIR
                    If PerfilGravar = False Then
                        btnGravar.Enabled = False
                        btnAdicionarContatos.Enabled = False
                        btnSenha.Enabled = False
                    End If
                    If PerfilExcluir = False Then
                        btnExcluir.Enabled = False
                        btnExcluirContatos.Enabled = False
                    End If
                Case OperacoesFormularioEnum.ALTERAR
                    If PerfilEditar = False Then
                        btnGravar.Enabled = False
                        btnSenha.Enabled = False
                        btnAdicionarContatos.Enabled = False
                    End If
                    ' In edit mode, a missing delete permission disables only btnExcluir;
                    ' btnExcluirContatos keeps its current state.
                    If PerfilExcluir = False Then btnExcluir.Enabled = False
                Case OperacoesFormularioEnum.EXCLUIR
                    If PerfilExcluir = False Then
                        btnExcluir.Enabled = False
                        btnExcluirContatos.Enabled = False
                    End If
            End Select
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Define propriedades de botoes e ações do sistema
    ''' </summary>
    ''' <param name="opcao"></param>
    Public Sub AcoesBotoesFormulario(ByVal opcao As OperacoesFormularioEnum)
        Try
            'set variavel de acao
            Me.acaoFormulario = opcao

            Select Case opcao
                ' Cancel disables the action buttons but leaves btnGravar's caption as it was.
                Case OperacoesFormularioEnum.CANCELAR
                    'cancela
                    btnNovo.Caption = "Novo" & vbNewLine & "(F3)"
                    btnGravar.Enabled = False
                    btnGravar.ImageOptions.LargeImage = My.Resources.save
                    btnExcluir.Enabled = False
                    'desabilita contato
                    btnAdicionarContatos.Enabled = False
                    'desabilita botao nova senha
                    btnSenha.Enabled = False
                Case OperacoesFormularioEnum.INSERIR
                    'inserindo novo operador
                    btnNovo.Caption = "Cancelar" & vbNewLine & "(F3)"
                    btnGravar.Enabled = True
                    btnGravar.Caption = "Inserir" & vbNewLine & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.save
                    btnExcluir.Enabled = False
                    'habilita contato
                    btnAdicionarContatos.Enabled = True
                    'desabilita botao nova senha
                    btnSenha.Enabled = False
                Case OperacoesFormularioEnum.ALTERAR
                    'alterar operador
                    btnGravar.Enabled = True
                    btnGravar.Caption = "Alterar" & vbNewLine & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.edit
                    btnNovo.Caption = "Cancelar" & vbNewLine & "(F3)"
                    btnExcluir.Enabled = True
                    'habilita contato
                    btnAdicionarContatos.Enabled = True
                    'habilita botao nova senha
                    btnSenha.Enabled = True
                ' GRAVAR only enables adding contacts; every other button keeps whatever state it
                ' already had.
                Case OperacoesFormularioEnum.GRAVAR
                    'grava contatos
                    btnAdicionarContatos.Enabled = True
                ' No button changes here for EXCLUIR; only the permission check below applies.
                Case OperacoesFormularioEnum.EXCLUIR
                    'excluir operador

            End Select

            ' Runs for every option, including CANCELAR, which verificarPermissoes itself does not
            ' handle.
            verificarPermissoes()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Cadastra novo operador, limpa dados
    ''' </summary>
    Public Sub NovoCadastro()
        Try
            ' Trace: from CANCELAR, the code and fields are cleared and the form enters INSERIR;
            ' from INSERIR, the fields are cleared but the code text is kept, and the form enters
            ' CANCELAR.
            If Me.acaoFormulario = OperacoesFormularioEnum.CANCELAR Then
                'limpa codigo operador
                txtCodigoOperador.Text = ""
                'limpa outros campos do formulario
                LimparCampos()

                AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
            ElseIf Me.acaoFormulario = OperacoesFormularioEnum.INSERIR Then
                'limpa campos do formularios
                LimparCampos()
                AcoesBotoesFormulario(OperacoesFormularioEnum.CANCELAR)
            End If
            ' Separate If, checked after the toggle above; acaoFormulario is then INSERIR or
            ' CANCELAR unless it was ALTERAR on entry, so this only runs from edit mode, and it
            ' sets acaoFormulario to CANCELAR.
            If Me.acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                'limpa codigo operador
                txtCodigoOperador.Text = ""
                'limpa outros campos do formulario
                LimparCampos()
                AcoesBotoesFormulario(OperacoesFormularioEnum.CANCELAR)
            End If

        Catch ex As Exception
            ' Errors are logged and acaoFormulario keeps whatever value it reached before the
            ' failure.
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Limpa todos os campos do formulario
    ''' </summary>
    Public Sub LimparCampos(Optional SomenteContatos As Boolean = False)
        Try
            ' The contact-only path resets the entry fields for one contact and leaves the grid
            ' and the operator fields untouched.
            If SomenteContatos Then
                'interface contatos
                txtDddContato.Text = licenca.Cliente(0).DadosFiscais.DddFixo
                idContato = 0
                txtTelefoneContato.Text = ""
                txtRamalContato.Text = ""
                txtRedeSocial.Text = ""
                txtEmail.Text = ""
                txtSmtp.Text = ""
                txtSenhaSmtp.Text = ""
                chkAutenticacaoSmtp.Checked = False
                txtPortaSmtp.Text = ""
                'botoes
                btnAdicionarContatos.ImageOptions.LargeImage = My.Resources.adicionaContato_48
                btnAdicionarContatos.Caption = "Adicionar Contato" & vbNewLine & "(F7)"
                Exit Sub
            End If
            'interface contato
            txtDddContato.Text = licenca.Cliente(0).DadosFiscais.DddFixo
            ' Setting DataSource to Nothing empties the grid rows; the columns made in
            ' CriaColunasGridContatos remain.
            grdControlContatos.DataSource = Nothing
            idContato = 0
            'interface operador
            txtNome.Text = ""
            txtSobreNome.Text = ""
            ' Date editors are cleared by setting their Text to an empty string, like the text
            ' boxes.
            dtpDataNascimento.Text = ""
            cmbTipoContrato.Text = ""
            dtpDateAdmissao.Text = ""
            dtpDataDispensa.Text = ""
            cmbPerfil.Text = ""
            cmbSetor.Text = ""
            txtPontos.Text = ""
            txtCep.Text = ""
            txtEndereco.Text = ""
            txtNumero.Text = ""
            txtComplemento.Text = ""
            txtBairro.Text = ""
            txtCidade.Text = ""
            cmbEstado.Text = ""
            txtCarteira.Text = ""
            txtRg.Text = ""
            txtCpf.Text = ""
            txtCnh.Text = ""
            txtObservacao.Text = ""
            cmbCargo.Text = ""
            txtSalario.Text = ""
            txtPlano1.Text = ""
            txtPlano2.Text = ""
            txtPlano3.Text = ""
            txtPlano4.Text = ""
            ' The photo and the biometrics label are reset along with the text fields.
            pctFotoFuncionario.Image = Nothing
            lblBiometria.Text = ""
            txtTelefoneContato.Text = ""
            txtRamalContato.Text = ""
            txtRedeSocial.Text = ""
            txtEmail.Text = ""
            txtSmtp.Text = ""
            txtSenhaSmtp.Text = ""
            chkAutenticacaoSmtp.Checked = False
            txtPortaSmtp.Text = ""
            ' txtCodigoOperador is focused but not cleared here; callers that need it empty clear
            ' it themselves before calling.
            txtCodigoOperador.Focus()

        Catch ex As Exception
            ' If a control throws partway through, the fields after it keep their old values.
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

End Class
