' Runs a system update from a window that first decides between an automatic run and a wait for a
' manual command, then hands the work to a background thread. Automatic mode comes from a one-shot
' flag in GwUpdate.ini. Otherwise a master password is demanded whenever Gwlicenca.gws exists. The
' worker calls RealizaUpdate on the shared cls_update instance, starts GwGeradorBd.exe and closes
' the program, while tmrChecaThread polls that instance's status fields to refresh the label and
' progress bar.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports System.Threading
Imports System.Windows.Forms

Public Class frm_update
#Region "Variaveis"
    ''' <summary>
    ''' Shared by the UI thread and the worker: RealizaUpdate runs on the worker while ChecaTread
    ''' reads StatusTexto, BarraMaximo and BarraContadorAtual from the same object.
    ''' </summary>
    Private updateSistemaClasse As New cls_update
    ''' <summary>
    ''' Counts tmrAtualizaManual ticks during the manual wait; AtualizacaoManual starts the update
    ''' once it has reached 5.
    ''' </summary>
    Private contadorManual As Integer = 0
    Private threadUpdare As Thread
    ''' <summary>
    ''' Stays empty unless AbreArquivoManual accepts a zip; it is passed to RealizaUpdate as given.
    ''' </summary>
    Private caminhoManualArquivo As String = ""
    Private utilitarios As New Ultilitarios

#End Region

#Region "Funções"
    Sub NovoFormLoad()
        Try
            Dim senhaOk As String = ""
            Dim atualizacaoAutomatica As Boolean = False

            If utilitarios.LeArquivoINI("GwUpdate.ini", "COMANDO", "AUTOMATICO", "") = "OK" Then
                ' The flag is cleared as soon as it is read, so it affects only this run; the next
                ' launch goes through the password check again.
                utilitarios.GravaArquivoINI("GwUpdate.ini", "COMANDO", "AUTOMATICO", "")
                atualizacaoAutomatica = True
            Else
                ' The password is asked only when the license file is present; without it the code
                ' goes straight on with no prompt.
                If System.IO.File.Exists(updateSistemaClasse.CaminhoSistema("Gwlicenca.gws")) Then
                    senhaOk = Trim(InputBox("Informe a senha master!", "Gw"))
                    ' InputBox returns an empty string on Cancel, so cancelling ends the program
                    ' just like a wrong password, without asking first.
                    If senhaOk = "" Then
                        MessageBox.Show("Senha master inválida!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        FinalizaSistema(False)
                        Exit Sub
                    End If
                    If Not updateSistemaClasse.senhaMaster = senhaOk Then
                        MessageBox.Show("Senha master inválida!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        FinalizaSistema(False)
                        Exit Sub
                    End If
                End If
            End If

            ' Only a non-automatic run on a server waits for a manual command; every other case
            ' starts the worker at once.
            If Not atualizacaoAutomatica AndAlso updateSistemaClasse.IsServer() Then
                btnManual.Visible = True
                tmrAtualizaManual.Enabled = True
                pgbStatus.Visible = False
                lblStatus.Text = "Aguardando comando manual..."
            Else
                tmrAtualizaManual.Enabled = False
                btnManual.Visible = False
                tmrChecaThread.Enabled = True
                pgbStatus.Visible = True
                ' Lets the progress bar paint before the worker starts.
                Application.DoEvents()
                threadUpdare = New Thread(AddressOf AcionaTreadUpdate)
                threadUpdare.Start()
            End If

        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    Sub AtualizacaoManual()
        Try
            ' The check comes before the increment, so ticks one to five show 1 to 5 and the sixth
            ' tick starts the update.
            If contadorManual >= 5 Then
                tmrAtualizaManual.Enabled = False
                btnManual.Visible = False
                tmrChecaThread.Enabled = True
                pgbStatus.Visible = True
                Application.DoEvents()
                threadUpdare = New Thread(AddressOf AcionaTreadUpdate)
                threadUpdare.Start()
            Else
                contadorManual += 1
                btnManual.Text = "Manual" & vbCrLf & "(" & contadorManual & " seg)"
                lblStatus.Text = "Aguardando comando manual (" & contadorManual & " seg)..."
                Application.DoEvents()
            End If

        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the worker thread; any exception goes to GravaErro, which ends the program without
    ''' asking.
    ''' </summary>
    Sub AcionaTreadUpdate()
        Try
            updateSistemaClasse.RealizaUpdate(caminhoManualArquivo)
            If System.IO.File.Exists(updateSistemaClasse.CaminhoSistema("GwGeradorBd.exe")) Then
                System.Diagnostics.Process.Start(updateSistemaClasse.CaminhoSistema("GwGeradorBd.exe"))
            Else
                MessageBox.Show("Gerador de Bd não foi encontrado no diretório, não foi possível gerar as tabelas do banco de dados do sistema!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            FinalizaSistema(False)
        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the message and closes without confirmation; the inner handler does the same if
    ''' showing or closing fails.
    ''' </summary>
    Sub GravaErro(erro As Exception)
        Try
            MessageBox.Show(erro.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
            FinalizaSistema(False)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
            FinalizaSistema(False)
        End Try
    End Sub

    ''' <summary>
    ''' The default asks for confirmation, which only the close button uses; the other callers pass
    ''' False.
    ''' </summary>
    Sub FinalizaSistema(Optional realizarPergunta As Boolean = True)
        ' The update thread ends the program too: Application.Exit runs on the form's thread.
        If InvokeRequired Then
            Invoke(Sub() FinalizaSistema(realizarPergunta))
            Exit Sub
        End If
        If realizarPergunta Then
            If MessageBox.Show("Você deseja finalizar o sistema?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then Exit Sub
        End If
        Application.Exit()
        ' Under Mono the quit message that Application.Exit posts to the closed form is at times lost and the loop runs on.
        Environment.Exit(0)
    End Sub

    Sub AbreArquivoManual()
        Try
            Dim arquivos As New OpenFileDialog
            Dim info As IO.FileInfo
            Dim arquivoCaminho As String = ""

            ' Stops the countdown so the timer cannot start an automatic update while the file
            ' dialog is open.
            tmrAtualizaManual.Enabled = False
            btnManual.Text = "Manual"
            btnFechar.Visible = True
            Application.DoEvents()

            arquivos.Title = "Arquivo de Atualização Gw"
            arquivos.InitialDirectory = "C:\"

            arquivos.Filter = "All files (*.zip)|*.zip|All files (*.zip)|*.zip"
            ' Selects the second entry of the filter list.
            arquivos.FilterIndex = 2
            arquivos.RestoreDirectory = True

            If arquivos.ShowDialog() = DialogResult.OK Then
                arquivoCaminho = arquivos.FileName
                info = My.Computer.FileSystem.GetFileInfo(arquivoCaminho)
                ' This comparison ignores case, so a file ending in ".ZIP" is accepted.
                If Not String.Equals(info.Extension, ".zip", StringComparison.OrdinalIgnoreCase) Then
                    MessageBox.Show("Arquivo inválido somente zip!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' The countdown is already stopped, so the form now waits until Manual is
                    ' pressed again or the program is closed.
                    Exit Sub
                End If
                ' Blocks closing while the update runs; the worker ends the program itself.
                btnFechar.Enabled = False
                Application.DoEvents()
                caminhoManualArquivo = arquivoCaminho
                tmrChecaThread.Enabled = True
                pgbStatus.Visible = True
                Application.DoEvents()
                threadUpdare = New Thread(AddressOf AcionaTreadUpdate)
                threadUpdare.Start()
            End If
        Catch ex As Exception
            ' Re-enables closing so the user can still leave after a failure here.
            btnFechar.Enabled = True
            MessageBox.Show(ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Called on each tmrChecaThread tick. Any exception is ignored, so the previous values stay on
    ''' screen until the next tick.
    ''' </summary>
    Sub ChecaTread()
        Try
            lblStatus.Text = updateSistemaClasse.StatusTexto
            ' Maximum is set again on every tick, so the bar follows changes to the total during
            ' the update.
            pgbStatus.Properties.Maximum = updateSistemaClasse.BarraMaximo
            pgbStatus.EditValue = updateSistemaClasse.BarraContadorAtual
            Application.DoEvents()

        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Controles"
    ''' <summary>
    ''' Runs on Shown, so the password prompt appears after the form is already on screen.
    ''' </summary>
    Private Sub frm_update_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NovoFormLoad()
    End Sub

    Private Sub tmrAtualizaManual_Tick(sender As Object, e As EventArgs) Handles tmrAtualizaManual.Tick
        AtualizacaoManual()
    End Sub

    Private Sub btnManual_Click(sender As Object, e As EventArgs) Handles btnManual.Click
        AbreArquivoManual()
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        FinalizaSistema()
    End Sub

    Private Sub tmrChecaThread_Tick(sender As Object, e As EventArgs) Handles tmrChecaThread.Tick
        ChecaTread()
    End Sub

#End Region

End Class
