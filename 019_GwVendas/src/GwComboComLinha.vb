''' <summary>
''' Wraps the combo cbo inside pcBase. Focus swaps pcBase's background between a focused and a
''' normal image. On Load, cbo is pinned at the origin at pcBase's width and one pixel less height,
''' so a one-pixel strip of pcBase shows below it. An index change raises this control's Click, and
''' a value change raises SelectionChange with cbo as sender.
''' </summary>
Public Class GwComboComLinha
    Event SelectionChange(ByVal sender As Object, ByVal e As EventArgs)
    Private Sub cbo_GotFocus(sender As Object, e As EventArgs) Handles cbo.GotFocus
        pcBase.BackgroundImage = My.Resources.fundoTextBaseFocus
    End Sub

    Private Sub cbo_LostFocus(sender As Object, e As EventArgs) Handles cbo.LostFocus
        pcBase.BackgroundImage = My.Resources.fundoTextBase202
    End Sub

    Private Sub cbo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbo.SelectedIndexChanged
        OnClick(System.EventArgs.Empty)
    End Sub

    Private Sub GwComboComLinha_Load(sender As Object, e As EventArgs) Handles Me.Load
        cbo.MaximumSize = New Size(pcBase.Width, pcBase.Height - 1)
        cbo.MinimumSize = New Size(pcBase.Width, pcBase.Height - 1)
        cbo.Location = New Point(0, 0)
    End Sub

    Private Sub cbo_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbo.SelectedValueChanged
        RaiseEvent SelectionChange(sender, e)
    End Sub
End Class
