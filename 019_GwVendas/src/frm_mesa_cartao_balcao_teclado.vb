' Designer-declared part of a DevExpress form that declares its buttons alongside the layout items
' that place them, plus private fields holding a TorvaBex.Vendas instance and a thread.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_mesa_cartao_balcao_teclado
    Inherits DevExpress.XtraEditors.XtraForm

    'Exigido pelo Windows Forms Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each button is declared WithEvents and followed by its LayoutControlItem, so handlers can
    ''' attach through Handles clauses.
    ''' </summary>
    Friend WithEvents btnResumoMesaCartao As GwContoles.GwBotoesRodape
    Friend WithEvents lciResumoMesaCartao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnTrocaModulo As GwContoles.GwBotoesRodape
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnTransferenciaPosicaoMesa As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnTransferenciaPosicaoMesa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnAlterarQuantidade As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnAlterarQtd As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' These are plain private fields, not WithEvents, so no Handles clause can bind to their
    ''' events.
    ''' </summary>
    Private vendasMapaSalao As TorvaBex.Vendas
    Private thMapaSalao As System.Threading.Thread

End Class
