Imports DevExpress.XtraLayout

Partial Public Class frm_delivery_ecommerce
    Inherits System.Windows.Forms.Form

End Class
