' Startup options window of a configuration module: on load it reads the license into the shared
' company data, generates the master password and shows the system version. From here the user
' goes either to server settings, behind the master password, or to system settings, behind an
' operator login. State is held in shared objects (DadosEmpresa, Usuario, Cadastro, LicencaGw).
' ObterDadosEmpresa must run first, because both routes read the store id and master password it
' fills in.
Imports System.IO
Imports GwCadastro
Imports GwOffice
Imports GwOffice.EnumGw


Public Class frm_config_opcao
    Dim utilitarios As cls_utilitarios
    ''' <summary>
    ''' Runs from the Load event. Errors are only logged, so the window still opens even if this
    ''' setup fails partway.
    ''' </summary>
    Sub NovoForm()
        Try
            UtilitariosGlobal.LinkModelosSatProvedor = "http://provedor.example/funcoes/"

            ObterDadosEmpresa()
            UtilitariosDll.ObterVersaoSistema()
            lblVersao.Caption = "Versão: " & UtilitariosDll.VersaoSistemaSomenteNumero

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Application.Exit asks every open form to close, then End stops the process at once, so
    ''' nothing after a call to this method runs.
    ''' </summary>
    Sub FechaFormularios()
        Try
            Application.Exit()

            End
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the first client entry of the license into DadosEmpresa. Any exception here,
    ''' including a license with no clients, shows the message and ends the application.
    ''' </summary>
    Sub ObterDadosEmpresa()
        Try
            LicencaGw.ObterDadosLicenca()
            DadosEmpresa.IdLoja = LicencaGw.Cliente(0).DadosFiscais.IdLoja
            DadosEmpresa.NumeroCaixa = LicencaGw.Cliente(0).DadosFiscais.NumeroCaixa
            DadosEmpresa.Fantasia = LicencaGw.Cliente(0).DadosFiscais.Fantasia
            DadosEmpresa.RazaoSocial = LicencaGw.Cliente(0).DadosFiscais.RazaoSocial
            DadosEmpresa.Endereco.Endereco = LicencaGw.Cliente(0).Endereco.Endereco
            DadosEmpresa.Endereco.Numero = LicencaGw.Cliente(0).Endereco.Numero
            DadosEmpresa.Endereco.Bairro = LicencaGw.Cliente(0).Endereco.Bairro
            DadosEmpresa.Endereco.Cidade = LicencaGw.Cliente(0).Endereco.Cidade
            DadosEmpresa.Endereco.Latitude = LicencaGw.Cliente(0).Endereco.Latitude
            DadosEmpresa.Endereco.Longitude = LicencaGw.Cliente(0).Endereco.Longitude

            ' The password generated here is what btnConfigServidor_Click compares against, so
            ' server access depends on this method having run.
            LicencaGw.GerarSenhaMaster()
            Usuario.SenhaMaster = LicencaGw.SenhaMaster

            UtilitariosGlobal.VersaoSistema = "4.0"

            If File.Exists(Application.StartupPath & "\Gwlicenca.gws") = False Then
                MsgBox("Licença não encontrada,operação cancelada!", vbCritical, "Cydarel")
                End
            End If

            ' Without Gwconfig.ini in the startup folder, the system settings button is disabled
            ' and the login route cannot be reached.
            If File.Exists(Path.Combine(Application.StartupPath, "Gwconfig.ini")) = False Then
                btnConfigSistema.Enabled = False
            End If

            utilitarios = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Cydarel")
            End
        End Try

    End Sub
    ''' <summary>
    ''' Only the server settings form hides this window; any other form opens on top of it.
    ''' </summary>
    Sub AbreFormularios(form As Form)
        Try
            If form.Name = "frm_config_servidor" Then
                Me.Hide()
            End If
            form.Show()

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub
    Sub ChamaLogin()
        Try
            ' The operations object is created on first use and reused on later logins.
            If IsNothing(Cadastro) Then Cadastro = New GwCadastro.Operacoes
            ' CInt throws if the store id is not numeric; the catch below logs it and no login
            ' window opens.
            Cadastro.Operadores.IdLoja = CInt(DadosEmpresa.IdLoja)
            Cadastro.Operadores.SetorPermissao = DescricaoPerfilEnum.Configuracao_Desktop
            Cadastro.Operadores.ModuloSistema = ModuloSistemaAcesso.Principal_Desktop
            Cadastro.Operadores.ativarBiometria = False
            Cadastro.Operadores.AbreTelaLogin()


            ' PerfilVisualizar decides access. On success the operator's identity is copied into
            ' Usuario before the settings form opens; otherwise the reason in Ocorrencia is shown.
            If Cadastro.Operadores.PerfilVisualizar = True Then
                Usuario.Codigo = Cadastro.Operadores.CodigoOperador
                Usuario.Nome = Cadastro.Operadores.Nome
                Usuario.SobreNome = Cadastro.Operadores.SobreNome
                Usuario.NomeCompleto = Cadastro.Operadores.NomeCompleto
                Usuario.Perfil = Cadastro.Operadores.Perfil

                ' Both the default instance and the current instance are hidden, whichever one is
                ' showing this window.
                form_config_opcao.Hide()
                Me.Hide()
                form_configuracao.Show()
            Else
                MsgBox("Acesso negado!" & vbNewLine & Cadastro.Operadores.Ocorrencia, vbCritical, "Cydarel")
            End If

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub


    Private Sub btnConfigServidor_Click(sender As Object, e As EventArgs) Handles btnConfigServidor.Click
        Try
            Dim senhaMaster As String = InputBox("Informe a Senha Master", "Acesso Restrito")
            ' Non-numeric input is rejected before any comparison and gets the same message as a
            ' wrong password.
            If IsNumeric(senhaMaster) = False Then
                MsgBox("Senha Inválida!", vbCritical, "Cydarel")
            Else
                If senhaMaster = Usuario.SenhaMaster Then
                    AbreFormularios(frm_config_servidor)
                Else
                    MsgBox("Senha Inválida!", vbCritical, "Cydarel")
                End If
            End If

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Private Sub btnConfigSistema_Click(sender As Object, e As EventArgs) Handles btnConfigSistema.Click
        ChamaLogin()
    End Sub


    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        FechaFormularios()
    End Sub

    Private Sub frm_config_opcao_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Escape shuts down the whole application, just like the close button.
        If e.KeyCode = Keys.Escape Then
            FechaFormularios()
        End If
    End Sub

    Private Sub frm_config_opcao_Shown(sender As Object, e As EventArgs) Handles Me.Shown
    End Sub

    Private Sub frm_config_opcao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NovoForm()
    End Sub

End Class
