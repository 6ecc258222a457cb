' A form for the fields of a fiscal group of type 51. When it is shown, it fills its two CFOP
' combo boxes with the output CFOP list. It also filters keystrokes in four numeric text boxes so
' that only digits, backspace and comma are accepted.
Imports DevExpress.XtraBars
Imports GwEnum
Imports CytaRio.Funcoes


Public Class frm_cadastro_grupo_fiscal_Icms_51

    ''' <summary>
    ''' Both fields are read from form_cadastro_grupo_fiscal when this form is constructed, so that
    ''' form must have them set first.
    ''' </summary>
    Dim utilitarios As CytaRio.Funcoes = form_cadastro_grupo_fiscal.utilitarios
    Dim cadastro As Operacoes = form_cadastro_grupo_fiscal.cadastro

    Public Sub NovoFormaLoad()
        Try
            ' AddRange appends to the existing items and does not replace them.
            cmbCfopDentro.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.ListaCfopSaida)
            cmbCfopFora.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.ListaCfopSaida)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GWPDV_PRINCIPIO, True)
        End Try
    End Sub


    ''' <summary>
    ''' Setting KeyChar to Chr(0) cancels the key press, while Chr(8) is backspace. For example, "a"
    ''' is cancelled, and "," is kept only when CampoMoeda is True. Repeated commas are not checked.
    ''' </summary>
    Public Sub PermiteApenasNumerosEBackSpace(e As KeyPressEventArgs, Optional CampoMoeda As Boolean = False)
        Try
            If CampoMoeda Then
                If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> Chr(8) And e.KeyChar <> ","c Then
                    e.KeyChar = Chr(0)
                End If
            Else
                If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> Chr(8) Then
                    e.KeyChar = Chr(0)
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GWPDV_PRINCIPIO, True)
        End Try
    End Sub

#Region "Botões"

    Private Sub frm_cadastro_grupo_fiscal_Icms_51_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Loading runs only when the form is visible at the moment of the Shown event.
        If Me.Visible Then
            NovoFormaLoad()
        End If
    End Sub

#End Region

#Region "Campos"

    ''' <summary>
    ''' All four fields pass True, so each accepts a decimal comma.
    ''' </summary>
    Private Sub txtAliquotaImposto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAliquotaImposto.KeyPress
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub

    Private Sub txtReducaoBaseCalculo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtReducaoBaseCalculo.KeyPress
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub

    Private Sub txtPercentualDiferimento_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPercentualDiferimento.KeyPress
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub
    Private Sub txtfundoCombatePobreza_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtfundoCombatePobreza.KeyPress
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub


#End Region


End Class
