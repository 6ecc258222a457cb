''' <summary>
''' Re-raises clicks on the inner button as this control's own Click.
''' </summary>
Public Class GwBotaoMenuFechar
    Sub New()
        InitializeComponent()
    End Sub

    Private Sub btn_Click(sender As Object, e As EventArgs) Handles btn.Click
        OnClick(EventArgs.Empty)
    End Sub
End Class
