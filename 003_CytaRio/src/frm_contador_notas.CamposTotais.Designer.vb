Partial Class frm_contador_notas
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtUmReal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCinquantaCentavos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVinteCincoCentavos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDezCentavos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCincoCentavo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtUmCentavo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTotalUmReal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotalCinquantaCentavos As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotalVinteCincoCentavos As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotalDezCentavos As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotalCincoCentavos As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotalUmCentavo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCemReais As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCinquantaReais As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVinteReais As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDezReais As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCincoReais As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDoisReais As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbltotalCemReais As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotalCinquantaReais As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotalVinteReais As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotalDezReais As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotalCincoReais As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotalDoisReais As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotalGeral As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotalNotas As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotalMoedas As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btn9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn7 As DevExpress.XtraEditors.SimpleButton
End Class
