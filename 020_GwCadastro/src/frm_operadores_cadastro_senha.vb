' Lets a logged-in operator insert or change the password of another operator
' (CodigoOperadorCadastrado) in one store. The caller must fill the public fields before the form
' is shown. On Shown, NovoFormLoad selects the store from the licence, logs the access, and calls
' VerificarSenhaCadastrada, which loads the operator and uses AcoesBotoesFormulario to fix the
' mode in acaoFormulario. GravarSenha (button, F5 or Enter) validates by that mode and permission
' flags, fills the shared cadastro.Operadores and calls AlterarSenhaUsuario. Fechar logs and
' closes, and exceptions go to GravaErroGeral. Option Compare Text makes "=" on strings
' case-insensitive, so password matches use ordinal String.Equals.
Option Compare Text

Imports GwEnum.Enumerado
Imports GwLicenca

Public Class frm_operadores_cadastro_senha
    ''' <summary>
    ''' One Operacoes instance serves both the operator data and the audit log, and its properties
    ''' are overwritten before each call, so calls here depend on the values set just before them.
    ''' </summary>
    Public cadastro As New Operacoes '<<--- objeto cadastro
    Dim utilitarios As New CytaRio.Funcoes '<<--- objeto utilitarios
    Dim licenca As New GwLicenca.Gw.Licenca '<<--- objeto licença
    ''' <summary>
    ''' The store to work in, passed to AlteraDadosEmpresa and to every operator lookup; it must be
    ''' set before the form is shown, since it is read on Shown.
    ''' </summary>
    Public idLojaCadastro As Integer = 0
    ''' <summary>
    ''' PerfilGravar gates insertion and PerfilEditar gates alteration in GravarSenha; both are also
    ''' handed to cadastro.Operadores before saving.
    ''' </summary>
    Public PerfilGravar As Boolean = False
    Public PerfilExcluir As Boolean = False
    Public PerfilEditar As Boolean = False
    Public NomeOperadorLogado As String = ""
    Public CodigoOperadorLogado As Integer = 0
    ''' <summary>
    ''' The operator whose password is edited, kept apart from CodigoOperadorLogado, which is the
    ''' one doing the edit and the one written to the log.
    ''' </summary>
    Public CodigoOperadorCadastrado As Integer = 0
    ''' <summary>
    ''' Set only through AcoesBotoesFormulario; it decides which checks GravarSenha runs, which save
    ''' call it makes, and which box Limparcampos focuses.
    ''' </summary>
    Dim acaoFormulario As OperacoesFormularioEnum

    ''' <summary>
    ''' Cconstrutor da classe
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' Esta chamada é exigida pelo designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
    End Sub

    ''' <summary>
    ''' Procedimento para iniciar o formulário
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub NovoFormLoad()
        Try
            'obtenção dos dados de licença do cliente / loja 
            licenca.ObterDadosLicenca()
            'Alteração dos dados de licença conforme parametro da classe ao GW Cadastro
            If licenca.AlteraDadosEmpresa(idLojaCadastro) = False Then
                ' Fechar writes the exit log and closes the form; the Exit Sub keeps the load from
                ' continuing after that.
                MsgBox("Não foi possível selecionar a loja informada!", vbCritical, "Gw")
                Fechar()
                Exit Sub
            End If

            ' The log reads the store from licence data, so it is written only after
            ' ObterDadosLicenca and the store switch.
            GravarLog("O operador " & NomeOperadorLogado & ", acessou a tela de cadastro de senha do operador.", OperacoesFormularioEnum.ACESSO)

            'apresentação do nome fantasia
            lblEmpresa.Caption = licenca.Cliente(0).DadosFiscais.Fantasia

            ' This call may close the form through Fechar when the operator cannot be loaded; the
            ' IsDisposed check then stops the load so fields are not touched afterwards.
            VerificarSenhaCadastrada()
            If Me.IsDisposed Then
                Exit Sub
            End If
            ' Runs after the mode is chosen so that focus goes to the current-password box in
            ' ALTERAR and to the new-password box in INSERIR.
            Limparcampos()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Procedimento para gravar senha do operador
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub GravarSenha()
        Try

            'verificação se a ação é de edição
            If acaoFormulario = OperacoesFormularioEnum.ALTERAR Then

                'verificar preenchimentos de campos
                If VerificarCamposSenha(True) = False Then
                    Exit Sub
                End If

                If VerificarCamposSenha(False) = False Then
                    Exit Sub
                End If

                'Verificação de perfil
                If PerfilEditar = False Then
                    MsgBox("Sem permissão para alterar a senha!", vbCritical, "Gw")
                    Exit Sub
                End If
            End If

            ' AcoesBotoesFormulario is only ever called with INSERIR or ALTERAR in this form, so
            ' in practice this branch handles insertion, checking permission before the fields.
            If acaoFormulario = OperacoesFormularioEnum.GRAVAR Or acaoFormulario = OperacoesFormularioEnum.INSERIR Then

                'Verificação de perfil
                If PerfilGravar = False Then
                    MsgBox("Sem permissão para gravar nova senha!", vbCritical, "Gw")
                    Exit Sub
                End If

                'verificar preenchimentos de campos
                If VerificarCamposSenha() = False Then
                    Exit Sub
                End If

            End If

            'informar dados para cadastro de senha
            cadastro.Operadores.PerfilGravar = PerfilGravar
            cadastro.Operadores.PerfilEditar = PerfilEditar
            ' The new password is stored as typed; Trim is used only for the emptiness test, so "
            ' abc" keeps its leading space.
            cadastro.Operadores.SenhaOperadorCadastrado = txtSenhaNova.Text
            cadastro.Operadores.CodigoOperadorLogado = CodigoOperadorLogado
            cadastro.Operadores.IdLoja = idLojaCadastro
            cadastro.Operadores.NumeroDoCaixa = licenca.Cliente(0).DadosFiscais.NumeroCaixa
            cadastro.Operadores.CodigoOperador = CodigoOperadorCadastrado

            ' NomeCompleto receives the logged operator's name, not the name of the operator being
            ' edited.
            cadastro.Operadores.NomeCompleto = NomeOperadorLogado

            If acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                ' The Boolean argument is the only difference between the alteration call and the
                ' insertion call below; the log and message follow only if no exception is thrown.
                cadastro.Operadores.AlterarSenhaUsuario(True)
                GravarLog("O operador " & NomeOperadorLogado & ", alterou a senha para o operador de código " & CodigoOperadorCadastrado, OperacoesFormularioEnum.ALTERAR, CodigoOperadorCadastrado)
                MsgBox("Senha alterada com sucesso!", vbInformation, "Gw")
            End If

            If acaoFormulario = OperacoesFormularioEnum.INSERIR Then
                cadastro.Operadores.AlterarSenhaUsuario(False)
                GravarLog("O operador " & NomeOperadorLogado & ", inseriu a senha para o operador de código " & CodigoOperadorCadastrado, OperacoesFormularioEnum.INSERIR, CodigoOperadorCadastrado)
                MsgBox("Senha gravada com sucesso!", vbInformation, "Gw")
                ' The mode switches to ALTERAR, but Fechar runs right after and closes the form.
                AcoesBotoesFormulario(OperacoesFormularioEnum.ALTERAR)
            End If
            ' Reached after any successful branch; a failed check leaves through Exit Sub above
            ' and keeps the form open for correction.
            Fechar()

        Catch ex As Exception
            ' Any exception from saving is recorded here and the form stays open without a success
            ' message.
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Procedimento para verificar se já existe senha cadastrada e ajustar form conforme senário
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub VerificarSenhaCadastrada()
        Try
            cadastro.Operadores.CodigoOperador = CodigoOperadorCadastrado
            cadastro.Operadores.IdLoja = idLojaCadastro
            ' Lookup by code, using the code and store just placed on the shared Operadores
            ' object.
            If cadastro.Operadores.CarregaDadosOperador(OpcaoConsultaOPeradorEnum.CODIGO) = False Then
                MsgBox("Erro! Não foi possível obter dados do operador!", vbCritical, "Gw")
                Fechar()
                Exit Sub
            End If
            Dim senha As String = cadastro.Operadores.SenhaOperador
            ' An empty stored password means none is registered yet, so the form goes to INSERIR
            ' and hides the current-password box; a Nothing value compares equal to "" in VB and
            ' takes the same path.
            If senha = "" Then
                AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
            Else
                AcoesBotoesFormulario(OperacoesFormularioEnum.ALTERAR)
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Procedimento para encerrar o formulário
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Fechar()
        Try
            ' The exit is logged before Close, so every path that ends the form through here
            ' leaves an audit entry.
            GravarLog("A tela de cadastro de senha do operador foi finalizada pelo operador " & NomeOperadorLogado, OperacoesFormularioEnum.SAIDA)
            Me.Close()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Procedimento para ajustar form baseado na operação
    ''' </summary>
    ''' <param name="opcao">Enum para informar qual a operação a ser ajustada</param>
    ''' <remarks></remarks>
    Public Sub AcoesBotoesFormulario(ByVal opcao As OperacoesFormularioEnum)
        Try
            ' The mode is stored before the Select, so a value other than ALTERAR or INSERIR would
            ' change the mode while leaving the button and layout as they were.
            acaoFormulario = opcao
            Select Case opcao
                Case OperacoesFormularioEnum.ALTERAR
                    btnGravar.Caption = "Alterar" & vbNewLine & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.edit
                    ' The current-password item is visible only in ALTERAR, matching the only mode
                    ' that calls VerificarCamposSenha(True).
                    lciTxtSenhaAtual.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                Case OperacoesFormularioEnum.INSERIR
                    btnGravar.Caption = "Inserir" & vbNewLine & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.save
                    lciTxtSenhaAtual.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End Select
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Procedimento para limpar campos
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Limparcampos()
        Try
            txtconfirmaSenha.Text = "" '<<--- objeto formulário
            txtSenhaAtual.Text = "" '<<--- objeto formulário
            txtSenhaNova.Text = "" '<<--- objeto formulário
            If acaoFormulario = OperacoesFormularioEnum.INSERIR Then
                txtSenhaNova.Focus()
            End If
            If acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                txtSenhaAtual.Focus()
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Procedimento para gravar log de auditoria
    ''' </summary>
    ''' <param name="descricaoOcorrencia">Texto a ser apresentado como descrição do log de auditoria</param>
    ''' <param name="operacao">Tipo de operação em execução</param>
    ''' <param name="codigoReferencia">Código de registro que sofreu auteração. Padrão: 0</param>
    ''' <remarks></remarks>
    Public Sub GravarLog(ByVal descricaoOcorrencia As String, ByVal operacao As OperacoesFormularioEnum, Optional ByVal codigoReferencia As Integer = 0, Optional idTransacao As Integer = 0)

        Try
            ' The log's store id comes from the licence data, not from idLojaCadastro;
            ' codigoReferencia stays 0 for access and exit entries, and every call in this form
            ' leaves idTransacao at 0.
            cadastro.Log.Idloja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Log.CodigoOperador = CodigoOperadorLogado
            cadastro.Log.NomeOperador = NomeOperadorLogado
            cadastro.Log.SetorOperacao = SetorOperacaoLogEnum.CADASTRO_OPERADORES
            cadastro.Log.Acao = operacao
            cadastro.Log.DescricaoOperacao = descricaoOcorrencia
            cadastro.Log.CodigoReferencia = codigoReferencia
            cadastro.Log.GravaLogSistema(idTransacao) 'metodo para a gravação do log
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Funcão para verificação
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function VerificarCamposSenha(Optional ValidaSenhaAntiga As Boolean = False) As Boolean

        Try
            'verificar preenchimentos de campos
            If Trim(txtSenhaNova.Text) = "" Then
                MsgBox("Por favor insira uma nova senha!", vbExclamation, "Gw")
                txtSenhaNova.Focus()
                Return False
            End If

            If Trim(txtconfirmaSenha.Text) = "" Then
                MsgBox("Por favor confirme a senha!", vbExclamation, "Gw")
                txtconfirmaSenha.Focus()
                Return False
            End If

            ' Ordinal comparison keeps case and spaces significant; under Option Compare Text,
            ' "Abc" = "abc" would be True, while here "Abc" against "abc" or "abc " against "abc"
            ' is rejected.
            If Not String.Equals(txtSenhaNova.Text, txtconfirmaSenha.Text, StringComparison.Ordinal) Then
                MsgBox("A senha e confirmação estão diferentes!", vbExclamation, "Gw")
                txtSenhaNova.Focus()
                Return False
            End If

            If ValidaSenhaAntiga = True Then

                'verificar preenchimentos da senha antiga

                If txtSenhaAtual.Text = "" Then
                    MsgBox("Por favor insira a senha atual!", vbExclamation, "Gw")
                    txtSenhaAtual.Focus()
                    Return False
                End If

                ' The operator is reloaded before comparing, so the check uses the value currently
                ' stored rather than the one read when the form opened.
                cadastro.Operadores.CodigoOperador = CodigoOperadorCadastrado
                cadastro.Operadores.IdLoja = idLojaCadastro
                If cadastro.Operadores.CarregaDadosOperador(OpcaoConsultaOPeradorEnum.CODIGO) = False Then
                    MsgBox("Erro! Não foi possível obter dados do operador!", vbCritical, "Gw")
                    txtSenhaAtual.Focus()
                    Return False
                End If

                Dim senha As String = cadastro.Operadores.SenhaOperador
                If Not String.Equals(senha, txtSenhaAtual.Text, StringComparison.Ordinal) Then
                    MsgBox("Senha atual inválida!", vbExclamation, "Gw")
                    txtSenhaAtual.Focus()
                    Return False
                End If

            End If

            Return True

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, , True)
            ' On an exception the fields count as invalid, so GravarSenha stops before saving.
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Initialization waits for the Shown event, so the caller's public fields can be set after
    ''' construction but before the form is shown.
    ''' </summary>
    Private Sub frm_operadores_cadastro_senha_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        NovoFormLoad()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        GravarSenha()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Fechar()
    End Sub

    ''' <summary>
    ''' Pressing Enter in the confirmation box saves, running the same checks as the button.
    ''' </summary>
    Private Sub txtconfirmaSenha_KeyDown(sender As Object, e As KeyEventArgs) Handles txtconfirmaSenha.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravarSenha()
        End If
    End Sub

    Private Sub frm_operadores_cadastro_senha_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        ' Escape closes through Fechar, so the exit is logged; F5 saves, matching the shortcut
        ' shown in the button caption.
        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
        If e.KeyCode = Keys.F5 Then
            GravarSenha()
        End If
    End Sub
End Class
