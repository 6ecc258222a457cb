' Sets up a Windows form whose two CFOP combo boxes are filled with the same outgoing CFOP list
' when it is first shown, and whose two rate text boxes accept only digits, backspace and a comma.
' Its helper and data objects are taken from the open fiscal-group form, which must therefore
' exist before this form is built.
Imports GwEnum

Public Class frm_cadastro_grupo_fiscal_Icms_90
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Both fields are read once, at construction, from the fiscal-group form.
    ''' </summary>
    Dim utilitarios As CytaRio.Funcoes = mdl_formularios.form_cadastro_grupo_fiscal.utilitarios
    Dim cadastro As Operacoes = mdl_formularios.form_cadastro_grupo_fiscal.cadastro

    Public Sub NovoFormaLoad()
        Try

            ' AddRange appends, so calling this twice would list every CFOP twice.
            cmbCfopDentro.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.ListaCfopSaida)
            cmbCfopFora.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.ListaCfopSaida)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    Public Sub PermiteApenasNumerosEBackSpace(ByVal e As KeyPressEventArgs, Optional ByVal CampoMoeda As Boolean = False)
        Try

            If CampoMoeda = True Then
                ' The comma is allowed as the decimal separator, so "12,5" can be typed; replacing
                ' the character discards the keystroke.
                If (e.KeyChar < "0" Or e.KeyChar > "9") And e.KeyChar <> Chr(Keys.Back) And e.KeyChar <> "," Then
                    e.KeyChar = ""
                End If
            Else
                If (e.KeyChar < "0" Or e.KeyChar > "9") And e.KeyChar <> Chr(Keys.Back) Then
                    e.KeyChar = ""
                End If
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    Private Sub frm_cadastro_grupo_fiscal_Icms_90_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Loading runs only if the form is actually visible when shown.
        If Me.Visible = True Then

            NovoFormaLoad()

        End If
    End Sub

    Private Sub txtFundoCombatePobreza_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFundoCombatePobreza.KeyPress
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub

    Private Sub txtAliquotaImposto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAliquotaImposto.KeyPress
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub

End Class
