Imports CytaRio
Imports GwEnum
Imports DevExpress.XtraBars

Public Class frm_cadastro_grupo_fiscal_Icms_00


    ''' <summary>
    ''' Read when this panel is constructed, so form_cadastro_grupo_fiscal must already exist with
    ''' these set.
    ''' </summary>
    Private utilitarios As CytaRio.Funcoes = mdl_formularios.form_cadastro_grupo_fiscal.utilitarios
    Dim cadastro As Operacoes = mdl_formularios.form_cadastro_grupo_fiscal.cadastro


    Sub NovoFormLoad()
        Try
            ' Items are appended without clearing, so each call adds the list again. Both CFOP
            ' combos get the same outgoing list.
            cmbCfopDentro.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.ListaCfopSaida)
            cmbCfopFora.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.ListaCfopSaida)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

 
    ''' <summary>
    ''' Função responsável por que a pessoa desconfigure o txt para que a pessoa digite apenas números
    ''' </summary>
    ''' <param name="e"></param>
    ''' <param name="CampoMoeda">Registra se o campo é de preço ou quantidade de estoque</param>
    ''' <remarks>Parâmetro  CampoMoeda é para definir se o campo da vírgula terá permitido ou não digitação</remarks>
    Sub PermiteApenasNumerosEBackSpace(ByVal e As System.Windows.Forms.KeyPressEventArgs, Optional CampoMoeda As Boolean = False)
        Try

            'Se for campo moeda
            If (CampoMoeda) Then
                'Se for campo moeda aceita tmb digitar a vírgula
                If ((e.KeyChar < "0"c Or e.KeyChar > "9"c) And Not (e.KeyChar = ChrW(Keys.Back)) And Not (e.KeyChar = ","c)) Then
                    ' Replacing the key with ChrW(0) discards it. Backspace is exempt so the user
                    ' can still delete, and the comma is kept only for CampoMoeda.
                    e.KeyChar = ChrW(0)
                End If
            Else
                If ((e.KeyChar < "0"c Or e.KeyChar > "9"c) And Not (e.KeyChar = ChrW(Keys.Back))) Then
                    e.KeyChar = ChrW(0)
                End If
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    Private Sub frm_cadastro_grupo_fiscal_Icms_00_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        If (Me.Visible) Then
            NovoFormLoad()
        End If
    End Sub

    Private Sub txtAliquotaImposto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAliquotaImposto.KeyPress
        ' True lets the comma through, so with MaxLength 5 a value like "18,00" fits.
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub

    Private Sub txtFundoDeCombateProbreza_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFundoDeCombateProbreza.KeyPress
        PermiteApenasNumerosEBackSpace(e, True)
    End Sub
End Class
