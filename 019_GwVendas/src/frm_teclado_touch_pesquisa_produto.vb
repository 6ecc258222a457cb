''' <summary>
''' Embeds the alphanumeric on-screen keyboard form in pnlTeclado when this form is shown, reusing
''' the instance held in teclaLocal.
''' </summary>
Public Class frm_teclado_touch_pesquisa_produto
    Dim teclaLocal As New frm_teclado_alfanumerico


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        configuracao.MelhoraPerfomance(Me)

    End Sub
    Public Sub NovoFormLoad()
        Try
            If IsNothing(teclaLocal) Then
                teclaLocal = New frm_teclado_alfanumerico
            End If

            teclaLocal.focarCampo = False
            ' Clearing first leaves the keyboard as the panel's only child on repeat calls.
            pnlTeclado.Controls.Clear()
            ' A Form must have TopLevel False before it can be added as a child control.
            teclaLocal.TopLevel = False
            teclaLocal.Dock = DockStyle.Fill
            pnlTeclado.Controls.Add(teclaLocal)
            teclaLocal.Show()

        Catch ex As Exception
            ' Exceptions are passed to GravaErroGeral instead of propagating.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Private Sub frm_teclado_touch_pesquisa_produto_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NovoFormLoad()
    End Sub
End Class
