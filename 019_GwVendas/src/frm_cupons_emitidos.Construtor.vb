' Constructor part of the issued-coupons form: it builds the designer controls, locks the combo to
' list selection, builds the grid and creates a sales object.
Imports TorvaBex

Partial Public Class frm_cupons_emitidos
    Inherits DevExpress.XtraEditors.XtraForm

    Public isPosPdv As Boolean = False

    Public Sub New()
        InitializeComponent()
        GwComboComLinha1.cbo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        GwComboComLinha1.cbo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        CriaGrid()
        vendasPos = New Vendas()
        ' The shared cancellation-reason form is created only when none exists, so later openings
        ' of this form reuse the same instance.
        If IsNothing(mdl_formularios.form_motivo_cancelamento) Then mdl_formularios.form_motivo_cancelamento = New frm_motivo_cancelamento()
    End Sub

End Class
