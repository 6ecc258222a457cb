' Validates and saves the delivery settings on this form, switches the printer fields between a
' DLL mode and a Windows spooler mode, sends test print requests, and connects the form's control
' events to those routines. Saving runs through ValidaCamposGravacao, which checks the fields in a
' fixed order, stops at the first failure, and only then calls GravaConfiguracao. GravarProvedor
' reuses that validation before calling configuracaoDll.DeliveryGravaConfiguracoes. The form field
' configuracao is shared state: the test and validation routines create it afresh, and validation
' sets it back to Nothing afterwards. Most routines log exceptions through ErroGeral.GravaErro
' instead of rethrowing them; the two list-filling helpers rethrow.
Imports DevExpress.XtraEditors.Controls
Imports GwFiscal
Imports GwValetDLL
Imports DevExpress.XtraEditors
Imports System.IO.Compression
Imports System.Drawing.Printing

Partial Public Class frm_delivery
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates the copy printer fields for the selected communication mode, then requests a test
    ''' print. Both modes send the same request naming the Expedicao sector, so the modes differ
    ''' only in which fields must be filled. If the mode text matches neither option, nothing
    ''' happens.
    ''' </summary>
    Public Sub ValidaTesteImpressoraCopia()
        Try

            If cmbTipoComunicacaoCopia.Text = "DLL (PADRÃO)" Then

                ' In DLL mode both the model and the IP or COM address are required. The model is
                ' checked first, so only one message shows at a time.
                If cmbModeloImpressoraCopia.Text = "" Then

                    MsgBox("Informe o Modelo da Impressora!", MsgBoxStyle.Information, "Cydarel")
                    cmbModeloImpressoraCopia.Focus()
                    Exit Sub

                ElseIf cmbEnderecoIpImpressoraCopia.Text = "" Then

                    MsgBox("Informe o Endereço de Ip ou Porta COM da Impressora!", MsgBoxStyle.Information, "Cydarel")
                    cmbEnderecoIpImpressoraCopia.Focus()
                    Exit Sub

                End If

                ' A new cls_configuracao replaces whatever configuracao held before, and it is
                ' left assigned after the test.
                configuracao = New cls_configuracao

                configuracao.ImpressoraProducao.RealizaTesteImpressoraProducao(MireVel.SetorOperacaoImpressaoEnum.Expedicao,
                                                                               MireVel.SetorSolicitacaoImpressaoEnum.Nenhum,
                                                                               MireVel.OperacaoSolicitadaImpressaoEnum.Teste, "")


                MsgBox("Solicitação enviada com sucesso!", MsgBoxStyle.Information, "Cydarel")

                Exit Sub

            ElseIf cmbTipoComunicacaoCopia.Text = "SPOOL (WINDOWS)" Then

                ' In spooler mode only the printer name is required, because the model combo is
                ' disabled in this mode.
                If cmbEnderecoIpImpressoraCopia.Text = "" Then

                    MsgBox("Selecione a Impressora!", MsgBoxStyle.Information, "Cydarel")
                    cmbEnderecoIpImpressoraCopia.Focus()
                    Exit Sub

                End If

                configuracao = New cls_configuracao

                configuracao.ImpressoraProducao.RealizaTesteImpressoraProducao(MireVel.SetorOperacaoImpressaoEnum.Expedicao,
                                                                               MireVel.SetorSolicitacaoImpressaoEnum.Nenhum,
                                                                               MireVel.OperacaoSolicitadaImpressaoEnum.Teste, "")


                MsgBox("Solicitação enviada com sucesso!", MsgBoxStyle.Information, "Cydarel")

                Exit Sub

            End If


        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' nomeCombo has no type, so .Properties.Items is resolved late at run time. The argument must
    ''' expose that member, as the DevExpress combos here do. Items are appended without clearing,
    ''' so callers clear the list first.
    ''' </summary>
    Public Sub ObtemImpressorasWindows(nomeCombo)
        Try
            For Each valor As String In PrinterSettings.InstalledPrinters
                nomeCombo.Properties.Items.Add(valor)
            Next
        Catch excecao As Exception
            ' Only the message is carried over, so callers receive a plain Exception without the
            ' original type or stack trace.
            Throw New Exception(excecao.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Appends 21 entries: "USB", then "COM1" through "COM20", since the loop runs from 1 to 20
    ''' inclusive.
    ''' </summary>
    Public Sub ObtemImpressorasPadrao(nomeCombo)
        Try
            nomeCombo.Properties.Items.Add("USB")
            For Qtd As Integer = 1 To 20
                nomeCombo.Properties.Items.Add("COM" + CStr(Qtd))
            Next
        Catch excecao As Exception
            Throw New Exception(excecao.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The argument picks the group to reconfigure: "EXPEDICAO" or "COPIA". Any other value changes
    ''' nothing.
    ''' </summary>
    Public Sub ValidaTipoComunicacao(ByVal expedicaoOuCopia As String)
        Try
            If expedicaoOuCopia = "EXPEDICAO" Then

                ' Any text other than "DLL (PADRÃO)" takes the spooler branch, including an empty
                ' selection.
                If cmbTipoComunicacaoExpedicao.Text = "DLL (PADRÃO)" Then

                    cmbModeloImpressoraExpedicao.Enabled = True
                    cmbEnderecoIpImpressoraExpedicao.Enabled = True
                    lblIpExpedicao.Text = "Endereço IP / Porta COM"
                    ' The list is cleared before refilling so entries from the other mode do not
                    ' pile up. The text is then blanked so a value chosen in the other mode is not
                    ' kept.
                    cmbEnderecoIpImpressoraExpedicao.Properties.Items.Clear()
                    ObtemImpressorasPadrao(cmbEnderecoIpImpressoraExpedicao)
                    cmbEnderecoIpImpressoraExpedicao.Text = ""
                    ' Standard style lets the user type an IP address that is not in the port
                    ' list.
                    cmbEnderecoIpImpressoraExpedicao.Properties.TextEditStyle = TextEditStyles.Standard

                Else

                    cmbModeloImpressoraExpedicao.Enabled = False
                    lblIpExpedicao.Text = "Selecione a Impressora"
                    cmbEnderecoIpImpressoraExpedicao.Properties.Items.Clear()
                    ObtemImpressorasWindows(cmbEnderecoIpImpressoraExpedicao)
                    cmbEnderecoIpImpressoraExpedicao.Text = ""
                    ' DisableTextEditor limits the choice to installed Windows printers, so no
                    ' free-text name can be entered.
                    cmbEnderecoIpImpressoraExpedicao.Properties.TextEditStyle = TextEditStyles.DisableTextEditor

                End If

            ElseIf expedicaoOuCopia = "COPIA" Then

                If cmbTipoComunicacaoCopia.Text = "DLL (PADRÃO)" Then

                    cmbModeloImpressoraCopia.Enabled = True
                    cmbEnderecoIpImpressoraCopia.Enabled = True
                    lblIpCopia.Text = "Endereço IP / Porta COM"
                    cmbEnderecoIpImpressoraCopia.Properties.Items.Clear()
                    ObtemImpressorasPadrao(cmbEnderecoIpImpressoraCopia)
                    cmbEnderecoIpImpressoraCopia.Text = ""
                    cmbEnderecoIpImpressoraCopia.Properties.TextEditStyle = TextEditStyles.Standard

                Else

                    cmbModeloImpressoraCopia.Enabled = False
                    lblIpCopia.Text = "Selecione a Impressora"
                    cmbEnderecoIpImpressoraCopia.Properties.Items.Clear()
                    ObtemImpressorasWindows(cmbEnderecoIpImpressoraCopia)
                    cmbEnderecoIpImpressoraCopia.Text = ""
                    cmbEnderecoIpImpressoraCopia.Properties.TextEditStyle = TextEditStyles.DisableTextEditor

                End If


            End If

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' ValidaCamposGravacao already runs GravaConfiguracao when validation passes, so the local
    ''' save happens before the confirmation prompt. Answering No skips only the provider write.
    ''' </summary>
    Public Sub GravarProvedor()

        Try

            ' Passes False as exibirMsg. This method only forwards that value to
            ' GravaConfiguracao.
            If Not ValidaCamposGravacao(False) Then

                Exit Sub

            End If

            If MessageBox.Show("Deseja realmente gravar no provedor?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then

                Exit Sub

            End If

            Call configuracaoDll.DeliveryGravaConfiguracoes()

            MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception

            ErroGeral.GravaErro(ex)

        End Try

    End Sub

    Public Sub HabilitaEtiquetadora()

        Try

            ' Disabling all three first and re-enabling them only when checked keeps them in step
            ' with the checkbox on every call.
            cboEtiquetaModelo.Enabled = False
            cboEtiquetaImpressora.Enabled = False
            cboEtiquetaVias.Enabled = False

            If chkEtiqueta.Checked = True Then
                ' Habilita os controles de etiquetas
                cboEtiquetaModelo.Enabled = True
                cboEtiquetaImpressora.Enabled = True
                cboEtiquetaVias.Enabled = True
            End If

        Catch ex As Exception

            ErroGeral.GravaErro(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Each check that fails shows a message and returns False without saving. The fee and printer
    ''' checks also move focus to the offending field.
    ''' </summary>
    Public Function ValidaCamposGravacao(Optional exibirMsg As Boolean = True) As Boolean
        Try

            configuracao = New cls_configuracao

            ' A value is required only for the "Valor Fixo" and "Porcentagem" options. Any other
            ' option skips this check even when the value is empty.
            If (cmbOpcaoTaxa.Text = "Valor Fixo" And txtValorTaxa.Text = "") Or (cmbOpcaoTaxa.Text = "Porcentagem" And txtValorTaxa.Text = "") Then
                'caso não tenha informado o valor da taxa, cancela a operação
                MsgBox("Informe o Valor da Taxa!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Cydarel")
                txtValorTaxa.Focus()
                ValidaCamposGravacao = False
                Exit Function
            End If

            ' Non-numeric delivery times are not rejected but replaced with 0 through implicit
            ' conversion. For example, an empty field becomes "0" and validation continues.
            If Not IsNumeric(txtTempoEntrega.Text) Then txtTempoEntrega.Text = 0

            If Not IsNumeric(txtTempoLimiteAviso.Text) Then txtTempoLimiteAviso.Text = 0

            ' The expedition printer is required whatever the communication mode. The copy printer
            ' is checked only when its checkbox is ticked.
            If cmbModeloImpressoraExpedicao.Text = "" Then
                MsgBox("Informe o Modelo da Impressora!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Cydarel")
                cmbModeloImpressoraExpedicao.Focus()
                ValidaCamposGravacao = False
                Exit Function
            End If

            If cmbEnderecoIpImpressoraExpedicao.Text = "" Then
                MsgBox("Informe o Endereço de Ip ou Porta COM da Impressora!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Cydarel")
                cmbEnderecoIpImpressoraExpedicao.Focus()
                ValidaCamposGravacao = False
                Exit Function
            End If

            If chkAtivarImpressoraCopiaExpedicao.Checked And cmbModeloImpressoraCopia.Text = "" Then
                MsgBox("Informe o Modelo da Impressora de Cópia de Expedição!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Cydarel")
                cmbModeloImpressoraCopia.Focus()
                ValidaCamposGravacao = False
                Exit Function
            End If

            If chkAtivarImpressoraCopiaExpedicao.Checked And cmbEnderecoIpImpressoraCopia.Text = "" Then
                MsgBox("Informe o Endereço de Ip ou Porta COM da Impressora!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Cydarel")
                cmbEnderecoIpImpressoraCopia.Focus()
                ValidaCamposGravacao = False
                Exit Function
            End If

            If chkEtiqueta.Checked Then

                If String.IsNullOrEmpty(cboEtiquetaModelo.Text) Then

                    MessageBox.Show("Necessário selecionar o modelo da etiquetadora!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ValidaCamposGravacao = False
                    Exit Function

                End If

                If String.IsNullOrEmpty(cboEtiquetaImpressora.Text) Then

                    MessageBox.Show("Necessário selecionar a impressora!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ValidaCamposGravacao = False
                    Exit Function

                End If

                ' Takes two steps: IsNumeric rejects text such as "abc", then CInt must exceed 0.
                ' CInt rounds, so "2.5" becomes 2 and passes, while "0" or "0.4" becomes 0 and
                ' fails. Unlike the earlier checks, these label checks do not move focus.
                If Not IsNumeric(cboEtiquetaVias.Text) Then

                    MessageBox.Show("Necessário selecionar a quantidade de etiqueta!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ValidaCamposGravacao = False
                    Exit Function

                End If

                If Not CInt(cboEtiquetaVias.Text) > 0 Then

                    MessageBox.Show("Necessário selecionar a quantidade de etiqueta!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ValidaCamposGravacao = False
                    Exit Function

                End If

            End If

            ' Reached only when every check passed. exibirMsg is forwarded unchanged.
            Call GravaConfiguracao(exibirMsg)

            ' configuracao is reset on success and on exception. Returns that exit early on a
            ' failed check leave the instance created above assigned.
            configuracao = Nothing

            ValidaCamposGravacao = True

        Catch ex As Exception
            configuracao = Nothing
            ErroGeral.GravaErro(ex)
            ValidaCamposGravacao = False
        End Try
    End Function

    ''' <summary>
    ''' Runs NovoFormLoad every time the form becomes visible, not only on first load.
    ''' </summary>
    Private Sub frm_delivery_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then NovoFormLoad()
    End Sub

    Private Sub txtValorTaxa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValorTaxa.KeyPress
        Try

            ' The typed character is replaced by whatever the helper returns, given the key event
            ' and the current text.
            e.KeyChar = UtilitariosGlobal.ValidaValorMonetarioDigitacao(e, txtValorTaxa.Text)

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves both time fields, so they share the same digit filter.
    ''' </summary>
    Private Sub txtTempoEntrega_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTempoEntrega.KeyPress, txtTempoLimiteAviso.KeyPress
        Try
            e.KeyChar = UtilitariosGlobal.SomenteNumeros(e)
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Private Sub chkAtivarImpressoraCopiaExpedicao_CheckedChanged(sender As Object, e As EventArgs) Handles chkAtivarImpressoraCopiaExpedicao.CheckedChanged
        StatusCopiaImpressao()
    End Sub

    Private Sub cmbOpcaoTaxa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOpcaoTaxa.SelectedIndexChanged
        ValidaOpcaoTaxa()
    End Sub

    Private Sub btnTestImpressoraExpedicao_Click(sender As Object, e As EventArgs) Handles btnTestImpressoraExpedicao.Click
        ValidaTesteImpressoraExpedicao()
    End Sub

    Private Sub btnTestImpressoraCopia_Click(sender As Object, e As EventArgs) Handles btnTestImpressoraCopia.Click
        ValidaTesteImpressoraCopia()
    End Sub

    ''' <summary>
    ''' Uses the default exibirMsg of True. The Boolean result is ignored because the method shows
    ''' its own messages.
    ''' </summary>
    Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
        ValidaCamposGravacao()
    End Sub

    Private Sub cmbTipoComunicacaoExpedicao_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTipoComunicacaoExpedicao.SelectedIndexChanged
        ValidaTipoComunicacao("EXPEDICAO")
    End Sub

    Private Sub cmbTipoComunicacaoCopia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTipoComunicacaoCopia.SelectedIndexChanged
        ValidaTipoComunicacao("COPIA")
    End Sub

    Private Sub btnProvedor_Click(sender As Object, e As EventArgs) Handles btnProvedor.Click
        GravarProvedor()
    End Sub

    Private Sub chkEtiqueta_CheckedChanged(sender As Object, e As EventArgs) Handles chkEtiqueta.CheckedChanged
        HabilitaEtiquetadora()
    End Sub

    ''' <summary>
    ''' Filters keys through UtilitariosDll rather than UtilitariosGlobal, and has no Try block, so
    ''' a helper exception is not logged here.
    ''' </summary>
    Private Sub cboColunas_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboColunas.KeyPress
        e.KeyChar = UtilitariosDll.SomenteNumeros(e)
    End Sub
End Class
