''' <summary>
''' Lets the user set the server address and WAMP port kept in the SERVIDOR section of GwConfig.ini,
''' then hands off to GwGeradorBd.exe. Each time the form becomes visible, the fields are reloaded
''' from the file and the version label is refreshed. Saving first checks for an address and for the
''' executable, then writes the keys, launches the executable and ends this process. Closing the
''' form by any route is cancelled and turned into a full application exit.
''' </summary>
Public Class frm_config_servidor

    Sub New()
        ' Chamada necessária para o designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().

    End Sub

    Public Sub NovoForm()
        Try
            txtEnderecoIp.Text = UtilitariosGlobal.LeArquivoINI("GwConfig.ini", "SERVIDOR", "SERVER", "")
            ' The port box's current text is the fallback, so a missing PORTAWAMP key leaves the
            ' designer's or the last loaded value in place.
            txtPortaPadraoWamp.Text = UtilitariosGlobal.LeArquivoINI("GwConfig.ini", "SERVIDOR", "PORTAWAMP", txtPortaPadraoWamp.Text)

            'Versão sistema
            UtilitariosDll.ObterVersaoSistema()
            lblVersao.Caption = "Versão: " & UtilitariosDll.VersaoSistemaSomenteNumero

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub

    Public Sub GravaConfig()
        Try

            If txtEnderecoIp.Text = "" Then
                MsgBox("Informe o Endereço IP ou nome do Servidor!", MsgBoxStyle.Critical, "Cydarel")
                txtEnderecoIp.Focus()
                Exit Sub
            End If

            If Not System.IO.File.Exists(IO.Path.Combine(Application.StartupPath, "GwGeradorBd.exe")) Then
                MsgBox("O Executável: 'GwGeradorBd.exe' não foi encontrado. Verifique!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If

            UtilitariosGlobal.GravaArquivoINI("GwConfig.ini", "SERVIDOR", "SERVER", txtEnderecoIp.Text)
            ' PORTA and BD are always written with fixed values, replacing whatever the file held.
            UtilitariosGlobal.GravaArquivoINI("GwConfig.ini", "SERVIDOR", "PORTA", "3306")
            UtilitariosGlobal.GravaArquivoINI("GwConfig.ini", "SERVIDOR", "BD", "WEB")
            UtilitariosGlobal.GravaArquivoINI("GwConfig.ini", "SERVIDOR", "PORTAWAMP", txtPortaPadraoWamp.Text)


            ' With Wait set to False, Shell returns at once, so the End below stops this process
            ' while the generator keeps running.
            Call Shell(IO.Path.Combine(Application.StartupPath, "GwGeradorBd.exe"), AppWinStyle.NormalFocus, False, -1)

            End

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub FechaFormularios()

        Try
            Application.Exit()
            End
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub

    Private Sub frm_config_servidor_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged

        If Me.Visible = True Then
            NovoForm()
        End If
    End Sub

    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click
        GravaConfig()
    End Sub

    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        FechaFormularios()
    End Sub

    Private Sub frm_config_servidor_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The normal close is cancelled, and the exit happens through Application.Exit and End
        ' instead.
        e.Cancel = True
        FechaFormularios()

    End Sub

    Private Sub txtPortaPadraoWamp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPortaPadraoWamp.KeyPress
        UtilitariosDll.SomenteNumeros(e)
    End Sub
End Class
