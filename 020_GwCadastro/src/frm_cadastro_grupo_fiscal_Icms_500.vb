' Once the form is shown, it fills both CFOP combo boxes from the same ListaCfopSaida list and
' restricts txtFundoCombatePobreza to digits, backspace and comma. Its helpers and error logger
' are read from the instance at mdl_formularios.form_cadastro_grupo_fiscal when this form is
' constructed, so that instance must already exist.
Imports CytaRio
Imports DevExpress.XtraLayout.Utils

Public Class frm_cadastro_grupo_fiscal_Icms_500
    Dim utilitarios As Funcoes = mdl_formularios.form_cadastro_grupo_fiscal.utilitarios
    Dim cadastro As Operacoes = mdl_formularios.form_cadastro_grupo_fiscal.cadastro

    Public Sub NovoFormLoad()
        Try

            ' AddRange appends, so each call to NovoFormLoad adds the list again.
            cmbCfopDentro.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.ListaCfopSaida)
            cmbCfopFora.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.ListaCfopSaida)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Geral, True)
        End Try
    End Sub
    Public Sub PermiteApenasNumerosEBackSpace(e As KeyPressEventArgs, Optional CampoMoeda As Boolean = False)
        Try

            If CampoMoeda Then
                ' Setting KeyChar to ChrW(0) cancels the key: "7" or "," passes, while "a" is
                ' dropped.
                If ((e.KeyChar < "0"c) Or (e.KeyChar > "9"c)) And (e.KeyChar <> Microsoft.VisualBasic.ChrW(8)) And (e.KeyChar <> ","c) Then
                    e.KeyChar = Microsoft.VisualBasic.ChrW(0)
                End If
            Else
                If ((e.KeyChar < "0"c) Or (e.KeyChar > "9"c)) And (e.KeyChar <> Microsoft.VisualBasic.ChrW(8)) Then
                    e.KeyChar = Microsoft.VisualBasic.ChrW(0)
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Geral, True)
        End Try
    End Sub

    Private Sub frm_cadastro_grupo_fiscal_Icms_500_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The list is loaded only if the form is visible when Shown fires.
        If Me.Visible Then
            NovoFormLoad()
        End If
    End Sub

    Private Sub txtFundoCombatePobreza_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFundoCombatePobreza.KeyPress
        ' True also allows the comma as a decimal separator.
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub
End Class
