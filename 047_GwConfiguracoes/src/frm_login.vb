' Login screen for the configuration module. An operator fills in a code and a password, by
' keyboard or an on-screen numeric keypad, and confirming runs the shared operator check before
' the configuration screen opens. The Enter events of the two text boxes record in the
' configuracao object which field was entered last, and the keypad and clear buttons write only to
' that field. Closing is turned into hiding, and the fields are reset each time the form becomes
' visible, so one instance is reused across logins.
Imports GwConfiguracoes.mdl_formulario
Imports GwOffice
Imports GwCadastro
Imports MireVel
Imports CytaRio.Sistema

Public Class frm_login
    ''' <summary>
    ''' Holds the Login state whose CampoEmFoco value routes keypad input; it lives as long as this
    ''' form instance.
    ''' </summary>
    Private configuracao As New cls_configuracao
    Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Clears both fields and refreshes the version label; it runs on every show and after a denied
    ''' login.
    ''' </summary>
    Sub NovoForm()
        Try
            Me.txtCodigo.Text = ""
            Me.txtSenha.Text = ""
            lblVersao.Caption = "Versão: " & UtilitariosGlobal.VersaoSistema
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Sub FechaFormularios()
        Try
            Me.Hide()
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Sub TecladoTouchPreencheDigitacao(ByVal valor As String)
        Try
            ' Any value other than codigo, including one never set, sends the input to the
            ' password field.
            If configuracao.Login.CampoEmFoco = "codigo" Then
                Me.txtCodigo.Text = Me.txtCodigo.Text & valor
            Else
                Me.txtSenha.Text = Me.txtSenha.Text & valor
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Sub LimpaCampoForm()
        Try
            If configuracao.Login.CampoEmFoco = "codigo" Then
                Me.txtCodigo.Text = ""
            Else
                Me.txtSenha.Text = ""
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Both fields must be non-empty before the check runs, and an empty password only moves focus,
    ''' with no message. The credentials are then checked by Cadastro.Operadores.AbreTelaLogin, and
    ''' ConfirmacaoSenha decides the outcome.
    ''' </summary>
    Sub ValidaLogin()
        Try
            If Me.txtCodigo.Text = "" Then
                MsgBox("Informe o seu Código de Operador!", MsgBoxStyle.Critical, "Cydarel")
                Me.txtCodigo.Focus()
                Exit Sub
            End If
            If Me.txtSenha.Text = "" Then
                Me.txtSenha.Focus()
                Exit Sub
            End If

            ' The shared Cadastro object is created on first use and kept for later logins; its
            ' operator settings are assigned again before each check.
            If IsNothing(Cadastro) Then Cadastro = New GwCadastro.Operacoes
            Cadastro.Operadores.IdLoja = DadosEmpresa.IdLoja
            Cadastro.Operadores.SetorPermissao = "configuracoes"
            Cadastro.Operadores.ModuloSistema = 1

            Cadastro.Operadores.AbreTelaLogin()
            If Cadastro.Operadores.ConfirmacaoSenha Then
                ' On success the operator's identity is copied into the shared Usuario, the option
                ' and login screens are hidden, and the configuration screen is shown.
                Usuario.Codigo = Cadastro.Operadores.CodigoOperador
                Usuario.Nome = Cadastro.Operadores.Nome
                Usuario.SobreNome = Cadastro.Operadores.SobreNome
                Usuario.NomeCompleto = Cadastro.Operadores.NomeCompleto
                Usuario.Perfil = Cadastro.Operadores.Perfil
                form_config_opcao.Hide()
                Me.Hide()
                form_configuracao.Show()
            Else
                MsgBox("Acesso negado!" & vbNewLine & Cadastro.Operadores.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")
                ' On denial the message includes Ocorrencia, both fields are cleared and focus
                ' returns to the code field.
                NovoForm()
                txtCodigo.Focus()
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Together with txtSenha_Enter, this records the last field entered, because clicking a keypad
    ''' button can take focus away from the text boxes.
    ''' </summary>
    Private Sub txtCodigo_Enter(sender As Object, e As EventArgs) Handles txtCodigo.Enter
        configuracao.Login.defineCampoEmFoco("codigo")
    End Sub

    Private Sub frm_login_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Cancelling the close keeps the form instance alive so it can be shown again; it is only
        ' hidden.
        e.Cancel = True
        FechaFormularios()
    End Sub

    Private Sub frm_login_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            NovoForm()
        End If
    End Sub

    Private Sub txtSenha_Enter(sender As Object, e As EventArgs) Handles txtSenha.Enter
        configuracao.Login.defineCampoEmFoco("senha")
    End Sub

    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        FechaFormularios()
    End Sub

    Private Sub btnZero_Click(sender As Object, e As EventArgs) Handles btnZero.Click
        TecladoTouchPreencheDigitacao("0")
    End Sub

    ''' <summary>
    ''' Shared by btnUm and btnDois, this handler takes the digit from the clicked button's caption
    ''' instead of a literal.
    ''' </summary>
    Private Sub btnUm_Click(sender As Object, e As EventArgs) Handles btnUm.Click, btnDois.Click
        Dim btnTouch As DevExpress.XtraEditors.SimpleButton
        btnTouch = sender
        TecladoTouchPreencheDigitacao(btnTouch.Text)
    End Sub

    Private Sub btnTres_Click(sender As Object, e As EventArgs) Handles btnTres.Click
        TecladoTouchPreencheDigitacao("3")
    End Sub

    Private Sub btnQuatro_Click(sender As Object, e As EventArgs) Handles btnQuatro.Click
        TecladoTouchPreencheDigitacao("4")
    End Sub

    Private Sub btnCinco_Click(sender As Object, e As EventArgs) Handles btnCinco.Click
        TecladoTouchPreencheDigitacao("5")
    End Sub

    Private Sub btnSeis_Click(sender As Object, e As EventArgs) Handles btnSeis.Click
        TecladoTouchPreencheDigitacao("6")
    End Sub

    Private Sub btnSete_Click(sender As Object, e As EventArgs) Handles btnSete.Click
        TecladoTouchPreencheDigitacao("7")
    End Sub

    Private Sub btnOito_Click(sender As Object, e As EventArgs) Handles btnOito.Click
        TecladoTouchPreencheDigitacao("8")
    End Sub

    Private Sub btnNove_Click(sender As Object, e As EventArgs) Handles btnNove.Click
        TecladoTouchPreencheDigitacao("9")
    End Sub

    Private Sub btnLimpa_Click(sender As Object, e As EventArgs) Handles btnLimpa.Click
        LimpaCampoForm()
    End Sub

    Private Sub btnValidacao_Click(sender As Object, e As EventArgs) Handles btnValidacao.Click
        ValidaLogin()
    End Sub

    ''' <summary>
    ''' Pressing Enter in the password field validates just like the confirm button does; Enter in
    ''' the code field has no handler here.
    ''' </summary>
    Private Sub txtSenha_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSenha.KeyDown
        If e.KeyCode = Keys.Enter Then
            ValidaLogin()
        End If
    End Sub

End Class
