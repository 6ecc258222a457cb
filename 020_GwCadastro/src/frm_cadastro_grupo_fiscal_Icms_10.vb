''' <summary>
''' Loads outgoing CFOP codes into two combo boxes and limits six numeric text boxes to digits,
''' backspace and comma. It reuses the helper and operations objects held by the main fiscal-group
''' form, or creates its own when those are Nothing. The lists are filled when the form is first
''' shown, and each keypress handler sends its event to one shared filter.
''' </summary>
Public Class frm_cadastro_grupo_fiscal_Icms_10

    ''' <summary>
    ''' These initializers read the main form's objects once, when this form is constructed, so they
    ''' can still be Nothing then.
    ''' </summary>
    Dim utilitarios As CytaRio.Funcoes = mdl_formularios.form_cadastro_grupo_fiscal.utilitarios
    Dim cadastro As GwCadastro.Operacoes = mdl_formularios.form_cadastro_grupo_fiscal.cadastro

    Public Sub NovoFormLoad()
        Try
            If IsNothing(utilitarios) Then utilitarios = New CytaRio.Funcoes
            If IsNothing(cadastro) Then cadastro = New GwCadastro.Operacoes

            ' AddRange appends, so each call of NovoFormLoad adds the same codes to both combos
            ' again.
            cmbCfopDentro.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.ListaCfopSaida)
            cmbCfopFora.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.ListaCfopSaida)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    ''' <summary>
    ''' Setting KeyChar to ChrW(0) drops the key. For example, with CampoMoeda True the keys "5",
    ''' "," and backspace (ChrW(8)) pass, while "." and "a" are dropped.
    ''' </summary>
    Public Sub PermiteApenasNumerosEBackSpace(e As System.Windows.Forms.KeyPressEventArgs, Optional CampoMoeda As Boolean = False)
        Try

            If CampoMoeda Then
                If ((e.KeyChar < "0"c Or e.KeyChar > "9"c) And ((Not e.KeyChar = (ChrW(8))) And (Not e.KeyChar = ","c))) Then e.KeyChar = ChrW(0)
            Else
                If ((e.KeyChar < "0"c Or e.KeyChar > "9"c) And (Not e.KeyChar = (ChrW(8)))) Then e.KeyChar = ChrW(0)
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    Private Sub frm_cadastro_grupo_fiscal_Icms_10_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Loading only while visible keeps the combos empty if Shown fires on a hidden form.
        If Me.Visible Then NovoFormLoad()
    End Sub

    ''' <summary>
    ''' Every handler here passes True, so comma decimals are accepted in all six fields.
    ''' </summary>
    Private Sub txtAliquotaImposto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAliquotaImposto.KeyPress
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub

    Private Sub txtFundoCombatePobreza_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFundoCombatePobreza.KeyPress
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub

    Private Sub txtFundoCombatePobrezaRetido_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFundoCombatePobrezaRetido.KeyPress
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub

    Private Sub txtValorAdicionadoIcmsSt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValorAdicionadoIcmsSt.KeyPress
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub

    Private Sub txtPercentualBasecalculo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPercentualBasecalculo.KeyPress
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub

    Private Sub txtAliquotaImpostoIcmsSt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAliquotaImpostoIcmsSt.KeyPress
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub
End Class
