' Runs a single-instance tray manager that polls a status flag in GwImpressor.ini on a timer. When
' the flag reads "1", it hands the listing grid to a GwDllImpressor.Impressor and has it process
' pending print work. The Shown handler loads the license, builds the listing table, sets the flag
' to "1" and runs the first check; after that, each timer tick repeats the check. The flag is
' cleared before each run and set back to "1" when the manager reports more work or when the run
' fails, so the next tick retries.
Option Explicit On
Option Strict On
Imports System.ComponentModel
Imports System.Windows.Forms

Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid



Public Class frm_gerenciador

#Region "Variaveis Globais"

    ''' <summary>
    ''' Shared by ChecagemImpressao and ZerarSpool, which both create a new instance if it has been
    ''' set to Nothing, as ChecagemLoadForm does after use.
    ''' </summary>
    Dim impressor As New GwDllImpressor.Impressor
    Dim utilitarios As New CytaRio.Funcoes

#End Region


#Region "Métodos"

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Dim processoAtual As Diagnostics.Process
        processoAtual = Diagnostics.Process.GetCurrentProcess
        ' Any other running process with the same process name counts as a second copy, and End
        ' terminates this one before the grid is built.
        Dim anotherInstanceExists As Boolean = _
        (From P As Diagnostics.Process In Process.GetProcessesByName(processoAtual.ProcessName) _
        Where P.Id <> processoAtual.Id).Any
        If anotherInstanceExists Then End

        'cria grid
        CriaGrid()
    End Sub

    ''' <summary>
    ''' Builds three columns bound to the fields solicitacao, resposta and data, which match the
    ''' columns NovoFormLoad adds to dtImpressora; the long argument lists set per-column grid
    ''' options defined by CriaColunaGridGeral.
    ''' </summary>
    Sub CriaGrid()
        Try

            '##coluna solicitacao 
            utilitarios.CriaColunaGridGeral(grdViewImpressor, grdControlImpressor, True, "solicitacao", "Solicitação", _
                                            DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, _
                                            "", True, 0, False, False, False, True, False, True, False, _
                                            False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, _
                                            DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            '##coluna status 
            utilitarios.CriaColunaGridGeral(grdViewImpressor, grdControlImpressor, False, "resposta", "Resposta", _
                                            DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, _
                                            "", True, 0, True, False, False, False, True, True, False, _
                                            False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, _
                                            DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            '##coluna data
            utilitarios.CriaColunaGridGeral(grdViewImpressor, grdControlImpressor, False, "data", "Data", _
                                            DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, _
                                            "", True, 0, True, False, False, False, True, True, False, _
                                            False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, _
                                            DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            ' Runs only after all three columns exist, so each width is fitted once.
            grdViewImpressor.BestFitColumns()

        Catch ex As Exception
            funcoesLocais.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Passes a request and its response to funcoesLocais for the listing; a failure is logged
    ''' instead of raised.
    ''' </summary>
    Sub GravaListagem(solicitacao As String, resposta As String)
        Try
            funcoesLocais.GravaListagem(solicitacao, resposta)
        Catch ex As Exception
            funcoesLocais.GravaErro(ex)
        End Try
    End Sub
    Sub NovoFormLoad()
        Try
            'tratamento licenca
            If Not licenca.ObterDadosLicenca() Then
                ' Without license data the program cannot continue, so it terminates through
                ' FechaSistema after the message.
                MsgBox("Não foi possível obter os dados da licença!", MsgBoxStyle.Critical, "Cydarel")
                FechaSistema()
                Exit Sub
            End If
            ' Reads the first client entry loaded by ObterDadosLicenca.
            lblNumeroCaixa.Caption = "Nº Pc: " & CStr(licenca.Cliente(0).DadosFiscais.NumeroCaixa)

            'adiciona coluna ao datatable da listagem
            dtImpressora.Columns.Add("solicitacao", GetType(String))
            dtImpressora.Columns.Add("resposta", GetType(String))
            dtImpressora.Columns.Add("data", GetType(DateTime))

            'licenca
            licenca.ValidacaoLicenca(False) 'funcao que faz validacao da licença

            'configuracoes do gerenciador
            utilitarios.ObterConfigServidor()

            'seleciona status Cydarel Impressor como acionado
            lblEmpresa.Caption = licenca.Cliente(0).DadosFiscais.Fantasia
            lblServidor.Caption = utilitarios.NomeServidor
            ' Setting the flag to "1" here makes the ChecagemImpressao call below process pending
            ' work straight away.
            utilitarios.GravaArquivoINI("GwImpressor.ini", "Operacoes", "status", "1")

            'checa impressao
            ChecagemImpressao()

        Catch ex As Exception
            funcoesLocais.GravaErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Runs one pending-work check on a new Impressor and then drops it; if that fails, the flag is
    ''' set to "1" so the next timer check retries.
    ''' </summary>
    Sub ChecagemLoadForm()
        Try

            lblStatus.Caption = "Processando comando..."
            Application.DoEvents()
            impressor = New GwDllImpressor.Impressor

            impressor.VerificaPendenciaImpressor()
            impressor = Nothing
        Catch ex As Exception
            impressor = Nothing
            funcoesLocais.GravaErro(ex)
            utilitarios.GravaArquivoINI("GwImpressor.ini", "Operacoes", "status", "1") 'seleciona status Cydarel Impressor como acionado
        End Try
    End Sub
    ''' <summary>
    ''' The timer is switched off first because Application.DoEvents inside can dispatch another
    ''' Tick and re-enter this method mid-run; every path, including the Catch, switches it back on.
    ''' </summary>
    Sub ChecagemImpressao()
        Try

            '##desliga temporizador 
            tmrImpressao.Enabled = False

            '##checa impressao
            If utilitarios.LeArquivoINI("GwImpressor.ini", "Operacoes", "status", "0") = "1" Then
                lblStatus.Caption = "Processando comando..."
                Application.DoEvents()
                ' The flag is cleared before processing, so later work is picked up only if
                ' something writes "1" again; the "0" default in the read above treats a missing
                ' key as idle.
                utilitarios.GravaArquivoINI("GwImpressor.ini", "Operacoes", "status", "0") 'seleciona status Cydarel Impressor como desacionado

                If IsNothing(impressor) Then impressor = New GwDllImpressor.Impressor
                ' The Impressor gets this form's grid control and view, so it can fill the listing
                ' itself.
                impressor.grdControlListagem = Me.grdControlImpressor
                impressor.grdViewListagem = Me.grdViewImpressor
                Me.Icon = My.Resources.gw_impressor_azul
                notificacao.Icon = My.Resources.gw_impressor_azul
                Application.DoEvents()
                impressor.VerificaPendenciaImpressor()


                'se aceitou alterar o status, seleciona novamente a cor azul
                If impressor.VerificaPendenciaImpressorGerenciador() Then
                    ' A True result restores the flag to "1", so the next tick runs another pass.
                    Me.Icon = My.Resources.gw_impressor_azul
                    notificacao.Icon = My.Resources.gw_impressor_azul
                    Application.DoEvents()
                    utilitarios.GravaArquivoINI("GwImpressor.ini", "Operacoes", "status", "1") 'seleciona status Cydarel Impressor como acionado
                End If
            Else

                '## deixa cor verde pois Cydarel Impressor não está em uso
                Me.Icon = My.Resources.gw_impressor_verde
                notificacao.Icon = My.Resources.gw_impressor_verde
                lblStatus.Caption = "Aguardando comando..."
                Application.DoEvents()
            End If

            '##religa tempor
            tmrImpressao.Enabled = True

        Catch ex As Exception
            ' On any failure the icons turn red, the message appears in a tray balloon, and the
            ' flag is set to "1" so the next tick retries the whole pass.
            Me.Icon = My.Resources.gw_impressor_vermelho
            notificacao.Icon = My.Resources.gw_impressor_vermelho
            notificacao.BalloonTipText = ex.Message
            notificacao.ShowBalloonTip(500)
            utilitarios.GravaArquivoINI("GwImpressor.ini", "Operacoes", "status", "1") 'seleciona status Cydarel Impressor como acionado
            funcoesLocais.GravaErro(ex)
            Application.DoEvents()
            tmrImpressao.Enabled = True
        End Try

    End Sub
    ''' <summary>
    ''' End is used because the Closing handler cancels a user close, so a normal Close would never exit.
    ''' </summary>
    Sub FechaSistema()
        'fecha frmgerenciador
        End
    End Sub

    ''' <summary>
    ''' True restores the window and hides the tray icon. False hides the window to the tray only
    ''' when it is minimized, so ordinary resizes leave it visible.
    ''' </summary>
    Sub OcultaMostraForm(mostrar As Boolean)
        Try
            If mostrar Then
                Me.Visible = True
                Me.WindowState = FormWindowState.Normal
                Me.notificacao.Visible = False
            Else
                If Me.WindowState = FormWindowState.Minimized Then
                    Me.notificacao.Visible = True
                    Me.notificacao.BalloonTipTitle = "Impressor Cydarel"
                    Me.notificacao.BalloonTipText = "Aguardando Requisição"
                    Me.Visible = False
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' The timer stays off while the prompts are open, so no check runs during them; each exit path
    ''' turns it back on.
    ''' </summary>
    Sub ZerarSpool()
        Try

            Dim senha As String = ""

            tmrImpressao.Enabled = False
            lblStatus.Caption = "Aguardando Senha Master..."
            senha = InputBox("Informe a senha master!", "Senha Master")
            ' A blank entry, which is also what InputBox returns on Cancel, exits quietly.
            If Trim(senha) = "" Then
                If tmrImpressao.Enabled = False Then tmrImpressao.Enabled = True
                Exit Sub
            End If

            'valida senha master
            licenca.GerarSenhaMaster()
            ' GerarSenhaMaster runs first so SenhaMaster holds the value to compare; the
            ' comparison is exact and untrimmed, unlike the blank check.
            If licenca.SenhaMaster <> senha Then
                If tmrImpressao.Enabled = False Then tmrImpressao.Enabled = True
                MsgBox("Senha master inválida!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If

            'confirma operacao de limpar spool
            If MsgBox("você confirmar a exclusão do spool, todas as impressões serão perdidas!", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.No Then
                If tmrImpressao.Enabled = False Then tmrImpressao.Enabled = True
                Exit Sub
            End If

            ' Reached only after a correct password and a Yes answer; DefaultButton2 makes No the
            ' default, so pressing Enter cancels.
            If IsNothing(impressor) Then impressor = New GwDllImpressor.Impressor
            impressor.ZeraSpool()

            If tmrImpressao.Enabled = False Then tmrImpressao.Enabled = True
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Cydarel")

        Catch ex As Exception
            If tmrImpressao.Enabled = False Then tmrImpressao.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub
#End Region

#Region "Eventos do Formulário"

    Private Sub frm_gerenciador_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NovoFormLoad()
    End Sub
    Private Sub frm_gerenciador_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        OcultaMostraForm(False)
    End Sub
    ''' <summary>
    ''' Unless Windows is shutting down, a close request is cancelled and the window is minimized,
    ''' which raises Resize and hides it to the tray.
    ''' </summary>
    Private Sub frm_gerenciador_Closing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.WindowsShutDown Then Exit Sub
        e.Cancel = True
        Me.WindowState = FormWindowState.Minimized
    End Sub
    Private Sub notificacao_Click(sender As Object, e As EventArgs) Handles notificacao.Click
        OcultaMostraForm(True)
    End Sub
    ''' <summary>
    ''' Each tick reruns the flag check, which keeps the timer off while it works.
    ''' </summary>
    Private Sub tmrImpressao_Tick(sender As Object, e As EventArgs) Handles tmrImpressao.Tick
        ChecagemImpressao()
    End Sub

#End Region


#Region "Eventos da Tela"

    Private Sub btnZerarSpool_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnZerarSpool.ItemClick
        ZerarSpool()
    End Sub
#End Region

End Class
