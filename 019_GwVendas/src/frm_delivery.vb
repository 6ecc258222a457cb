' Declares the designer-managed fields of a DevExpress XtraForm: a components container, plus
' buttons and a label with the layout items that host them; WithEvents lets handlers bind to them
' through Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_delivery
    Inherits DevExpress.XtraEditors.XtraForm

    Private components As System.ComponentModel.IContainer
    Friend WithEvents btnAlterarQtd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnResumoDeMovimento As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnResumoMovimento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblSaldoFidelidade As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciSaldoFidelidade As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' As a private field of the partial class, this value is visible to every part of
    ''' frm_delivery, not just this one.
    ''' </summary>
    Private codigoProdutoSelecionado As Double

End Class
