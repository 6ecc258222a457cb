''' <summary>
''' Form that fills both CFOP combo boxes with the outgoing CFOP list once it is shown, and limits
''' the poverty-fund box to digits, backspace and comma. Its fields read shared objects from
''' form_cadastro_grupo_fiscal when it is built, so those must already be set.
''' </summary>
Public Class frm_cadastro_grupo_fiscal_Icms_60

    Dim utilitarios As CytaRio.Funcoes = form_cadastro_grupo_fiscal.utilitarios
    Dim cadastro As Operacoes = form_cadastro_grupo_fiscal.cadastro

    Public Sub NovoFormLoad()
        Try
            ' AddRange appends, so each further call to NovoFormLoad repeats every CFOP in both
            ' lists.
            cmbCfopDentro.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.ListaCfopSaida)
            cmbCfopFora.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.ListaCfopSaida)
        Catch ex As Exception

            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)

        End Try
    End Sub

    Public Sub PermiteApenasNumerosEBackSpace(ByVal e As KeyPressEventArgs, Optional CampoMoeda As Boolean = False)
        Try
            If CampoMoeda Then
                If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> Chr(Keys.Back) And e.KeyChar <> ","c Then
                    ' Setting KeyChar to the null character drops the keystroke before the text
                    ' box receives it.
                    e.KeyChar = ControlChars.NullChar
                End If
            Else
                If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> Chr(Keys.Back) Then
                    e.KeyChar = ControlChars.NullChar
                End If
            End If

        Catch ex As Exception

            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)

        End Try
    End Sub

    Private Sub frm_cadastro_grupo_fiscal_Icms_60_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Me.Visible Then
            NovoFormLoad()
        End If
    End Sub

    Private Sub txtFundoCombatePobreza_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFundoCombatePobreza.KeyPress
        ' True lets a comma through, so this field can hold decimal amounts.
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub
End Class
