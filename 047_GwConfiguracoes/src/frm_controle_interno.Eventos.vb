' Connects the form's controls to their handlers. The save button calls GravaConfiguracao.
' Checkbox changes enable or disable the inputs that depend on them, and clear those inputs when
' the option is turned off. Key presses in the phone and minimum-value boxes go through
' UtilitariosDll helpers. The FTP checkboxes and the closing write-off checkbox all end in
' StatusFtp, and the write-off handler runs ValidaBaixaFechamento first.
Partial Public Class frm_controle_interno
    Inherits System.Windows.Forms.Form

    Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
        GravaConfiguracao()
    End Sub

    Private Sub chkRealizarbaixaFechamentos_CheckedChanged(sender As Object, e As EventArgs) Handles chkRealizarbaixaFechamentos.CheckedChanged
        ValidaBaixaFechamento()
        StatusFtp()
    End Sub

    Private Sub chkEnvioFechamentoCaixa_CheckedChanged(sender As Object, e As EventArgs) Handles chkEnvioFechamentoCaixa.CheckedChanged
        ValidaEnvioFechamento()
    End Sub
    Private Sub chkAutoAtendimentoMesa_CheckedChanged(sender As Object, e As EventArgs) Handles chkAutoAtendimentoMesa.CheckedChanged
        ' The dependent option is unchecked before it is disabled, so a disabled box is never left
        ' checked.
        If chkAutoAtendimentoMesa.Checked = False Then
            chkLiberarMesaMedianteValidacao.Checked = False
        End If
        chkLiberarMesaMedianteValidacao.Enabled = chkAutoAtendimentoMesa.Checked
    End Sub

    Private Sub chkGerenciaWhatsapp_CheckedChanged(sender As Object, e As EventArgs) Handles chkGerenciaWhatsapp.CheckedChanged
        Dim chk = CType(sender, DevExpress.XtraEditors.CheckEdit)
        If chk.Checked = False Then
            ' The DDD and phone are cleared when the option is turned off, so checking it again
            ' re-enables empty boxes.
            txtDddGerencia.Text = ""
            txtTelefoneGerencia.Text = ""
            txtDddGerencia.Enabled = False
            txtTelefoneGerencia.Enabled = False
        Else
            txtDddGerencia.Enabled = True
            txtTelefoneGerencia.Enabled = True
        End If
    End Sub

    Private Sub chkCardapioExterno_CheckedChanged(sender As Object, e As EventArgs) Handles chkCardapioExterno.CheckedChanged
        Dim chk = CType(sender, DevExpress.XtraEditors.CheckEdit)
        If chk.Checked = False Then
            txtLinkCardapioExterno.Text = ""
            txtLinkCardapioExterno.Enabled = False
        Else
            txtLinkCardapioExterno.Enabled = True
        End If
    End Sub

    Private Sub txtDddGerencia_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDddGerencia.KeyPress
        ' The DDD and phone boxes pass their key events to the same SomenteNumeros helper.
        Call UtilitariosDll.SomenteNumeros(e)
    End Sub

    Private Sub txtTelefoneGerencia_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTelefoneGerencia.KeyPress
        Call UtilitariosDll.SomenteNumeros(e)
    End Sub

    ''' <summary>
    ''' One handler serves all three FTP checkboxes, so toggling any of them refreshes the FTP
    ''' status.
    ''' </summary>
    Private Sub chkFtp1_CheckedChanged(sender As Object, e As EventArgs) Handles chkFtp1.CheckedChanged, chkFtp2.CheckedChanged, chkFtp3.CheckedChanged
        StatusFtp()
    End Sub

    Private Sub txtValorMinimoBalcao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValorMinimoBalcao.KeyPress
        ' The helper gets the key event and the current text and returns a character, which
        ' replaces the typed one.
        e.KeyChar = UtilitariosDll.ValidaValorMonetarioDigitacao(e, txtValorMinimoBalcao.Text)
    End Sub

End Class
