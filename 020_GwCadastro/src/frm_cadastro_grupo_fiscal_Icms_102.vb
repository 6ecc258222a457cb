''' <summary>
''' Loads the shared output CFOP list into both CFOP combo boxes when the form is shown, using
''' helper and data objects read from form_cadastro_grupo_fiscal when this form is created.
''' </summary>
Public Class frm_cadastro_grupo_fiscal_Icms_102
    Private utilitarios As CytaRio.Funcoes = form_cadastro_grupo_fiscal.utilitarios
    Private cadastro As Operacoes = form_cadastro_grupo_fiscal.cadastro

    Public Sub NovoFormLoad()
        Try
            ' A missing list is replaced by an empty one and stored back, so AddRange never
            ' receives Nothing.
            If IsNothing(cadastro.Produtos.GrupoFiscal.ListaCfopSaida) Then
                cadastro.Produtos.GrupoFiscal.ListaCfopSaida = New List(Of String)
            End If

            cmbCfopDentro.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.ListaCfopSaida)
            cmbCfopFora.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.ListaCfopSaida)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Cadastro, True)
        End Try
    End Sub


    Private Sub frm_cadastro_grupo_fiscal_Icms_102_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The list is loaded only if the form is still visible when Shown fires.
        If Visible = True Then
            NovoFormLoad()
        End If
    End Sub
End Class
