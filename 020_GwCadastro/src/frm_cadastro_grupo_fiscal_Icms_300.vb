''' <summary>
''' Fills the inside-state and outside-state CFOP combo boxes with the outgoing CFOP list when the
''' form is shown, using the operations object shared with form_cadastro_grupo_fiscal and logging
''' any failure through its shared utilities.
''' </summary>
Public Class frm_cadastro_grupo_fiscal_Icms_300

    Dim utilitarios As CytaRio.Funcoes = form_cadastro_grupo_fiscal.utilitarios
    Dim cadastro As GwCadastro.Operacoes = form_cadastro_grupo_fiscal.cadastro

    Public Sub NovoformLoad()
        Try

            ' AddRange appends to any existing items, so each call to NovoformLoad adds the full
            ' list again.
            cmbCfopDentro.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.ListaCfopSaida)
            cmbCfopFora.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.ListaCfopSaida)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    Private Sub frm_cadastro_grupo_fiscal_Icms_300_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Loading runs only when the form is actually displayed.
        If Visible Then
            NovoformLoad()
        End If
    End Sub

End Class
