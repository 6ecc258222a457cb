''' <summary>
''' Form for the ICMS 70 tax group, showing only the whole-number CFOP and exemption-reason lists
''' and restricting its seven rate and percentage text boxes to decimal-style input. It reuses the
''' helper and data objects held by form_cadastro_grupo_fiscal. The combos are filled when the form
''' is shown, and every key typed in the numeric boxes passes through one shared filter.
''' </summary>
Public Class frm_cadastro_grupo_fiscal_Icms_70
    ''' <summary>
    ''' Read once when this form is constructed, so later changes to form_cadastro_grupo_fiscal's
    ''' members are not seen here.
    ''' </summary>
    Dim utilitarios As CytaRio.Funcoes = form_cadastro_grupo_fiscal.utilitarios
    Dim cadastro As Operacoes = form_cadastro_grupo_fiscal.cadastro

    Public Sub NovoFormLoad()
        Try
            ' AddRange appends to whatever items the combo already holds; it does not replace
            ' them.
            cmbCfopDentro.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.ListaCfopSaida)
            cmbCfopFora.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.ListaCfopSaida)
            cmbMotivoDesoneracao.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.PreencheComboMotivoDesoneracao())
        Catch ex As Exception
            ' Errors are logged through the shared helper instead of being thrown to the Shown
            ' handler.
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    ''' <summary>
    ''' Rejects a key by setting KeyChar to the null character, which the text box then ignores.
    ''' With CampoMoeda True, '7' and ',' pass but '.' is dropped; with False, ',' is dropped too.
    ''' </summary>
    Public Sub PermiteApenasNumerosEBackSpace(e As System.Windows.Forms.KeyPressEventArgs, Optional CampoMoeda As Boolean = False)
        Try
            ' Se o código da tecla não for um número (48 a 57) e não for um backspace (para permitir apagar)
            If CampoMoeda Then
                If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> ChrW(Keys.Back) And e.KeyChar <> ","c Then
                    e.KeyChar = Nothing
                End If
            Else
                If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> ChrW(Keys.Back) Then
                    e.KeyChar = Nothing
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    Private Sub frm_cadastro_grupo_fiscal_Icms_70_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Fills the lists only when the form is actually visible at the Shown event.
        If Me.Visible Then
            NovoFormLoad()
        End If
    End Sub

    Private Sub txtAliquotaImposto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAliquotaImposto.KeyPress
        ' Each rate box below uses this filter with comma allowed, since all of them take decimal
        ' values.
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub

    Private Sub txtReducaoBaseCalculo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtReducaoBaseCalculo.KeyPress
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub

    Private Sub txtFundoCombatePobreza_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFundoCombatePobreza.KeyPress
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub

    Private Sub txtFcpRetidoSt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFcpRetidoSt.KeyPress
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub

    Private Sub txtValorAdicionadoIcmsSt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValorAdicionadoIcmsSt.KeyPress
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub

    Private Sub txtReducaoBaseCalculoSt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtReducaoBaseCalculoSt.KeyPress
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub

    Private Sub txtAliquotaImpostoIcmsSt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAliquotaImpostoIcmsSt.KeyPress
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub
End Class
