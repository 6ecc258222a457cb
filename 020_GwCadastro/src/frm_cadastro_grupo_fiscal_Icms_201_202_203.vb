' Sets up a form for entering ICMS values: when it is shown, it fills two combo boxes with the
' ListaCfopSaida list. It also filters typing in five text boxes so they accept only digits,
' backspace and a comma. Its helper objects are borrowed from the form_cadastro_grupo_fiscal
' instance in mdl_formularios.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports CytaRio

Public Class frm_cadastro_grupo_fiscal_Icms_201_202_203

    ''' <summary>
    ''' Both fields are read when this form is constructed, so form_cadastro_grupo_fiscal must
    ''' already exist by then.
    ''' </summary>
    Dim utilitarios As Funcoes = mdl_formularios.form_cadastro_grupo_fiscal.utilitarios
    Dim cadastro As Operacoes = mdl_formularios.form_cadastro_grupo_fiscal.cadastro

    Public Sub NovoFormaLoad()
        Try

            ' AddRange appends without clearing, so calling this twice on one form would list
            ' every code twice.
            cmbCfopDentro.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.ListaCfopSaida)
            cmbCfopFora.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.ListaCfopSaida)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Geral, True)
        End Try
    End Sub

    ''' <summary>
    ''' In currency mode a comma is also allowed, as the decimal separator. For example, "1,5" gets
    ''' through, while "a" or "." is blanked; without currency mode the comma is blanked too.
    ''' </summary>
    Sub PermiteApenasNumerosEBackSpace(ByVal e As System.Windows.Forms.KeyPressEventArgs, Optional ByVal CampoMoeda As Boolean = False)
        Try
            If CampoMoeda = True Then
                If _
        Not (e.KeyChar >= "0" And e.KeyChar <= "9") And
        Not e.KeyChar = vbBack And
        Not e.KeyChar = "," Then
                    e.KeyChar = ""
                End If
            Else
                If _
        Not (e.KeyChar >= "0" And e.KeyChar <= "9") And
        Not e.KeyChar = vbBack Then
                    e.KeyChar = ""
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Geral, True)
        End Try
    End Sub

    Private Sub frm_cadastro_grupo_fiscal_Icms_201_202_203_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Shown fires once per form instance, so the combo boxes are filled only once.
        If Me.Visible = True Then
            NovoFormaLoad()
        End If
    End Sub

    ''' <summary>
    ''' All five handlers pass True, so each of these fields accepts a comma.
    ''' </summary>
    Private Sub txtAliquotaCredito_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAliquotaCredito.KeyPress
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub

    Private Sub txtFundoCombatePobreza_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFundoCombatePobreza.KeyPress
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub

    Private Sub txtValorAdicionadoIcms_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValorAdicionadoIcms.KeyPress
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub

    Private Sub txtPercentualBaseCalculo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPercentualBaseCalculo.KeyPress
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub

    Private Sub txtAliquotaImpostoIcmsSt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAliquotaImpostoIcmsSt.KeyPress
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub
End Class
