' Collects a new non-negative limit for the record whose id the constructor receives, and submits
' it through TorvaBex.Vendas with the operator's code and name. When the form is shown, the value
' box is cleared and focused. Enter, F5 or the save button run Gravar, while Escape or the close
' button run Fechar. Exceptions are logged through GravaErroGeral under the sales module instead
' of propagating.
Imports CytaRio

Public Class frm_portaria_altera_limite
    Private utilitarios As CytaRio.Funcoes
    Private licenca As GwLicenca.Gw.Licenca
    Private vendas As TorvaBex.Vendas

    Private idRegistro As Int64
    Private nomeCliente As String
    Private codigoOperador As Int64
    Private nomeOperador As String

    Public Sub New(_idRegistro As Int64, _nomeCliente As String, _codigoOperador As Int64, _nomeOperador As String)
        InitializeComponent()

        utilitarios = New CytaRio.Funcoes
        licenca = New GwLicenca.Gw.Licenca
        vendas = New TorvaBex.Vendas

        utilitarios.ObterConfigServidor()
        licenca.ObterDadosLicenca()

        idRegistro = _idRegistro
        nomeCliente = _nomeCliente
        codigoOperador = _codigoOperador
        nomeOperador = _nomeOperador

        mdl_formularios.configuracao.MelhoraPerfomance(Me)

    End Sub

    Sub Fechar()
        ' Hides rather than closes, so this instance remains after the id and name are reset.
        idRegistro = 0
        nomeCliente = ""
        Me.Hide()
    End Sub

    Sub NovoFormLoad()

        Try

            NovoLimite()
            txtValor.Select()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Vendas, True)
        End Try

    End Sub

    Sub NovoLimite()

        Try

            txtValor.txt.Text = ""
            txtValor.Focus()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Vendas, True)
        End Try

    End Sub

    Sub Gravar()

        Try

            ' Zero passes both checks: "0" is accepted, while "abc" or "-5" shows the error and
            ' returns focus to the box.
            If Not IsNumeric(txtValor.txt.Text) Then
                MessageBox.Show("Valor inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtValor.Focus()
                Exit Sub
            End If

            If CDec(txtValor.txt.Text) < 0 Then
                MessageBox.Show("Valor inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtValor.Focus()
                Exit Sub
            End If

            ' Button2 (No) is the default, so pressing Enter on the prompt cancels the save.
            If MessageBox.Show("Você confirma este valor de limite R$ " + utilitarios.FormataMoedaBrasil(CDec(txtValor.txt.Text), True, 2), "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            vendas.PortariaAlteraLimite(idRegistro, CDec(txtValor.txt.Text), codigoOperador, nomeOperador)

            ' These run only if PortariaAlteraLimite returns normally; if it throws, the form
            ' stays open with the typed value.
            NovoLimite()
            Fechar()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Vendas, True)
        End Try

    End Sub

    Private Sub frm_portaria_altera_limite_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NovoFormLoad()
    End Sub

    Private Sub txtValor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValor.KeyPress
        ' The helper returns the character to keep, filtering keystrokes against the current text.
        e.KeyChar = utilitarios.ValidaValorMonetarioDigitacao(e, txtValor.txt.Text)
    End Sub

    Private Sub txtValor_KeyDown(sender As Object, e As KeyEventArgs) Handles txtValor.KeyDown
        If e.KeyCode = Keys.Enter Then Gravar()
    End Sub

    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click
        Gravar()
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub

    Private Sub frm_portaria_altera_limite_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Shortcuts are ignored while the form is disabled.
        If Me.Enabled = False Then Exit Sub
        If e.KeyCode = Keys.F5 Then Gravar()
        If e.KeyCode = Keys.Escape Then Fechar()
    End Sub
End Class
