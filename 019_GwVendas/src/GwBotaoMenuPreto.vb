''' <summary>
''' Re-raises a click on the inner btn as this control's own Click event.
''' </summary>
Public Class GwBotaoMenuPreto
    Private Sub btn_Click(sender As Object, e As EventArgs) Handles btn.Click
        OnClick(System.EventArgs.Empty)
    End Sub
End Class
