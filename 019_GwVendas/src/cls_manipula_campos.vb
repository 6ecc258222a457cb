''' <summary>
''' Ties one DevExpress editor to a host Panel so the panel is recolored while that editor has
''' focus. Each parameterized constructor stores the panel and one editor, and assigning the
''' WithEvents field hooks that editor's focus handlers, which set and clear the panel's BackColor.
''' </summary>
Public Class cls_manipula_campos

    Public Painel As Panel
    Public WithEvents Text As DevExpress.XtraEditors.TextEdit
    Public WithEvents Combo As DevExpress.XtraEditors.ComboBoxEdit
    Public WithEvents ChkCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Public LayoutControl As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Leaves Painel and every editor unset, so Painel must be assigned before any editor field is
    ''' set, since the focus handlers write to it.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal pnl As Panel, ByVal txt As DevExpress.XtraEditors.TextEdit)
        Painel = pnl
        Text = txt
        ' Sizes the editor two pixels smaller than the panel in each dimension, so a 200x24 panel
        ' gives a 198x22 editor.
        Text.Size = New Size(Painel.Width - 2, Painel.Height - 2)
    End Sub

    Public Sub New(ByVal pnl As Panel, ByVal cmb As DevExpress.XtraEditors.ComboBoxEdit)
        Painel = pnl
        Combo = cmb
        Combo.Size = New Size(Painel.Width - 2, Painel.Height - 2)
    End Sub

    Public Sub New(ByVal pnl As Panel, ByVal cmb As DevExpress.XtraEditors.CheckedComboBoxEdit)
        Painel = pnl
        ChkCombo = cmb
        ChkCombo.Size = New Size(Painel.Width - 2, Painel.Height - 2)
    End Sub

    Private Sub Text_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text.GotFocus
        ' Applies the fixed highlight color RGB (0, 153, 203).
        Painel.BackColor = Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
    End Sub

    Private Sub Text_Lost(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text.LostFocus
        ' Nothing becomes the empty Color, which removes the back color set on focus.
        Painel.BackColor = Nothing
    End Sub

    Private Sub Combo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combo.GotFocus
        Painel.BackColor = Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
    End Sub

    Private Sub Combo_Lost(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combo.LostFocus
        Painel.BackColor = Nothing
    End Sub

    Private Sub ChkCombo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkCombo.GotFocus
        Painel.BackColor = Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
    End Sub

    Private Sub ChkCombo_Lost(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkCombo.LostFocus
        Painel.BackColor = Nothing
    End Sub

End Class
