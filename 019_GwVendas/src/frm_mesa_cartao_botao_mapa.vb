' A form whose button sends the user to the hall map kept on the shared
' form_mesa_cartao_balcao_teclado: it creates that shared form if it is Nothing, selects its map
' page, calls IncluiMapaSalao, then hides itself if visible.
Imports DevExpress.XtraEditors

Public Class frm_mesa_cartao_botao_mapa

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If IsNothing(form_mesa_cartao_balcao_teclado) Then
            form_mesa_cartao_balcao_teclado = New GwVendas.frm_mesa_cartao_balcao_teclado
        End If

        configuracao.MelhoraPerfomance(Me)

    End Sub

    Public Sub AbreMapa()
        Try
            If IsNothing(form_mesa_cartao_balcao_teclado) Then
                form_mesa_cartao_balcao_teclado = New GwVendas.frm_mesa_cartao_balcao_teclado
            End If

            form_mesa_cartao_balcao_teclado.nvpFrameBase.SelectedPage = form_mesa_cartao_balcao_teclado.nvpBaseMapaSalao

            form_mesa_cartao_balcao_teclado.IncluiMapaSalao()

            If Visible Then
                Hide()
            End If
        Catch ex As Exception
            ' Any failure is passed to funcoesLocais.GravaErroGeral instead of being raised to the
            ' click handler.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Private Sub btnMapa_Click(sender As Object, e As EventArgs) Handles btnMapa.Click
        AbreMapa()
    End Sub

End Class
