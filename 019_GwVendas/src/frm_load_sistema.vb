' Startup splash form that brings the sales program up in a fixed order, then keeps running in the
' background through its timers. When shown, it loads forms, server settings, the license, the
' sales functions, the opening-date check, the version and the configuration, stepping a progress
' bar through seven stages. It then prepares folders, starts a background NFCe monitor and offers
' an update. Finally it loops on the operator login until it gets a success, a refusal or a
' confirmed exit. The shared globals (utilitarios, licenca, vendasFuncoes, configuracao, cadastro)
' are created lazily and reused. After login, one timer restarts the internet and license check
' thread and another refreshes the printer spool count.
Imports CytaRio.FuncoesGlobais
Imports CytaRio


Public Class frm_load_sistema
    ''' <summary>
    ''' Holds the current internet and license check thread; IniciaThread replaces it each time and
    ''' ChecaStatusThead inspects its state.
    ''' </summary>
    Dim thVerificaInternet As Threading.Thread
    ''' <summary>
    ''' Started once during startup to run NFCeMonitoramento.
    ''' </summary>
    Dim threadCupomOff As Threading.Thread
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Runs entirely on the UI thread, so DoEvents calls between stages let the label and progress
    ''' bar repaint. Any exception escaping the stages is logged and closes the system.
    ''' </summary>
    Public Sub CarregaDadosSistema()
        Try


            Dim bolNaoConsultaBase As Boolean = False ' verificacao via debug
            lblStatus.Text = "Carregando Formulários Aguarde..."
            ' The maximum of 7 matches the seven EditValue stages set below.
            pgbStatus.Properties.Maximum = 7
            pgbStatus.EditValue = 1
            Application.DoEvents()
            CarregaFormularios()

            '
            pgbStatus.EditValue = 2
            lblStatus.Text = "Obtendo dados do servidor aguarde..."
            Application.DoEvents()
            ' Each shared object is created only when still Nothing, so an existing instance is
            ' reused.
            If IsNothing(utilitarios) Then utilitarios = New CytaRio.Funcoes
            utilitarios.ObterConfigServidor()
            pgbStatus.EditValue = 3
            lblStatus.Text = "Obtendo licença aguarde..."
            Application.DoEvents()
            If IsNothing(licenca) Then licenca = New GwLicenca.Gw.Licenca
            licenca.ValidacaoLicenca(True)
            pgbStatus.EditValue = 4
            lblStatus.Text = "Obtendo senha master aguarde..."
            Application.DoEvents()
            If IsNothing(vendasFuncoes) Then
                lblStatus.Text = "Checando data de abertura do sistema..."
                Application.DoEvents()
                ' Blocks synchronously on the task, which completes at once because
                ' CarregaVendasFuncoes never awaits. If construction fails, vendasFuncoes stays
                ' Nothing, the opening-date call below throws, and the outer handler closes the
                ' system.
                CarregaVendasFuncoes().GetAwaiter().GetResult()
            End If
            lblStatus.Text = "Verificando caixa aberto..."
            Application.DoEvents()
            ' Runs on every startup, even when vendasFuncoes already existed.
            vendasFuncoes.Abertura.VerificaDataAberturaSistemaAsync().GetAwaiter().GetResult()
            licenca.GerarSenhaMaster()

            pgbStatus.EditValue = 5
            lblStatus.Text = "Obtendo dados internos..."
            Application.DoEvents()
            utilitarios.ObterVersaoSistema()
            lblVersao.Text = utilitarios.VersaoSistemaSomenteNumero

            pgbStatus.EditValue = 6
            lblStatus.Text = "Obtendo configuração aguarde..."
            Application.DoEvents()
            If IsNothing(configuracao) Then configuracao = New MireVel.Configuracao.Funcoes
            ' Configuration must be loaded here because the NFCe thread, the INI override and the
            ' auto-service check below all read it.
            configuracao.ObterConfiguracao(0)


            ' Verifica se está em uso em outro pc da rede
            If licenca.ControleValidaPcNaRedeEstaEmUsoPorOutroAsync().GetAwaiter().GetResult() Then
                ' When another PC on the network is using this license, the occurrence text is
                ' shown. Exit Sub is needed because Application.Exit only asks the message loop to
                ' close, so the remaining stages would otherwise still run.
                MessageBox.Show(licenca.Ocorrencia, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Application.Exit()
                Exit Sub
            End If

            ' Failures in folder creation, temp cleanup or opening the tables are swallowed so
            ' startup continues.
            Try
                ' Cria a pasta padrão do sistema
                utilitarios.CriaPastaPadraoSistema()
                ' Zera conteúdo da pasta Temp
                utilitarios.ZeraPastaTemp()

                ' With a debugger attached, the default tables are not opened and the first
                ' client's trade name is replaced by a marker. This assumes licenca.Cliente holds
                ' at least one entry.
                bolNaoConsultaBase = System.Diagnostics.Debugger.IsAttached
                If bolNaoConsultaBase = False Then
                    ' abre as tabelas Banco padrão
                    utilitarios.AbreSistemasPadroes()
                End If

                ' Debug
                If bolNaoConsultaBase Then
                    licenca.Cliente(0).DadosFiscais.Fantasia = "** HOMOLOGACAO DEBUG **"
                End If
            Catch ex As Exception

            End Try

            ' The INI value can only switch the table-status control off. With the default "0",
            ' the loaded configuration value is kept.
            If utilitarios.LeArquivoINI("", "SERVIDOR", "DESABILITAR_CONTROLE_STATUS", "0") = "1" Then configuracao.Geral.ControleStatusMesaDesabilitado = True

            ' Accepting the update starts the updater, but this method still continues on to
            ' login.
            TemAtualizacao()
            ' Cria Thread NFCe caso esteja offline
            threadCupomOff = New Threading.Thread(AddressOf NFCeMonitoramento)
            ' Background so its endless loop does not keep the process alive after the forms
            ' close.
            threadCupomOff.IsBackground = True
            threadCupomOff.Start()


            pgbStatus.EditValue = 7
            lblStatus.Text = "Identificação..."
            Application.DoEvents()
            ' Repeats the login until it succeeds, until access is refused, or until the operator
            ' confirms closing. Cancelling and answering No shows the login again.
            While True
                ' Trata o código do operador
                If IsNothing(cadastro) Then cadastro = New GwCadastro.Operacoes


                cadastro.Operadores.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                cadastro.Operadores.SetorPermissao = GwOffice.EnumGw.DescricaoPerfilEnum.Gerente
                cadastro.Operadores.ModuloSistema = GwCadastro.ModuloSistemaAcesso.PDV
                ' The form stays disabled and the progress bar hidden while the login screen is
                ' open.
                Enabled = False
                pgbStatus.Visible = False
                cadastro.Operadores.AbreTelaLogin()
                If cadastro.Operadores.ConfirmacaoSenha Then
                    ' Quando efetua o login, não é mais gerente, mas tudo começa com um gerente (OPERADOR SELECIONA GERENTE PARA ABRIR O CAIXA)
                    vendasFuncoes.Abertura.CodigoOperadorAbertura = cadastro.Operadores.CodigoOperador
                    vendasFuncoes.Abertura.NomeOperadorAbertura = cadastro.Operadores.Nome
                    vendasFuncoes.Abertura.SobreNomeOperadorAbertura = cadastro.Operadores.SobreNome
                    vendasFuncoes.Abertura.NomeCompletoOperadorAbertura = cadastro.Operadores.NomeCompleto
                    vendasFuncoes.Abertura.PerfilOperadorCaixa = cadastro.Operadores.Perfil


                    vendasFuncoes.Abertura.UsuarioMasterAtivo = cadastro.Operadores.UsuarioMasterAtivo

                    ' Gerente do Lançamento, enquanto que Não há gerente oficial no turno (Abertura de Caixa)
                    vendasFuncoes.Abertura.CodigoGerente = cadastro.Operadores.CodigoOperador
                    vendasFuncoes.Abertura.NomeGerente = cadastro.Operadores.NomeCompleto
                    vendasFuncoes.Abertura.NomeCompletoGerente = cadastro.Operadores.NomeCompleto
                    vendasFuncoes.Abertura.PerfilGerente = cadastro.Operadores.Perfil

                    ' No Lançamento ele será o gerente do lançamento
                    vendasFuncoes.LancamentoDados.CodigoGerente = cadastro.Operadores.CodigoOperador
                    vendasFuncoes.LancamentoDados.NomeGerente = cadastro.Operadores.NomeCompleto


                    ' Checa se tem o controle de autoatendimento
                    If configuracao.Geral.AutoAtendimentoMesa = True Then
                        ' The returned dictionary must contain a "senha" key, otherwise the
                        ' indexer throws and the outer handler closes the system. A new release
                        ' code is generated only when no active password exists.
                        Dim dadosAuto As Dictionary(Of String, String)
                        dadosAuto = vendasFuncoes.AutoAtendimento.ObterCodigoAtivo()
                        If String.IsNullOrEmpty(dadosAuto("senha")) Then
                            vendasFuncoes.AutoAtendimento.CodigoOperador = cadastro.Operadores.CodigoOperador
                            vendasFuncoes.AutoAtendimento.NomeOperador = cadastro.Operadores.Nome
                            vendasFuncoes.AutoAtendimento.GerarCodigoLiberacao(4)
                        End If
                    End If


                    ' Verifica quais módulos estão habilitados
                    If configuracao.CarregaModulosVendasHabilitados().Rows.Count <= 0 Then
                        MsgBox("Nenhum módulo configurado para visualização, habilite nas configurações do sistema o módulo desejado!", vbCritical, "Gw")
                        funcoesLocais.FechaSistema()
                        Exit Sub
                    End If


                    ' carrega o formulário de seleção de módulo
                    If IsNothing(form_selecao_modulos) Then
                        form_selecao_modulos = New GwVendas.frm_selecao_modulos
                    End If
                    ' inicia o thread
                    Call IniciaThread()
                    tmrSpoolChecagem.Enabled = True
                    ' Caso possua somente um habilitado abre direto
                    If funcoesLocais.ObterModulosHabilitados.Count > 1 Then
                        form_selecao_modulos.Show()
                    Else
                        If funcoesLocais.ObterModulosHabilitados.Count <= 0 Then
                            MessageBox.Show("Nenhum módulo Habilitado!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            funcoesLocais.FechaSistema()
                        Else
                            form_selecao_modulos.AbreModulo(funcoesLocais.ObterModulosHabilitados()(0))
                        End If
                    End If

                    ' Esconde tela
                    Me.Hide()
                    Exit While
                Else
                    ' A refusal that the operator did not cancel shows the occurrence and closes
                    ' the system.
                    If cadastro.Operadores.CancelamentoPeloOperador = False Then
                        MsgBox("Acesso negado!" & vbCrLf & cadastro.Operadores.Ocorrencia, vbCritical, "Gw")
                        funcoesLocais.FechaSistema()
                        Exit Sub
                    End If
                    If cadastro.Operadores.CancelamentoPeloOperador Then
                        ' The default button is No, so pressing Enter returns to the login loop
                        ' instead of closing.
                        If MsgBox("Você deseja realmente finalizar o sistema?", vbYesNo + vbDefaultButton2, "Gw") = vbYes Then
                            ' finaliza o sistema
                            funcoesLocais.FechaSistema()
                            Exit While
                        End If
                    Else
                        Exit While
                    End If
                End If
            End While
        Catch ex As Exception
            ' Logs the failure for the sales module and then closes the system.
            utilitarios.GravaErroGeral(ex, ModuloSistema.GwVendas, True)
            funcoesLocais.FechaSistema()
        End Try

    End Sub

    ''' <summary>
    ''' When the local version differs from the server's, the user is asked, with No as the default.
    ''' On Yes, a command key is written to the updater's INI and the executable in the startup
    ''' folder is launched. Errors are only shown, never rethrown, so startup goes on.
    ''' </summary>
    Public Sub TemAtualizacao()
        Try
            If utilitarios.TemAtualizacao() Then
                If MessageBox.Show("Sua versão está diferente a do servidor:" & vbCrLf & "Sua versão: " & utilitarios.VersaoSistemaSomenteNumero & vbCrLf & "Servidor versão: " & utilitarios.VersaoServidor & vbCrLf & "Deseja atualiza agora?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    utilitarios.GravaArquivoINI("GwUpdate.ini", "COMANDO", "AUTOMATICO", "OK")
                    System.Diagnostics.Process.Start(Application.StartupPath & "\GwUpdate.exe")
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' A finished Thread cannot be restarted, so each call builds a new one. The timer that watches
    ''' it is re-enabled here.
    ''' </summary>
    Public Sub IniciaThread()
        Try
            thVerificaInternet = New Threading.Thread(AddressOf VerificaConexaoInternet)
            thVerificaInternet.Start()
            tmrThreadInternet.Enabled = True
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Does nothing unless the emitter is NFCe with offline mode on; otherwise the thread ends at
    ''' once. It then refreshes the offline coupon count every 30 seconds with a fresh emitter
    ''' object. On error it waits the same interval and retries, so it never leaves the loop.
    ''' </summary>
    Public Sub NFCeMonitoramento()
        Try
            If configuracao.Caixa.EmissorAtivo = MireVel.ModeloEmissor.NFCe And configuracao.Caixa.NfceOffLine Then
                While True
                    Try
                        Dim emissor As New GwFiscal.Emissor.Funcoes
                        funcoesLocais.NfceCupomOffLine = emissor.NFCeQtdCupomOffLine()
                        emissor = Nothing
                        Dim dtbCupomOff As System.Data.DataTable = Nothing
                        ' Aguarda 30 segundos entre a verificação
                        System.Threading.Thread.Sleep(30000)
                    Catch ex As Exception
                        Dim emissor = Nothing
                        Dim dtbCupomOff As System.Data.DataTable = Nothing
                        System.Threading.Thread.Sleep(30000)
                    End Try
                End While
            End If

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' A single pass that sets the internet flag, runs the network-use license check and stores its
    ''' occurrence text. Exceptions are swallowed, so the thread simply ends. ChecaStatusThead sees
    ''' that as Stopped and starts another pass.
    ''' </summary>
    Public Sub VerificaConexaoInternet()
        Try
            funcoesLocais.PossuiInternet = utilitarios.ValidaConexaoInternet()
            ' controle para ambientes de rede
            licencaValidacao.ControleValidaPcNaRedeEstaEmUsoPorOutro()
            funcoesLocais.ControleLicencaOcorrencia = licencaValidacao.Ocorrencia
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Called by the timer. A non-empty license occurrence stops the timer, shows the message and
    ''' ends the process immediately through End.
    ''' </summary>
    Public Sub ChecaStatusThead()


        Try
            If funcoesLocais.ControleLicencaOcorrencia <> "" Then
                Me.tmrThreadInternet.Enabled = False
                MessageBox.Show("Existe ocorrência de licença!" & vbCrLf & funcoesLocais.ControleLicencaOcorrencia & vbCrLf & "O sistema será finalizado!" & vbCrLf & "Não ultilize o mesmo pc na rede, isto causa conflito e descontrole no sistema!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End
                Exit Sub
            End If

            ' Select Case compares exact values, so only a plain Stopped state, such as after a
            ' check finishes, restarts the thread. The timer is disabled first and IniciaThread
            ' turns it back on. Every other state is left alone.
            Select Case thVerificaInternet.ThreadState
                Case Threading.ThreadState.Aborted
                Case Threading.ThreadState.AbortRequested
                Case Threading.ThreadState.Background
                Case Threading.ThreadState.Running
                Case Threading.ThreadState.Stopped
                    Me.tmrThreadInternet.Enabled = False
                    IniciaThread()
                Case Threading.ThreadState.StopRequested
                Case Threading.ThreadState.Suspended
                Case Threading.ThreadState.SuspendRequested
                Case Threading.ThreadState.Unstarted
                Case Threading.ThreadState.WaitSleepJoin
            End Select
            Application.DoEvents()
        Catch ex As Exception
            ' An exception re-enables the timer so that checking resumes on the next tick.
            tmrThreadInternet.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Startup runs on Shown so the splash is visible before the blocking work begins.
    ''' </summary>
    Private Sub frm_load_sistema_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        CarregaDadosSistema()
    End Sub

    Private Sub tmrThreadInternet_Tick(sender As Object, e As EventArgs) Handles tmrThreadInternet.Tick
        Call ChecaStatusThead()
    End Sub

    Private Sub tmrSpoolChecagem_Tick(sender As Object, e As EventArgs) Handles tmrSpoolChecagem.Tick
        Call ChecaSpoolImpressor()
    End Sub

    ''' <summary>
    ''' Although declared Async, it has no Await and runs synchronously on the tick. The timer is
    ''' turned off during the check to avoid re-entry and turned back on in both the success and
    ''' error paths. The offline fiscal file count is reset to 0 on each pass.
    ''' </summary>
    Public Async Sub ChecaSpoolImpressor()
        Try

            ' Desabilita o timer enquanto a checagem é feita
            Me.tmrSpoolChecagem.Enabled = False
            Dim dtbSpoolLista As New DataTable
            If IsNothing(impressor) Then impressor = New GwDllImpressor.Impressor
            dtbSpoolLista = impressor.SpoolImpressorCarregaListagem()
            funcoesLocais.SpoolQtd = dtbSpoolLista.Rows.Count
            funcoesLocais.QtdArquivosFiscais = 0
            Me.tmrSpoolChecagem.Enabled = True
        Catch ex As Exception
            Me.tmrSpoolChecagem.Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Completes synchronously. It returns True once the sales functions are built. On failure it
    ''' logs the error and returns the default False, leaving vendasFuncoes unchanged.
    ''' </summary>
    Public Async Function CarregaVendasFuncoes() As Task(Of Boolean)
        Try
            vendasFuncoes = New TorvaBex.Vendas
            Return True
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Function


End Class
