''' <summary>
''' Shows a choice between "ARREDONDAR" and "TRUNCAR" and loads and saves it through
''' cls_configuracao. Each time the combo becomes visible while the form is visible, the list is
''' rebuilt with the default, then replaced by the stored value if loading succeeds. The save button
''' writes the combo text back. Errors are passed to GravaErro and not rethrown.
''' </summary>
Public Class frm_controle_vendas_financeiro

#Region "Propriedades"
    ''' <summary>
    ''' Lives only during a load or save, and is set back to Nothing afterwards.
    ''' </summary>
    Dim configuracao As cls_configuracao
#End Region

#Region "Construtores"
#End Region

#Region "Métodos"

#Region "Geral"

    Public Sub NovoForm()
        Try
            ' The combo must be reset first so the stored value can overwrite the default.
            PreencheCombo()
            CarregaConfiguracao()
        Catch ex As Exception
            mdl_formulario.ErroGeral.GravaErro(ex)
        End Try
    End Sub

#End Region

#Region "Combo"

    Public Sub PreencheCombo()
        Try
            cmbBaseCalculo.Properties.Items.Clear()
            cmbBaseCalculo.Properties.Items.Add("ARREDONDAR")
            cmbBaseCalculo.Properties.Items.Add("TRUNCAR")
            cmbBaseCalculo.Text = "ARREDONDAR"
        Catch ex As Exception
            mdl_formulario.ErroGeral.GravaErro(ex)
        End Try
    End Sub

#End Region

#Region "Configuração"

    Public Sub CarregaConfiguracao()
        Try
            configuracao = New cls_configuracao
            configuracao.ObtemIdConfiguracao()
            ' Only a True result replaces the default; otherwise "ARREDONDAR" stays.
            If configuracao.ControleVendasFinanceiro.CarregaConfiguracao(configuracao.IdConfiguracao) Then
                cmbBaseCalculo.Text = configuracao.ControleVendasFinanceiro.BaseCalculo
            End If
            configuracao = Nothing
        Catch ex As Exception
            mdl_formulario.ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub GravaConfiguracao()
        Try
            configuracao = New cls_configuracao
            configuracao.ObtemIdConfiguracao()
            ' The combo text is stored without checking it against the two items.
            configuracao.ControleVendasFinanceiro.BaseCalculo = cmbBaseCalculo.Text
            configuracao.ControleVendasFinanceiro.GravaConfiguracao(configuracao.IdConfiguracao)
            configuracao = Nothing
            MsgBox("Configuração Salva com Sucesso!", MsgBoxStyle.Information, "Cydarel")
        Catch ex As Exception
            mdl_formulario.ErroGeral.GravaErro(ex)
        End Try
    End Sub

#End Region

#End Region

#Region "Eventos"

    Private Sub cmbBaseCalculo_VisibleChanged(sender As Object, e As EventArgs) Handles cmbBaseCalculo.VisibleChanged
        ' The event also fires on hiding, hence the check; each showing discards unsaved edits.
        If Me.Visible Then NovoForm()
    End Sub

    Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
        GravaConfiguracao()
    End Sub

#End Region


End Class
