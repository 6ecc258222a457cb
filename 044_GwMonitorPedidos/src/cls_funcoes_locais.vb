''' <summary>
''' Drives one shared progress-bar form: BarraStatus creates it on demand, then updates it and shows
''' it over the calling form; BarraFechar re-enables the monitor's order list and disposes the form.
''' </summary>
Public Class cls_funcoes_locais
    Sub BarraStatus(formChamada As Form, valorAtual As Integer, valorMaximo As Integer, textoStatus As String, Optional formLoad As Boolean = False)
        Try
            If formLoad = True Then form_monitor.lciPedidos.Enabled = False
            If IsNothing(form_barra) = True Then form_barra = New frm_barra_progresso
            form_barra.pbcBarra.Properties.Maximum = valorMaximo
            form_barra.pbcBarra.EditValue = valorAtual
            form_barra.lblTexto.Text = textoStatus
            SetParent(form_barra.Handle, formChamada.Handle)
            ' The bar is centred horizontally and its top sits at half the caller's height: a
            ' caller 800 wide with a bar 300 wide gives x 250.
            form_barra.Location = New Point(CInt((formChamada.Width / 2) - (form_barra.Width / 2)), CInt(formChamada.Height / 2))
            form_barra.Show()
            Application.DoEvents()
        Catch ex As Exception
            BarraFechar()
        End Try
    End Sub
    Sub BarraFechar()
        Try
            form_monitor.lciPedidos.Enabled = True
            If IsNothing(form_barra) = False Then form_barra.Hide() : form_barra.Dispose()
            ' Cleared so the next BarraStatus builds a fresh form instead of showing a disposed
            ' one.
            form_barra = Nothing
        Catch ex As Exception

        End Try
    End Sub

End Class
