' Edits a terminal's settings: the model, the display time and two message lines. Each time the
' form becomes visible, the combos are refilled with fixed choices. Then the stored settings for
' the id set by ObtemIdConfigCx are loaded, or defaults are shown if loading returns False. Saving
' requires a model and both message lines, copies the fields into a new cls_configuracao and
' writes them under the same id. Exceptions go to ErroGeral.GravaErro instead of propagating.
Imports DevExpress.XtraEditors
Imports MireVel
Public Class frm_consulta_preco
    ''' <summary>
    ''' Lives only during one load or save; each of those creates a new instance and sets it back to
    ''' Nothing afterwards.
    ''' </summary>
    Dim configuracao As cls_configuracao

    Public Sub NovoForm()
        Try

            ' The combos are filled first, so CarregaConfiguracao overwrites the default texts
            ' that PreencheCombos sets.
            PreencheCombos()
            CarregaConfiguracao()

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub

    Public Sub PreencheCombos()
        Try
            cmbModelo.Properties.Items.Clear()
            cmbModelo.Properties.Items.Add("GERTEC 505")
            cmbModelo.Text = "GERTEC 505"

            cmbTempoExibicao.Properties.Items.Clear()
            ' Offers display times from 5 to 10 inclusive, six entries.
            For item As Integer = 5 To 10
                cmbTempoExibicao.Properties.Items.Add(item)
            Next
            cmbTempoExibicao.Text = 5
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub CarregaConfiguracao()
        Try
            configuracao = New cls_configuracao
            configuracao.ObtemIdConfigCx()
            ' The id must be resolved before loading, because it selects which stored settings are
            ' read.
            If configuracao.ConsultaPreco.CarregaConfiguracao(configuracao.IdConfigCx) = True Then
                cmbModelo.Text = configuracao.ConsultaPreco.Modelo
                cmbTempoExibicao.Text = configuracao.ConsultaPreco.TempoExibicao
                txtMensagemLinha1.Text = configuracao.ConsultaPreco.MensagemLinha1
                txtMensagemLinha2.Text = configuracao.ConsultaPreco.MensagemLinha2
            Else
                cmbModelo.Text = "GERTEC 505"
                cmbTempoExibicao.Text = 5
                txtMensagemLinha1.Text = "VERIFIQUE"
                txtMensagemLinha2.Text = "O PREÇO"
            End If
            configuracao = Nothing

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub GravaConfiguracao()
        Try

            ' Checks stop at the first empty field, which gets focus, so nothing is written. The
            ' display time is not checked here.
            If cmbModelo.Text = "" Then
                MsgBox("Informe o Modelo do Terminal de Consulta!", MsgBoxStyle.Critical, "Cydarel")
                cmbModelo.Focus()
                Exit Sub
            End If

            If txtMensagemLinha1.Text = "" Then
                MsgBox("Preencha a Mensagem Linha 1!", MsgBoxStyle.Critical, "Cydarel")
                txtMensagemLinha1.Focus()
                Exit Sub
            End If

            If txtMensagemLinha2.Text = "" Then
                MsgBox("Preencha a Mensagem Linha 2!", MsgBoxStyle.Critical, "Cydarel")
                txtMensagemLinha2.Focus()
                Exit Sub
            End If

            configuracao = New cls_configuracao
            configuracao.ConsultaPreco.Modelo = cmbModelo.Text
            configuracao.ConsultaPreco.TempoExibicao = cmbTempoExibicao.Text
            configuracao.ConsultaPreco.MensagemLinha1 = txtMensagemLinha1.Text
            configuracao.ConsultaPreco.MensagemLinha2 = txtMensagemLinha2.Text
            ' Resolved just before the write, which stores the settings under this id.
            configuracao.ObtemIdConfigCx()
            configuracao.ConsultaPreco.GravaConfiguracao(configuracao.IdConfigCx)
            configuracao = Nothing

            MsgBox("Configuração Salva com Sucesso!", MsgBoxStyle.Information, "Cydarel")
            cmbModelo.Focus()

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

#Region "Evento"
    ''' <summary>
    ''' Reloads on every show, so edits that were not saved are replaced by the stored values.
    ''' </summary>
    Private Sub frm_consulta_preco_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            NovoForm()
        End If
    End Sub
    Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
        GravaConfiguracao()
    End Sub
#End Region

End Class
