''' <summary>
''' Form that filters typing in the tax rate box so only digits, backspace and commas get through.
''' It borrows its utilities and cadastro object from the grupo fiscal form when it is created.
''' </summary>
Public Class frm_cadastro_grupo_fiscal_Pis_Cofins_01_02_03_99

    ''' <summary>
    ''' Read at construction, so form_cadastro_grupo_fiscal must already be set, or creating this
    ''' form fails.
    ''' </summary>
    Dim utilitarios As CytaRio.Funcoes = mdl_formularios.form_cadastro_grupo_fiscal.utilitarios
    Dim cadastro As Operacoes = mdl_formularios.form_cadastro_grupo_fiscal.cadastro


    Public Sub PermiteApenasNumerosEBackSpace(ByVal e As System.Windows.Forms.KeyPressEventArgs, Optional ByVal CampoMoeda As Boolean = False)
        Try
            If CampoMoeda = False Then
                ' Chars compare by character code, so a key like "a" falls outside "0" to "9" and
                ' is rejected.
                If (e.KeyChar < "0" Or e.KeyChar > "9") And e.KeyChar <> vbBack Then
                    e.KeyChar = ""
                End If
            Else
                If (e.KeyChar < "0" Or e.KeyChar > "9") And e.KeyChar <> vbBack And e.KeyChar <> "," Then
                    e.KeyChar = ""
                End If
            End If
        Catch ex As Exception
            ' Any exception is logged through the shared utilities under the Geral module.
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub


    Private Sub txtAliquotaImposto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAliquotaImposto.KeyPress
        ' Currency mode lets the rate take a decimal comma.
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub
End Class
