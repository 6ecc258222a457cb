Partial Class frm_cadastro_grupo_subgrupo_ecommerce
    Inherits DevExpress.XtraEditors.XtraForm

End Class
