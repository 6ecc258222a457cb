' Creates databases on a worker thread once the form is shown, and mirrors progress in the form's
' controls. NovoFormLoad loads version and server settings, then reads the comma-separated
' SERVIDOR/LOJAS value and writes it back empty. It then starts AcionaThread, which runs
' bd.CriaBancoDados for the default empty store id and then once per listed store. Afterwards it
' shows any text collected in mdl_geral.logGerador and exits the application. Any caught exception
' is logged through GravaErro, which also ends the application.
Imports System.Threading

Public Class frm_gerador

    Private utilitarios As New CytaRio.Funcoes
    Private WithEvents bd As New cls_database
    Private threadBd As Thread
    Private lojasCriacao As String
    Private separaLojaCriacao() As String

    Public Sub New()

        InitializeComponent()

    End Sub
    Public Sub NovoFormLoad()
        Try

            utilitarios.ObterVersaoSistema()
            utilitarios.ObterConfigServidor()

            lblVersao.Text = utilitarios.VersaoSistemaCompleto
            lojasCriacao = utilitarios.LeArquivoINI("", "SERVIDOR", "LOJAS", "")
            If Not lojasCriacao = "" Then
                separaLojaCriacao = Split(lojasCriacao, ",")
                ' Because the stored list is emptied once read, a later run that finds no list
                ' only does the default creation.
                utilitarios.GravaArquivoINI("", "SERVIDOR", "LOJAS", "")
            End If

            tmrContador.Enabled = True
            Application.DoEvents()
            threadBd = New Thread(AddressOf AcionaThread)
            threadBd.Start()

        Catch ex As Exception
            GravaErro(ex)
        End Try

    End Sub

    Public Sub AcionaThread()
        Try
            bd.IdLojaBd = ""
            ' Both are reset before any creation runs, because logGerador is checked after the
            ' last one and any text in it is shown as the error report.
            mdl_geral.logGerador = ""
            If Not IsNothing(separaLojaCriacao) Then
                If separaLojaCriacao.Length > 0 Then
                    ' The default, store-less database is created first. For example, LOJAS
                    ' "01,02" gives three calls with IdLojaBd "", "01", then "02".
                    bd.CriaBancoDados()
                    For i = 0 To separaLojaCriacao.Length - 1
                        bd.IdLojaBd = separaLojaCriacao(i)
                        bd.CriaBancoDados()
                        My.Application.DoEvents()
                    Next
                Else
                    bd.CriaBancoDados()
                End If
            Else
                bd.CriaBancoDados()
            End If


            utilitarios.HabilitarClearType()
            If Not String.IsNullOrEmpty(mdl_geral.logGerador) Then
                MessageBox.Show("Ocorreu erro(s) durante o processo. obs(gravado no log)." & vbCrLf & mdl_geral.logGerador, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            FinalizaSistema()
        Catch ex As Exception
            GravaErro(ex)
        End Try

    End Sub

#Region "SUBS COMUNS"

    Public Sub GravaErro(erro As Exception)
        Try
            utilitarios.GravaErroGeral(erro, CytaRio.ModuloSistema.Utilitarios, True)
            ' The application is exited in both paths, so a failure while logging still ends the
            ' run.
            FinalizaSistema()
        Catch ex As Exception
            FinalizaSistema()
        End Try

    End Sub

    Public Sub FinalizaSistema()
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Reads bd's counters and status text rather than event arguments. It writes to controls
    ''' directly, so it needs the UI thread.
    ''' </summary>
    Public Sub MonitoraStatus()
        Try
            pgbBarra.Properties.Maximum = bd.ContadorMaximo
            pgbBarra.EditValue = bd.ContadorAtual
            lblStatus.Text = bd.StatusTexto
            txtLog.Text = bd.StatusTexto & vbCrLf & txtLog.Text

        Catch ex As Exception
            GravaErro(ex)
        End Try

    End Sub

#End Region

    Private Sub frm_gerador_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        NovoFormLoad()
    End Sub

    Private Sub tmrContador_Tick(sender As Object, e As EventArgs) Handles tmrContador.Tick
    End Sub

    Private Sub AtualizarStatus(max As Integer, atual As Integer, status As String) Handles bd.AtualizaStatus
        ' The event may be raised on the worker thread. BeginInvoke queues the update on the UI
        ' thread without blocking the caller.
        Me.BeginInvoke(Sub()

                           pgbBarra.Properties.Maximum = max

                           pgbBarra.EditValue = atual

                           lblStatus.Text = status
                           ' A repeated status adds no new log line while the bar still moves.
                           If Not txtLog.Text.StartsWith(status) Then
                               txtLog.Text = status & vbCrLf & txtLog.Text
                           End If

                           ' Refresh repaints immediately instead of waiting for the next paint
                           ' cycle.
                           pgbBarra.Refresh()
                           txtLog.Refresh()
                       End Sub
                       )
    End Sub
End Class
