Partial Class frm_manutencao
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents btnInutulizarNFCe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup29 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
End Class
