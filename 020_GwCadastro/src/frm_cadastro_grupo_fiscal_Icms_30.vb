''' <summary>
''' Fills the two CFOP combos and the exemption-reason combo from the fiscal-group data when the
''' form is shown, and limits four rate and value text boxes to digits, backspace and comma. The
''' utilitarios and cadastro fields are read from form_cadastro_grupo_fiscal when this form is
''' constructed, so they hold whatever that form has at that moment. Errors are logged through
''' GravaErroGeral instead of being raised.
''' </summary>
Public Class frm_cadastro_grupo_fiscal_Icms_30

    Private utilitarios As CytaRio.Funcoes = form_cadastro_grupo_fiscal.utilitarios
    Private cadastro As Operacoes = form_cadastro_grupo_fiscal.cadastro
#Region "Métodos"

    Public Sub NovoFormLoad()
        Try
            ' Both CFOP combos get the same outbound CFOP list.
            Me.cmbCfopDentro.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.ListaCfopSaida)
            Me.cmbCfopFora.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.ListaCfopSaida)

            Me.cmbMotivoDesoneracao.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.PreencheComboMotivoDesoneracao())
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    Public Sub PermiteApenasNumerosEBackSpace(ByVal e As System.Windows.Forms.KeyPressEventArgs, Optional ByVal CampoMoeda As Boolean = False)
        Try
            If CampoMoeda Then
                ' Chr(48) to Chr(57) are the digits 0 to 9; money fields also accept a comma as
                ' the decimal separator, so "12,5" passes while "12.5" loses its dot.
                If (e.KeyChar < Chr(48) Or e.KeyChar > Chr(57)) And e.KeyChar <> Chr(Keys.Back) And e.KeyChar <> ","c Then
                    ' Setting KeyChar to Chr(0) discards the keystroke.
                    e.KeyChar = Chr(0)
                End If
            Else
                If (e.KeyChar < Chr(48) Or e.KeyChar > Chr(57)) And e.KeyChar <> Chr(Keys.Back) Then 'permite apenas números
                    e.KeyChar = Chr(0)
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

#End Region '"Métodos"

#Region "Eventos"
    Private Sub frm_cadastro_grupo_fiscal_Icms_30_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Loading runs only when the form is actually visible at the Shown event.
        If Me.Visible Then
            NovoFormLoad()
        End If
    End Sub

#Region "keyEvents"

    Private Sub txtAliquotaImpostoIcmsSt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAliquotaImpostoIcmsSt.KeyPress
        ' Each of the four fields passes True, so a comma is allowed.
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub

    Private Sub txtFundoCombatePobreza_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFundoCombatePobreza.KeyPress
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub

    Private Sub txtValorAdicionadoICMS_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValorAdicionadoICMS.KeyPress
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub

    Private Sub txtReducaoBaseCalculoSt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtReducaoBaseCalculoSt.KeyPress
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub
#End Region 'KeyEvents

#End Region 'eventos

End Class
