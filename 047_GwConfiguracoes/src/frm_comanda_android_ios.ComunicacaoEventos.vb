' Handles the events of the Android/iOS order-ticket printer setup form and passes each one to the
' form's shared helpers. Changing the communication combo for the cashier, production, contingency
' or copy printer rebuilds that printer's address list through ValidaTipoComunicacao. The
' checkboxes go to the Status routines, and the sector combos reload settings through
' CarregaConfiguracoes. The grid handlers paint disabled rows and copy the clicked row's sector
' into cmbSetorImpressao. Showing the form resets it through NovoForm, Save hands off to
' ValidaCamposGravacao, and errors in the helpers are logged through ErroGeral rather than
' rethrown.
Imports MireVel
Imports GwDllImpressor
Imports GwEnum
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports GwCadastro
Imports GwLicenca
Imports GwUtil
Imports CytaRio
Imports ACBrLib.Core
Imports GwFiscal
Imports GwStructs

Partial Public Class frm_comanda_android_ios
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes a sector key and reconfigures that sector's address combo from its communication
    ''' combo. "DLL (PADRÃO)" fills the list from ObtemImpressorasPadrao and leaves it editable, so
    ''' an IP address or COM port can be typed. Any other choice fills it from
    ''' ObtemImpressorasWindows and blocks typing, so only a listed printer can be picked. A key
    ''' that matches no Case changes nothing.
    ''' </summary>
    Public Sub ValidaTipoComunicacao(ByVal setorProducao As String)
        Try
            Select Case setorProducao
                Case "CAIXA"
                    If cmbComunicacaoCaixa.Text = "DLL (PADRÃO)" Then
                        cmbIpCaixa.Enabled = True
                        lblIpCaixa.Text = $"Endereço IP / Porta COM"
                        ' The list is cleared before it is filled so entries don't pile up each
                        ' time the type toggles. Clearing Text afterward drops a value that
                        ' belonged to the previous mode.
                        cmbIpCaixa.Properties.Items.Clear()
                        ObtemImpressorasPadrao(cmbIpCaixa)
                        cmbIpCaixa.Text = ""
                        cmbIpCaixa.Properties.TextEditStyle = TextEditStyles.Standard
                    Else
                        ' Enabled is not set on this branch, so the combo keeps whatever enabled
                        ' state it already had.
                        lblIpCaixa.Text = $"Selecione a Impressora"
                        cmbIpCaixa.Properties.Items.Clear()
                        ObtemImpressorasWindows(cmbIpCaixa)
                        cmbIpCaixa.Text = ""
                        cmbIpCaixa.Properties.TextEditStyle = TextEditStyles.DisableTextEditor
                    End If
                ' The production, contingency and copy cases repeat the cashier logic, each with
                ' its own combo and label.
                Case "PRODUCAO"
                    If cmbComunicacaoProducao.Text = "DLL (PADRÃO)" Then
                        cmbIpProducao.Enabled = True
                        lblIpProducao.Text = $"Endereço IP / Porta COM"
                        cmbIpProducao.Properties.Items.Clear()
                        ObtemImpressorasPadrao(cmbIpProducao)
                        cmbIpProducao.Text = ""
                        cmbIpProducao.Properties.TextEditStyle = TextEditStyles.Standard
                    Else
                        lblIpProducao.Text = $"Selecione a Impressora"
                        cmbIpProducao.Properties.Items.Clear()
                        ObtemImpressorasWindows(cmbIpProducao)
                        cmbIpProducao.Text = ""
                        cmbIpProducao.Properties.TextEditStyle = TextEditStyles.DisableTextEditor
                    End If
                Case "CONTINGENCIA"
                    If cmbComunicacaoContingencia.Text = "DLL (PADRÃO)" Then
                        cmbIpContingencia.Enabled = True
                        lblIpContingencia.Text = $"Endereço IP / Porta COM"
                        cmbIpContingencia.Properties.Items.Clear()
                        ObtemImpressorasPadrao(cmbIpContingencia)
                        cmbIpContingencia.Text = ""
                        cmbIpContingencia.Properties.TextEditStyle = TextEditStyles.Standard
                    Else
                        lblIpContingencia.Text = $"Selecione a Impressora"
                        cmbIpContingencia.Properties.Items.Clear()
                        ObtemImpressorasWindows(cmbIpContingencia)
                        cmbIpContingencia.Text = ""
                        cmbIpContingencia.Properties.TextEditStyle = TextEditStyles.DisableTextEditor
                    End If
                Case "COPIA"
                    If cmbComunicacaoCopia.Text = "DLL (PADRÃO)" Then
                        cmbIpCopia.Enabled = True
                        lblIpCopia.Text = $"Endereço IP / Porta COM"
                        cmbIpCopia.Properties.Items.Clear()
                        ObtemImpressorasPadrao(cmbIpCopia)
                        cmbIpCopia.Text = ""
                        cmbIpCopia.Properties.TextEditStyle = TextEditStyles.Standard
                    Else
                        lblIpCopia.Text = $"Selecione a Impressora"
                        cmbIpCopia.Properties.Items.Clear()
                        ObtemImpressorasWindows(cmbIpCopia)
                        cmbIpCopia.Text = ""
                        cmbIpCopia.Properties.TextEditStyle = TextEditStyles.DisableTextEditor
                    End If
            End Select
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Called from the RowCellStyle handler. Because e is untyped, RowHandle and Appearance are
    ''' resolved late, at run time. Both colors are set on every call, so each cell gets an explicit
    ''' color whichever branch runs. Negative handles, such as group rows, are skipped.
    ''' </summary>
    Public Sub PintaGridDesativado(ByVal e)
        Try
            If grdViewComanda.RowCount <= 0 Then Exit Sub
            If e.RowHandle < 0 Then Exit Sub

            Dim desativado As String = ""
            ' The comparison is against the exact text "SIM"; lowercase or padded values fall
            ' through to the white-on-black branch.
            desativado = grdViewComanda.GetRowCellValue(e.RowHandle, "desativado").ToString
            If desativado = "SIM" Then
                e.Appearance.BackColor = Color.Crimson
                e.Appearance.ForeColor = Color.White
            Else
                e.Appearance.BackColor = Color.White
                e.Appearance.ForeColor = Color.Black
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Works from the focused row rather than the click position. If GetFocusedDataRow yields
    ''' Nothing, the method exits without touching the form.
    ''' </summary>
    Public Sub GridViewSelecionadoPreencheForm()
        Try
            If grdViewComanda.RowCount <= 0 Then Exit Sub
            Dim dados As DataRow = grdViewComanda.GetFocusedDataRow
            If IsNothing(dados) Then Exit Sub
            ' Setting the text can raise cmbSetorImpressao's SelectedIndexChanged, which reloads
            ' the configuration through CarregaConfiguracoes.
            cmbSetorImpressao.Text = dados("setor").ToString
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' VisibleChanged fires on both show and hide, but only showing calls NovoForm, so each opening
    ''' starts from a reset form.
    ''' </summary>
    Private Sub frm_comanda_android_ios_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            NovoForm()
        End If
    End Sub

    Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
        ' All checking and saving happens in ValidaCamposGravacao; the button adds no logic of its
        ' own.
        ValidaCamposGravacao()
    End Sub
    Private Sub cmbComunicacaoCaixa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbComunicacaoCaixa.SelectedIndexChanged
        ValidaTipoComunicacao("CAIXA")
    End Sub

    Private Sub cmbComunicacaoProducao_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbComunicacaoProducao.SelectedIndexChanged
        ValidaTipoComunicacao("PRODUCAO")
    End Sub

    ''' <summary>
    ''' Each checkbox delegates to its own Status routine, which decides what that printer section
    ''' enables.
    ''' </summary>
    Private Sub chkDesativarImpressoraMaster_CheckedChanged(sender As Object, e As EventArgs) Handles chkDesativarImpressoraMaster.CheckedChanged
        StatusProducao()
    End Sub

    Private Sub chkAtivaContingencia_CheckedChanged(sender As Object, e As EventArgs) Handles chkAtivaContingencia.CheckedChanged
        StatusContingencia()
    End Sub

    Private Sub chkAtivaCopia_CheckedChanged(sender As Object, e As EventArgs) Handles chkAtivaCopia.CheckedChanged
        StatusCopia()
    End Sub

    Private Sub cmbComunicacaoContingencia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbComunicacaoContingencia.SelectedIndexChanged
        ValidaTipoComunicacao("CONTINGENCIA")
    End Sub
    Private Sub cmbComunicacaoCopia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbComunicacaoCopia.SelectedIndexChanged
        ValidaTipoComunicacao("COPIA")
    End Sub
    ''' <summary>
    ''' Both sector combos trigger the same reload, so changing either one refreshes the shown
    ''' configuration.
    ''' </summary>
    Private Sub cmbSetorTrabalho_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSetorTrabalho.SelectedIndexChanged
        CarregaConfiguracoes()
    End Sub
    Private Sub cmbSetorImpressao_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSetorImpressao.SelectedIndexChanged
        CarregaConfiguracoes()
    End Sub

    Private Sub grdViewComanda_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdViewComanda.RowCellStyle
        PintaGridDesativado(e)
    End Sub

    ''' <summary>
    ''' A double click first raises Click, so the row's sector is already copied into the form
    ''' before this switches to the production tab.
    ''' </summary>
    Private Sub grdControlComanda_DoubleClick(sender As Object, e As EventArgs) Handles grdControlComanda.DoubleClick
        abaPrincipal.SelectedTabPage = abaImpressoraProducao
    End Sub

    Private Sub grdControlComanda_Click(sender As Object, e As EventArgs) Handles grdControlComanda.Click
        GridViewSelecionadoPreencheForm()
    End Sub

    Private Sub cboColunasProducao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboColunasProducao.KeyPress
        ' The character returned by SomenteNumeros replaces the typed one, so the column-count
        ' combos accept only what that function lets through.
        e.KeyChar = UtilitariosDll.SomenteNumeros(e)
    End Sub

    Private Sub cboColunasCaixa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboColunasCaixa.KeyPress
        e.KeyChar = UtilitariosDll.SomenteNumeros(e)
    End Sub

End Class
