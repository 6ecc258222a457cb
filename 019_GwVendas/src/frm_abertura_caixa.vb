''' <summary>
''' Form that opens the cash register for a sales session. When it is shown it hides itself, checks
''' the server clock, embeds the shared numeric keypad, picks a period from the hour, pre-fills the
''' previous change amount and sets the menu-button visibility, then reappears. Gravar checks and
''' confirms the period and change amount, opens the drawer, stores both on vendasFuncoes.Abertura
''' and records the opening. It then runs the ECF step when that emitter is active, hides the form
''' and opens the selected sales screen. Failures while loading or recording log the error and close
''' the whole system, while the helper buttons only show the error message.
''' </summary>
Public Class frm_abertura_caixa

    Public Sub New()

        ' Esta chamada é exigida pelo designer.
        InitializeComponent()

        mdl_formularios.configuracao.MelhoraPerfomance(Me)

        ' Adicione qualquer inicialização após a chamada InitializeComponent().

    End Sub

    ''' <summary>
    ''' Runs the setup steps in order and leaves focus on the period box. Each step has its own
    ''' handler that closes the system on error, so this outer handler only logs what escapes them.
    ''' </summary>
    Sub NovoFormLoad()
        Try
            CarregaInformacoesPadrao()

            CarregaTecladoNumerico()

            CarregaPeriodoAbertura()

            CarregaTrocoAnterior()

            OcultarBotaoMenuElevado()

            cboPeriodo.Select()
        Catch ex As Exception
            mdl_formularios.utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
        End Try
    End Sub

    Sub CarregaTrocoAnterior()
        Try
            ' The loader reports whether a previous amount exists. When it does not, the field is
            ' left empty, and Gravar later turns that into zero and asks the operator to confirm
            ' it.
            If vendasFuncoes.Abertura.CarregaTrocoAnterior Then
                Me.txtTroco.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.Abertura.TrocoAnterior, True, 2)

            Else
                Me.txtTroco.Text = ""
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
            funcoesLocais.FechaSistema()
        End Try
    End Sub

    Sub CarregaPeriodoAbertura()
        Try
            Dim dataHoraAtual As Date = Date.Now

            ' Falls back to the local clock and warns when the server time cannot be read.
            ' CarregaInformacoesPadrao makes the same check earlier, so one failure can produce
            ' two warnings.
            If utilitarios.ObterDataHoraServidor(False) = False Then
                dataHoraAtual = Date.Now
                MsgBox("Não foi possível obter a data e hora do servidor,trabalhando com a data local!", vbCritical, "Cydarel")
            Else
                dataHoraAtual = utilitarios.DataHoraServidor
            End If

            ' The list is cleared before the three periods are added, so a repeated load does not
            ' duplicate them.
            cboPeriodo.Properties.Items.Clear()

            cboPeriodo.Properties.Items.Add("MANHA")
            cboPeriodo.Properties.Items.Add("TARDE")
            cboPeriodo.Properties.Items.Add("NOITE")

            ' Hours 6–11 give MANHA and 12–17 give TARDE. Everything else, including 0–5, gives
            ' NOITE, so 05:30 and 18:00 both select NOITE.
            If dataHoraAtual.Hour >= 6 And dataHoraAtual.Hour < 12 Then
                cboPeriodo.Text = "MANHA"
            ElseIf dataHoraAtual.Hour >= 12 And dataHoraAtual.Hour < 18 Then
                cboPeriodo.Text = "TARDE"
            Else
                cboPeriodo.Text = "NOITE"
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
            funcoesLocais.FechaSistema()
        End Try
    End Sub

    Sub CarregaTecladoNumerico()
        Try
            'configurações do teclado numerico
            funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.ABERTURA_CAIXA_TROCO
            ' The panel is emptied before the keypad form is embedded, so it never holds two
            ' copies. The keypad instance is created once and reused after that.
            pncTeclado.Controls.Clear()
            If IsNothing(form_teclado_numerico) Then
                form_teclado_numerico = New frm_teclado_numerico
            End If
            ' A form must be non-top-level before it can be added to another control's Controls.
            ' Maximizing it makes it fill the panel, and it takes the panel's background color.
            form_teclado_numerico.TopLevel = False
            form_teclado_numerico.BackColor = Me.pncTeclado.BackColor
            form_teclado_numerico.WindowState = FormWindowState.Maximized
            pncTeclado.Controls.Add(form_teclado_numerico)
            form_teclado_numerico.Show()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
            funcoesLocais.FechaSistema()
        End Try
    End Sub

    Sub CarregaInformacoesPadrao()
        Try
            'Obtem o horario do servidor de comunicação
            If utilitarios.ObterDataHoraServidor(False) = False Then
                MsgBox("Não foi possível selecionar a data e hora do servidor, trabalhando com a data local!", vbCritical, "Cydarel")
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
            funcoesLocais.FechaSistema()
        End Try
    End Sub

    ''' <summary>
    ''' With fechadoPeloOperador True, the operator is asked to confirm shutting down the system,
    ''' and the default answer is No. With False, the form is hidden without a prompt and the sales
    ''' screen is opened.
    ''' </summary>
    Public Sub Fechar(ByVal fechadoPeloOperador As Boolean)
        Try
            If fechadoPeloOperador Then
                If MsgBox("Você deseja realmente finalizar o sistema?", vbYesNo + vbDefaultButton2, "Cydarel") = vbYes Then
                    cadastro.Operadores.GravaLogSistema("Finalização do sistema", GwCadastro.OperacoesFormularioEnum.Tef_Operacao, GwCadastro.SetorOperacaoLogEnum.ABERTURA_CAIXA, 0, 0)

                    funcoesLocais.FechaSistema()
                End If
            Else
                Me.Hide()

                funcoesLocais.AbreTelaVendasSelecionada()
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in this order: period filled, change numeric, not negative, confirm zero, confirm
    ''' 10000 or more, and a final summary confirmation. Any refusal returns focus to a field and
    ''' exits before anything is written.
    ''' </summary>
    Public Sub Gravar()
        Try
            If cboPeriodo.Text = "" Then
                MsgBox("Necessário selecionar o período de abertura do caixa!", vbCritical, "Cydarel")
                cboPeriodo.Focus()
                Exit Sub
            End If

            ' Non-numeric text, including an empty field, becomes 0. It then falls into the
            ' zero-confirmation prompt instead of being rejected.
            If IsNumeric(txtTroco.Text) = False Then
                txtTroco.Text = 0
            End If

            If CDbl(txtTroco.Text) < 0 Then
                MsgBox("Troco inválido!", vbCritical, "Cydarel")
                txtTroco.Focus()
                Exit Sub
            End If

            If CDbl(txtTroco.Text) = 0 Then
                If MsgBox("O troco não foi informado você confirma?", vbYesNo + vbDefaultButton2, "Cydarel") = vbNo Then
                    txtTroco.Focus()
                    Exit Sub
                End If
            End If

            ' A value of 10000 asks for confirmation, and so does 15000. A value of 9999.99 passes
            ' without a prompt.
            If CDbl(Me.txtTroco.Text) >= 10000 Then
                If MsgBox("O troco informado contém um valor alto você confirma?", vbYesNo + vbDefaultButton2, "Cydarel") = vbNo Then
                    txtTroco.Focus()
                    Exit Sub
                End If
            End If

            If MsgBox("Você confirma a abertura do caixa:" & vbCrLf &
                      "Período: " & cboPeriodo.Text & vbCrLf &
                      "Troco R$ " & utilitarios.FormataMoedaBrasil(CDec(txtTroco.Text), True, 2), vbYesNo + vbDefaultButton2, "Cydarel") = vbNo Then
                txtTroco.Focus()
                Exit Sub
            End If

            ' Disabling the form makes the KeyDown handler ignore shortcut keys while the drawer,
            ' the recording and the ECF step run. Otherwise a second F5 could call Gravar again.
            Me.Enabled = False

            AbreGaveta()

            'seta as informações da abertura do caixa
            vendasFuncoes.Abertura.Periodo = vendasFuncoes.Abertura.ObtemPeridoCaixaPeloNome(cboPeriodo.Text)
            vendasFuncoes.Abertura.Troco = txtTroco.Text

            vendasFuncoes.Abertura.GravaAberturaCaixa(0)

            ' Runs only when the active emitter is the ECF model and AtivarEcf returns True. It
            ' then calls Desativar and afterwards LeituraX.
            If configuracao.Caixa.EmissorAtivo = MireVel.ModeloEmissor.EMISSOR_ECF Then
                If vendasFuncoes.fiscal.Ecf.AtivarEcf = True Then
                    vendasFuncoes.fiscal.Ecf.Desativar()

                    vendasFuncoes.fiscal.Ecf.LeituraX()
                End If
            End If

            Me.Enabled = True

            'fecha tudo 
            Me.Hide()

            funcoesLocais.AbreTelaVendasSelecionada()

        Catch ex As Exception
            ' Re-enables the form before logging and shutting down, so the form is not left locked
            ' if the shutdown does not end the process.
            Me.Enabled = True
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
            funcoesLocais.FechaSistema()
        End Try
    End Sub

    ''' <summary>
    ''' The form is hidden during NovoFormLoad so the operator does not see it being filled in, then
    ''' shown again.
    ''' </summary>
    Private Sub frm_abertura_caixa_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Me.Visible = False

        'Trabalhar aqui com os comando quando o formulario estiver rodando
        NovoFormLoad()

        Me.Visible = True
    End Sub

    Private Sub frm_abertura_caixa_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Ignores all shortcuts while Gravar has the form disabled.
        If Me.Enabled = False Then Exit Sub

        ' The keys are checked one by one without Else, but each key code matches at most one
        ' branch.
        If e.KeyCode = Keys.Escape Then
            Fechar(True)
        End If

        If e.KeyCode = Keys.F2 Then
            AbreGaveta()
        End If

        If e.KeyCode = Keys.F5 Then
            Gravar()
        End If

        If e.KeyCode = Keys.F6 Then
            ZerarNumeroBalcao()
        End If

        If e.KeyCode = Keys.F7 Then
            ZerarNumeroTerminal()
        End If

        If e.KeyCode = Keys.F11 Then
            AbreContadorMoeda()
        End If

        If e.KeyCode = Keys.F12 Then
            AbreCalculadora()
        End If

    End Sub

    ''' <summary>
    ''' Enter in the change field runs the same recording path as F5 and the save button.
    ''' </summary>
    Private Sub txtTroco_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTroco.KeyDown
        If e.KeyCode = Keys.Enter Then
            Gravar()
        End If
    End Sub

    Private Sub txtTroco_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTroco.KeyPress
        ' The key pressed is replaced by whatever the validator returns for the current text,
        ' which is how characters are filtered as they are typed.
        e.KeyChar = utilitarios.ValidaValorMonetarioDigitacao(e, Me.txtTroco.Text)
    End Sub

#Region "Evento dos botões do teclado"

    ''' <summary>
    ''' The focus and lost-focus handlers swap the background image of the panel behind each field
    ''' to show which one is active.
    ''' </summary>
    Private Sub cboPeriodo_GotFocus(sender As Object, e As EventArgs) Handles cboPeriodo.GotFocus
        pnlCboPeriodo.BackgroundImage = My.Resources.fundoTextBaseFocus
    End Sub

    Private Sub cboPeriodo_LostFocus(sender As Object, e As EventArgs) Handles cboPeriodo.LostFocus
        pnlCboPeriodo.BackgroundImage = My.Resources.fundoTextBase202
    End Sub

    Private Sub txtTroco_GotFocus(sender As Object, e As EventArgs) Handles txtTroco.GotFocus
        pnlTxtTroco.BackgroundImage = My.Resources.fundoTextBaseFocus
    End Sub

    Private Sub txtTroco_LostFocus(sender As Object, e As EventArgs) Handles txtTroco.LostFocus
        pnlTxtTroco.BackgroundImage = My.Resources.fundoTextBase202
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar(True)
    End Sub

    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click
        Gravar()
    End Sub

    Private Sub btnGaveta_Click(sender As Object, e As EventArgs) Handles btnGaveta.Click
        AbreGaveta()
    End Sub

    Private Sub btnZerarSenha_Click(sender As Object, e As EventArgs) Handles btnZerarSenha.Click
        ZerarNumeroBalcao()
    End Sub

    Private Sub btnZerarTerminal_Click(sender As Object, e As EventArgs) Handles btnZerarTerminal.Click
        ZerarNumeroTerminal()
    End Sub

    Private Sub btnContadorMoeda_Click(sender As Object, e As EventArgs) Handles btnContadorMoeda.Click
        AbreContadorMoeda()
    End Sub

    Private Sub btnCalculadora_Click(sender As Object, e As EventArgs) Handles btnCalculadora.Click
        AbreCalculadora()
    End Sub

    Private Sub btnMenuElevado_Click(sender As Object, e As EventArgs) Handles btnMenuElevado.Click
        AbreMenuOperacoes()
    End Sub

#End Region

#Region "Botões do teclado "

    ''' <summary>
    ''' Logs before opening the drawer, so the attempt is recorded even if opening fails. Errors are
    ''' only shown, not logged.
    ''' </summary>
    Public Sub AbreGaveta()
        Try
            cadastro.Operadores.GravaLogSistema("Abertura de Gaveta", GwCadastro.OperacoesFormularioEnum.Tef_Operacao, GwCadastro.SetorOperacaoLogEnum.ABERTURA_CAIXA, 0, 0)

            funcoesLocais.AbreGavetaDinheiro()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Cydarel")
        End Try
    End Sub

    ''' <summary>
    ''' Logs the start, the success and any failure message for the counter reset, and shows the
    ''' outcome to the operator.
    ''' </summary>
    Public Sub ZerarNumeroBalcao()
        Try
            cadastro.Operadores.GravaLogSistema("Zeramento de Senha Balcão", GwCadastro.OperacoesFormularioEnum.Tef_Operacao, GwCadastro.SetorOperacaoLogEnum.ABERTURA_CAIXA, 0, 0)

            vendasFuncoes.BalcaoZeraSenha()

            cadastro.Operadores.GravaLogSistema("Zeramento de Senha Balcão com sucesso", GwCadastro.OperacoesFormularioEnum.Tef_Operacao, GwCadastro.SetorOperacaoLogEnum.ABERTURA_CAIXA, 0, 0)

            MsgBox("Operação concluída com sucesso!", vbInformation, "Cydarel")
        Catch ex As Exception
            cadastro.Operadores.GravaLogSistema("Zeramento de Senha Balcão: " & ex.Message, GwCadastro.OperacoesFormularioEnum.Tef_Operacao, GwCadastro.SetorOperacaoLogEnum.ABERTURA_CAIXA, 0, 0)

            MsgBox(ex.Message, vbCritical, "Cydarel")
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same log, reset and report pattern as ZerarNumeroBalcao, but resets the terminal
    ''' number.
    ''' </summary>
    Public Sub ZerarNumeroTerminal()
        Try
            cadastro.Operadores.GravaLogSistema("Zeramento Numero Terminal", GwCadastro.OperacoesFormularioEnum.Tef_Operacao, GwCadastro.SetorOperacaoLogEnum.ABERTURA_CAIXA, 0, 0)

            vendasFuncoes.TerminalZeraNumero()

            cadastro.Operadores.GravaLogSistema("Zeramento Numero Terminal com sucesso", GwCadastro.OperacoesFormularioEnum.Tef_Operacao, GwCadastro.SetorOperacaoLogEnum.ABERTURA_CAIXA, 0, 0)

            MsgBox("Operação concluída com sucesso!", vbInformation, "Cydarel")
        Catch ex As Exception
            cadastro.Operadores.GravaLogSistema("Zeramento Numero Terminal: " & ex.Message, GwCadastro.OperacoesFormularioEnum.Tef_Operacao, GwCadastro.SetorOperacaoLogEnum.ABERTURA_CAIXA, 0, 0)

            MsgBox(ex.Message, vbCritical, "Cydarel")
        End Try
    End Sub

    Public Sub AbreCalculadora()
        Try
            cadastro.Operadores.GravaLogSistema("Abertura de Calculadora", GwCadastro.OperacoesFormularioEnum.Tef_Operacao, GwCadastro.SetorOperacaoLogEnum.ABERTURA_CAIXA, 0, 0)

            ' The calculator is created once with this form's vendasFuncoes and reused. Its result
            ' replaces the change amount only when the operator confirmed it.
            If IsNothing(form_calculadora) Then
                form_calculadora = New TorvaBex.frm_calculadora With {.vendasFuncoes = vendasFuncoes}
            End If

            form_calculadora.ShowDialog()

            If form_calculadora.ConfirmacaoResultado = True Then
                Me.txtTroco.Text = utilitarios.FormataMoedaBrasil(form_calculadora.valorConfirmacao, True, 2)
                txtTroco.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Cydarel")
        End Try
    End Sub

    Public Sub AbreContadorMoeda()
        Try
            cadastro.Operadores.GravaLogSistema("Contador de Moeda abertura!", GwCadastro.OperacoesFormularioEnum.Tef_Operacao, GwCadastro.SetorOperacaoLogEnum.ABERTURA_CAIXA, 0, 0)

            ' The counter form is reused across openings. A confirmed total overwrites the change
            ' field, but, unlike the calculator, focus is not moved to that field.
            If IsNothing(form_contador_moedas) Then
                form_contador_moedas = New frm_contador_moeda
            End If

            form_contador_moedas.ShowDialog()

            If form_contador_moedas.confirmacaoValor = True Then
                txtTroco.Text = utilitarios.FormataMoedaBrasil(form_contador_moedas.valorConfirmado, True, 2)
            End If
        Catch ex As Exception
            cadastro.Operadores.GravaLogSistema("Contador de Moeda: " & ex.Message, GwCadastro.OperacoesFormularioEnum.Tef_Operacao, GwCadastro.SetorOperacaoLogEnum.ABERTURA_CAIXA, 0, 0)

            MsgBox(ex.Message, vbCritical, "Cydarel")
        End Try
    End Sub

    Public Sub AbreMenuOperacoes()
        Try
            ' Default records are loaded before the menu opens in system-opening mode. The Using
            ' block disposes the menu after the modal dialog closes.
            Using frmMenu As New frm_menu_elevado_touch
                funcoesLocais.CarregaCadastrosPadroes()
                frmMenu.opcaoAberturaSistema = OpcaoAberturaMenuEnum.ABERTURA_SISTEMA
                frmMenu.ShowDialog()
            End Using
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub OcultarBotaoMenuElevado()
        Try
            ' With more than one enabled module, the menu button is hidden and a header image is
            ' shown. With zero or one module, the button is shown and the header image is cleared.
            If funcoesLocais.ObterModulosHabilitados.Count > 1 Then
                lciBtnMenuElevado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lblCabecalho.ImageOptions.Image = My.Resources.TituloDesconto
            Else
                lciBtnMenuElevado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lblCabecalho.ImageOptions.Image = Nothing
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

#End Region

End Class
