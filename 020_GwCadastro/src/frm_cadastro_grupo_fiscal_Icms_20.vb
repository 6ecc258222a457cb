''' <summary>
''' Fills the two CFOP combos and the exemption-reason combo from the fiscal-group registry when the
''' form is shown, and limits three percentage boxes to digits, backspace and comma. Its utility and
''' registry objects come from the main fiscal-group form when this form is built, so that form must
''' be set up first.
''' </summary>
Public Class frm_cadastro_grupo_fiscal_Icms_20

    Dim utilitarios As CytaRio.Funcoes = mdl_formularios.form_cadastro_grupo_fiscal.utilitarios
    Dim cadastro As Operacoes = mdl_formularios.form_cadastro_grupo_fiscal.cadastro

    Public Sub NovoFormLoad()
        Try
            ' Both the inside and outside CFOP combos receive the same outbound CFOP list.
            cmbCfopDentro.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.ListaCfopSaida)
            cmbCfopFora.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.ListaCfopSaida)
            cmbMotivoDesoneracao.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.PreencheComboMotivoDesoneracao)
        Catch ex As Exception
            ' A failure is only logged, so the combos can stay partly filled.
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Any rejected key becomes Chr(0), which the text box drops; for example, "a" is discarded,
    ''' while "," is kept only when CampoMoeda is True.
    ''' </summary>
    Sub PermiteApenasNumerosEBackSpace(ByVal e As System.Windows.Forms.KeyPressEventArgs, Optional CampoMoeda As Boolean = False)
        Try
            If CampoMoeda Then
                ' Chr(48) to Chr(57) are the digits 0 to 9, Chr(8) is backspace and Chr(44) is the
                ' comma decimal separator.
                If (e.KeyChar < Chr(48) Or e.KeyChar > Chr(57)) And e.KeyChar <> Chr(8) And e.KeyChar <> Chr(44) Then e.KeyChar = Chr(0)
            Else
                If (e.KeyChar < Chr(48) Or e.KeyChar > Chr(57)) And e.KeyChar <> Chr(8) Then e.KeyChar = Chr(0)
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    Private Sub frm_cadastro_grupo_fiscal_Icms_20_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Visible Then
            NovoFormLoad()
        End If
    End Sub

    Private Sub txtAliquotaImposto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAliquotaImposto.KeyPress
        ' Every percentage field passes True, allowing a decimal comma such as "12,5".
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub

    Private Sub txtPorcentagemreducaoBC_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPorcentagemreducaoBC.KeyPress
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub

    Private Sub txtFundoCombatePobreza_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFundoCombatePobreza.KeyPress
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub

End Class
