''' <summary>
''' A single-instance Windows form that, once shown, loads configuration and licence data, starts
''' background threads that each call one external routine in an endless loop with a fixed Sleep
''' between runs, and then hides itself in the notification area. Worker threads report to the UI
''' through string properties (StatusOperacao, Ocorrencia, ErrorGeral) on their own cls_gerenciador
''' instances. They coordinate through the shared licenca and cadastroManual fields. The form's
''' timers read those strings, prepend them to txtLog or txtErro and clear them, so each message is
''' shown once. tmrMonitoraThread also reads an INI file for a STATUS flag and a COMANDO string
''' while the main worker sleeps, and tmrLive and tmrMonitorLive alternate so one live-update thread
''' runs at a time. The constructor must run before NovoFormLoad, because the threads and timers
''' read the licence and configuration objects these two load.
''' </summary>
Public Class frm_gerenciador
    ''' <summary>
    ''' Set to True by FuncoesRapidas for the length of a manual download. ImportacaoCadastros
    ''' checks it only at the start of each cycle, so it does not interrupt an import already
    ''' running.
    ''' </summary>
    Dim cadastroManual As Boolean = False

    ''' <summary>
    ''' Shared between the OperacoesGerenciador thread and the UI. MonitorThread reads and clears
    ''' its StatusOperacao, Ocorrencia and ErrorGeral, and GravaErro writes ErrorGeral from any
    ''' thread.
    ''' </summary>
    Dim gerenciador As New cls_gerenciador
    ''' <summary>
    ''' Used only by the ImportacaoFechamentos loop. MonitorThread reads its status strings apart
    ''' from gerenciador's.
    ''' </summary>
    Dim gerenciadorFechamento As New cls_gerenciador
    Dim utilitarios As New CytaRio.Funcoes
    ''' <summary>
    ''' Created lazily by OperacoesGerenciadorLive, then reused by each later live thread.
    ''' </summary>
    Dim gerenciadorLive As cls_gerenciador
    Dim gerenciadorImportacao As New cls_gerenciador

    Dim configuracao As MireVel.Configuracao.Funcoes
    Dim licenca As GwLicenca.Gw.Licenca
    Dim fiscalNFeMonitora As GwFiscal.Emissor.Funcoes
    Dim fiscalNFeMonitoraDownload As GwFiscal.Emissor.Funcoes
    Dim vendasDll As TorvaBex.Vendas
    Dim vendasErp As TorvaBex.Vendas
    Dim financeiroManutencao As GwFinanceiro.Financeiro
    Dim financeiroPendenciasGw As GwFinanceiro.Financeiro
    Dim financeiroNotificacao As GwFinanceiro.Financeiro


    Dim theadGerenciador As Threading.Thread
    Dim threadNFeMonitora As Threading.Thread
    Dim threadGeracaoManutencao As Threading.Thread
    Dim threadPendenciasLogGw As Threading.Thread
    Dim threadNotificacaoContas As Threading.Thread
    Dim threadNFCeOffLine As Threading.Thread
    Dim threadBackup As Threading.Thread
    Dim threadNFeDownload As Threading.Thread
    Dim threadErp As Threading.Thread

    Dim theadGerenciadorLive As Threading.Thread
    Dim theadImportacaoCadastros As Threading.Thread
    Dim threadFechamentos As Threading.Thread

    ''' <summary>
    ''' Counts idle ticks of tmrMonitoraThread for pgbBarra, whose Maximum is 60. MonitorThread
    ''' resets it at 60 or whenever the main worker is busy.
    ''' </summary>
    Dim contadorTempo As Integer = 0
    ''' <summary>
    ''' Counts idle ticks between VerificaComandoProvedor calls and is reset to 0 at 300.
    ''' </summary>
    Dim contadorProvedor As Integer = 0

    Public Sub New()
        InitializeComponent()
        Dim CurrentProcess As Process = Process.GetCurrentProcess
        ' Another process with the same name but a different Id means an instance is already
        ' running, and End then stops this one before the licence is read.
        Dim IsAlreadyRunning As Boolean = Process.GetProcessesByName(CurrentProcess.ProcessName).Any(Function(P As Process) Not (P.Id = CurrentProcess.Id))
        If IsAlreadyRunning Then
            End
        End If

        ' Loaded before Shown runs NovoFormLoad, because the worker loops read
        ' licenca.Cliente(0).DadosFiscais.IdLoja. The financial loops still reload it if it is
        ' Nothing or has no clients.
        licenca = New GwLicenca.Gw.Licenca
        licenca.ObterDadosLicenca()
    End Sub

    ''' <summary>
    ''' Runs once from the Shown event. Configuration is loaded first because the Inicia... calls
    ''' read configuracao.Geral to decide whether to start their threads. Any exception skips the
    ''' remaining steps and goes to GravaErro.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try

            configuracao = New MireVel.Configuracao.Funcoes
            configuracao.ObterConfiguracao(0)
            utilitarios.ObterVersaoSistema()
            utilitarios.ObterConfigServidor()

            ' On a machine that is not the server, End stops the whole process, so none of the
            ' threads or timers below start there.
            If Not utilitarios.IsServer() Then
                End
                Exit Sub
            End If

            ' tmrLive only starts the first live cycle. After that, tmrLive and tmrMonitorLive
            ' switch each other on and off.
            If configuracao.Geral.AtualizarVendasGwLive Then
                tmrLive.Enabled = True
            End If

            Me.pgbBarra.Properties.Maximum = 60

            Call InicializaThreaImportacao()

            Call IniciaThreadFechamentos()

            Call IniciaThreadNFeMonitora()

            Call InstalacaoServicoNotificacao()

            Call IniciarBackupSistema()

            threadNFCeOffLine = New Threading.Thread(AddressOf NFCeOffLine)
            threadNFCeOffLine.Start()

            threadGeracaoManutencao = New Threading.Thread(AddressOf GeracaoManutencao)
            threadGeracaoManutencao.Start()

            threadPendenciasLogGw = New Threading.Thread(AddressOf EdicaoVencimentoGw)
            threadPendenciasLogGw.Start()

            threadNotificacaoContas = New Threading.Thread(AddressOf NotificacaoContas)
            threadNotificacaoContas.Start()

            ' Started after IniciaThreadFechamentos, so threadFechamentos is already set or left
            ' Nothing when MonitoraThreadGeral reads it.
            tmrThreadGeral.Enabled = True

            If configuracao.Geral.ErpIntegracao Then
                Me.txtLog.Text = "Iniciando Integração Erp..." & vbNewLine & Me.txtLog.Text
                threadErp = New Threading.Thread(AddressOf IntegracaErp)
                threadErp.Start()
            End If

            ' Started last. MonitorThread reads theadGerenciador.ThreadState and relies on this
            ' field being set here.
            theadGerenciador = New Threading.Thread(AddressOf OperacoesGerenciador)
            theadGerenciador.Start()

        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Calls NFCeCupomPendente for the licensed store with a new emitter object on every pass. The
    ''' loop has no Sleep, so its pace is set only by how long each call takes.
    ''' </summary>
    Public Sub NFCeOffLine()
        Try

L001:       Try
                Dim FiscalFuncoes As New GwFiscal.Emissor.Funcoes
                FiscalFuncoes.NFCeCupomPendente(CInt(licenca.Cliente(0).DadosFiscais.IdLoja))
                FiscalFuncoes = Nothing


            Catch ex As Exception
                ' Logging inside the loop keeps the thread alive after a failed call. Only an
                ' exception outside the inner Try reaches the outer handler and ends the thread.
                GravaErro(ex)
            End Try


            GoTo L001
        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only when the licence's RevendaMaster is True; otherwise the thread returns at once and
    ''' is not started again. When enabled, it calls CobrancaNotificacaoEmail once an hour
    ''' (3,600,000 ms = 60 × 60 × 1000).
    ''' </summary>
    Public Sub NotificacaoContas()

        Try

            ' This thread may run while licenca is Nothing or empty, so it creates and loads
            ' licenca itself before reading Cliente(0).
            If IsNothing(licenca) Then
                licenca = New GwLicenca.Gw.Licenca
            End If
            If licenca.Cliente.Count = 0 Then
                licenca.ObterDadosLicenca()
            End If

            If Not licenca.Cliente(0).DadosFiscais.RevendaMaster Then
                Exit Sub
            End If


L001:       Try

                If IsNothing(financeiroNotificacao) Then
                    ' Created once and reused by every later hourly run.
                    financeiroNotificacao = New GwFinanceiro.Financeiro(9999, "GERENCIADOR WEB", True)
                End If
                financeiroNotificacao.CobrancaNotificacaoEmail(CInt(licenca.Cliente(0).DadosFiscais.IdLoja))

            Catch ex As Exception
                GravaErro(ex)
            End Try

            Threading.Thread.Sleep(3600000)

            GoTo L001
        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Creates a new sales object for each hourly ErpIntegracao run and releases it in both the
    ''' success and failure paths, so no object state carries over between runs.
    ''' </summary>
    Public Sub IntegracaErp()

        Try

L001:       Try

                vendasErp = New TorvaBex.Vendas
                vendasErp.ErpIntegracao()
                vendasErp = Nothing

            Catch ex As Exception
                vendasErp = Nothing
                GravaErro(ex)
            End Try

            Threading.Thread.Sleep(3600000)

            GoTo L001
        Catch ex As Exception
            GravaErro(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Uses the same licence gate as NotificacaoContas, but calls EditaVencimentoManutencao every
    ''' minute (60,000 ms) and passes IdLoja as Long.
    ''' </summary>
    Public Sub EdicaoVencimentoGw()

        Try

            If IsNothing(licenca) Then
                licenca = New GwLicenca.Gw.Licenca
            End If
            If licenca.Cliente.Count = 0 Then
                licenca.ObterDadosLicenca()
            End If

            If Not licenca.Cliente(0).DadosFiscais.RevendaMaster Then
                Exit Sub
            End If


L001:       Try

                If IsNothing(financeiroPendenciasGw) Then
                    financeiroPendenciasGw = New GwFinanceiro.Financeiro(9999, "GERENCIADOR WEB", True)
                End If
                financeiroPendenciasGw.EditaVencimentoManutencao(CLng(licenca.Cliente(0).DadosFiscais.IdLoja))


            Catch ex As Exception
                GravaErro(ex)
            End Try

            Threading.Thread.Sleep(60000)

            GoTo L001
        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Gated on RevendaAtiva rather than RevendaMaster. Once an hour it runs seven steps in a fixed
    ''' order, each in its own Try, so a failure in one still lets the later steps run.
    ''' </summary>
    Public Sub GeracaoManutencao()

        Try

            If IsNothing(licenca) Then
                licenca = New GwLicenca.Gw.Licenca
            End If
            If licenca.Cliente.Count = 0 Then
                licenca.ObterDadosLicenca()
            End If

            If Not licenca.Cliente(0).DadosFiscais.RevendaAtiva Then
                Exit Sub
            End If


L001:       Try

                If IsNothing(financeiroManutencao) Then
                    financeiroManutencao = New GwFinanceiro.Financeiro(9999, "GERENCIADOR WEB", True)
                End If

                ' The first three steps log through GravaErroGeral directly, so their failures
                ' never reach txtErro. The later steps use GravaErro and do.
                Try
                    financeiroManutencao.ObterIgpm(CLng(licenca.Cliente(0).DadosFiscais.IdLoja))
                Catch ex As Exception
                    utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GerenciadorWeb, False)
                End Try

                Try
                    financeiroManutencao.NotificacaoReajusteManutencao(CLng(licenca.Cliente(0).DadosFiscais.IdLoja))
                Catch ex As Exception
                    utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GerenciadorWeb, False)
                End Try

                Try
                    financeiroManutencao.ReajusteManutencao(CInt(licenca.Cliente(0).DadosFiscais.IdLoja))
                Catch ex As Exception
                    utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GerenciadorWeb, False)
                End Try

                Try
                    ' The reference month is built as a string such as "01/3/" plus the year for
                    ' March. CDate parses it using the current culture's date order, and the same
                    ' expression feeds EmissaoNotaManutencao below.
                    financeiroManutencao.GeraManutencao(CLng(licenca.Cliente(0).DadosFiscais.IdLoja), CDate("01/" & Now.Month & "/" & Now.Year))
                Catch ex As Exception
                    GravaErro(ex)
                End Try

                Try
                    financeiroManutencao.EnviaEmailManutencao(CLng(licenca.Cliente(0).DadosFiscais.IdLoja))
                Catch ex As Exception
                    GravaErro(ex)
                End Try


                Try
                    financeiroManutencao.NotificacaoaVencer(CLng(licenca.Cliente(0).DadosFiscais.IdLoja))
                Catch ex As Exception
                    GravaErro(ex)
                End Try


                Try
                    Dim fiscal As New GwFiscal.Emissor.Funcoes
                    ' A fresh emitter is created for each run and released afterwards. 9999 is the
                    ' same first argument passed to the Financeiro constructors in this class.
                    fiscal.EmissaoNotaManutencao(CInt(licenca.Cliente(0).DadosFiscais.IdLoja), CDate("01/" & Now.Month & "/" & Now.Year), 9999, "MONITOR")
                    fiscal = Nothing
                Catch ex As Exception
                    GravaErro(ex)
                End Try

            Catch ex As Exception
                GravaErro(ex)
            End Try

            Threading.Thread.Sleep(3600000)

            GoTo L001
        Catch ex As Exception
            GravaErro(ex)
        End Try

    End Sub

    Public Sub IniciarBackupSistema()
        Try

            threadBackup = New Threading.Thread(AddressOf BackupSistema)
            threadBackup.Start()

        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs BackupSistema(False) at start-up and then every 24 hours (1000 × 60 × 60 × 24 =
    ''' 86,400,000 ms), with a new sales object each time.
    ''' </summary>
    Public Sub BackupSistema()
        Try

L001:       Try

                vendasDll = New TorvaBex.Vendas
                vendasDll.BackupSistema(False)

            Catch ex As Exception
                GravaErro(ex)
            End Try

            Threading.Thread.Sleep(1000 * 60 * 60 * 24)

            GoTo L001
        Catch ex As Exception
            GravaErro(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Runs on the UI thread, so NovoFormLoad waits for it before starting the backup and the other
    ''' loops. Failures are only logged.
    ''' </summary>
    Public Sub InstalacaoServicoNotificacao()

        Try
            utilitarios.InstalacaoServicoNotificacao()

        Catch ex As Exception
            GravaErro(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Starts the NFe thread only when NfeMonitoraCnpj is set. Otherwise it marks lblServicoNfe red
    ''' and leaves threadNFeMonitora as Nothing.
    ''' </summary>
    Public Sub IniciaThreadNFeMonitora()

        Try

            If Not configuracao.Geral.NfeMonitoraCnpj Then
                lblServicoNfe.Text = "Serviço NFe Monitoramento parado."
                lblServicoNfe.Appearance.BackColor = Color.DarkRed
                lblServicoNfe.Appearance.ForeColor = Color.White
                Exit Sub
            End If

            threadNFeMonitora = New Threading.Thread(AddressOf MonitoraNFe)
            threadNFeMonitora.Start()

            ' StatusNFeMonitora is called only here, right after Start, so the label shows the
            ' thread's state at that moment.
            Call StatusNFeMonitora()

        Catch ex As Exception
            GravaErro(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Unlike MonitoraNFe, this loop has no inner Try, so the first exception goes to the outer
    ''' handler and the loop ends. Otherwise it repeats every 10 minutes (60,000 × 10 ms).
    ''' </summary>
    Public Sub MonitoraNFeDownload()

        Try


L001:       fiscalNFeMonitoraDownload = New GwFiscal.Emissor.Funcoes
            fiscalNFeMonitoraDownload.NFeDownloadNotasPendentes()
            fiscalNFeMonitoraDownload = Nothing


            Threading.Thread.Sleep(60000 * 10)

            GoTo L001
        Catch ex As Exception
            GravaErro(ex)
        End Try

    End Sub

    ''' <summary>
    ''' The emitter is created once and recreated only while the field is Nothing. Each call has its
    ''' own Try, so GetNotasEmitidasContraCnpj still runs when the download fails. The cycle repeats
    ''' every 59 minutes (60,000 × 59 ms).
    ''' </summary>
    Public Sub MonitoraNFe()
        Try


L001:       Try

                If IsNothing(fiscalNFeMonitora) Then
                    fiscalNFeMonitora = New GwFiscal.Emissor.Funcoes
                End If

                fiscalNFeMonitora.NFeDownloadNotasPendentes()

            Catch ex As Exception
                GravaErro(ex)
            End Try

            Try
                If IsNothing(fiscalNFeMonitora) Then
                    fiscalNFeMonitora = New GwFiscal.Emissor.Funcoes
                End If

                fiscalNFeMonitora.GetNotasEmitidasContraCnpj()

            Catch ex As Exception
                GravaErro(ex)
            End Try


            Threading.Thread.Sleep(60000 * 59)

            GoTo L001
        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Select Case matches the exact state, so anything other than Running, such as WaitSleepJoin
    ''' during the thread's Sleep, shows the waiting text. The colours are green either way.
    ''' </summary>
    Public Sub StatusNFeMonitora()
        Try

            lblServicoNfe.Appearance.BackColor = Color.DarkGreen
            lblServicoNfe.Appearance.ForeColor = Color.White

            Select Case threadNFeMonitora.ThreadState
                Case Threading.ThreadState.Running
                    lblServicoNfe.Text = "Serviço NFe Monitoramento ativo rodando..."
                Case Else
                    lblServicoNfe.Text = "Serviço NFe Monitoramento ativo aguardando..."
            End Select

        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' When HabilitarBaixaFechamentos is off, threadFechamentos stays Nothing, which
    ''' MonitoraThreadGeral shows as stopped.
    ''' </summary>
    Public Sub IniciaThreadFechamentos()
        Try

            Dim aguarda As Boolean = True

            If Not configuracao.Geral.HabilitarBaixaFechamentos Then
                Exit Sub
            End If

            threadFechamentos = New Threading.Thread(AddressOf ImportacaoFechamentos)
            threadFechamentos.Start()

        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loops around BaixaVendasProvedor every 2 minutes (2 × 60 × 1000 = 120,000 ms). It writes
    ''' status strings before and after each run, so MonitorThread logs a checking message and then
    ''' a waiting message. aguarda is never set to False here, so the loop runs until the process
    ''' ends.
    ''' </summary>
    Public Sub ImportacaoFechamentos()
        Try

            Dim aguarda As Boolean = True

            While aguarda
                Try
                    If IsNothing(gerenciadorFechamento) Then
                        gerenciadorFechamento = New cls_gerenciador
                    End If

                    Application.DoEvents()

                    gerenciadorFechamento.vendas.Ocorrencia = "Verificando Fechamento..."
                    gerenciadorFechamento.StatusOperacao = "Verificando Fechamento..."
                    gerenciadorFechamento.BaixaVendasProvedor()

                    gerenciadorFechamento.vendas.Ocorrencia = "Esperando fechamento..."
                    gerenciadorFechamento.StatusOperacao = "Esperando fechamento..."
                    ' Cleared after each run so an old FechamentoCaixa message is not logged again
                    ' with a later StatusOperacao.
                    gerenciadorFechamento.vendas.FechamentoCaixa.Ocorrencia = ""

                    System.Threading.Thread.Sleep(2 * 60 * 1000)

                Catch ex As Exception
                    ' When a call above throws, the loop starts again without the 2-minute Sleep,
                    ' so the failing step is retried at once.
                    GravaErro(ex)
                End Try
            End While

        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    Public Sub GerenciadorMinimizado()
        Try

        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Body of tmrMonitoraThread. The timer is switched off first so a slow tick cannot overlap the
    ''' next one. Every exit path, including the catch, switches it back on.
    ''' </summary>
    Public Sub MonitorThread()
        Try

            Me.tmrMonitoraThread.Enabled = False

            ' StatusOperacao acts as the new-message flag: the other two strings are logged only
            ' with it, and clearing it marks the batch as shown. Because each line is prepended,
            ' the order from the top ends as vendas.Ocorrencia, FechamentoCaixa.Ocorrencia,
            ' StatusOperacao.
            If Not IsNothing(gerenciadorFechamento) Then
                If Not gerenciadorFechamento.StatusOperacao = "" Then
                    txtLog.Text = gerenciadorFechamento.StatusOperacao & vbNewLine & txtLog.Text
                    If Not String.IsNullOrEmpty(gerenciadorFechamento.vendas.FechamentoCaixa.Ocorrencia) Then
                        txtLog.Text = gerenciadorFechamento.vendas.FechamentoCaixa.Ocorrencia & vbNewLine & txtLog.Text
                    End If
                    If Not String.IsNullOrEmpty(gerenciadorFechamento.vendas.Ocorrencia) Then
                        txtLog.Text = gerenciadorFechamento.vendas.Ocorrencia & vbNewLine & txtLog.Text
                    End If
                    gerenciadorFechamento.StatusOperacao = ""

                End If
            End If
            If Not gerenciador.StatusOperacao = "" Then
                txtLog.Text = gerenciador.StatusOperacao & vbNewLine & txtLog.Text
                gerenciador.StatusOperacao = ""
            End If
            ' The footer shows the version, the main worker's current ThreadState and the time of
            ' this tick.
            Me.lblRodape.Text = utilitarios.VersaoSistemaCompleto & " " & Me.theadGerenciador.ThreadState.ToString & " " & Now
            If Not gerenciador.ErrorGeral = "" Then
                txtErro.Text = gerenciador.ErrorGeral & vbNewLine & txtErro.Text
                gerenciador.ErrorGeral = ""
            End If

            ' Idle means the main worker is sleeping between its 5-minute runs or has stopped.
            ' Only then are the progress counter, the INI file and the provider check handled.
            Select Case Me.theadGerenciador.ThreadState
                Case Threading.ThreadState.WaitSleepJoin, Threading.ThreadState.Stopped
                    contadorTempo += 1

                    ' STATUS=1 in the INI file is reset to 0, and the bar is shown full for this
                    ' tick before the wrap check resets it. Example: contadorTempo at 17 becomes
                    ' 18, then 60, and the title ends with 0.
                    If utilitarios.LeArquivoINI("GwGerenciadorWeb.ini", "OPERACOES", "STATUS", "0") = "1" Then
                        utilitarios.GravaArquivoINI("GwGerenciadorWeb.ini", "OPERACOES", "STATUS", "0")
                        Me.contadorTempo = 60
                    End If
                    ' A non-empty COMANDO is passed to ComandosExternos and then cleared. If
                    ' ComandosExternos throws, the clearing line is skipped, the message goes to
                    ' ErrorGeral, and the same command is read again on the next idle tick.
                    If Not utilitarios.LeArquivoINI("GwGerenciadorWeb.ini", "OPERACOES", "COMANDO", "") = "" Then

                        Try

                            gerenciador.ComandosExternos(utilitarios.LeArquivoINI("GwGerenciadorWeb.ini", "OPERACOES", "COMANDO", ""))

                            utilitarios.GravaArquivoINI("GwGerenciadorWeb.ini", "OPERACOES", "COMANDO", "")

                        Catch ex As Exception
                            gerenciador.ErrorGeral = ex.Message
                        End Try
                    End If

                    Me.pgbBarra.EditValue = contadorTempo
                    Me.tmrMonitoraThread.Enabled = True
                Case Else
                    ' While the worker is busy, the bar restarts at 0 and the method returns
                    ' before the provider and title code below.
                    If Not String.IsNullOrEmpty(gerenciador.Ocorrencia) Then
                        Me.txtLog.Text = gerenciador.Ocorrencia & vbNewLine & Me.txtLog.Text
                        gerenciador.Ocorrencia = ""
                    End If
                    Application.DoEvents()
                    Me.contadorTempo = 0
                    Me.tmrMonitoraThread.Enabled = True
                    Exit Sub
            End Select

            contadorProvedor += 1
            Try
                ' Only ticks in the idle case get this far, so at 1000 ms per tick this is
                ' about 5 minutes of idle time between VerificaComandoProvedor calls.
                If contadorProvedor >= 300 Then
                    contadorProvedor = 0
                    gerenciador.VerificaComandoProvedor()

                End If

            Catch ex As Exception
                gerenciador.ErrorGeral = ex.Message
            End Try

            ' Wraps 60 back to 0, so the bar fills over 60 idle ticks and then starts again.
            If Me.contadorTempo >= 60 Then
                Me.contadorTempo = 0
            End If
            Me.Text = "Gerenciador Web timeOut 60 - " & Me.contadorTempo

            Application.DoEvents()
        Catch ex As Exception
            Me.tmrMonitoraThread.Enabled = True
            GravaErro(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Body of tmrMonitorLive. It keeps polling while the live thread runs. Once the thread is
    ''' Stopped, it turns itself off and turns tmrLive on, so the next tmrLive tick starts a new
    ''' live thread.
    ''' </summary>
    Public Sub MonitorThreadLive()

        Try
            Me.tmrMonitorLive.Enabled = False

            If IsNothing(utilitarios) Then
                utilitarios = New CytaRio.Funcoes
                utilitarios.ObterConfigServidor()
            End If

            ' tmrLive_Tick already switched tmrLive off, so returning here leaves both live timers
            ' off and starts no further live threads from this path.
            If Not utilitarios.AtualizarLiveApp Then
                Me.tmrMonitorLive.Enabled = False
                Exit Sub
            End If

            Me.txtLog.Text = "Atualizando Live..." & Now & vbNewLine & Me.txtLog.Text
            Application.DoEvents()

            Select Case Me.theadGerenciadorLive.ThreadState
                Case Threading.ThreadState.Stopped
                    Me.tmrMonitorLive.Enabled = False
                    If Me.tmrLive.Enabled = False Then
                        Me.tmrLive.Enabled = True
                    End If
                    Exit Sub
                Case Else
                    Me.tmrMonitorLive.Enabled = True
                    Exit Sub
            End Select

        Catch ex As Exception
            Me.tmrMonitorLive.Enabled = True
            GravaErro(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Body of tmrMonitorImportacao, which first switches off both import timers.
    ''' ImportacaoCadastros loops with GoTo, so the thread reaches Stopped only after its outer
    ''' handler runs. In that case both timers stay off.
    ''' </summary>
    Public Sub MonitoraTheadImportacaoCadastros()
        Try
            Me.tmrImportacaoCadastros.Enabled = False
            Me.tmrMonitorImportacao.Enabled = False

            Select Case Me.theadImportacaoCadastros.ThreadState
                Case Threading.ThreadState.Stopped
                    Me.tmrImportacaoCadastros.Enabled = False
                Case Else
                    ' This is only for a running thread; the monitor is turned back on so
                    ' each new Ocorrencia is shown once.
                    If Not String.IsNullOrEmpty(gerenciadorImportacao.Ocorrencia) Then
                        Me.txtLog.Text = gerenciadorImportacao.Ocorrencia & vbNewLine & Me.txtLog.Text
                        gerenciadorImportacao.Ocorrencia = ""
                    End If
                    Me.tmrMonitorImportacao.Enabled = True
            End Select

            Application.DoEvents()

        Catch ex As Exception
            ' Failures here are not logged, and the monitor timer stays off.
            Me.tmrImportacaoCadastros.Enabled = False
        End Try
    End Sub

    ''' <summary>
    ''' Calls gerenciador.OperacoesGerenciador every 5 minutes (60,000 × 5 ms). MonitorThread treats
    ''' the Sleep between runs as idle time.
    ''' </summary>
    Public Sub OperacoesGerenciador()
        Try


L001:       Try
                Application.DoEvents()
                gerenciador.OperacoesGerenciador()

            Catch ex As Exception
                GravaErro(ex)
            End Try

            Threading.Thread.Sleep(60000 * 5)

            GoTo L001
        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Makes one AtualizacaoLive call and then ends, which puts the thread in Stopped.
    ''' MonitorThreadLive waits for that state before scheduling the next run.
    ''' </summary>
    Public Sub OperacoesGerenciadorLive()
        Try

            If IsNothing(gerenciadorLive) Then
                gerenciadorLive = New cls_gerenciador
            End If

            gerenciadorLive.AtualizacaoLive()

        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The message plus a timestamp goes into gerenciador.ErrorGeral, which MonitorThread moves
    ''' into txtErro and clears. The exception is also written through GravaErroGeral with False,
    ''' and if that fails, the new exception is logged with True.
    ''' </summary>
    Public Sub GravaErro(erro As Exception)
        Try
            gerenciador.ErrorGeral = erro.Message & " " & Now
            utilitarios.GravaErroGeral(erro, CytaRio.ModuloSistema.GerenciadorWeb, False)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GerenciadorWeb, True)
        End Try

    End Sub

    Public Sub FinalizaSistema()
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Every 5 minutes it calls DownLoadCadastros(0) on gerenciadorImportacao unless cadastroManual
    ''' is set. Errors go to GravaErroGeral only, so they do not reach txtErro.
    ''' </summary>
    Public Sub ImportacaoCadastros()
        Try

L001:       Try
                If Not cadastroManual Then
                    gerenciadorImportacao.DownLoadCadastros(0)
                End If

            Catch ex As Exception
                utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GerenciadorWeb, False)
            End Try
            Threading.Thread.Sleep(60000 * 5)
            GoTo L001
        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' tmrImportacaoCadastros is switched off here because its tick calls this method, which would
    ''' start another import thread. Monitoring passes to tmrMonitorImportacao.
    ''' </summary>
    Public Sub InicializaThreaImportacao()
        Try
            theadImportacaoCadastros = New Threading.Thread(AddressOf ImportacaoCadastros)
            theadImportacaoCadastros.Start()
            Me.tmrImportacaoCadastros.Enabled = False
            Me.tmrMonitorImportacao.Enabled = True

        Catch ex As Exception
            GravaErro(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Called from tmrLive_Tick after tmrLive is switched off, so only one live thread starts per
    ''' cycle, and tmrMonitorLive then watches it.
    ''' </summary>
    Public Sub InicializaThreadLive()
        Try

            theadGerenciadorLive = New Threading.Thread(AddressOf OperacoesGerenciadorLive)
            theadGerenciadorLive.Start()
            Me.tmrMonitorLive.Enabled = True

        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' True restores the window and hides the tray icon. False hides the window to the tray only
    ''' when it is minimized, so other resizes leave it visible. Exceptions are ignored.
    ''' </summary>
    Public Sub OcultaMostraForm(mostrar As Boolean)

        Try

            If mostrar Then

                Me.Visible = True
                Me.WindowState = FormWindowState.Normal
                Me.niApp.Visible = False

            Else

                If Me.WindowState = FormWindowState.Minimized Then
                    Me.niApp.Visible = True
                    Me.niApp.BalloonTipTitle = "Gw Gerenciador Web"
                    Me.niApp.BalloonTipText = "Monitorando operação"
                    Me.niApp.ShowBalloonTip(5000)
                    Me.Visible = False
                End If

            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Shows the closing service as stopped when its thread was never created or has ended.
    ''' Otherwise it shows it as running with the ThreadState appended, for example WaitSleepJoin
    ''' during the 2-minute Sleep.
    ''' </summary>
    Public Sub MonitoraThreadGeral()
        Try

            If IsNothing(threadFechamentos) Then
                Me.lblVendas.Text = "Serviço Baixa Fechamento parado..."
                Me.lblVendas.Appearance.BackColor = Color.DarkRed
                Me.lblVendas.Appearance.ForeColor = Color.White
                Exit Sub
            End If

            Select Case Me.threadFechamentos.ThreadState
                Case Threading.ThreadState.Stopped
                    Me.lblVendas.Text = "Serviço Baixa Fechamento parado..."
                    Me.lblVendas.Appearance.BackColor = Color.DarkRed
                    Me.lblVendas.Appearance.ForeColor = Color.White
                Case Else

                    Me.lblVendas.Text = "Serviço Baixa Fechamento rodando..." & Me.threadFechamentos.ThreadState.ToString
                    Me.lblVendas.Appearance.BackColor = Color.DarkGreen
                    Me.lblVendas.Appearance.ForeColor = Color.White
            End Select

        Catch ex As Exception
            GravaErro(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Manual download run on the UI thread through gerenciador. Disabling the form also makes
    ''' KeyDown ignore further presses, and cadastroManual stops the import thread from starting its
    ''' own download. Both are restored in the success and failure paths.
    ''' </summary>
    Public Sub FuncoesRapidas()
        Try

            Me.Enabled = False

            If IsNothing(gerenciador) Then
                gerenciador = New cls_gerenciador
            End If
            cadastroManual = True

            txtLog.Text = "Iniciando Download Cadastro..." & vbNewLine & Me.txtLog.Text
            gerenciador.DownLoadCadastros(0)
            txtLog.Text = "Final Download Cadastro..." & vbNewLine & Me.txtLog.Text
            cadastroManual = False
            Me.Enabled = True

        Catch ex As Exception
            Me.Enabled = True
            cadastroManual = False
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GerenciadorWeb, True)
        End Try
    End Sub

    ''' <summary>
    ''' Minimizing raises Resize, which calls OcultaMostraForm(False) and moves the form to the
    ''' tray.
    ''' </summary>
    Private Sub frm_gerenciador_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NovoFormLoad()
        Me.WindowState = FormWindowState.Minimized

    End Sub
    Private Sub frm_gerenciador_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If Me.Enabled = False Then Exit Sub
            If e.KeyCode = Keys.Multiply Then
                FuncoesRapidas()
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GerenciadorWeb, True)
        End Try
    End Sub

    ''' <summary>
    ''' Closing is always cancelled and turned into a minimize, which hides the form to the tray
    ''' through Resize, so the close button never ends the process.
    ''' </summary>
    Private Sub frm_gerenciador_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = True
        Me.WindowState = FormWindowState.Minimized

    End Sub

    Private Sub frm_gerenciador_Load(sender As Object, e As EventArgs) Handles Me.Load
        GerenciadorMinimizado()
    End Sub

    Private Sub tmrMonitoraThread_Tick(sender As Object, e As EventArgs) Handles tmrMonitoraThread.Tick
        MonitorThread()
    End Sub

    Private Sub niApp_Click(sender As Object, e As EventArgs) Handles niApp.Click
        OcultaMostraForm(True)
    End Sub

    Private Sub frm_gerenciador_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        OcultaMostraForm(False)
    End Sub

    ''' <summary>
    ''' tmrLive is switched back on by MonitorThreadLive when the live thread stops, or here if
    ''' starting the thread throws.
    ''' </summary>
    Private Sub tmrLive_Tick(sender As Object, e As EventArgs) Handles tmrLive.Tick
        Try
            Me.tmrLive.Enabled = False
            InicializaThreadLive()
        Catch ex As Exception
            Me.tmrLive.Enabled = True
        End Try
    End Sub

    Private Sub tmrMonitorLive_Tick(sender As Object, e As EventArgs) Handles tmrMonitorLive.Tick
        MonitorThreadLive()
    End Sub

    Private Sub tmrImportacaoCadastros_Tick(sender As Object, e As EventArgs) Handles tmrImportacaoCadastros.Tick
        InicializaThreaImportacao()
    End Sub

    Private Sub tmrMonitorImportacao_Tick(sender As Object, e As EventArgs) Handles tmrMonitorImportacao.Tick
        MonitoraTheadImportacaoCadastros()
    End Sub

    ''' <summary>
    ''' The timer is paused while MonitoraThreadGeral runs and restarted afterwards, even when it
    ''' throws.
    ''' </summary>
    Private Sub tmrThreadGeral_Tick(sender As Object, e As EventArgs) Handles tmrThreadGeral.Tick
        Try
            Me.tmrThreadGeral.Enabled = False
            MonitoraThreadGeral()
            Me.tmrThreadGeral.Enabled = True
        Catch ex As Exception
            Me.tmrThreadGeral.Enabled = True
        End Try
    End Sub


End Class
