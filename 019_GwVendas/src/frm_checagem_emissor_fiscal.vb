''' <summary>
''' Runs the startup checks for the sales till and then decides which screen opens next. The Shown
''' handler calls NovoFormLoad, which either opens the sales screen at once, skips the emitter
''' check, or runs the check for the active emitter model (ChecagemECF, ChecagemNFCe or
''' ChecagemSAT). It then checks the user's access level and whether the till is open. lblStatus and
''' prbBarra report progress, and Application.DoEvents repaints them between the blocking steps. Any
''' check that fails, or any unhandled exception, ends with funcoesLocais.FechaSistema closing the
''' system.
''' </summary>
Public Class frm_checagem_emissor_fiscal
    ''' <summary>
    ''' Read only inside NovoFormLoad, which the Shown handler calls, so the caller must set it
    ''' before showing the form. A value of CAIXA_ABERTO makes avanca start as True.
    ''' </summary>
    Public formularioChamada As OpcaoAberturaMenuEnum = OpcaoAberturaMenuEnum.ABERTURA_SISTEMA


    Public Sub New()

        ' Esta chamada é exigida pelo designer
        InitializeComponent()
        ' Adicione quaisquer inicializações após a chamada InitializeComponent().
        configuracao.MelhoraPerfomance(Me)
    End Sub

    ''' <summary>
    ''' Decides the order of the gates: terminal mode opens the sales screen and returns, management
    ''' mode skips the emitter check, and otherwise the emitter check must pass. Then the
    ''' opening-profile access check runs, and last comes the open-till check.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try

            lblStatus.Text = "  Verificando Emissor..."
            prbBarra.EditValue = 0
            ' Lets the label and bar repaint before the checks block the UI thread.
            Application.DoEvents()

            Dim avanca As Boolean = False

            If formularioChamada = OpcaoAberturaMenuEnum.CAIXA_ABERTO Then
                avanca = True
            Else

                'Se cadastro portaria esta habilitado, abrir tela de cadastro e for o módulo babilonia
                If (configuracao.Geral.HabilitarCadastroPortaria And configuracao.Geral.PortariaAbrirTelaCadastro And vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.Babilonia) = True Then
                    avanca = True
                Else

                End If

            End If

            'Se o terminal de venda for selecionado abre a tela na hora
            If configuracao.Caixa.TerminalLancamento Then
                ' Terminal mode bypasses the emitter, access and open-till checks completely.
                avanca = True
                Me.Hide()
                funcoesLocais.AbreTelaVendasSelecionada()
                Exit Sub
            End If
            If licenca.Cliente(0).Modulos.ModoGerencial = True Then
                avanca = True
                ' Jumps over the emitter selection and the close-on-failure step, straight to the
                ' access check at the label below.
                GoTo Pular

            Else

                Select Case configuracao.Caixa.EmissorAtivo
                    Case MireVel.ModeloEmissor.ECF

                        avanca = ChecagemECF()

                    Case MireVel.ModeloEmissor.NFCe

                        avanca = ChecagemNFCe()

                    ' Nothing is assigned here, so avanca keeps its earlier value. It is True only
                    ' for a CAIXA_ABERTO opening or under the portaria condition; otherwise the
                    ' check below closes the system. Any emitter value not listed behaves the same
                    ' way.
                    Case MireVel.ModeloEmissor.paf

                    Case MireVel.ModeloEmissor.SAT

                        avanca = ChecagemSAT()

                    Case MireVel.ModeloEmissor.Nenhum
                        avanca = True
                End Select

                ' ChecagemECF returns False when the operator refuses contingency or a step fails.
                ' ChecagemNFCe and ChecagemSAT return True unless their outer handler runs.
                If Not avanca Then
                    funcoesLocais.FechaSistema()
                    Exit Sub
                End If


            End If
Pular:
            ' Both the management path and the emitter path arrive here. A user without the
            ' opening profile cannot go any further.
            If Not funcoesLocais.VerificaNivelAcessoUsuario(GwOffice.EnumGw.DescricaoPerfilEnum.CAIXA_ABERTURA) Then
                funcoesLocais.FechaSistema()
                Exit Sub
            End If

            ' The argument 0 is passed unchanged. When the till is open, its age decides between
            ' forcing a close and going straight to sales.
            If vendasFuncoes.Abertura.VerificaCaixaAberto(0) Then

                ' A till open a whole day (24 hours) or more counts as open too long. The register must
                ' then be closed before sales can start.
                If Not vendasFuncoes.Abertura.TempoCaixaAberto < 1 Then
                    Me.Hide()
                    ' Hidden first so the dialog is not shown over the progress screen. Answering
                    ' No closes the system without closing the till.
                    If MessageBox.Show("O caixa esta aberto a mais de 24horas, se faz necessário o seu fechamento, deseja realizar agora?" & vbNewLine & "Data de Abertura: " & vendasFuncoes.Abertura.DataHoraAbertura, "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then
                        funcoesLocais.FechaSistema()
                        Exit Sub
                    End If

                    ' The return value is ignored, and the End statement that follows terminates
                    ' the application, so sales never open on this path.
                    funcoesLocais.VerificaNivelAcessoUsuario(GwOffice.EnumGw.DescricaoPerfilEnum.CAIXA_FECHAMENTO)
                    End
                Else
                    Me.Hide()
                    funcoesLocais.AbreTelaVendasSelecionada()
                End If
            Else
                ' Reuses the shared opening form if it already exists, and creates it only when it
                ' is Nothing.
                If IsNothing(form_abertura_caixa) Then form_abertura_caixa = New frm_abertura_caixa
                form_abertura_caixa.Show()
                Me.Hide()
            End If

        Catch ex As Exception
            ' Logs the exception under the Vendas module and closes the system, so a crash at
            ' startup never leaves a hidden form running.
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)
            funcoesLocais.FechaSistema()
        End Try

    End Sub

    ''' <summary>
    ''' Uses two steps. It talks to the NFC-e service directly when NaoUsarGerenciadorSat is set,
    ''' and otherwise goes through the fiscal manager. A failed check only shows a message, and the
    ''' function still returns True.
    ''' </summary>
    Public Function ChecagemNFCe() As Boolean
        Try
            ' The inner handler turns any exception during the check into a message box and then
            ' falls through to Return True.
            Try

                prbBarra.Properties.Maximum = 2
                prbBarra.EditValue = 1
                Application.DoEvents()

                ' The flag chooses the communication path, and each branch reports its failure
                ' text from its own source (Ocorrencia or the manager's reply).
                If configuracao.Caixa.NaoUsarGerenciadorSat = True Then


                    lblStatus.Text = "  Verificando Serviço NFCe..."
                    Application.DoEvents()

                    If Not vendasFuncoes.fiscal.NFCe.StatusServico Then
                        prbBarra.EditValue = 2
                        Application.DoEvents()
                        MsgBox(vendasFuncoes.fiscal.NFCe.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")

                    Else
                        prbBarra.EditValue = 2
                        Application.DoEvents()
                    End If

                Else

                    lblStatus.Text = "  Verificando Gerenciador e Serviço NFCe..."
                    Application.DoEvents()

                    If Not vendasFuncoes.fiscal.GerenciadorSat.RealizaComunicacaoServidor(GwFiscal.OpcaoSolicitacaoGerenciadorFiscalEnum.NFE_SERVICO_ATIVO) Then
                        prbBarra.EditValue = 2
                        Application.DoEvents()
                        MsgBox("O Gerenciador de Cupom fiscal esta fechado ou não respondendo, verifique se o sistema esta fechado!" & vbNewLine & vendasFuncoes.fiscal.GerenciadorSat.Resposta.MensangemGerenciador, MsgBoxStyle.Critical, "Cydarel")

                    Else
                        prbBarra.EditValue = 2
                        Application.DoEvents()
                    End If

                End If


            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
            End Try
            ' Reached whether or not the service answered, so the caller always lets startup
            ' continue after an NFC-e check.
            Return True
        Catch Ex As Exception
            ' If this handler runs, no Return is executed, so the function yields the Boolean
            ' default, False.
            utilitarios.GravaErroGeral(Ex, CytaRio.ModuloSistema.Vendas, True)
            funcoesLocais.FechaSistema()
        End Try
    End Function
    ''' <summary>
    ''' Checks the SAT modem either directly or through the fiscal manager, and loads its stored
    ''' data on success. It warns when the modem has gone days without reaching the tax authority.
    ''' Like ChecagemNFCe, it returns True even when the check fails.
    ''' </summary>
    Public Function ChecagemSAT() As Boolean
        Try
            Try
                prbBarra.Properties.Maximum = 2
                prbBarra.EditValue = 1
                Application.DoEvents()

                ' CInt throws if the licence value is not numeric; the inner handler catches that,
                ' shows the message and skips the SAT check.
                vendasFuncoes.fiscal.Sat.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)

                If configuracao.Caixa.NaoUsarGerenciadorSat Then

                    lblStatus.Text = "  Verificando Gerenciador e Modem Sat Ativo..."
                    Application.DoEvents()

                    If Not vendasFuncoes.fiscal.Sat.ConsultaStatusOperacional Then
                        prbBarra.EditValue = 2
                        Application.DoEvents()
                        MsgBox(vendasFuncoes.fiscal.Sat.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")
                    Else
                        ' The direct path identifies the modem by the serial number the status
                        ' query filled in, while the manager path below passes the manager's reply
                        ' text instead.
                        vendasFuncoes.fiscal.Sat.GetDadosSatBd(vendasFuncoes.fiscal.Sat.InformacoesSat.NumeroSerie)
                        prbBarra.EditValue = 2
                        Application.DoEvents()
                    End If
                Else
                    lblStatus.Text = "  Verificando Gerenciador e Modem Sat Ativo..."
                    Application.DoEvents()

                    If Not vendasFuncoes.fiscal.GerenciadorSat.RealizaComunicacaoServidor(GwFiscal.OpcaoSolicitacaoGerenciadorFiscalEnum.SAT_STATUS_OPERACIONAL) Then
                        prbBarra.EditValue = 2
                        Application.DoEvents()
                        MsgBox("O Gerenciador de Cupom fiscal esta fechado ou não respondendo, verifique se o sistema esta fechado!" & vbNewLine & vendasFuncoes.fiscal.GerenciadorSat.Resposta.MensangemGerenciador, MsgBoxStyle.Critical, "Cydarel")
                    Else
                        vendasFuncoes.fiscal.Sat.GetDadosSatBd(vendasFuncoes.fiscal.GerenciadorSat.Resposta.MensangemGerenciador)
                        prbBarra.EditValue = 2
                        Application.DoEvents()
                    End If
                End If

                ' Runs after either branch, including after a failed query, using whatever
                ' DiasSemConexao holds. For example, a value of 3 shows the urgent warning, and 0
                ' shows nothing.
                If vendasFuncoes.fiscal.Sat.InformacoesSat.DiasSemConexao > 0 Then
                    MessageBox.Show("URGENTE!!!" &
                                    vbNewLine &
                                    vbNewLine &
                                    "O SEU MODEM SAT ESTÁ " & vendasFuncoes.fiscal.Sat.InformacoesSat.DiasSemConexao & " DIA(S) SEM CONEXÃO COM A INTERNET E ISSO PODERÁ BLOQUEAR O SEU EQUIPAMENTO O MÁXIMO SÃO 10 DIAS SEM CONEXÃO, ESTE PRAZO PODERÁ SER ALTERADO SEM PRÉVIO AVISO DE ACORDO COM A SEFAZ!" & vbNewLine & vbNewLine & "ULT. CONEXÃO: " & vendasFuncoes.fiscal.Sat.InformacoesSat.UltimaComunicaoSefaz, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
            End Try
            Return True
        Catch Ex As Exception
            utilitarios.GravaErroGeral(Ex, CytaRio.ModuloSistema.Vendas, True)
            funcoesLocais.FechaSistema()
        End Try
    End Function
    ''' <summary>
    ''' Configures the serial port, activates the printer, and then runs an eight-step check. Any
    ''' step that returns False stops startup, except the EstadoOperacao step, which only reports
    ''' its failure.
    ''' </summary>
    Public Function ChecagemECF() As Boolean
        Try

            lblStatus.Text = "  Configurando Ecf..."
            ' Matches the eight EditValue steps set below.
            prbBarra.Properties.Maximum = 8
            prbBarra.EditValue = 1
            Application.DoEvents()

            ' Its Boolean result is ignored. A configuration failure is only logged, and
            ' activation is then attempted anyway.
            EcfConfiguracao()

            lblStatus.Text = "  Conectando no Ecf..."
            Application.DoEvents()

            If Not vendasFuncoes.fiscal.Ecf.AtivarEcf Then

                ' A No answer returns False, and NovoFormLoad then closes the system. The default
                ' button is No.
                If MsgBox("Erro na comunicação com a impressora fiscal: " & vendasFuncoes.fiscal.Ecf.Ocorrencia & vbNewLine & vbNewLine & "Você deseja abrir o sistema em modo de Contingência?" & vbNewLine & vbNewLine & "Se caso você escolher SIM observer o texto abaixo da Portaria CAT-55 de 14/07/98:" & vbNewLine & vbNewLine & "Artigo 19 – Na impossibilidade de uso de ECF, por falta de energia elétrica ou em decorrência de" & vbNewLine & "outro motivo que impeça utilização simultânea de todos os equipamentos, os documentos fiscais serão" & vbNewLine & "emitidos por outro meio, inclusive o manual, e deverão ser registrados no ECF, tão logo normalizada" & vbNewLine & "a situação pelo valor total dos documentos emitidos no período, respeitada a situação tributária de " & vbNewLine & "cada operação ou prestação, devendo ainda, a ocorrência ser registrada, pelo usuário do equipamento," & vbNewLine & "no Livro de Utilização de Documentos Fiscais e Termos de Ocorrências (RUDFTO), modelo 6. Portaria CAT-55/98" & vbNewLine & "Fundamento: artigo 19 da Portaria CAT-55/98, na redação da Portaria CAT-58/99 e artigo132-A do RICMS/00.", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.No Then
                    MsgBox("O sistema será finalizado!", MsgBoxStyle.Critical, "Cydarel")
                    Return False
                Else
                    vendasFuncoes.fiscal.Ecf.EmissorEmContingencia = True
                End If
                ' After the operator accepts contingency, every remaining check (serial number,
                ' time, reports, payment methods) is skipped.
                Return True
            Else

                ' Deactivated right after a successful activation, before the serial, date and
                ' report calls below.
                vendasFuncoes.fiscal.Ecf.Desativar()

                lblStatus.Text = "  Comparando numero de série..."
                prbBarra.EditValue = 2
                Application.DoEvents()

                ' Any mismatch with the configured serial cancels startup, which ties the till
                ' configuration to one physical printer.
                If vendasFuncoes.fiscal.Ecf.NumeroSerie <> configuracao.Caixa.EcfNumeroSerie Then
                    MsgBox("Nº de série da impressora não corresponde ao configurado:" & vbNewLine & "Nº Série Impressora: " & vendasFuncoes.fiscal.Ecf.NumeroSerie & vbNewLine & "Nº Série configurado: " & configuracao.Caixa.EcfNumeroSerie & vbNewLine & "Operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If

                prbBarra.EditValue = 3

                lblStatus.Text = "  Comparando horário..."
                Application.DoEvents()

                ' A failure here is not fatal. The message reports the local time in
                ' DataHoraServidor, and the comparison below uses that value.
                If Not utilitarios.ObterDataHoraServidor(False) Then
                    MsgBox("Não foi possível obter a data do servidor, nesse caso o sistema irá trabalhar com a data local: " & utilitarios.DataHoraServidor & " !", MsgBoxStyle.Critical, "Cydarel")
                End If

                If Not vendasFuncoes.fiscal.Ecf.ObterDataHora Then
                    MsgBox("Erro ao obter a data e hora da impressora fiscal!" & vbNewLine & vendasFuncoes.fiscal.Ecf.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If

                ' The gap may go either way. For example, server 10:00 and printer 10:06 gives 6,
                ' which cancels startup; 10:05 gives 5, which passes.
                If Math.Abs(DateDiff(DateInterval.Minute, utilitarios.DataHoraServidor, vendasFuncoes.fiscal.Ecf.DataHora)) > 5 Then
                    MsgBox("Data do ecf diferente mais de 5 minutos com a do servidor:" & vbNewLine & "ECF: " & vendasFuncoes.fiscal.Ecf.DataHora & vbNewLine & "SERVIDOR: " & utilitarios.DataHoraServidor & vbNewLine & "Operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If

                prbBarra.EditValue = 4

                lblStatus.Text = "  Gravando relatório..."
                Application.DoEvents()

                ' The report programming must succeed before its indices can be found in the next
                ' step.
                If Not vendasFuncoes.fiscal.Ecf.ProgramaRelatorioGerencial() Then
                    MsgBox("Erro ao realizar a gravação dos relatórios gerenciais!" & vbNewLine & vendasFuncoes.fiscal.Ecf.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If

                prbBarra.EditValue = 5

                lblStatus.Text = "  Obtendo indice do relatório..."
                Application.DoEvents()

                If Not vendasFuncoes.fiscal.Ecf.LocalizaIndiceRelatorioGerencial Then
                    MsgBox("Erro ao gerar os indices dos relatórios gerenciais:" & vbNewLine & vendasFuncoes.fiscal.Ecf.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If

                lblStatus.Text = "  Corrigindo estado do ecf..."
                prbBarra.EditValue = 6
                Application.DoEvents()

                ' The argument True is passed as is, and a failure cancels startup.
                If Not vendasFuncoes.fiscal.Ecf.CorrigeOperacao(True) Then
                    MsgBox("Erro ao corrigir o status do ecf:" & vbNewLine & vendasFuncoes.fiscal.Ecf.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If

                lblStatus.Text = "  Verificando status..."
                prbBarra.EditValue = 7
                Application.DoEvents()

                ' Unlike the other steps, a failure here only shows a message, and the
                ' payment-method step still runs.
                If Not vendasFuncoes.fiscal.Ecf.EstadoOperacao Then
                    MsgBox("Erro ao verificar o status do ecf:" & vbNewLine & vendasFuncoes.fiscal.Ecf.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")

                End If

                lblStatus.Text = "  Gravando forma de pagamento..."
                prbBarra.EditValue = 8
                Application.DoEvents()
                If Not vendasFuncoes.fiscal.Ecf.GravaFormaPagamento Then
                    MsgBox("Erro ao gravar as formas de pagamento do ecf:" & vbNewLine & vendasFuncoes.fiscal.Ecf.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If

            End If

            ' Reached only when every step needing success passed, including the serial, time,
            ' report, correction and payment-method steps.
            Return True

        Catch ex As Exception
            ' No Return is executed after this, so the function yields False and NovoFormLoad
            ' calls FechaSistema a second time.
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)
            funcoesLocais.FechaSistema()
        End Try
    End Function

    ''' <summary>
    ''' Copies the till's serial settings into the printer configuration, resolving the flow
    ''' control, model and parity names through the lookup helpers. It returns True, or False (the
    ''' default) after logging an exception.
    ''' </summary>
    Private Function EcfConfiguracao() As Boolean
        Try

            'Configuração da impressora
            vendasFuncoes.fiscal.Ecf.Configuracao.BitDados = configuracao.Caixa.EcfBitPorDados
            ' Always one stop bit; unlike the other settings, it is not read from the till
            ' configuration.
            vendasFuncoes.fiscal.Ecf.Configuracao.BitParada = GwFiscal.BitParadaImpressora.Bit1
            vendasFuncoes.fiscal.Ecf.Configuracao.ControlFluxo = vendasFuncoes.fiscal.Ecf.Configuracao.ObtemControleFluxoPeloNome(configuracao.Caixa.EcfControleFluxo)
            vendasFuncoes.fiscal.Ecf.Configuracao.Modelo = vendasFuncoes.fiscal.Ecf.Configuracao.ObtemModeloPeloNome(configuracao.Caixa.EcfModelo)
            vendasFuncoes.fiscal.Ecf.Configuracao.Paridade = vendasFuncoes.fiscal.Ecf.Configuracao.ObtemParidadePeloNome(configuracao.Caixa.EcfParidade)
            vendasFuncoes.fiscal.Ecf.Configuracao.Porta = configuracao.Caixa.EcfPorta
            vendasFuncoes.fiscal.Ecf.Configuracao.Velocidade = configuracao.Caixa.EcfVelocidade
            Return True
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)
        End Try
    End Function

    ''' <summary>
    ''' Running the checks on Shown rather than Load lets the progress form paint before the
    ''' blocking work starts.
    ''' </summary>
    Private Sub frm_checagem_emissor_fiscal_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Skips the checks if the form has already been hidden when Shown fires.
        If Me.Visible Then
            NovoFormLoad()
        End If
    End Sub
End Class
