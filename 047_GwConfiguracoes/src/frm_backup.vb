' Edits the backup settings: on first display the form reads the stored configuration into its
' controls, enables or disables the log and FTP fields to match their check boxes, and colours the
' main backup switch. Folders are picked through a folder dialog, and Salvar runs Valida before
' copying every control value back into configuracaoDll.Geral and persisting it with GravarBackup.
' BackupTest runs an immediate backup through a TorvaBex.Vendas instance after the user confirms.
' Most routines catch their own exceptions and pass them to UtilitariosDll.GravaErroGeral rather
' than letting them reach the caller.
Imports GwCadastro
Imports System.IO

Public Class frm_backup

    ''' <summary>
    ''' Created on demand by BackupTest and set back to Nothing after a successful backup, so each
    ''' confirmed run normally gets a fresh instance; if BackupSistema throws, the instance is kept
    ''' and reused on the next run.
    ''' </summary>
    Private vendas As TorvaBex.Vendas

    Public Sub New()

        InitializeComponent()
        ' The shared helpers are created only when still Nothing, so an instance already set up
        ' elsewhere is reused rather than replaced.
        If IsNothing(UtilitariosDll) Then UtilitariosDll = New CytaRio.Funcoes
        If IsNothing(configuracaoDll) Then configuracaoDll = New MireVel.Configuracao.Funcoes

    End Sub

#Region "Sub"

    ''' <summary>
    ''' Hides instead of closing, so the instance and its control values survive. Because Shown
    ''' fires only on first display, showing the form again does not reload the settings unless
    ''' NovoFormLoad is called directly.
    ''' </summary>
    Public Sub Fechar()
        Me.Hide()
    End Sub

    Public Sub NovoFormLoad()
        Try
            CarregaDadosPadroes()
            ' Setting the check boxes here raises CheckedChanged only when a value actually
            ' changes. The explicit calls that follow make the enabled fields and the switch
            ' colour match the loaded values in every case.
            CarregaConfig()
            OcultaLog()
            OcultaFtp()
            StatusComponentesBackup()
        Catch ex As Exception
            UtilitariosDll.GravaErroGeral(ex, CytaRio.ModuloSistema.Configuracoes, True)
        End Try
    End Sub

    Public Sub CarregaConfig()
        Try

            ' Every field read below comes from configuracaoDll.Geral as filled by this call.
            configuracaoDll.ObterConfiguracao(0)

            chkBackup.Checked = configuracaoDll.Geral.Backup
            lblDiretorioPadrao.Text = configuracaoDll.Geral.BackupDiretorioPadrao
            lblDiretorioCopia.Text = configuracaoDll.Geral.BackupCopia
            chkLog.Checked = configuracaoDll.Geral.BackupLogAtivo
            cboDdd.Text = configuracaoDll.Geral.BackupErroDdd
            txtTelefone.Text = configuracaoDll.Geral.BackupErroTelefone
            txtEmail.Text = configuracaoDll.Geral.BackupErroEmail
            chkFtp.Checked = configuracaoDll.Geral.BackupFtpAtivo
            txtFtpUrl.Text = configuracaoDll.Geral.BackupFtpUrl
            txtFtpPorta.Text = configuracaoDll.Geral.BackupFtpPorta
            txtFtpUsuario.Text = configuracaoDll.Geral.BackupFtpUser
            txtFtpSenha.Text = configuracaoDll.Geral.BackupFtpPassWord
            chkNaoSalvarXmls.Checked = configuracaoDll.Geral.BackupNaoRealizarContent
            ' The stored time is written as text, for example 08:30, before the display format and
            ' mask are applied to the editor.
            txtHora.EditValue = configuracaoDll.Geral.BackupHoraInicio.ToString("HH:mm")

            txtHora.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
            txtHora.Properties.Mask.EditMask = "HH:mm"
        Catch ex As Exception
            UtilitariosDll.GravaErroGeral(ex, CytaRio.ModuloSistema.Configuracoes, True)
        End Try
    End Sub

    Public Sub CarregaDadosPadroes()
        Try
            cboDdd.Properties.Items.Clear()
        Catch ex As Exception
            UtilitariosDll.GravaErroGeral(ex, CytaRio.ModuloSistema.Configuracoes, True)
        End Try
    End Sub

    Public Sub OcultaLog()
        Try

            cboDdd.Enabled = chkLog.Checked
            txtTelefone.Enabled = chkLog.Checked
            txtEmail.Enabled = chkLog.Checked

        Catch ex As Exception
            UtilitariosDll.GravaErroGeral(ex, CytaRio.ModuloSistema.Configuracoes, True)
        End Try
    End Sub

    Public Sub OcultaFtp()
        Try

            txtFtpUrl.Enabled = chkFtp.Checked
            txtFtpPorta.Enabled = chkFtp.Checked
            txtFtpUsuario.Enabled = chkFtp.Checked
            txtFtpSenha.Enabled = chkFtp.Checked

        Catch ex As Exception
            UtilitariosDll.GravaErroGeral(ex, CytaRio.ModuloSistema.Configuracoes, True)
        End Try
    End Sub

    Public Sub AbrirDiretorio(diretorioPadrao As Boolean)
        Try

            Using dialogo As New FolderBrowserDialog()
            If dialogo.ShowDialog = DialogResult.OK Then
                If diretorioPadrao Then
                    lblDiretorioPadrao.Text = dialogo.SelectedPath
                Else
                    lblDiretorioCopia.Text = dialogo.SelectedPath
                End If

            End If
            End Using

        Catch ex As Exception
            UtilitariosDll.GravaErroGeral(ex, CytaRio.ModuloSistema.Configuracoes, True)
        End Try
    End Sub

    Public Sub Salvar()
        Try

            ' Nothing is copied into the configuration unless every check in Valida passes, so a
            ' rejected save leaves configuracaoDll.Geral as it was.
            If Valida() = False Then Exit Sub
            configuracaoDll.Geral.BackupDiretorioPadrao = lblDiretorioPadrao.Text
            configuracaoDll.Geral.BackupCopia = lblDiretorioCopia.Text
            configuracaoDll.Geral.BackupLogAtivo = chkLog.Checked
            configuracaoDll.Geral.BackupErroDdd = cboDdd.Text
            configuracaoDll.Geral.BackupErroTelefone = txtTelefone.Text
            configuracaoDll.Geral.BackupErroEmail = txtEmail.Text
            configuracaoDll.Geral.BackupFtpAtivo = chkFtp.Checked
            configuracaoDll.Geral.BackupFtpUrl = txtFtpUrl.Text
            configuracaoDll.Geral.BackupFtpPorta = txtFtpPorta.Text
            configuracaoDll.Geral.BackupFtpUser = txtFtpUsuario.Text
            configuracaoDll.Geral.BackupFtpPassWord = txtFtpSenha.Text
            ' Builds today's date plus the hours, minutes and seconds from the editor's TimeSpan.
            ' For example, 8:30 gives today at 08:30:00, and CDate parses the combined text using
            ' the current culture.
            configuracaoDll.Geral.BackupHoraInicio = CDate(Date.Now.Date & " " & txtHora.TimeSpan.Hours & ":" & txtHora.TimeSpan.Minutes & ":" & txtHora.TimeSpan.Seconds)
            configuracaoDll.Geral.BackupNaoRealizarContent = chkNaoSalvarXmls.Checked
            configuracaoDll.Geral.Backup = chkBackup.Checked
            ' The store id comes from the first client entry in the license data. The success
            ' message below appears only if this call returns without throwing.
            configuracaoDll.GravarBackup(CLng(LicencaGw.Cliente(0).DadosFiscais.IdLoja))

            MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

        Catch ex As Exception
            UtilitariosDll.GravaErroGeral(ex, CytaRio.ModuloSistema.Configuracoes, True)
        End Try
    End Sub

    Public Sub BackupTest()
        Try


            If IsNothing(vendas) Then vendas = New TorvaBex.Vendas

            ' No is the default button, so pressing Enter on the prompt cancels the backup.
            If MessageBox.Show("Você deseja realmente realizar o backup?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Exit Sub
            End If

            ' The form is disabled while BackupSistema runs synchronously on the UI thread. The
            ' catch block re-enables it so that a failed backup does not leave the form locked.
            Me.Enabled = False
            vendas.BackupSistema(True)
            vendas = Nothing
            Me.Enabled = True
            MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            Me.Enabled = True
            UtilitariosDll.GravaErroGeral(ex, CytaRio.ModuloSistema.Configuracoes, True)
        End Try
    End Sub

    Public Sub StatusComponentesBackup()
        Try

            ' Starts from the off state (dark red, test button disabled) and switches to dark
            ' green with the button enabled only when backup is checked. This way each call fully
            ' resets the look whatever the previous state was.
            chkBackup.BackColor = Color.DarkRed
            chkBackup.ForeColor = Color.White
            btnTestBackup.Enabled = False

            If chkBackup.Checked Then
                btnTestBackup.Enabled = True
                chkBackup.BackColor = Color.DarkGreen
                chkBackup.ForeColor = Color.White
            End If


        Catch ex As Exception
            Me.Enabled = True
            UtilitariosDll.GravaErroGeral(ex, CytaRio.ModuloSistema.Configuracoes, True)
        End Try
    End Sub
#End Region

#Region "Function"
    ''' <summary>
    ''' The checks run in order and stop at the first failure, which shows its own message and
    ''' returns False. An exception is logged and also treated as invalid.
    ''' </summary>
    Public Function Valida() As Boolean
        Try

            'Valida Diretório
            If String.IsNullOrEmpty(lblDiretorioPadrao.Text) Then
                MessageBox.Show("Diretório padrão inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If Not Directory.Exists(lblDiretorioPadrao.Text) Then
                MessageBox.Show("Diretório padrão inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            ' The copy folder is optional: an empty value passes, but a non-empty value must name
            ' an existing directory.
            If Not String.IsNullOrEmpty(lblDiretorioCopia.Text) Then
                If Not Directory.Exists(lblDiretorioCopia.Text) Then
                    MessageBox.Show("Diretório padrão de cópia inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End If

            If chkLog.Checked Then
                ' IsNumeric returns False for empty text, so an empty DDD is rejected. The length
                ' test then requires at least two characters.
                If Not IsNumeric(cboDdd.Text) Then
                    MessageBox.Show("Ddd inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                If cboDdd.Text.Length <= 1 Then
                    MessageBox.Show("Ddd inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                If Not IsNumeric(txtTelefone.Text) Then
                    MessageBox.Show("Telefone inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                ' The phone must be numeric with at least 9 characters. For example, 12345678 is
                ' rejected and 123456789 passes.
                If txtTelefone.Text.Length < 9 Then
                    MessageBox.Show("Telefone inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                ' When log is on, email is still optional and is validated only if something was
                ' typed.
                If Not String.IsNullOrEmpty(txtEmail.Text) Then
                    If Not UtilitariosDll.ValidaEmail(txtEmail.Text) Then
                        MessageBox.Show("Email inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End If
                End If
            End If

            If chkFtp.Checked Then
                If String.IsNullOrEmpty(txtFtpUrl.Text) Then
                    MessageBox.Show("Url ftp inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                ' The port only has to be numeric here; no range is checked before it is stored.
                If Not IsNumeric(txtFtpPorta.Text) Then
                    MessageBox.Show("Porta do ftp inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                If String.IsNullOrEmpty(txtFtpUsuario.Text) Then
                    MessageBox.Show("Usuário ftp inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                If String.IsNullOrEmpty(txtFtpSenha.Text) Then
                    MessageBox.Show("Senha ftp inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End If

            If Not IsDate(txtHora.EditValue) Then
            End If

            Return True

        Catch ex As Exception
            UtilitariosDll.GravaErroGeral(ex, CytaRio.ModuloSistema.Configuracoes, True)
            Return False
        End Try
    End Function

#End Region

#Region "Eventos"
    ''' <summary>
    ''' Loading on Shown rather than Load means the controls are filled after the form is first
    ''' displayed.
    ''' </summary>
    Private Sub frm_backup_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NovoFormLoad()
    End Sub

    Private Sub chkLog_CheckedChanged(sender As Object, e As EventArgs) Handles chkLog.CheckedChanged
        OcultaLog()
    End Sub

    Private Sub chkFtp_CheckedChanged(sender As Object, e As EventArgs) Handles chkFtp.CheckedChanged
        OcultaFtp()
    End Sub

    ''' <summary>
    ''' One handler serves the phone, DDD and FTP port fields, and each keystroke is replaced by the
    ''' character UtilitariosDll.SomenteNumeros returns for it.
    ''' </summary>
    Private Sub txtTelefone_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTelefone.KeyPress, cboDdd.KeyPress, txtFtpPorta.KeyPress
        e.KeyChar = UtilitariosDll.SomenteNumeros(e)
    End Sub

    Private Sub btnDiretorioPadrao_Click(sender As Object, e As EventArgs) Handles btnDiretorioPadrao.Click
        AbrirDiretorio(True)
    End Sub

    Private Sub btnDiretorioCopia_Click(sender As Object, e As EventArgs) Handles btnDiretorioCopia.Click
        AbrirDiretorio(False)
    End Sub

    Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
        Salvar()
    End Sub

    Private Sub btnTestBackup_Click(sender As Object, e As EventArgs) Handles btnTestBackup.Click
        BackupTest()
    End Sub

    ''' <summary>
    ''' Keeps the switch colour and the test button in step with the check box as the user toggles
    ''' it, not only at load time.
    ''' </summary>
    Private Sub chkBackup_CheckedChanged(sender As Object, e As EventArgs) Handles chkBackup.CheckedChanged
        StatusComponentesBackup()
    End Sub
#End Region

End Class
