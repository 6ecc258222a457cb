''' <summary>
''' A form that switches table self-service on or off for the store. When the form is shown, it
''' loads the configuration and paints a status label and the toggle button from the
''' AutoAtendimentoMesa flag. The toggle button or F5 asks for confirmation and saves the opposite
''' state through configuracao, tagged with the store id and the operator who opened the till. Then
''' it hides the form. Errors go to utilitarios.GravaErroGeral.
''' </summary>
Public Class frm_auto_atendimento_ativa

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        If IsNothing(configuracao) Then configuracao = New MireVel.Configuracao.Funcoes
        If IsNothing(utilitarios) Then utilitarios = New CytaRio.Funcoes
        configuracao.MelhoraPerfomance(Me)


    End Sub

    Public Sub NovoFormload()
        Try
            ' The configuration must be loaded before Status reads AutoAtendimentoMesa.
            configuracao.ObterConfiguracao(0)
            Status()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)
        End Try
    End Sub

    Public Sub Status()
        Try
            If configuracao.Geral.AutoAtendimentoMesa Then
                lblStatus.Text = "FUNCIONANDO"
                lblStatus.BackColor = Color.DarkGreen
                lblStatus.ForeColor = Color.White
                btnGravar.Text = "Parar" & vbNewLine & "(F5)"
            Else
                lblStatus.Text = "PARADO"
                lblStatus.BackColor = Color.DarkRed
                lblStatus.ForeColor = Color.White
                btnGravar.Text = "Iniciar" & vbNewLine & "(F5)"
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)
        End Try
    End Sub

    Public Sub Gravar()
        Try

            ' The status label text doubles as the current state, so "FUNCIONANDO" means stop and
            ' anything else means start. These comparisons must match the text that Status sets.
            Dim msgObter As String = IIf((lblStatus.Text = "FUNCIONANDO"), "Você deseja realmente PARAR o auto atendimento?", "Você deseja realmente INICIAR o auto atendimento?")
            Dim teste = MessageBox.Show(msgObter, "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If teste = DialogResult.No Then Exit Sub

            ' The form is disabled during the save, which makes KeyDown ignore F5 and Escape. The
            ' catch block re-enables it if the save fails.
            Me.Enabled = False
            ' This passes the inverse of the current state, so a running service (FUNCIONANDO) is
            ' saved as False.
            configuracao.GravaAutoAtendimento(CLng(licenca.Cliente(0).DadosFiscais.IdLoja), IIf((lblStatus.Text = "FUNCIONANDO"), False, True), CLng(vendasFuncoes.Abertura.CodigoOperadorAbertura), vendasFuncoes.Abertura.NomeOperadorAbertura)
            Me.Enabled = True
            MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Fechar()

        Catch ex As Exception
            Me.Enabled = True
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)
        End Try
    End Sub

    Public Sub Fechar()
        Me.Hide()
    End Sub

    Private Sub frm_auto_atendimento_ativa_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NovoFormload()
    End Sub

    Private Sub frm_auto_atendimento_ativa_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Not Me.Enabled Then Exit Sub
        If e.KeyCode = Keys.F5 Then Gravar()
        If e.KeyCode = Keys.Escape Then Fechar()
    End Sub

    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click
        Gravar()
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub
End Class
