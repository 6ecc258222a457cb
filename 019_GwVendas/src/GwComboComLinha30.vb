''' <summary>
''' Wraps a DevExpress combo in a panel whose background image shows focus, pins the combo just
''' inside the panel on load, and re-raises its key presses as this control's KeyDown.
''' </summary>
Public Class GwComboComLinha30

    Public Property ComboEditavel As DevExpress.XtraEditors.Controls.TextEditStyles

    Public Property EnterNext As Boolean

    Sub New()
        InitializeComponent()
    End Sub

    Private Sub cbo_GotFocus(sender As Object, e As EventArgs) Handles cbo.GotFocus
        pnlCbo.BackgroundImage = My.Resources.FundoTextFocus230x30
    End Sub
    Private Sub cbo_LostFocus(sender As Object, e As EventArgs) Handles cbo.LostFocus
        pnlCbo.BackgroundImage = My.Resources.FundoTextSemFocus230x30
    End Sub

    Private Sub GwComboComLinha30_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Equal minimum and maximum keep the combo one pixel smaller than the panel each way; a
        ' 230x30 panel gives 229x29.
        cbo.MinimumSize = New Size(pnlCbo.Width - 1, pnlCbo.Height - 1)
        cbo.MaximumSize = New Size(pnlCbo.Width - 1, pnlCbo.Height - 1)
        cbo.Location = New Point(0, 0)
        ' ComboEditavel is read only here, so later changes don't apply.
        cbo.Properties.TextEditStyle = ComboEditavel
    End Sub

    Private Sub cbo_KeyDown(sender As Object, e As KeyEventArgs) Handles cbo.KeyDown
        OnKeyDown(e)
    End Sub

End Class
