Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Class frm_delivery
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtDdd As TextEdit
    Friend WithEvents lblNome As LabelControl
    Friend WithEvents txtTelefone As TextEdit
    Friend WithEvents lciNome As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtTaxa As TextEdit
    Friend WithEvents lblEndereco As LabelControl
    Friend WithEvents lciEndereco As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtQtd As TextEdit
    Friend WithEvents txtCodigo As TextEdit
    Friend WithEvents grdControlHistoricoProdutos As GridControl
    Friend WithEvents grdViewHistoricoProdutos As GridView
    Friend WithEvents lciHistoricoPedido As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblUnidade As LabelControl
    Friend WithEvents lblValorUnitario As LabelControl
    Friend WithEvents lblDescricao As LabelControl
    Friend WithEvents lciDescricao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciValorUnitario As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciUnidade As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlProdutos As GridControl
    Friend WithEvents grdViewProdutos As GridView
    Friend WithEvents lciProdutos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblSubTotal As LabelControl
    Friend WithEvents lblTotal As LabelControl
    Friend WithEvents lblTaxa As LabelControl
    Friend WithEvents lblDesconto As LabelControl
    Friend WithEvents lblAcrescimo As LabelControl
    Friend WithEvents lblCpf As LabelControl
    Friend WithEvents lciCpf As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlHistoricoPedido As GridControl
    Friend WithEvents grdViewHistoricoPedido As GridView
    Friend WithEvents lciHistoricoPedidoAgrupados As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblNumeroControle As LabelControl
    Friend WithEvents lciNumeroControle As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBaseCabecalho As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcBaseGrpCabecalho As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcBaseRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcBaseGrpRodape As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblTitulo As LabelControl
    Friend WithEvents lciLblTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnMenuElevado As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnMenuElevado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pctLogo As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents lciPctLogo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblVersao As LabelControl
    Friend WithEvents lciLblVersão As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnFechar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnMinimizar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnMinimizar As DevExpress.XtraLayout.LayoutControlItem
End Class
