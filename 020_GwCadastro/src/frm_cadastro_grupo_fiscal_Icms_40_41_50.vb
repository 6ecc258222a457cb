' Fills both CFOP dropdowns with the fiscal group form's output CFOP list once this form is first
' shown, logging any failure through the shared utilities.
Imports DevExpress.LookAndFeel
Imports CytaRio
Imports CytaRio.ModuloSistema
Imports CytaRio.Funcoes
Imports MireVel

Public Class frm_cadastro_grupo_fiscal_Icms_40_41_50

    ''' <summary>
    ''' Both fields are read from the fiscal group form at construction, so that form must exist
    ''' before this one is created.
    ''' </summary>
    Dim utilitarios As Funcoes = mdl_formularios.form_cadastro_grupo_fiscal.utilitarios
    Dim cadastro As Operacoes = mdl_formularios.form_cadastro_grupo_fiscal.cadastro

    Public Sub New()

        InitializeComponent()
    End Sub

    Sub NovoformLoad()
        Try

            ' The same list feeds both dropdowns.
            cmbCfopDentro.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.ListaCfopSaida)
            cmbCfopFora.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.ListaCfopSaida)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Cadastro, True)
        End Try

    End Sub

    Private Sub frm_cadastro_grupo_fiscal_Icms_40_41_50_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Loading is skipped when the form is not visible.
        If Me.Visible = True Then
            NovoformLoad()
        End If
    End Sub

End Class
