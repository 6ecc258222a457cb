''' <summary>
''' A form where the operator types a table or card number and releases its lock. When shown, it
''' loads an on-screen keyboard into a panel, clears and focuses the number field, centres the
''' footer buttons and sets the title. The Confirm button, F5 on the form and Enter in the field all
''' lead to ConfirmaDesbloqueio. That method checks the number, asks for confirmation, stores the
''' number in the shared vendasFuncoes.LancamentoDados and calls MesaBloqueiaMesaCartao. Escape and
''' the Close button only hide the form.
''' </summary>
Public Class frm_desbloquear_lancamento
    Sub New()
        ' Esta chamada é necessária pelo designer.
        InitializeComponent()
    End Sub

    Public Sub NovoFormLoad()
        Try
            funcoesLocais.Teclado.CarregaTecladoPanel(pcTeclado, SetorTecladoDigitado.DESBLOQUEIO_LANCAMENTO_MESA, True)
            NovoDesbloqueio()
            funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseRodape, espacoEsquerdo)
            gwLblTitulo.lblTituloBrancoSuperior.Font = New Font("Roboto", 12, FontStyle.Regular)
            gwLblTitulo.lblTituloBrancoSuperior.Text = Space(4) & "Desbloquear Lançamento"

            gwTxtMesa.Select()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    Public Sub Fechar()
        Me.Hide()
    End Sub

    Public Sub ConfirmaDesbloqueio()
        Try
            ' IsNumeric runs first so CInt never throws on text like "abc". The next branch then
            ' rejects "0" and negatives such as "-3".
            If Not IsNumeric(gwTxtMesa.txt.Text) Then
                MsgBox("Mesa\Cartão inválido!", MsgBoxStyle.Critical, "Cydarel")
                gwTxtMesa.Focus()
                Exit Sub
            ElseIf Not CInt(gwTxtMesa.txt.Text) > 0 Then
                MsgBox("Mesa\Cartão inválido!", MsgBoxStyle.Critical, "Cydarel")
                gwTxtMesa.Focus()
                Exit Sub
            End If

            ' Answering No returns before any shared state is touched.
            If MsgBox("Você confirma o desbloqueio?", vbYesNo, "Cydarel") = vbNo Then
                Exit Sub
            End If

            ' The form stays disabled during the call, so the Enabled check in the form's KeyDown
            ' handler drops F5 and Escape until it finishes.
            Me.Enabled = False

            ' The self-service module is switched to the standard one and is not restored
            ' afterwards.
            If vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.AutoAtendimento Then
                vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.Padrao
            End If

            ' The number reaches MesaBloqueiaMesaCartao only through LancamentoDados, so it must
            ' be set before that call.
            vendasFuncoes.LancamentoDados.MesaCartao = CInt(gwTxtMesa.txt.Text)
            vendasFuncoes.MesaBloqueiaMesaCartao(False, False, True)

            Me.Enabled = True
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Cydarel")
            NovoDesbloqueio()

        Catch ex As Exception
            ' The form is enabled again here as well, so a failure does not leave it locked.
            Me.Enabled = True
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    Public Sub NovoDesbloqueio()
        Try
            gwTxtMesa.txt.Text = ""
            gwTxtMesa.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    Private Sub frm_desbloquear_lancamento_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Me.Visible Then
            NovoFormLoad()
        End If
    End Sub

    Private Sub frm_desbloquear_lancamento_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If Not Enabled Then Exit Sub

        If e.KeyCode = Keys.F5 Then
            ConfirmaDesbloqueio()
        End If

        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
    End Sub

    Private Sub btnConfirma_Click(sender As Object, e As EventArgs) Handles btnConfirma.Click
        ConfirmaDesbloqueio()
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub

    Private Sub gwTxtMesa_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles gwTxtMesa.KeyDown
        If e.KeyCode = Keys.Enter Then
            ConfirmaDesbloqueio()
        End If
    End Sub

    Private Sub gwTxtMesa_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles gwTxtMesa.KeyPress
        ' Each typed character is replaced with the result of SomenteNumeros, which filters what
        ' can reach the number field.
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub
End Class
