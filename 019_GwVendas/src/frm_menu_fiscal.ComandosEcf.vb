' Drives the fiscal menu form for the active emitter (ECF, NFCe or SAT), showing only the tabs and
' buttons that match configuracao.Caixa.EmissorAtivo. OcultaOpcaoTab sets that visibility, and the
' command methods later use the same layout items as guards, returning at once when their button
' is hidden. Each long-running command disables the form, calls vendasFuncoes.fiscal (Ecf, Sat or
' GerenciadorSat), then re-enables the form on every exit path, exceptions included, before
' showing a message. Report commands take the dates from dtpInicioNew and dtpFinalNew, and the
' output path that AbreDiretorio writes into txtLocalArquivo.
Imports DevExpress
Imports DevExpress.XtraEditors
Imports MireVel
Imports GwCadastro
Imports GwFiscal

Partial Public Class frm_menu_fiscal
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Método menus fiscal"

    ''' <summary>
    ''' Este método é responsável pela criação dos teclados do menu fiscal
    ''' para NFCe, ECf e Sat.
    ''' </summary>
    Public Sub TecladoNFCe()
        Try

            ' The keyboard sector is set before the keyboard is shown, so input typed on it is
            ' tagged as belonging to the fiscal menu's NFCe series field.
            funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.MENU_FISCAL_SERIE_NFCE

            ' Clearing the panel first keeps repeated calls from stacking more than one keyboard
            ' inside it.
            Me.pcTecladoNFCe.Controls.Clear()

            ' The keyboard form is created only once and then reused by every later call, as long
            ' as the field still holds it.
            If IsNothing(form_teclado_alfa_804_222) Then
                form_teclado_alfa_804_222 = New frm_teclado_alfanumerico()
            End If

            ' A Form must have TopLevel set to False before it can be added to another control's
            ' Controls collection; WinForms throws otherwise.
            form_teclado_alfa_804_222.TopLevel = False
            Me.pcTecladoNFCe.Controls.Add(form_teclado_alfa_804_222)
            form_teclado_alfa_804_222.Show()

            ' On a non-touch terminal the keyboard is still built and hosted, but its layout item
            ' is hidden, so no on-screen keyboard is seen.
            If Not vendasFuncoes.Abertura.ETelaTouch Then
                Me.lciTecladoNFCe.Visibility = XtraLayout.Utils.LayoutVisibility.Never
            Else
                Me.lciTecladoNFCe.Visibility = XtraLayout.Utils.LayoutVisibility.Always
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Este método é responsável por ajustar o tamanho do formulário do Menu Fiscal
    ''' conforme a resolução de video utilizada em cada máquina
    ''' </summary>

    Public Sub DimensaoFormulario()
        Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub

    ''' <summary>
    ''' Este método é responsável por ajustar o formulário no que diz respeito
    ''' ao tipo de PDV do usuário.
    ''' </summary>
    Public Sub OcultaOpcaoTab()
        Try

            ' Every emitter-specific button and tab is hidden first, so the Select below only has
            ' to show what the current emitter needs. INDEFINIDO therefore ends with all of them
            ' hidden.
            Me.lciBtnLX.Visibility = XtraLayout.Utils.LayoutVisibility.Never
            Me.lciBtnLMFS.Visibility = XtraLayout.Utils.LayoutVisibility.Never
            Me.lciBtnLMFC.Visibility = XtraLayout.Utils.LayoutVisibility.Never
            Me.lciBtnArquivoMFD.Visibility = XtraLayout.Utils.LayoutVisibility.Never
            Me.lciBtnReducaoZ.Visibility = XtraLayout.Utils.LayoutVisibility.Never
            Me.lciBtnStatusNFCe.Visibility = XtraLayout.Utils.LayoutVisibility.Never
            Me.lciBtnInutilizarNFCenew.Visibility = XtraLayout.Utils.LayoutVisibility.Never
            Me.lciSatAtivo.Visibility = XtraLayout.Utils.LayoutVisibility.Never
            Me.lciSatStatusNew.Visibility = XtraLayout.Utils.LayoutVisibility.Never
            Me.tabArquivosPendentes.Visibility = XtraLayout.Utils.LayoutVisibility.Never
            Me.tabNfceOff.Visibility = XtraLayout.Utils.LayoutVisibility.Never

            ' Enter moves focus to the next field in the range and date inputs, so an operator can
            ' fill the form from the keyboard alone.
            Me.txtInicial.txt.EnterMoveNextControl = True
            Me.txtFinal.txt.EnterMoveNextControl = True
            Me.txtSerie.txt.EnterMoveNextControl = True
            Me.dtpInicioNew.dtp.EnterMoveNextControl = True
            Me.dtpFinalNew.dtp.EnterMoveNextControl = True

            Select Case configuracao.Caixa.EmissorAtivo

                ' Only the ECF branch shows the LX, LMFS, LMFC, MFD and Z buttons. The report
                ' methods below rely on this when they test lciBtnLX or lciBtnReducaoZ as their
                ' guard.
                Case ModeloEmissor.ECF
                    Me.tabDownload.Visibility = XtraLayout.Utils.LayoutVisibility.Never
                    Me.tabSat.Visibility = XtraLayout.Utils.LayoutVisibility.Never
                    Me.tabNFCe.Visibility = XtraLayout.Utils.LayoutVisibility.Never
                    Me.lciBtnLX.Visibility = XtraLayout.Utils.LayoutVisibility.Always
                    Me.lciBtnLMFS.Visibility = XtraLayout.Utils.LayoutVisibility.Always
                    Me.lciBtnLMFC.Visibility = XtraLayout.Utils.LayoutVisibility.Always
                    Me.lciBtnArquivoMFD.Visibility = XtraLayout.Utils.LayoutVisibility.Always
                    Me.lciBtnReducaoZ.Visibility = XtraLayout.Utils.LayoutVisibility.Always

                Case ModeloEmissor.INDEFINIDO

                Case ModeloEmissor.NFCE
                    Me.tabNfceOff.Visibility = XtraLayout.Utils.LayoutVisibility.Always
                    Me.tabDownload.Visibility = XtraLayout.Utils.LayoutVisibility.Always
                    Me.tabEcf.Visibility = XtraLayout.Utils.LayoutVisibility.Never
                    Me.tabSat.Visibility = XtraLayout.Utils.LayoutVisibility.Never
                    Me.tabNFCe.Visibility = XtraLayout.Utils.LayoutVisibility.Always
                    Me.lciBtnStatusNFCe.Visibility = XtraLayout.Utils.LayoutVisibility.Always
                    Me.lciBtnInutilizarNFCenew.Visibility = XtraLayout.Utils.LayoutVisibility.Always
                    Me.tabArquivosPendentes.Visibility = XtraLayout.Utils.LayoutVisibility.Always

                Case ModeloEmissor.SAT
                    Me.tabDownload.Visibility = XtraLayout.Utils.LayoutVisibility.Always
                    Me.tabEcf.Visibility = XtraLayout.Utils.LayoutVisibility.Never
                    Me.tabSat.Visibility = XtraLayout.Utils.LayoutVisibility.Never
                    Me.tabNFCe.Visibility = XtraLayout.Utils.LayoutVisibility.Never
                    Me.lciSatAtivo.Visibility = XtraLayout.Utils.LayoutVisibility.Always
                    Me.lciSatStatusNew.Visibility = XtraLayout.Utils.LayoutVisibility.Always
                    Me.tabArquivosPendentes.Visibility = XtraLayout.Utils.LayoutVisibility.Always


            End Select

            ' Centering runs after the Select, so it receives the footer layout with this
            ' emitter's buttons already shown or hidden.
            funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseRodape, EmptySpaceItem1)

            ' This runs after the Select, so the pending-files tab ends up hidden even for NFCe
            ' and SAT, where it was just set to Always.
            Me.tabArquivosPendentes.Visibility = XtraLayout.Utils.LayoutVisibility.Never

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Este método é responsável pela ativação ou inativação dos campos conforme os módulos solicitados 
    ''' </summary>
    Public Sub HabilitaDesabilitaCampos()
        Try

            ' In both branches the path text box stays disabled, so txtLocalArquivo can only be
            ' filled through AbreDiretorio. Only the folder button depends on the destination
            ' option: it is enabled for any index other than 0.
            If Me.opcaoDestino.SelectedIndex = 0 Then
                Me.txtLocalArquivo.Enabled = False
                Me.btnSelecaoPasta.Enabled = False
            Else
                Me.txtLocalArquivo.Enabled = False
                Me.btnSelecaoPasta.Enabled = True
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Este método é responsável por fechar o formulário do Menu Fiscal
    ''' utilizado nas operadoras de ECF, NFCe e SAT.
    ''' ECF:
    ''' Leitura X, Redução Z, Arquivo da memoria fiscal, espelho, LMFC, LMFS.
    ''' NFCe:
    ''' Status do Sefaz, Inutilizar, Download.
    ''' </summary>
    Public Sub Fechar()
        ' Hide keeps the form instance and its controls alive, so the menu can be shown again
        ' without being rebuilt.
        Me.Hide()
    End Sub

#Region "LEITURA X"
    ''' <summary>
    ''' Este método é responsável pela emissão da leitura X seja para ECF ou SAT.
    ''' </summary>
    Public Sub EcfLeituraX()
        Try

            ' The LX button is visible only when OcultaOpcaoTab ran for an ECF emitter, so on NFCe
            ' or SAT this call does nothing.
            If Me.lciBtnLX.Visibility = XtraLayout.Utils.LayoutVisibility.Never Then
                Exit Sub
            End If

            lblStatus.Text = "Realizando a leitura aguarde..."
            ' LeituraX returns False on failure, and the printer's message is then read from
            ' Ecf.Ocorrencia. The status label is cleared whether it succeeded or not.
            Dim impressoraEcfOk As Boolean = vendasFuncoes.fiscal.Ecf.LeituraX
            If Not impressoraEcfOk Then
                MsgBox(vendasFuncoes.fiscal.Ecf.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")
            End If

            lblStatus.Text = ""

        Catch ex As Exception
            lblStatus.Text = ""
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub
#End Region

#Region "REDUÇÃO Z"

    ''' <summary>
    ''' Este método é responsável por fazer a emissão da redução Z seja para ECF ou SAT.
    ''' </summary>
    Public Sub EcfReducaoZ()

        Try

            If Me.lciBtnReducaoZ.Visibility = XtraLayout.Utils.LayoutVisibility.Never Then Exit Sub

            ' Two Yes/No prompts must both be answered Yes. DefaultButton2 makes No the default,
            ' so pressing Enter by accident cancels instead of closing the fiscal day.
            If MsgBox("Você deseja realmente emitir a redução Z lembrando?" & vbNewLine & "A IMPRESSORA FISCAL IRÁ FECHAR O SEU DIA OPERACIONAL" & vbNewLine & "FICANDO DISPONÍVEL APENAS DEPOIS DE 24HORAS", MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo, "Cydarel") = MsgBoxResult.No Then Exit Sub

            If MsgBox("Ultimo questionamento VOCÊ DESEJA REALMENTE EMITIR A REDUÇÃO Z?", MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo, "Cydarel") = MsgBoxResult.No Then Exit Sub

            Me.Enabled = False
            ' The server date and time are refreshed, and the opening operator is set on
            ' cadastro.Operadores, before any log call. All three log entries below then carry the
            ' same operator and timestamp.
            utilitarios.ObterDataHoraServidor(False)
            cadastro.Operadores.CodigoOperador = vendasFuncoes.Abertura.CodigoOperadorAbertura
            cadastro.Operadores.NomeCompleto = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura
            ' The request is logged before the printer is called, so an attempt is recorded even
            ' if ReducaoZ throws.
            cadastro.Operadores.GravaLogSistema("Operador: " & vendasFuncoes.Abertura.NomeCompletoOperadorAbertura & " Data: " & utilitarios.DataHoraServidor & " Solicitou a emissão da REDUÇÃO Z DO ECF", GwCadastro.OperacoesFormularioEnum.OP_MENU_FISCAL, GwCadastro.SetorOperacaoLogEnum.MENU_FISCAL, 0, 0)

            ' On failure, the log entry and the message box both include Ecf.Ocorrencia. On
            ' success, the success log is written before the form is re-enabled.
            If vendasFuncoes.fiscal.Ecf.ReducaoZ = False Then
                Me.Enabled = True
                cadastro.Operadores.GravaLogSistema("Operador: " & vendasFuncoes.Abertura.NomeCompletoOperadorAbertura & " Data: " & utilitarios.DataHoraServidor & " Error na emissão da REDUÇÃO Z DO ECF " & vendasFuncoes.fiscal.Ecf.Ocorrencia, GwCadastro.OperacoesFormularioEnum.OP_MENU_FISCAL, GwCadastro.SetorOperacaoLogEnum.MENU_FISCAL, 0, 0)
                MsgBox(vendasFuncoes.fiscal.Ecf.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")

            Else
                cadastro.Operadores.GravaLogSistema("Operador: " & vendasFuncoes.Abertura.NomeCompletoOperadorAbertura & " Data: " & utilitarios.DataHoraServidor & " Emissão da REDUÇÃO Z DO ECF CONCLUÍDA COM SUCESSO!", GwCadastro.OperacoesFormularioEnum.OP_MENU_FISCAL, GwCadastro.SetorOperacaoLogEnum.MENU_FISCAL, 0, 0)
                Me.Enabled = True
                MsgBox("Operação concluída com suceso!", MsgBoxStyle.Information, "Cydarel")
            End If

        Catch ex As Exception
            ' The form is re-enabled here too, so an exception from the printer or the log never
            ' leaves the menu locked.
            Me.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try

    End Sub

#End Region

#Region "DOWNLOAD"
    ''' <summary>
    ''' Routes a menu option to its report method. Each of those methods has its own guard and error
    ''' handling, and any exception that still reaches this level is passed to GravaErroGeral.
    ''' </summary>
    Public Sub EmissaoRelatorioEcf(ByVal opcao As OpcaoMenuFiscalEcf)
        Try

            Select Case opcao
                Case OpcaoMenuFiscalEcf.ARQUIVO_MFD : EcfArquivoMemoriaFiscal()
                Case OpcaoMenuFiscalEcf.ESPELHO_MFD : EcfEspelhoMFD()
                Case OpcaoMenuFiscalEcf.LMFC : EcfLMFC()
                Case OpcaoMenuFiscalEcf.LMFS : EcfLMFS()
                ' REDUCAO_Z matches here but runs nothing; the Z reduction is only issued through
                ' EcfReducaoZ.
                Case OpcaoMenuFiscalEcf.REDUCAO_Z

            End Select

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub EcfEspelhoMFD()

        Try

            If Me.lciBtnArquivoMFD.Visibility = XtraLayout.Utils.LayoutVisibility.Never Then Exit Sub

            ' The destination is forced to option 1, so the mirror is always produced with the
            ' path in txtLocalArquivo, whatever the operator had chosen.
            Me.opcaoDestino.SelectedIndex = 1

            ' A False result from the date check returns before the form is disabled, so there is
            ' nothing to re-enable.
            If ValidaCamposDataReducao() = False Then
                Exit Sub
            End If

            Me.Enabled = False

            vendasFuncoes.fiscal.Ecf.RelatorioEspelhoMFD(dtpInicioNew.dtp.EditValue, dtpFinalNew.dtp.EditValue, txtLocalArquivo.Text)

            Me.Enabled = True
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Cydarel")

        Catch ex As Exception
            Me.Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub EcfArquivoMemoriaFiscal()
        Try

            ' This uses the LX button as its guard. OcultaOpcaoTab shows LX and MFD together only
            ' for ECF, so the effect is the same as checking the MFD button.
            If Me.lciBtnLX.Visibility = XtraLayout.Utils.LayoutVisibility.Never Then Exit Sub

            ' As with the mirror, the destination is forced to option 1 before the date check.
            Me.opcaoDestino.SelectedIndex = 1

            If ValidaCamposDataReducao() = False Then
                Exit Sub
            End If

            Me.Enabled = False

            vendasFuncoes.fiscal.Ecf.RelatorioArquivoMFD(dtpInicioNew.dtp.EditValue, dtpFinalNew.dtp.EditValue, txtLocalArquivo.Text)

            Me.Enabled = True
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Cydarel")

        Catch ex As Exception
            Me.Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' Este método é responsável por fazer a emissão do Leitura da Memória 
    ''' Fiscal por Cupom seja para ECF ou SAT.
    ''' </summary>
    Public Sub EcfLMFC()
        Try

            ' The guard is the LX button, which is visible only for an ECF emitter. The
            ' destination option is left as the operator set it.
            If Me.lciBtnLX.Visibility = XtraLayout.Utils.LayoutVisibility.Never Then Exit Sub

            If ValidaCamposDataReducao() = False Then
                Exit Sub
            End If

            Me.Enabled = False

            ' Destination index 0 passes True as the first argument to RelatorioLMFC; any other
            ' index passes False. The date range and path are sent in both cases.
            If opcaoDestino.SelectedIndex = 0 Then
                vendasFuncoes.fiscal.Ecf.RelatorioLMFC(True, dtpInicioNew.dtp.EditValue, dtpFinalNew.dtp.EditValue, txtLocalArquivo.Text)

            Else
                vendasFuncoes.fiscal.Ecf.RelatorioLMFC(False, dtpInicioNew.dtp.EditValue, dtpFinalNew.dtp.EditValue, txtLocalArquivo.Text)
            End If

            Me.Enabled = True
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Cydarel")

        Catch ex As Exception
            Me.Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' Este método é responsável por fazer a emissão do Leitura da Memória 
    ''' Fiscal Simplificada seja para ECF ou SAT.
    ''' </summary>
    Public Sub EcfLMFS()
        Try

            If Me.lciBtnLX.Visibility = XtraLayout.Utils.LayoutVisibility.Never Then Exit Sub

            If ValidaCamposDataReducao() = False Then
                Exit Sub
            End If

            Me.Enabled = False

            ' Same mapping as in EcfLMFC: index 0 passes True, any other index passes False.
            If opcaoDestino.SelectedIndex = 0 Then
                vendasFuncoes.fiscal.Ecf.RelatorioLMFS(True, dtpInicioNew.dtp.EditValue, dtpFinalNew.dtp.EditValue, txtLocalArquivo.Text)

            Else
                vendasFuncoes.fiscal.Ecf.RelatorioLMFS(False, dtpInicioNew.dtp.EditValue, dtpFinalNew.dtp.EditValue, txtLocalArquivo.Text)
            End If

            Me.Enabled = True
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Cydarel")

        Catch ex As Exception
            Me.Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
#End Region

    Public Sub AbreDiretorio()
        Try
            ' RootFolder set to MyComputer lets the operator browse every drive, and the
            ' new-folder button lets a target folder be created on the spot.
            Dim arquivo As FolderBrowserDialog = New FolderBrowserDialog()

            arquivo.RootFolder = Environment.SpecialFolder.MyComputer
            arquivo.ShowNewFolderButton = True

            If arquivo.ShowDialog() = DialogResult.OK Then
                ' A fixed file name is added to the chosen folder. For example, choosing
                ' C:\Relatorios gives C:\Relatorios\Arquvo.txt. If the dialog is cancelled, the
                ' previous path is kept.
                txtLocalArquivo.Text = arquivo.SelectedPath & "\Arquvo.txt"
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub

#Region "SAT"

    ''' <summary>
    ''' Este método é responsável por verificar se se o SAT está ativo utilizando
    ''' o seu comando nativo ou através do gerenciador padrão.
    ''' </summary>
    Public Sub SatAtivo()
        Try

            ' The lciSatAtivo item is shown only for a SAT emitter, so this check is skipped for
            ' ECF and NFCe.
            If Me.lciSatAtivo.Visibility = XtraLayout.Utils.LayoutVisibility.Never Then Exit Sub

            Me.Enabled = False

            'Verifica se é usado o gerenciador padrão ou se
            'é disparado os comandos nativos.
            If configuracao.Caixa.NaoUsarGerenciadorSat Then

                lblStatus.Text = "Verificando Sat Ativo aguarde..."
                ' DoEvents lets the status label repaint before the blocking SAT call, so the
                ' operator sees the waiting text.
                Application.DoEvents()

                'Verifica se o SAT está ativo.
                If vendasFuncoes.fiscal.Sat.SatAtivo Then
                    lblStatus.Text = ""
                    Me.Enabled = True
                    MsgBox("Sat Ativo!", MsgBoxStyle.Information, "Cydarel")

                Else
                    lblStatus.Text = ""
                    Me.Enabled = True
                    MsgBox(vendasFuncoes.fiscal.Sat.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")
                End If

            Else

                lblStatus.Text = "Checando o gerenciador..."
                Application.DoEvents()

                ' The manager path takes two requests in order. First it confirms the manager
                ' itself answers, then it asks for the SAT state. Each failure clears the label,
                ' re-enables the form and returns before the next step.
                If Not vendasFuncoes.fiscal.GerenciadorSat.RealizaComunicacaoServidor(OpcaoSolicitacaoGerenciadorFiscalEnum.GERENCIADOR_ATIVO) Then
                    lblStatus.Text = ""
                    Me.Enabled = True
                    MsgBox("Gerenciador do cupom fiscal não está respondendo!", MsgBoxStyle.Critical, "Cydarel")
                    Exit Sub
                End If

                lblStatus.Text = "Checando o Sat Ativo..."
                Application.DoEvents()

                'Chamamos o gerenciador para verificar se o SAT está ativo.
                If Not vendasFuncoes.fiscal.GerenciadorSat.RealizaComunicacaoServidor(OpcaoSolicitacaoGerenciadorFiscalEnum.SAT_ATIVO) Then
                    lblStatus.Text = ""
                    Me.Enabled = True
                    ' When the SAT check fails, the manager's own text from
                    ' Resposta.MensangemGerenciador is added to the message to explain why.
                    MsgBox("Modem Sat não está respondendo!" & vbNewLine & vendasFuncoes.fiscal.GerenciadorSat.Resposta.MensangemGerenciador, MsgBoxStyle.Critical, "Cydarel")
                    Exit Sub
                End If

                lblStatus.Text = ""
                Me.Enabled = True
                MsgBox("Sat Ativo!", MsgBoxStyle.Information, "Cydarel")

            End If

        Catch ex As Exception
            ' The form is re-enabled in the handler as well, because an exception can be thrown
            ' after Enabled was set to False.
            Me.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub

#End Region

#End Region


End Class
