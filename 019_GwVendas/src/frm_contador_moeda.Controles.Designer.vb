Partial Class frm_contador_moeda
    Inherits DevExpress.XtraEditors.XtraForm


    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBaseTitulo As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgTitulo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tituloForm As GwTituloSuperiorBranco
    Friend WithEvents lciTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnFechar As GwBotaoMenuFechar
    Friend WithEvents lciBtnFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBaseRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgRodape As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents espacoEsquerdoRodape As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnNovo As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnNovo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnConfirmar As GwContoles.GwBotoesRodape
    Friend WithEvents lciConfirmar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnImprimir As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnImprimir As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtUmReal As GwTextComLinha
    Friend WithEvents txtCinquentaCentavos As GwTextComLinha
    Friend WithEvents txtVinteCincoCentavos As GwTextComLinha
    Friend WithEvents txtDezCentavos As GwTextComLinha
    Friend WithEvents txtCincoCentavos As GwTextComLinha
    Friend WithEvents txtUmCentavo As GwTextComLinha
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblTotalUmReal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotalCinquantaCentavos As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotalVinteCincoCentavos As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotalDezCentavos As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotalCincoCentavos As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotalUmCentavo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblTotalCemReais As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotalCinquentaReais As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotalVinteReais As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotalDezReais As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotalCincoReais As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotalDoisReais As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCemReais As GwTextComLinha
    Friend WithEvents txtCinquentaReais As GwTextComLinha
    Friend WithEvents txtVinteReais As GwTextComLinha
End Class
