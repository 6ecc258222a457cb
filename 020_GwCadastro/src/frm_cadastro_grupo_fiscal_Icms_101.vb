''' <summary>
''' Windows form for an ICMS 101 fiscal group that fills both CFOP combo boxes from the exit-CFOP
''' list once it is shown, and limits the credit rate box to digits, backspace and comma; it borrows
''' its helpers from the fiscal group form.
''' </summary>
Public Class frm_cadastro_grupo_fiscal_Icms_101
    Dim utilitarios As CytaRio.Funcoes = mdl_formularios.form_cadastro_grupo_fiscal.utilitarios
    Dim cadastro As Operacoes = mdl_formularios.form_cadastro_grupo_fiscal.cadastro

    Public Sub NovoFormLoad()
        Try
            'Combobox preenchimento
            Me.cmbCfopDentro.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.ListaCfopSaida)
            Me.cmbCfopFora.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.ListaCfopSaida)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub
    Public Sub PermiteApenasNumerosEBackSpace(e As KeyPressEventArgs, Optional CampoMoeda As Boolean = False)
        Try
            If CampoMoeda = True Then
                ' Codes 48 to 57 are the digits 0 to 9, 8 is backspace and 44 is comma; typing "a"
                ' is discarded, while "," passes only in currency mode.
                If (e.KeyChar < Chr(48) Or e.KeyChar > Chr(57)) And e.KeyChar <> Chr(8) And e.KeyChar <> Chr(44) Then
                    ' Setting KeyChar to Nothing cancels the keystroke.
                    e.KeyChar = Nothing
                End If
            Else
                If (e.KeyChar < Chr(48) Or e.KeyChar > Chr(57)) And e.KeyChar <> Chr(8) Then
                    e.KeyChar = Nothing
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub
#Region "Eventos dos Controles"
    Private Sub frm_cadastro_grupo_fiscal_Icms_101_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If Me.Visible = True Then
            Me.NovoFormLoad()
        End If
    End Sub
    Private Sub txtAliquotaCredito_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAliquotaCredito.KeyPress
        ' Currency mode, so a decimal comma is accepted.
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub
#End Region
End Class
