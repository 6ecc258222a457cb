' Connects the report form's keyboard and selection events to routines defined elsewhere in the
' partial class. Enter in txtCriterioPesquisa calls MontagemGrid, a cboStatus change calls
' StatusObj, and a cboModeloImpressao change calls EventoModeloImpressao.
Imports DevExpress.Export
Imports DevExpress.XtraBars
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports GwCadastro
Imports MireVel
Imports GwDllImpressor
Imports GwEnum
Imports GwFinanceiro
Imports GwFiscal
Imports GwLicenca
Imports GwTef
Imports GwUtil
Imports CytaRio.GwFuncoesGlobais
Imports TorvaBex
Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub txtCriterioPesquisa_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCriterioPesquisa.KeyDown
        ' Only Enter runs MontagemGrid, so typing criteria doesn't call it on each keystroke.
        If e.KeyCode = Keys.Enter Then
            MontagemGrid()
        End If
    End Sub

    Private Sub grdViewRelatorio_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewRelatorio.KeyDown
    End Sub

    ''' <summary>
    ''' SelectedIndexChanged also fires when code sets the index, so StatusObj runs then too.
    ''' </summary>
    Private Sub cboStatus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboStatus.SelectedIndexChanged
        StatusObj()
    End Sub

    ''' <summary>
    ''' Runs on user or programmatic selection changes alike.
    ''' </summary>
    Private Sub cboModeloImpressao_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboModeloImpressao.SelectedIndexChanged
        EventoModeloImpressao()
    End Sub

End Class
