Imports GwUtil
Imports TorvaBex.cls_mesas
Imports TorvaBex.funcoes_vendas
Imports GwFinanceiro

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_touch_subgrupos_produtos_obs
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base Dispose run even when disposing the component container
        ' throws, so the form's own handle is always released.
        Try
            ' When disposing is False the call comes from the finalizer, and managed objects must
            ' not be touched then. components stays Nothing when the designer added no
            ' container-owned components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
