Partial Public Class frm_monitor_pedidos
    Inherits DevExpress.XtraEditors.XtraForm

End Class
