''' <summary>
''' Places txt over pcBase and relays txt's events as this control's own. Focus swaps pcBase's
''' background image, and edits are raised as TextChanged.
''' </summary>
Public Class GwTextComLinha

#Region " Propriedades da Classe "
    Private Sub txt_GotFocus(sender As Object, e As EventArgs) Handles txt.GotFocus
        pcBase.BackgroundImage = My.Resources.fundoTextBaseFocus
        MyBase.OnGotFocus(e)


    End Sub

    Private Sub txt_KeyDown(sender As Object, e As KeyEventArgs) Handles txt.KeyDown
        MyBase.OnKeyDown(e)
    End Sub

    Private Sub txt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt.KeyPress
        MyBase.OnKeyPress(e)
    End Sub

    Private Sub txt_EditValueChanged(sender As Object, e As EventArgs) Handles txt.EditValueChanged
        MyBase.OnTextChanged(e)
    End Sub

    Private Sub txt_LostFocus(sender As Object, e As EventArgs) Handles txt.LostFocus
        pcBase.BackgroundImage = My.Resources.fundoTextBase202
        MyBase.OnLostFocus(e)
    End Sub


    Private Sub GwTextComLinha_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Equal minimum and maximum sizes pin txt one pixel shorter than pcBase at the origin,
        ' leaving pcBase's bottom row visible: a 200x25 pcBase gives txt 200x24.
        txt.MinimumSize = New Size(pcBase.Width, pcBase.Height - 1)
        txt.MaximumSize = New Size(pcBase.Width, pcBase.Height - 1)
        txt.Location = New Point(0, 0)
    End Sub

    ''' <summary>
    ''' Focus landing on pcBase raises GotFocus but, unlike txt, leaves the background unchanged.
    ''' </summary>
    Private Sub pcBase_GotFocus(sender As Object, e As EventArgs) Handles pcBase.GotFocus
        MyBase.OnGotFocus(e)
    End Sub
#End Region
End Class
