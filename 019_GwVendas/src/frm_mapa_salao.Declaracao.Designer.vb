Partial Class frm_mapa_salao
    Inherits DevExpress.XtraEditors.XtraForm

End Class
