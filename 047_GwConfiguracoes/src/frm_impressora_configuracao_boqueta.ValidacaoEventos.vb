' Drives the form that keeps boqueta printer profiles: grid events select or delete a profile,
' checkbox and combo events switch the contingency and copy groups and refill the address combo,
' and the save button hands off to GravarConfiguracao. The shared configuracao object both feeds
' the grid and carries the Id into the delete call, so the grid is reloaded after each deletion.
' Validation reports only the first problem: each failing check shows one warning through Aviso,
' focuses that field and returns False, so the later checks do not run.
Imports DevExpress.XtraEditors.Controls

Partial Public Class frm_impressora_configuracao_boqueta

#Region "Metodos"

    ''' <summary>
    ''' Lists the live profiles of the licensed store in the grid; the columns made by CriaColunasGrid
    ''' bind to the properties of each cls_configuracao_impressora_boqueta.
    ''' </summary>
    Private Sub CarregaGrid()
        Try
            ' Setting Nothing first makes the grid drop its current binding before the new list is
            ' attached.
            Me.grdControlConfigBoqueta.DataSource = Nothing
            Me.grdControlConfigBoqueta.DataSource = configuracao.ConfiguracaoBoqueta.ObterConfiguracoesCadastradas()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' The ticked modules in the form that CarregaCamposFormulario reads back: each caption in upper
    ''' case without accents, joined with "|", e.g. "MESA|BALCAO".
    ''' </summary>
    Private Function RetornarModulosSelecionados() As String
        Dim modulos As New List(Of String)
        ' The array fixes the order of the joined string, e.g. ticking Cartao and Delivery gives
        ' their two captions in that order.
        For Each chk As DevExpress.XtraEditors.CheckEdit In {Me.chkModuloMesa, Me.chkModuloCartao, Me.chkModuloBalcao, Me.chkModuloDelivery}
            If chk.Checked Then
                ' The value saved is derived from the checkbox caption, so renaming a caption
                ' changes what is stored.
                modulos.Add(UtilitariosDll.RemoveAcentuacao(chk.Text.ToUpper(), False, True, 0, False, False, False, False, False))
            End If
        Next
        Return String.Join("|", modulos)
    End Function

    ''' <summary>
    ''' Checks, in order, what GravarConfiguracao needs and focuses the first field missing. The
    ''' printer fields of the contingency and copy groups are checked only when their group is on.
    ''' </summary>
    Private Function VerificaCampos() As Boolean
        ' String.Join over an empty list gives "", so this means no module is ticked.
        If RetornarModulosSelecionados() = "" Then
            Return Aviso("Selecione ao menos um módulo!", Me.chkModuloMesa)
        End If
        ' IsNumeric also fails on blank text, which is what an unset combo holds.
        If Not IsNumeric(Me.cboColunas.Text) Then
            Return Aviso("Informe o número de colunas da impressora!", Me.cboColunas)
        End If
        ' The main printer is always checked, whatever the group checkboxes say.
        If Not VerificaImpressora(Me.cmbModeloBoqueta, Me.cmbIpBoqueta, Me.cmbComunicacaoBoqueta, Me.cmbEspacamentoBoqueta) Then Return False
        ' AndAlso short-circuits, so the fields of a disabled group are never checked or focused.
        If Me.chkAtivarContingencia.Checked AndAlso Not VerificaImpressora(Me.cmbModeloContingencia, Me.cmbIpContingencia, Me.cmbTipoComunicacaoContingencia, Me.cmbEspacamentoContingencia) Then Return False
        If Me.chkAtivarCopia.Checked AndAlso Not VerificaImpressora(Me.cmbModeloCopia, Me.cmbIpCopia, Me.cmbTipoComunicacaoCopia, Me.cmbEspacamentoCopia) Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Checks one printer group in the order model, address, spacing; the same four-combo shape
    ''' serves the main, contingency and copy groups.
    ''' </summary>
    Private Function VerificaImpressora(modelo As DevExpress.XtraEditors.ComboBoxEdit, porta As DevExpress.XtraEditors.ComboBoxEdit,
                                        comunicacao As DevExpress.XtraEditors.ComboBoxEdit, espacamento As DevExpress.XtraEditors.ComboBoxEdit) As Boolean
        If modelo.Text = "" Then Return Aviso("Informe o Modelo da Impressora!", modelo)
        If porta.Text = "" Then
            ' Under "DLL (PADRÃO)" the field takes an IP or COM port, and under any other mode it
            ' takes a printer picked from the list; the literal must match the combo item exactly.
            If comunicacao.Text = "DLL (PADRÃO)" Then Return Aviso("Informe o Endereço de Ip ou Porta COM da Impressora!", porta)
            Return Aviso("Selecione a Impressora!", porta)
        End If
        If Not IsNumeric(espacamento.Text) Then Return Aviso("Informe o Espaçamento da Impressora!", espacamento)
        Return True
    End Function

    ''' <summary>
    ''' Always returns False, so callers can stop validation with a single Return Aviso(...).
    ''' </summary>
    Private Function Aviso(mensagem As String, campo As Control) As Boolean
        MessageBox.Show(mensagem, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        campo.Focus()
        Return False
    End Function

    ''' <summary>
    ''' Appends USB and COM1 to COM20, the ports that the DLL communication offers, without clearing.
    ''' </summary>
    Private Sub ObtemImpressorasPadrao(combo As DevExpress.XtraEditors.ComboBoxEdit)
        ' ValidaTipoComunicacaoBoqueta clears first, so the list ends with 21 entries: USB, then
        ' COM1 to COM20.
        combo.Properties.Items.Add("USB")
        For I As Integer = 1 To 20
            combo.Properties.Items.Add("COM" & I)
        Next
    End Sub

    ''' <summary>
    ''' DLL lists the ports and lets an IP be typed; SPOOL lists the installed printers, to be chosen.
    ''' </summary>
    Private Sub ValidaTipoComunicacaoBoqueta()
        Try
            ' Clearing before both branches keeps port names and printer names from mixing when
            ' the mode changes.
            Me.cmbIpBoqueta.Properties.Items.Clear()
            If Me.cmbComunicacaoBoqueta.Text = "DLL (PADRÃO)" Then
                Me.lciCmbIpBoqueta.Text = "Endereço IP / Porta COM"
                ObtemImpressorasPadrao(Me.cmbIpBoqueta)
                ' Standard style lets an IP address that is not in the list be typed.
                Me.cmbIpBoqueta.Properties.TextEditStyle = TextEditStyles.Standard
            Else
                Me.lciCmbIpBoqueta.Text = "Selecione a Impressora"
                For Each nomeImpressora As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                    Me.cmbIpBoqueta.Properties.Items.Add(nomeImpressora)
                Next
                ' DisableTextEditor limits the choice to installed printer names.
                Me.cmbIpBoqueta.Properties.TextEditStyle = TextEditStyles.DisableTextEditor
            End If
            ' Blanking the text stops a value from the old mode being kept; VerificaImpressora
            ' then reports the field as empty.
            Me.cmbIpBoqueta.Text = ""
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes (soft) the profile focused in the grid after the user confirms; No is the default.
    ''' </summary>
    Private Sub ExcluirConfiguracao()
        Try
            ' TryCast gives Nothing when the focused row is missing or is not a profile, and the
            ' method then exits silently.
            Dim configBoqueta = TryCast(Me.grdViewConfigBoqueta.GetFocusedRow(), cls_configuracao_impressora_boqueta)
            If IsNothing(configBoqueta) Then Exit Sub
            ' Button2 as default means pressing Enter declines the deletion.
            If MessageBox.Show("Você confirma a exclusão desta configuração?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub

            ' The delete call works from the shared object, so its Id must be set first.
            configuracao.ConfiguracaoBoqueta.Id = configBoqueta.Id
            configuracao.ConfiguracaoBoqueta.ExcluirConfiguracaoPorId()

            ' The form is cleared so that its fields no longer show the deleted profile.
            Me.LimparFormulario()
            Me.CarregaGrid()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Eventos"

    Private Sub frm_impressora_configuracao_boqueta_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' NovoFormLoad runs every time the form becomes visible, not only on its first showing.
        If Me.Visible Then NovoFormLoad()
    End Sub

    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        LimparFormulario()
    End Sub

    Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
        GravarConfiguracao()
    End Sub

    Private Sub grdViewConfigBoqueta_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles grdViewConfigBoqueta.RowClick
        ObterDadosDaGrid(sender)
    End Sub

    Private Sub chkAtivarContingencia_CheckedChanged(sender As Object, e As EventArgs) Handles chkAtivarContingencia.CheckedChanged
        ' Disabling the group matches VerificaCampos, which skips that group while this box is
        ' unticked.
        Me.lciGrpImpressoraContingencia.Enabled = Me.chkAtivarContingencia.Checked
    End Sub

    Private Sub chkAtivarCopia_CheckedChanged(sender As Object, e As EventArgs) Handles chkAtivarCopia.CheckedChanged
        Me.lciGrpImpressoraCopia.Enabled = Me.chkAtivarCopia.Checked
    End Sub

    Private Sub cmbComunicacaoBoqueta_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbComunicacaoBoqueta.SelectedIndexChanged
        ValidaTipoComunicacaoBoqueta()
    End Sub

    Private Sub cboColunas_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboColunas.KeyPress
        ' KeyChar is overwritten with whatever UtilitariosDll.SomenteNumeros returns, and that
        ' result is what the combo receives.
        e.KeyChar = UtilitariosDll.SomenteNumeros(e)
    End Sub

    Private Sub grdControlConfigBoqueta_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlConfigBoqueta.KeyDown
        ' Goes through the same confirmation as any other deletion, and targets the focused row.
        If e.KeyCode = Keys.Delete Then ExcluirConfiguracao()
    End Sub

#End Region

End Class
