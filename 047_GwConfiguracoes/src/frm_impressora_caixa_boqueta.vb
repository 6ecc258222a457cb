' Edits the settings for two receipt printers and saves them to the configuration record of the
' current caixa: a caixa printer and an optional boqueta printer. Whenever the form becomes
' visible, NovoForm fills every combo with fixed choices and then overwrites them with stored
' values, so PreencheCombos must run before CarregaConfiguracao. Changing a communication combo
' switches its address list between fixed USB/COM ports and installed Windows printers, and the
' boqueta checkbox turns its tab on and off. Saving runs the field checks in ValidaCamposGravacao,
' then GravaConfiguracao turns model names back into codes and writes them through
' cls_configuracao.
Imports System.Windows.Forms
Imports MireVel
Imports GwEnum
Imports GwModeloImpressoraCodigo

Public Class frm_impressora_caixa_boqueta

    ''' <summary>
    ''' A fresh cls_configuracao is created for each load, test or save. It is set back to Nothing
    ''' after a load, a boqueta test or a successful save, so no state is meant to carry between
    ''' operations.
    ''' </summary>
    Dim configuracao As cls_configuracao

    ''' <summary>
    ''' This runs on every show, not only the first, so reopening the form reloads from storage and
    ''' discards values that were edited but not saved.
    ''' </summary>
    Private Sub frm_impressora_caixa_boqueta_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Visible Then
            NovoForm()
        End If
    End Sub

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' The order matters: the combos must hold their item lists before CarregaConfiguracao assigns
    ''' stored text to them.
    ''' </summary>
    Sub NovoForm()
        Try
            PreencheCombos()
            CarregaConfiguracao()
            form_configuracao.btnExcluir.Enabled = False
            form_configuracao.btnGravar.Enabled = True
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The defaults chosen here (DLL, SIM, spacing 1) are the same ones CarregaConfiguracao uses
    ''' when no stored record exists.
    ''' </summary>
    Sub PreencheCombos()
        Try

            configuracaoDll.ColunasDisponiveisImpressoras(cboColunas, True)

            cmbComunicacaoCaixa.Properties.Items.Clear()
            cmbComunicacaoCaixa.Properties.Items.Add("DLL (PADRÃO)")
            cmbComunicacaoCaixa.Properties.Items.Add("SPOOL (WINDOWS)")
            cmbComunicacaoCaixa.Text = "DLL (PADRÃO)"

            cmbComunicacaoBoqueta.Properties.Items.Clear()
            cmbComunicacaoBoqueta.Properties.Items.Add("DLL (PADRÃO)")
            cmbComunicacaoBoqueta.Properties.Items.Add("SPOOL (WINDOWS)")
            cmbComunicacaoBoqueta.Text = "DLL (PADRÃO)"

            configuracaoDll.ModelosDisponiveisImpressoras(cmbModeloCaixa, True)
            configuracaoDll.ModelosDisponiveisImpressoras(cmbModeloBoqueta, True)

            ' Both address combos start with the DLL-style list because both communication combos
            ' default to DLL just above.
            cmbIpCaixa.Properties.Items.Clear()
            cmbIpBoqueta.Properties.Items.Clear()
            ObtemImpressorasPadrao(cmbIpCaixa)
            ObtemImpressorasPadrao(cmbIpBoqueta)

            cmbBipCaixa.Properties.Items.Clear()
            cmbBipCaixa.Properties.Items.Add("SIM")
            cmbBipCaixa.Properties.Items.Add("NÃO")
            cmbBipCaixa.Text = "SIM"

            cmbBipBoqueta.Properties.Items.Clear()
            cmbBipBoqueta.Properties.Items.Add("SIM")
            cmbBipBoqueta.Properties.Items.Add("NÃO")
            cmbBipBoqueta.Text = "SIM"

            cmbEspacamentoCaixa.Properties.Items.Clear()
            cmbEspacamentoBoqueta.Properties.Items.Clear()
            ' The spacing choices are the integers 1 through 9, with the same list on both sides.
            For I As Integer = 1 To 9
                cmbEspacamentoCaixa.Properties.Items.Add(I)
                cmbEspacamentoBoqueta.Properties.Items.Add(I)
            Next
            cmbEspacamentoCaixa.Text = 1
            cmbEspacamentoBoqueta.Text = 1

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' ObtemIdConfigCx must run before IdConfigCx is read. If the load for that id returns True,
    ''' every stored field is copied onto the form. Otherwise the fields fall back to defaults, and
    ''' cboColunas keeps whatever ColunasDisponiveisImpressoras set.
    ''' </summary>
    Sub CarregaConfiguracao()
        Try

            configuracao = New cls_configuracao
            configuracao.ObtemIdConfigCx()

            If configuracao.ImpressoraCaixaBoqueta.CarregaConfiguracao(configuracao.IdConfigCx) Then
                cboColunas.text = configuracao.ImpressoraCaixaBoqueta.Colunas
                cmbComunicacaoCaixa.Text = configuracao.ImpressoraCaixaBoqueta.ComunicacaoCaixa
                ' Models are stored as numeric codes. Calling ObterNomeModeloImpressora with True
                ' and a code yields the display name, which is the reverse of the False/name call
                ' used in GravaConfiguracao.
                cmbModeloCaixa.Text = configuracaoDll.ObterNomeModeloImpressora(True, configuracao.ImpressoraCaixaBoqueta.ModeloCaixa, "")
                cmbIpCaixa.Text = configuracao.ImpressoraCaixaBoqueta.IpCaixa
                cmbBipCaixa.Text = configuracao.ImpressoraCaixaBoqueta.BipCaixa
                cmbEspacamentoCaixa.Text = configuracao.ImpressoraCaixaBoqueta.EspacamentoCaixa
                chkAtivaBoqueta.Checked = configuracao.ImpressoraCaixaBoqueta.AtivarBoqueta
                cmbComunicacaoBoqueta.Text = configuracao.ImpressoraCaixaBoqueta.ComunicacaoBoqueta
                cmbModeloBoqueta.Text = configuracaoDll.ObterNomeModeloImpressora(True, configuracao.ImpressoraCaixaBoqueta.ModeloBoqueta, "")
                cmbIpBoqueta.Text = configuracao.ImpressoraCaixaBoqueta.IpBoqueta
                cmbBipBoqueta.Text = configuracao.ImpressoraCaixaBoqueta.BipBoqueta
                cmbEspacamentoBoqueta.Text = configuracao.ImpressoraCaixaBoqueta.EspacamentoBoqueta
            Else
                cmbComunicacaoCaixa.Text = "DLL (PADRÃO)"
                cmbModeloCaixa.Text = ""
                cmbIpCaixa.Text = ""
                cmbBipCaixa.Text = "SIM"
                cmbEspacamentoCaixa.Text = 1
                chkAtivaBoqueta.Checked = False
                cmbComunicacaoBoqueta.Text = "DLL (PADRÃO)"
                cmbModeloBoqueta.Text = ""
                cmbIpBoqueta.Text = ""
                cmbBipBoqueta.Text = "SIM"
                cmbEspacamentoBoqueta.Text = 1
            End If

            configuracao = Nothing
            ' This is called explicitly because assigning Checked to its current value raises no
            ' CheckedChanged, and the tab state must still match the loaded value.
            StatusBoqueta()
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Appends the names from PrinterSettings.InstalledPrinters without clearing the combo first,
    ''' so callers clear it. The untyped argument is late-bound and must expose Properties.Items, as
    ''' the DevExpress combos do. Failures are rethrown carrying only the message text.
    ''' </summary>
    Sub ObtemImpressorasWindows(ByVal nomeCombo)
        Try
            For Each NomeImpressora As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                nomeCombo.Properties.Items.Add(NomeImpressora)
            Next
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Appends 21 entries: "USB", then COM1 through COM20. It does not clear the combo.
    ''' </summary>
    Sub ObtemImpressorasPadrao(ByVal nomeCombo)
        Try
            nomeCombo.Properties.Items.Add("USB")
            For I As Integer = 1 To 20
                nomeCombo.Properties.Items.Add("COM" & I)
            Next
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The boqueta tab is editable only while the checkbox is ticked, but its values stay on the
    ''' form and are still saved.
    ''' </summary>
    Sub StatusBoqueta()

        Try

            If chkAtivaBoqueta.Checked Then
                abaBoqueta.Enabled = True
            Else
                abaBoqueta.Enabled = False
            End If

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub

    ''' <summary>
    ''' The argument picks the side. Any value other than "CAIXA" or "BOQUETA" does nothing. Both
    ''' branches clear the address text, so switching modes always discards the previous address.
    ''' </summary>
    Sub ValidaTipoComunicacao(ByVal expedicaoOuCopia As String)
        Try
            If expedicaoOuCopia = "CAIXA" Then
                If cmbComunicacaoCaixa.Text = "DLL (PADRÃO)" Then
                    cmbIpCaixa.Enabled = True
                    lblIpCaixa.Text = "Endereço IP / Porta COM"
                    cmbIpCaixa.Properties.Items.Clear()
                    ObtemImpressorasPadrao(cmbIpCaixa)
                    cmbIpCaixa.Text = ""
                    ' The Standard style lets the user type an IP address that is not in the
                    ' USB/COM list.
                    cmbIpCaixa.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
                Else
                    lblIpCaixa.Text = "Selecione a Impressora"
                    cmbIpCaixa.Properties.Items.Clear()
                    ObtemImpressorasWindows(cmbIpCaixa)
                    cmbIpCaixa.Text = ""
                    ' In spool mode, disabling the text editor restricts the address to a listed
                    ' installed printer.
                    cmbIpCaixa.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
                End If
            ElseIf expedicaoOuCopia = "BOQUETA" Then
                If cmbComunicacaoBoqueta.Text = "DLL (PADRÃO)" Then
                    cmbIpBoqueta.Enabled = True
                    lblIpBoqueta.Text = "Endereço IP / Porta COM"
                    cmbIpBoqueta.Properties.Items.Clear()
                    ObtemImpressorasPadrao(cmbIpBoqueta)
                    cmbIpBoqueta.Text = ""
                    cmbIpBoqueta.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
                Else
                    lblIpBoqueta.Text = "Selecione a Impressora"
                    cmbIpBoqueta.Properties.Items.Clear()
                    ObtemImpressorasWindows(cmbIpBoqueta)
                    cmbIpBoqueta.Text = ""
                    cmbIpBoqueta.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
                End If
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' After checking that a model and an address are filled in, this requests a caixa test through
    ''' ImpressoraProducao. The form values are not passed, only the enum values and an empty
    ''' string. Errors are shown in a message box rather than logged through ErroGeral.
    ''' </summary>
    Sub ValidaTesteImpresssaoCaixa()
        Try

            If cmbModeloCaixa.Text = "" Then
                MsgBox("Informe o Modelo da Impressora!", vbInformation, "Cydarel")
                cmbModeloCaixa.Focus()
                Exit Sub
            ElseIf cmbIpCaixa.Text = "" Then
                MsgBox("Informe o Endereço de Ip ou Porta COM da Impressora!", vbInformation, "Cydarel")
                cmbIpCaixa.Focus()
                Exit Sub
            End If

            configuracao = New cls_configuracao

            configuracao.ImpressoraProducao.RealizaTesteImpressoraProducao(SetorOperacaoImpressaoEnum.Caixa, SetorSolicitacaoImpressaoEnum.Formularios, OperacaoSolicitadaImpressaoEnum.Test, "")

            MsgBox("Solicitação enviada com sucesso!", vbInformation, "Cydarel")

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Sub ValidaTesteImpresssaoCaixaBoqueta()
        Try

            If cmbModeloBoqueta.Text = "" Then
                MsgBox("Informe o Modelo da Impressora!", vbInformation, "Cydarel")
                cmbModeloBoqueta.Focus()
                Exit Sub
            ElseIf cmbIpBoqueta.Text = "" Then
                MsgBox("Informe o Endereço de Ip ou Porta COM da Impressora!", vbInformation, "Cydarel")
                cmbIpBoqueta.Focus()
                Exit Sub
            End If

            ' The test request is issued only when boqueta communication is DLL.
            If cmbComunicacaoBoqueta.Text = "DLL (PADRÃO)" Then
                configuracao = New cls_configuracao
                configuracao.ImpressoraProducao.RealizaTesteImpressoraProducao(SetorOperacaoImpressaoEnum.Boqueta, SetorSolicitacaoImpressaoEnum.Formularios, OperacaoSolicitadaImpressaoEnum.Test, "")
            Else


            End If

            MsgBox("Solicitação enviada com sucesso!", vbInformation, "Cydarel")

            configuracao = Nothing

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, focusing the offending control.
    ''' The boqueta model and address are checked only when the boqueta is enabled, and the wording
    ''' depends on the communication mode. GravaConfiguracao runs only if every check passes.
    ''' </summary>
    Sub ValidaCamposGravacao()
        Try

            If cmbModeloCaixa.Text = "" Then
                MsgBox("Informe o Modelo da Impressora!", vbCritical, "Cydarel")
                cmbModeloCaixa.Focus()
                Exit Sub
            ElseIf cmbIpCaixa.Text = "" Then
                If cmbComunicacaoCaixa.Text = "DLL (PADRÃO)" Then
                    MsgBox("Informe o Endereço de Ip ou Porta COM da Impressora!", vbCritical, "Cydarel")
                Else
                    MsgBox("Selecione a Impressora!", vbCritical, "Cydarel")
                End If
                cmbIpCaixa.Focus()
                Exit Sub
            ElseIf chkAtivaBoqueta.Checked = True And cmbModeloBoqueta.Text = "" Then
                If cmbComunicacaoBoqueta.Text = "DLL (PADRÃO)" Then
                    MsgBox("Informe o Modelo da Impressora Boqueta!", vbCritical, "Cydarel")
                Else
                    MsgBox("Selecione a Impressora!", vbCritical, "Cydarel")
                End If
                cmbModeloBoqueta.Focus()
                Exit Sub
            ElseIf chkAtivaBoqueta.Checked = True And cmbIpBoqueta.Text = "" Then
                If cmbComunicacaoBoqueta.Text = "DLL (PADRÃO)" Then
                    MsgBox("Informe o Endereço de Ip ou Porta COM da Impressora!", vbCritical, "Cydarel")
                Else
                    MsgBox("Selecione a Impressora!", vbCritical, "Cydarel")
                End If
                cmbIpBoqueta.Focus()
                Exit Sub
            End If

            GravaConfiguracao()

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Sub GravaConfiguracao()
        Try
            configuracao = New cls_configuracao

            ' Columns must be numeric and greater than 30. For example, "30" is rejected and "40"
            ' passes on to be saved.
            If IsNumeric(cboColunas.text) = False Then
                System.Windows.Forms.MessageBox.Show("Colunas informada inválida!", "Cydarel", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                cboColunas.Focus()
                Exit Sub
            ElseIf CInt(cboColunas.text) <= 30 Then
                System.Windows.Forms.MessageBox.Show("Colunas informada inválida!", "Cydarel", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                cboColunas.Focus()
                Exit Sub
            End If

            configuracao.ImpressoraCaixaBoqueta.Colunas = cboColunas.text

            configuracao.ImpressoraCaixaBoqueta.ComunicacaoCaixa = cmbComunicacaoCaixa.Text
            If cmbModeloCaixa.Text <> "" Then
                ' The displayed name is turned back into its numeric code with CInt and stored as
                ' ModeloImpressora. An empty model is saved as -1 instead.
                Dim x As ModeloImpressora = CInt(configuracaoDll.ObterNomeModeloImpressora(False, Nothing, cmbModeloCaixa.Text))
                configuracao.ImpressoraCaixaBoqueta.ModeloCaixa = x
            Else
                configuracao.ImpressoraCaixaBoqueta.ModeloCaixa = -1
            End If


            configuracao.ImpressoraCaixaBoqueta.IpCaixa = cmbIpCaixa.Text
            configuracao.ImpressoraCaixaBoqueta.BipCaixa = cmbBipCaixa.Text
            ' If typed spacing text is not numeric, CInt throws. The catch logs it, and the final
            ' GravaConfiguracao call is never reached, so nothing is written.
            configuracao.ImpressoraCaixaBoqueta.EspacamentoCaixa = CInt(cmbEspacamentoCaixa.Text)
            ' The boqueta fields are saved even when the boqueta is disabled, so they come back on
            ' the next load.
            configuracao.ImpressoraCaixaBoqueta.AtivarBoqueta = chkAtivaBoqueta.Checked
            configuracao.ImpressoraCaixaBoqueta.ComunicacaoBoqueta = cmbComunicacaoBoqueta.Text
            If cmbModeloBoqueta.Text <> "" Then
                Dim x As ModeloImpressora = CInt(configuracaoDll.ObterNomeModeloImpressora(False, Nothing, cmbModeloBoqueta.Text))
                configuracao.ImpressoraCaixaBoqueta.ModeloBoqueta = x
            Else
                configuracao.ImpressoraCaixaBoqueta.ModeloBoqueta = -1
            End If

            configuracao.ImpressoraCaixaBoqueta.IpBoqueta = cmbIpBoqueta.Text
            configuracao.ImpressoraCaixaBoqueta.BipBoqueta = cmbBipBoqueta.Text
            configuracao.ImpressoraCaixaBoqueta.EspacamentoBoqueta = CInt(cmbEspacamentoBoqueta.Text)
            ' The caixa id is fetched right before the write because this instance was newly
            ' created and has not loaded it yet.
            configuracao.ObtemIdConfigCx()
            configuracao.ImpressoraCaixaBoqueta.GravaConfiguracao(configuracao.IdConfigCx)
            configuracao = Nothing

            MsgBox("Operação concluída com sucesso!", vbInformation, "Cydarel")

            cmbComunicacaoCaixa.Focus()

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the boqueta tab's enabled state in step with the checkbox as the user toggles it.
    ''' </summary>
    Private Sub chkAtivaBoqueta_CheckedChanged(sender As Object, e As EventArgs) Handles chkAtivaBoqueta.CheckedChanged
        StatusBoqueta()
    End Sub

    ''' <summary>
    ''' Rebuilds the caixa address list whenever its communication mode changes.
    ''' </summary>
    Private Sub cmbComunicacaoCaixa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbComunicacaoCaixa.SelectedIndexChanged
        ValidaTipoComunicacao("CAIXA")
    End Sub

    ''' <summary>
    ''' Same as above for the boqueta side.
    ''' </summary>
    Private Sub cmbComunicacaoBoqueta_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbComunicacaoBoqueta.SelectedIndexChanged
        ValidaTipoComunicacao("BOQUETA")
    End Sub

    Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
        ValidaCamposGravacao()
    End Sub

    Private Sub btnTestCaixa_Click(sender As Object, e As EventArgs) Handles btnTestCaixa.Click
        ValidaTesteImpresssaoCaixa()
    End Sub

    Private Sub btnTestBoqueta_Click(sender As Object, e As EventArgs) Handles btnTestBoqueta.Click
        ValidaTesteImpresssaoCaixaBoqueta()
    End Sub

    ''' <summary>
    ''' The typed key is replaced by whatever SomenteNumeros returns for this event.
    ''' GravaConfiguracao still checks the column value on save.
    ''' </summary>
    Private Sub cboColunas_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboColunas.KeyPress
        e.KeyChar = UtilitariosDll.SomenteNumeros(e)
    End Sub

End Class
