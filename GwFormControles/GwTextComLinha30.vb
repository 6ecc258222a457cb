' Wraps one text editor in a panel whose background image swaps between focused and unfocused
' variants, and re-raises the editor's focus, key and edit-value events as this control's own, so
' containers handle them as usual. On load the editor is pinned one pixel inside the panel and
' given the length limit.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout

Public Class GwTextComLinha30

    ''' <summary>
    ''' Read only in the Load handler, so changes made after the control loads never reach the
    ''' editor.
    ''' </summary>
    Public Property TamanhoMaximo As Integer = 0

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub txt_GotFocus(sender As Object, e As EventArgs) Handles txt.GotFocus
        pnlText.BackgroundImage = My.Resources.FundoTextFocus230x30
        OnGotFocus(e)
    End Sub

    Private Sub txt_LostFocus(sender As Object, e As EventArgs) Handles txt.LostFocus
        pnlText.BackgroundImage = My.Resources.FundoTextSemFocus230x30
        OnLostFocus(e)
    End Sub

    Private Sub GwTextComLinha30_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Equal minimum and maximum sizes fix the editor at one pixel smaller than the panel.
        txt.MinimumSize = New Size(pnlText.Width - 1, pnlText.Height - 1)
        txt.MaximumSize = New Size(pnlText.Width - 1, pnlText.Height - 1)
        txt.Location = New Point(0, 0)
        txt.Properties.MaxLength = TamanhoMaximo
    End Sub

    Private Sub txt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt.KeyPress
        OnKeyPress(e)
    End Sub

    Private Sub txt_KeyDown(sender As Object, e As KeyEventArgs) Handles txt.KeyDown
        OnKeyDown(e)
    End Sub

    Private Sub txt_EditValueChanged(sender As Object, e As EventArgs) Handles txt.EditValueChanged
        OnTextChanged(e)
    End Sub
End Class
