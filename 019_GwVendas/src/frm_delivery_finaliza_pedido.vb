' Designer half of a DevExpress XtraForm that declares its buttons, voucher text box, panel, label
' and tile-view column as WithEvents fields, so other parts of the class can handle their events,
' and releases the form's component container when the form is disposed.
Imports GwContoles.Funcoes
Imports DevExpress.XtraBars
Imports TorvaBex

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_delivery_finaliza_pedido
    Inherits DevExpress.XtraEditors.XtraForm

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each button and the text box is paired with its own LayoutControlItem, which places that
    ''' control inside the form's layout control.
    ''' </summary>
    Friend WithEvents btnBaixaRapida As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBaixaRapida As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnExcluir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciExcluir As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtVoucher As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciVoucher As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents excluir As DevExpress.XtraGrid.Columns.TileViewColumn

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block means the base form's own disposal still runs even if disposing the
        ' component container throws.
        Try
            ' The container is released only on an explicit Dispose call, not during finalization,
            ' and is skipped when no container was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
