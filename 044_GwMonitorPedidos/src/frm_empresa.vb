' A dialog that shows the licensed company's trade and legal names and lets the user open or close
' the store on a chosen third-party app. When the form is shown, it loads the license and the
' configuration, fills the app list, then reads that app's store status. That status sets the
' button caption, and the caption is the only state that RealizarComando reads to choose between
' opening and closing. After each successful command the status is read again, and errors go to
' GravaErro.
Imports DevExpress.XtraEditors

Public Class frm_empresa
    Dim utilitario As New CytaRio.Funcoes

    Dim licenca As New GwLicenca.Gw.Licenca
    Dim monitor As GwDllMonitorPedido.FuncoesPedidosIFOOD

    Dim configuracao As New MireVel.Configuracao.Funcoes

    Dim funcoes As New GwDllMonitorPedido.FuncoesApp.Funcoes

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' The order matters. CarregaApps reads the configuration loaded here, and CarregaDadosEmpresa
    ''' uses the combo text that CarregaApps sets. Cliente(0) needs at least one client in the
    ''' license; if there is none, the exception skips the remaining steps.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            Me.licenca.ObterDadosLicenca()
            Me.configuracao.ObterConfiguracao(0)
            Me.lblFantasia.Text = Me.licenca.Cliente(0).DadosFiscais.Fantasia
            Me.lblRazaoSocial.Text = Me.licenca.Cliente(0).DadosFiscais.RazaoSocial
            Me.txtMotivo.Text = ""

            Me.CarregaApps()

            Me.CarregaDadosEmpresa()

        Catch ex As Exception
            Call GravaErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Only IFOOD and EVRAFEN rows are listed, and the text is set on every match, so the last one
    ''' wins. For example, rows IFOOD, X, EVRAFEN list two items and select EVRAFEN. With no match,
    ''' this code leaves the text unchanged.
    ''' </summary>
    Public Sub CarregaApps()
        Try
            Me.cboApps.Properties.Items.Clear()
            For x As Integer = 0 To (Me.configuracao.Geral.DtAppTerceiros.Rows.Count - 1)
                If Me.configuracao.Geral.DtAppTerceiros.Rows(x)("empresa") = "IFOOD" OrElse
                Me.configuracao.Geral.DtAppTerceiros.Rows(x)("empresa") = "EVRAFEN" Then
                    Me.cboApps.Properties.Items.Add(Me.configuracao.Geral.DtAppTerceiros.Rows(x)("empresa"))
                    Me.cboApps.Text = Me.configuracao.Geral.DtAppTerceiros.Rows(x)("empresa")
                End If
            Next

        Catch ex As Exception
            Call GravaErro(ex)
        End Try
    End Sub

    Public Sub CarregaDadosEmpresa()
        Try
            If IsNothing(Me.funcoes) Then
                Me.funcoes = New GwDllMonitorPedido.FuncoesApp.Funcoes
            End If

            ' If the status loads, True makes the button offer opening and False makes it offer
            ' closing. If loading fails, the button offers closing and the reason box keeps its
            ' earlier text.
            If funcoes.CarregaVariaveisEmpresa(Me.cboApps.Text) Then
                Me.txtMotivo.Text = funcoes.MotivoFechamento
                If funcoes.StatusEmpresa Then
                    Me.btnStatus.Text = "Abrir Loja"
                    Me.btnStatus.ImageOptions.Image = My.Resources.confirmacao40x40
                Else
                    Me.btnStatus.Text = "Fechar Loja"
                    Me.btnStatus.ImageOptions.Image = My.Resources.Finalizar
                End If
            Else
                Me.btnStatus.Text = "Fechar Loja"
            End If

            ' EVRAFEN always offers closing, whatever status was loaded, so this dialog never
            ' reopens it.
            If Me.cboApps.Text = "EVRAFEN" Then
                Me.btnStatus.Text = "Fechar Loja"
            End If
        Catch ex As Exception
            Call GravaErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The form is hidden, not closed. While a command runs the form is disabled, so Escape and
    ''' Voltar do nothing.
    ''' </summary>
    Sub FechaForm()
        Try
            If Me.Enabled = False Then
                Exit Sub
            End If

            Me.Hide()
        Catch ex As Exception
            Call mdl_funcoes.GravaErro(ex)
        End Try
    End Sub
    Public Sub RealizarComando()
        Try

            ' A reason is required only when closing.
            If Me.txtMotivo.Text.Trim = "" Then
                If Me.btnStatus.Text = "Fechar Loja" Then
                    MsgBox("Necessário informar o motivo do fechamento!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If
            End If

            If String.IsNullOrEmpty(Me.cboApps.Text) Then
                MessageBox.Show("Necessário selecionar o App!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If


            If Me.btnStatus.Text = "Fechar Loja" Then
                ' DefaultButton2 makes No the default, so pressing Enter cancels.
                If MsgBox("Você deseja realmente FECHAR a Loja?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then
                    Exit Sub
                End If
            Else
                If MsgBox("Você deseja realmente ABRIR a Loja?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If

            ' Disabling the form blocks a second click while the call runs and makes FechaForm
            ' return early.
            Me.Enabled = False

            Call funcoesLocais.BarraStatus(Me, 1, 2, "Realizando comando aguarde...", False)

            ' The caption picks the code that is sent: "Fechar Loja" sends 1, and any other
            ' caption sends 0.
            funcoes.AlteraStatusEmpresa(Me.cboApps.Text, IIf(Me.btnStatus.Text = "Fechar Loja", 1, 0), Me.txtMotivo.Text)

            ' A non-empty Ocorrencia means the call failed. The form is unlocked and the status
            ' bar closed before the message, and the status is not read again.
            If funcoes.Ocorrencia <> "" Then
                Me.Enabled = True
                Call funcoesLocais.BarraFechar()
                MsgBox(funcoes.Ocorrencia, MsgBoxStyle.Critical, "Gw")
                Me.monitor = Nothing
                Exit Sub
            End If

            ' The status is read again so the caption matches the store's new state before the
            ' form is unlocked.
            Me.CarregaDadosEmpresa()
            Call funcoesLocais.BarraFechar()
            Me.Enabled = True

            If Me.cboApps.Text = "EVRAFEN" Then
                MsgBox("Operação concluída com sucesso, loja fechada por 30min", MsgBoxStyle.Information, "Gw")
            Else
                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
            End If


        Catch ex As Exception
            ' This undoes the locking from above so an exception cannot leave the dialog disabled.
            Call funcoesLocais.BarraFechar()
            Me.Enabled = True
            Call GravaErro(ex)
        End Try
    End Sub

    Private Sub frm_empresa_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The form loads its data only when it is actually visible.
        If Me.Visible Then
            Call Me.NovoFormLoad()
        End If
    End Sub

    Private Sub frm_empresa_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Call FechaForm()
        End If
    End Sub

    Private Sub btnStatus_Click(sender As Object, e As EventArgs) Handles btnStatus.Click
        Call Me.RealizarComando()
    End Sub

    Private Sub btnVoltar_Click(sender As Object, e As EventArgs) Handles btnVoltar.Click
        Call FechaForm()
    End Sub

    ''' <summary>
    ''' Selecting another app reloads the status and caption for that app.
    ''' </summary>
    Private Sub cboApps_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboApps.SelectedIndexChanged
        Call Me.CarregaDadosEmpresa()
    End Sub
End Class
