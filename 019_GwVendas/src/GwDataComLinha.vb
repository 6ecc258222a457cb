''' <summary>
''' Relays dtp's focus, key and edit-value events as this control's own GotFocus, LostFocus,
''' KeyDown, KeyPress and TextChanged events. While dtp has focus, pcBase shows the focus background
''' image, and the base image returns when it loses focus.
''' </summary>
Public Class GwDataComLinha

    Private Sub dtp_GotFocus(sender As Object, e As EventArgs) Handles dtp.GotFocus
        pcBase.BackgroundImage = My.Resources.fundoTextBaseFocus
        MyBase.OnGotFocus(e)
    End Sub

    Private Sub dtp_KeyDown(sender As Object, e As KeyEventArgs) Handles dtp.KeyDown
        MyBase.OnKeyDown(e)
    End Sub

    Private Sub dtp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles dtp.KeyPress
        MyBase.OnKeyPress(e)
    End Sub

    Private Sub dtp_LostFocus(sender As Object, e As EventArgs) Handles dtp.LostFocus
        pcBase.BackgroundImage = My.Resources.fundoTextBase202
        MyBase.OnLostFocus(e)
    End Sub

    ''' <summary>
    ''' Edits surface as TextChanged, so callers watch that event.
    ''' </summary>
    Private Sub dtp_EditValueChanged(sender As Object, e As EventArgs) Handles dtp.EditValueChanged
        MyBase.OnTextChanged(e)
    End Sub
End Class
