' A tax group sub-form for ICMS 900: when shown, it fills two CFOP combos from the parent form's
' output CFOP list. Its two rate text boxes accept only digits, backspace and comma. Both helper
' objects come from the parent grouping form, which must already be assigned when this form is
' constructed.
Imports CytaRio

Public Class frm_cadastro_grupo_fiscal_Icms_900

    ''' <summary>
    ''' Read at construction, so a missing parent form raises a NullReferenceException here.
    ''' </summary>
    Dim utilitarios As Funcoes = mdl_formularios.form_cadastro_grupo_fiscal.utilitarios
    Dim cadastro As Operacoes = mdl_formularios.form_cadastro_grupo_fiscal.cadastro

    Public Sub NovoFormaLoad()
        Try

            ' Combos CFOP
            cmbCfopDentro.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.ListaCfopSaida)
            ' The same outgoing CFOP list feeds both combos, one for in-state and one for
            ' out-of-state operations.
            cmbCfopFora.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.ListaCfopSaida)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Geral, True)
        End Try
    End Sub

    Public Sub PermiteApenasNumerosEBackSpace(e As KeyPressEventArgs, Optional CampoMoeda As Boolean = False)
        ' Verifica se é apenas backspace e números
        Try
            If CampoMoeda Then
                ' Replacing KeyChar with a null char discards the key. For example, "7" and ","
                ' pass, while "a" or "." are dropped.
                If ((e.KeyChar < "0"c Or e.KeyChar > "9"c) And Not e.KeyChar = ChrW(Keys.Back) And Not e.KeyChar = ","c) Then

                    e.KeyChar = vbNullChar
                End If

            Else
                If ((e.KeyChar < "0"c Or e.KeyChar > "9"c) And Not e.KeyChar = ChrW(Keys.Back)) Then

                    e.KeyChar = vbNullChar
                End If

            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Geral, True)
        End Try
    End Sub

    Private Sub frm_cadastro_grupo_fiscal_Icms_900_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Filling runs only while the form is visible.
        If Visible Then
            NovoFormaLoad()
        End If
    End Sub

    Private Sub txtAliquotaCredito_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAliquotaCredito.KeyPress
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub

    Private Sub txtFundoCombatePobreza_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFundoCombatePobreza.KeyPress
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub
End Class
