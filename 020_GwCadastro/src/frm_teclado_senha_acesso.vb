' Presents a numeric keypad login where an operator enters a code and then a password, either by
' typing, by tapping on-screen buttons, or through a fingerprint match that fills both fields
' automatically. Keypad presses go through TrataTeclado, which appends to whichever field
' setorLogin points at, and ENTER in the password stage calls ConfirmacaoSenha. ConfirmacaoSenha
' validates through cls_operadores and copies the operator's names, profile and permission flags
' into public fields that the caller reads after the form hides. When biometrics are enabled, a
' background thread running VerificaBiometriaAtiva reads the sensor and publishes statusBiometria,
' while tmrBiometria polls that status on the UI thread and restarts the reader after each miss.
' Fechar only hides the form, so Load runs once per instance and a reused instance is reset
' through the public NovoFormLoad.
Option Compare Text
Imports MireVel
Imports GwOffice.EnumGw
Imports CytaRio
Imports DevExpress.XtraEditors
Public Class frm_teclado_senha_acesso

#Region "PROPRIEDADES"
    ''' <summary>
    ''' Replaced by a fresh instance on every password attempt in ConfirmacaoSenha and set to
    ''' Nothing when validation fails or throws; VerificaBiometriaAtiva uses its own local of the
    ''' same name instead.
    ''' </summary>
    Private operadores As GwCadastro.cls_operadores
    ''' <summary>
    ''' Reassigned from several places: ObtemVersaoSistema leaves it Nothing, NovoFormLoad recreates
    ''' it, and the reader thread replaces it; the KeyPress handlers and Fechar depend on it being
    ''' set.
    ''' </summary>
    Private utilitarios As CytaRio.Funcoes
    Private configuracoes As New MireVel.Configuracao.Funcoes
    Private log As New cls_gw_log
    ''' <summary>
    ''' Chooses which text box receives keypad input; the GotFocus handlers set it, so moving focus
    ''' is what switches between code and password entry.
    ''' </summary>
    Private setorLogin As SetorTecladoLogin = SetorTecladoLogin.CODIGO
    Public idLoja As Integer
    Public setorTabelaPerfil As String
    ''' <summary>
    ''' Result flags for the caller: this one becomes True only after a successful ValidacaoAcesso,
    ''' and the next one is set by the close button, Escape or any FormClosing.
    ''' </summary>
    Public confirmacaoSenhaLogin As Boolean = False
    Public cancelamentoPeloOperador As Boolean = False
    Public usuarioMasterAtivo As Boolean = False
    Public codigoUsuarioLogado As Integer
    Public senhaOperadorLogado As String
    Public nomeUsuarioLogado As String
    Public sobreNomeUsuarioLogado As String
    Public nomeCompletoUsuarioLogado As String
    Public ultimoAcesso As String
    Public perfilUsuarioLogado As String
    Public perfilVisualizar As Boolean = False
    Public perfilGravar As Boolean = False
    Public PerfilExcluir As Boolean = False
    Public perfilEditar As Boolean = False
    ''' <summary>
    ''' Lets the caller skip biometrics even when the configuration enables them; it is checked only
    ''' in ChacagemConfiguracaoBiometria.
    ''' </summary>
    Public ativarBiometria As Boolean = True
    ''' <summary>
    ''' Created here but never started directly; VerificaAcessoBiometria builds a new Thread
    ''' whenever this one is not running, because a Thread object cannot be started twice.
    ''' </summary>
    Private thLeitor As New Threading.Thread(AddressOf VerificaBiometriaAtiva)
    ''' <summary>
    ''' Written by the reader thread and read and reset by the timer on the UI thread; this is the
    ''' only channel between them besides the two strings below.
    ''' </summary>
    Private statusBiometria As BiometriaPreenchidaEnum = BiometriaPreenchidaEnum.BIOMETRIA_NAO_ENCONTRADA
    ''' <summary>
    ''' Code and password of the matched operator, copied into the text boxes when the timer sees
    ''' PREENCHIDA.
    ''' </summary>
    Private codigoBiometria As String
    Private senhaBiometria As String
#End Region
#Region "FUNÇÕES E ROTINAS"
    ''' <summary>
    ''' Biometrics are set up after the fields are cleared so a quick fingerprint match is not wiped
    ''' out, and utilitarios is recreated last because ObtemVersaoSistema leaves it Nothing.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            ApagaInformacao()
            ObtemVersaoSistema()
            pnlTxtCodigo.Select()
            tmrBiometria.Enabled = False
            ChacagemConfiguracaoBiometria()
            txtCodigo.Select()
            If IsNothing(utilitarios) Then
                utilitarios = New Funcoes
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads configuration 0 and throws if that fails; the reader is started only when the
    ''' configuration and ativarBiometria both allow it, after local biometric files for idLoja are
    ''' loaded and the status is set to AGUARDANDO.
    ''' </summary>
    Public Sub ChacagemConfiguracaoBiometria()
        Try
            configuracoes = New Configuracao.Funcoes
            If Not configuracoes.ObterConfiguracao(0) Then
                Throw New Exception("Não foi possível selecionar as configurações!")
            End If
            If (configuracoes.Caixa.BiometriaAtiva) And ativarBiometria Then
                If IsNothing(operadores) Then
                    operadores = New cls_operadores
                End If
                operadores.IdLoja = idLoja
                operadores.CarregaTodosArquivosBiometricosLocais()
                statusBiometria = BiometriaPreenchidaEnum.AGUARDANDO
                tmrBiometria.Enabled = True
                tmrBiometria.Enabled = True
                VerificaAcessoBiometria(True)
                Application.DoEvents()
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Aborted or Stopped threads are replaced and started, a Running thread is left alone, and any
    ''' other state starts a new thread only if the current one is not alive. For example, on the
    ''' first call the initial thread is Unstarted and not alive, so it is discarded and a new one
    ''' starts. Exceptions are swallowed, so the timer flag may stay unchanged.
    ''' </summary>
    Public Sub VerificaAcessoBiometria(acionarTime As Boolean)
        Try
            Select Case thLeitor.ThreadState
                Case Threading.ThreadState.Aborted
                    thLeitor = New Threading.Thread(AddressOf VerificaBiometriaAtiva)
                    thLeitor.Start()

                Case Threading.ThreadState.Running
                Case Threading.ThreadState.Stopped
                    thLeitor = New Threading.Thread(AddressOf VerificaBiometriaAtiva)
                    thLeitor.Start()

                Case Else
                    If Not thLeitor.IsAlive Then
                        thLeitor = New Threading.Thread(AddressOf VerificaBiometriaAtiva)
                        thLeitor.Start()
                    End If
            End Select
            tmrBiometria.Enabled = acionarTime
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The timer is switched off first so no tick re-enters during the one-second Sleep and
    ''' DoEvents calls below; each branch decides whether polling resumes.
    ''' </summary>
    Public Sub VerificaPreenchimentoBiometria()
        Try
            tmrBiometria.Enabled = False
            Select Case statusBiometria
                ' The three failure states all reset to AGUARDANDO, show the reason in the title
                ' bar, pause one second and restart both the reader and the timer, so the sensor
                ' keeps retrying.
                Case BiometriaPreenchidaEnum.BIOMETRIA_NAO_ENCONTRADA
                    statusBiometria = BiometriaPreenchidaEnum.AGUARDANDO
                    Me.Text = "Digital não encontrada..."
                    Application.DoEvents()
                    Threading.Thread.Sleep(1000)
                    VerificaAcessoBiometria(True)
                Case BiometriaPreenchidaEnum.FALHA_NA_LEITURA
                    statusBiometria = BiometriaPreenchidaEnum.AGUARDANDO
                    Me.Text = "Falha na leitura, tente novamente..."
                    Application.DoEvents()
                    Threading.Thread.Sleep(1000)
                    VerificaAcessoBiometria(True)
                Case BiometriaPreenchidaEnum.NENHUMA_BIOMETRIA
                    statusBiometria = BiometriaPreenchidaEnum.AGUARDANDO
                    Me.Text = "Nenhuma digital cadastrada!..."
                    Application.DoEvents()
                    Threading.Thread.Sleep(1000)
                    VerificaAcessoBiometria(True)
                ' Still waiting for the reader thread, so the timer is simply re-enabled to poll
                ' again.
                Case BiometriaPreenchidaEnum.PENDENTE, BiometriaPreenchidaEnum.AGUARDANDO
                    Me.Text = "Biometria Ativa aguardando..."
                    Application.DoEvents()
                    tmrBiometria.Enabled = True
                Case BiometriaPreenchidaEnum.PREENCHIDA
                    statusBiometria = BiometriaPreenchidaEnum.AGUARDANDO
                    txtCodigo.Text = codigoBiometria
                    txtSenha.Text = senhaBiometria
                    ' ConfirmacaoSenha validates only in the SENHA stage; left at CODIGO it would
                    ' just move focus to the password box.
                    setorLogin = SetorTecladoLogin.SENHA
                    tmrBiometria.Enabled = True
                    ConfirmacaoSenha()
            End Select
            Application.DoEvents()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Cydarel")
        End Try

    End Sub

    ''' <summary>
    ''' Runs on the reader thread and touches no controls; results go out only through
    ''' statusBiometria, codigoBiometria and senhaBiometria. When the configuration has biometrics
    ''' off, the status is left unchanged, and any exception finalizes the reader and reports
    ''' FALHA_NA_LEITURA.
    ''' </summary>
    Public Sub VerificaBiometriaAtiva()
        Try
            Dim dtOperadores As New DataTable
            Dim encontrou As Boolean = False
            Dim ocorrenciaBiometria As String = ""
            ' Assigns the form-level field rather than a local, so Fechar later finalizes this
            ' same reader instance.
            utilitarios = New Funcoes
            Dim operadores As New cls_operadores
            If IsNothing(configuracoes) Then
                configuracoes = New Configuracao.Funcoes
                configuracoes.ObterConfiguracao(0)
            End If
            If (configuracoes.Caixa.BiometriaAtiva) Then
                If (utilitarios.Biometria.IniciaLeitor()) Then
                    If (utilitarios.Biometria.ObterBiometria()) Then
                        utilitarios.ObterConfigServidor()
                        ocorrenciaBiometria = utilitarios.Biometria.Ocorrencia
                        If IsNothing(operadores) Then
                            operadores = New cls_operadores
                        End If
                        operadores.IdLoja = idLoja
                        dtOperadores = operadores.CarregaTodosOperadoresComBiometria()
                        Dim contaOper As Integer = 0
                        ' Compares the captured reading with each operator's stored template in
                        ' table order and stops at the first match; an empty table leaves
                        ' encontrou False, which is reported as not found.
                        For contaOper = 0 To dtOperadores.Rows.Count - 1
                            If (utilitarios.Biometria.ComparaBiometria(ocorrenciaBiometria, CType(dtOperadores.Rows(contaOper).Item("biometria_nome"), String))) Then
                                codigoBiometria = CType(dtOperadores.Rows(contaOper).Item("codigo"), String)
                                senhaBiometria = CType(dtOperadores.Rows(contaOper).Item("senha"), String)
                                encontrou = True
                                Exit For
                            End If
                        Next
                        ' The reader is finalized before the status is published, so the next
                        ' VerificaAcessoBiometria cycle starts from a closed reader.
                        utilitarios.Biometria.FinalizaLeitor()
                        If (encontrou) Then
                            statusBiometria = BiometriaPreenchidaEnum.PREENCHIDA
                        Else
                            statusBiometria = BiometriaPreenchidaEnum.BIOMETRIA_NAO_ENCONTRADA
                        End If
                    Else
                        utilitarios.Biometria.FinalizaLeitor()
                        statusBiometria = BiometriaPreenchidaEnum.FALHA_NA_LEITURA
                    End If
                Else
                    ' A reader that fails to start is reported as a read failure, so the timer
                    ' retries it after one second.
                    statusBiometria = BiometriaPreenchidaEnum.FALHA_NA_LEITURA
                End If
            End If
        Catch ex As Exception
            utilitarios.Biometria.FinalizaLeitor()
            utilitarios = New Funcoes
            statusBiometria = BiometriaPreenchidaEnum.FALHA_NA_LEITURA
        End Try
    End Sub

    ''' <summary>
    ''' Uses a temporary Funcoes and sets the field to Nothing on both paths; errors are shown to
    ''' the user rather than rethrown.
    ''' </summary>
    Public Sub ObtemVersaoSistema()
        Try
            utilitarios = New Funcoes
            utilitarios.ObterVersaoSistema()
            utilitarios = Nothing
        Catch ex As Exception
            utilitarios = Nothing
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Cydarel")
            Return
        End Try
    End Sub

    ''' <summary>
    ''' Values come from button Tag text. In the CODIGO stage, pressing 4 then 2 gives 42, and ENTER
    ''' focuses the password box, whose GotFocus switches the stage to SENHA. After that, digits go
    ''' to txtSenha and ENTER validates. BACKSPACE clears the whole current field, not one
    ''' character.
    ''' </summary>
    Public Sub TrataTeclado(valorInformado As String)
        Try
            If setorLogin = SetorTecladoLogin.CODIGO Then
                If valorInformado <> "BACKSPACE" Then
                    If valorInformado <> "ENTER" Then
                        txtCodigo.Text += valorInformado
                        txtCodigo.Focus()
                    Else
                        ' Finalizar da confirmação de acesso e definiar o setor para senha
                        txtSenha.Focus()
                    End If
                Else
                    txtCodigo.Text = ""
                End If
            Else
                If valorInformado <> "BACKSPACE" Then
                    If valorInformado <> "ENTER" Then
                        txtSenha.Text += valorInformado
                        txtSenha.Focus()
                    Else
                        ConfirmacaoSenha()
                    End If
                Else
                    txtSenha.Text = ""
                End If
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Resets both fields and the result flags; focusing txtCodigo also fires its GotFocus handler,
    ''' which restores the CODIGO stage and its highlight image.
    ''' </summary>
    Public Sub ApagaInformacao()
        Try
            txtCodigo.Text = String.Empty
            txtSenha.Text = String.Empty
            setorLogin = SetorTecladoLogin.CODIGO
            cancelamentoPeloOperador = False
            confirmacaoSenhaLogin = False
            usuarioMasterAtivo = False
            txtCodigo.Focus()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' In the CODIGO stage this only advances to the password box. In the SENHA stage it requires
    ''' both fields, validates, and on success copies the operator data into the public fields and
    ''' hides the form. On failure it shows the reason from Ocorrencia and clears everything back to
    ''' code entry.
    ''' </summary>
    Public Sub ConfirmacaoSenha()
        Try
            ' Replace aplicado para retirar qualquer caracter inserido que vá prejudicar o sistema do ACBr
            txtCodigo.Text = Replace(txtCodigo.Text, "'", "")
            If setorLogin = SetorTecladoLogin.CODIGO Then
                txtSenha.Focus()
            Else
                If txtCodigo.Text = "" Then
                    MsgBox("Necessário informar o código!", vbCritical + vbOKOnly, "Cydarel")
                    txtCodigo.Focus()
                Else
                    If txtSenha.Text = "" Then
                        MsgBox("Necessário informar a senha!", vbCritical + vbOKOnly, "Cydarel")
                        txtSenha.Focus()
                    Else
                        operadores = New cls_operadores
                        operadores.IdLoja = idLoja
                        ' Converting a String to the enum goes through its integer value, so
                        ' setorTabelaPerfil must hold a numeric string or the conversion throws.
                        operadores.SetorPermissao = CType(setorTabelaPerfil, DescricaoPerfilEnum)
                        ' The code is digits only through the keypad and SomenteNumeros, but a
                        ' code too long for an Integer overflows here and is rethrown.
                        operadores.CodigoOperador = CType(txtCodigo.Text, Integer)
                        operadores.SenhaOperador = txtSenha.Text
                        If operadores.ValidacaoAcesso Then
                            usuarioMasterAtivo = operadores.UsuarioMasterAtivo
                            confirmacaoSenhaLogin = True
                            codigoUsuarioLogado = operadores.CodigoOperador
                            nomeUsuarioLogado = operadores.Nome
                            sobreNomeUsuarioLogado = operadores.SobreNome
                            nomeCompletoUsuarioLogado = operadores.NomeCompleto
                            perfilUsuarioLogado = operadores.Perfil
                            codigoUsuarioLogado = operadores.CodigoOperador
                            senhaOperadorLogado = operadores.SenhaOperador
                            ' For a master user all four permissions are forced True on the
                            ' operadores object before they are copied into the public flags.
                            If usuarioMasterAtivo = True Then
                                operadores.PerfilVisualizar = True
                                operadores.PerfilGravar = True
                                operadores.PerfilExcluir = True
                                operadores.PerfilEditar = True
                            End If
                            perfilVisualizar = operadores.PerfilVisualizar
                            perfilGravar = operadores.PerfilGravar
                            PerfilExcluir = operadores.PerfilExcluir
                            perfilEditar = operadores.PerfilEditar
                            Fechar()
                        Else
                            MsgBox("Erro na autenticação!" & vbCrLf & operadores.Ocorrencia, vbCritical + vbOKOnly, "Cydarel")
                            Me.ApagaInformacao()
                            operadores = Nothing
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            operadores = Nothing
            ' Rethrown to the caller: the keypad button handler and the biometric timer show it in
            ' a message box, while txtSenha_KeyDown does not catch it.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' When biometrics are configured, the live reader thread is aborted and the sensor finalized;
    ''' errors there are ignored so hiding still happens. Hide keeps the instance and its result
    ''' fields available to the caller.
    ''' </summary>
    Public Sub Fechar()
        Try
            If IsNothing(configuracoes) Then
                configuracoes = New Configuracao.Funcoes
                configuracoes.ObterConfiguracao(0)
            End If
            If (configuracoes.Caixa.BiometriaAtiva) Then
                Try
                    If thLeitor.IsAlive Then
                        Try
                            thLeitor.Abort()
                        Catch tex As Threading.ThreadAbortException

                        End Try
                    End If
                    utilitarios.Biometria.FinalizaLeitor()
                Catch ex As Exception

                End Try
            End If

            Me.Hide()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

#End Region

#Region "EVENTOS DO FORMULARIO"

    Private Sub frm_teclado_senha_acesso_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NovoFormLoad()
    End Sub

    ''' <summary>
    ''' Has no Handles clause; btnApagar clicks reach btn1_Click instead, which sends the button's
    ''' Tag to TrataTeclado.
    ''' </summary>
    Private Sub btnApagar_Click(sender As Object, e As EventArgs)
        ApagaInformacao()
    End Sub

    Private Sub btnConfirmar_Click(sender As Object, e As EventArgs)
        ConfirmacaoSenha()
    End Sub

    ''' <summary>
    ''' Enter in the password box validates directly, whatever the current stage is.
    ''' </summary>
    Private Sub txtSenha_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSenha.KeyDown
        If e.KeyCode = Keys.Enter Then
            ConfirmacaoSenha()
        End If
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        cancelamentoPeloOperador = True
        Fechar()
    End Sub

    ''' <summary>
    ''' Escape counts as an operator cancellation and hides the form the same way as the close
    ''' button.
    ''' </summary>
    Private Sub frm_teclado_senha_acesso_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            cancelamentoPeloOperador = True
            Fechar()
        End If
    End Sub

    ''' <summary>
    ''' A user close is cancelled and turned into a hide so the instance survives; other close
    ''' reasons go ahead after Fechar stops the reader. The cancellation flag is set for every close
    ''' reason.
    ''' </summary>
    Private Sub frm_teclado_senha_acesso_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        cancelamentoPeloOperador = True
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
        Fechar()
    End Sub

    ''' <summary>
    ''' Setting the stage here is what makes ENTER in TrataTeclado move the code entry on to the
    ''' password.
    ''' </summary>
    Private Sub txtCodigo_GotFocus(sender As Object, e As EventArgs) Handles txtCodigo.GotFocus
        setorLogin = SetorTecladoLogin.CODIGO
        pnlTxtCodigo.ContentImage = My.Resources.CodigoFocused
    End Sub

    Private Sub txtSenha_GotFocus(sender As Object, e As EventArgs) Handles txtSenha.GotFocus
        setorLogin = SetorTecladoLogin.SENHA
        pnlTxtSenha.ContentImage = My.Resources.SenhaFocused
    End Sub

    Private Sub tmrBiometria_Tick(sender As Object, e As EventArgs) Handles tmrBiometria.Tick
        VerificaPreenchimentoBiometria()
    End Sub

    Private Sub txtCodigo_LostFocus(sender As Object, e As EventArgs) Handles txtCodigo.LostFocus
        pnlTxtCodigo.ContentImage = My.Resources.CodigoUnfocused
    End Sub

    Private Sub txtSenha_LostFocus(sender As Object, e As EventArgs) Handles txtSenha.LostFocus
        pnlTxtSenha.ContentImage = My.Resources.SenhaUnfocused
    End Sub

#End Region

    ''' <summary>
    ''' Shared by every keypad button, including Apagar and Confirmar; each button's Tag holds a
    ''' digit or the BACKSPACE or ENTER text, and errors are shown instead of propagated.
    ''' </summary>
    Private Sub btn1_Click(sender As Object, e As EventArgs) Handles btn1.Click, btn2.Click, btn3.Click, btn4.Click, btn5.Click, btn6.Click, btn7.Click, btn9.Click, btn0.Click, btn8.Click, btnApagar.Click, btnConfirmar.Click
        Try
            Dim btnTeclado As New SimpleButton
            btnTeclado = CType(sender, SimpleButton)
            TrataTeclado(CStr(btnTeclado.Tag))
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Filters typed characters through SomenteNumeros, which needs utilitarios to be set;
    ''' NovoFormLoad sets it after ObtemVersaoSistema clears it.
    ''' </summary>
    Private Sub txtCodigo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigo.KeyPress
        Try
            e.KeyChar = utilitarios.SomenteNumeros(e)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtSenha_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSenha.KeyPress
        Try
            e.KeyChar = utilitarios.SomenteNumeros(e)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
