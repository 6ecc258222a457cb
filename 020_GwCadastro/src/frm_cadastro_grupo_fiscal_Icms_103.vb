' Fills both outbound CFOP combo boxes from the fiscal group's output list when the form is shown,
' logging any failure instead of raising it.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports CytaRio
Imports GwEnum
Imports GwCadastro.Operacoes

Public Class frm_cadastro_grupo_fiscal_Icms_103
    ''' <summary>
    ''' Both fields are read from the fiscal group registration form when this form is constructed.
    ''' </summary>
    Private utilitarios As Funcoes = mdl_formularios.form_cadastro_grupo_fiscal.utilitarios
    Private cadastro As Operacoes = mdl_formularios.form_cadastro_grupo_fiscal.cadastro

    Public Sub NovoformLoad()
        Try
            ' Items are appended without clearing, so each call adds the list again.
            cmbCfopDentro.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.ListaCfopSaida)
            cmbCfopFora.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.ListaCfopSaida)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Geral, True)
        End Try
    End Sub

    Private Sub frm_cadastro_grupo_fiscal_Icms_103_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Loading happens only while the form is visible.
        If Me.Visible Then
            NovoformLoad()
        End If
    End Sub
End Class
