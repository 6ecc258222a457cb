Partial Class frm_menu_fiscal
    Inherits DevExpress.XtraEditors.XtraForm

End Class
