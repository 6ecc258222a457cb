' Validates and saves the fiscal settings form for electronic receipts (SAT and NFC-e), NF-e and
' certificates, and wires the form's control events to helper routines that live elsewhere in this
' partial class. Gravar is the main path: it runs ValidaCamposSat and ValidaCamposNFCe only for
' the emitters that are switched on, then writes the multi-NFC-e data through configuracaoDll.
' After that it fills a fresh cls_configuracao from the controls and saves the SAT, certificate,
' NFC-e and SAT homologation groups in that order. Each validator stops at the first failing
' field, shows a message, usually moves focus there and returns False. The event handlers mostly
' forward to enable/disable, save or certificate routines, passing Enuns.ConfigMultNFCe.Principal
' or NFCeNFe to choose which certificate set a button works on.
Imports GwLicenca
Imports GwEnum
Imports TorvaBex
Imports ACBrFramework

Partial Public Class frm_fiscal_nfce_nfe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when every validation passes and every save call finishes; any False
    ''' return happens before the later saves, and exibirMsg = False lets a caller save without the
    ''' success box.
    ''' </summary>
    Public Function Gravar(Optional ByVal exibirMsg As Boolean = True) As Boolean
        Try
            ' Emitter validation runs only when electronic receipts are enabled; with the box
            ' unchecked the SAT and NFC-e fields are saved without being checked.
            If chkCupomEletronico.Checked Then

                'Valida se foi configurado o combo de cupom eletrônico
                If Not chkHabilitaSat.Checked And Not chkHabilitaNfce.Checked Then
                    MsgBox("Necessário configurar pelo menos 1 emissor de cupom fiscal!", MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If

                'Valida se os campos estão corretamente preenchidos
                If chkHabilitaSat.Checked Then
                    If ValidaCamposSat() = False Then Return False
                End If

                If chkHabilitaNfce.Checked Then
                    If ValidaCamposNFCe() = False Then Return False
                End If

                If chkHabilitaSatHomologacao.Checked Then
                End If

            End If

            ' A certificate path requires a company row, because the certificate is stored against
            ' the company picked in lupEmpresas (see the GravarCertificado guard further down).
            If Not String.IsNullOrEmpty(txtTipoCertificado.Text) Then
                If lupEmpresas.ItemIndex < 0 Then
                    MsgBox("Nenhuma Empresa selecionada!", MsgBoxStyle.Critical, "Cydarel")
                    lupEmpresas.Focus()
                    Return False
                End If
            End If

            'Salva configuração em DLL
            If IsNothing(configuracaoDll) Then configuracaoDll = New MireVel.Configuracao.Funcoes
            ' Runs on every save before the Caixa properties are set, so anything it puts in those
            ' properties is replaced by the form values below.
            configuracaoDll.ObterConfiguracao(0)

            configuracaoDll.Caixa.NfceHabilitaMult = chkHabilitaMultNFCe.Checked
            configuracaoDll.Caixa.NfceChaveLicencaMult = lblidlojaMultNFCe.Text
            configuracaoDll.Caixa.ChaveLicencaGwMultiSat = txtChaveMultNFCe.Text
            configuracaoDll.Caixa.NFCeFantasiaMult = lblFantasiaMultNFCe.Text
            configuracaoDll.Caixa.NFCeRazaoSocialMult = lblRazaoMultNFCe.Text
            ' The multi-NFC-e data goes to the DLL on every save, even with that option off; CInt
            ' on lblidlojaMultNFCe.Text raises an exception for a non-numeric label, which the
            ' Catch logs, and Gravar then returns False.
            configuracaoDll.GravarFiscal(CInt(licenca.Cliente.Item(0).DadosFiscais.IdLoja), CInt(licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa), chkHabilitaMultNFCe.Checked, txtChaveMultNFCe.Text, CInt(lblidlojaMultNFCe.Text), lblFantasiaMultNFCe.Text, lblRazaoMultNFCe.Text, lblCnpjMultNFCe.Text, lblieMultNFCe.Text, lblimMultNFCe.Text,
                                         txtidCscMultNFCe.Text, txtCodigoSegMultNFCe.Text, lblCaminhoCertificadoMultNFCe.Text, txtSenhaCertificadoMultNFCe.Text, CInt(Usuario.Codigo), Usuario.NomeCompleto, lblEnderecoMult.Text)

            ' A new cls_configuracao is built on each save, so its values come only from the
            ' controls at this moment.
            configuracoes = New cls_configuracao
            configuracoes.FiscalNfceNfe.NfeReducaoIcmsPisCofins = chkNFeRegulamentoIcmsPisCofins.Checked
            configuracoes.FiscalNfceNfe.CaminhoCertificado = txtTipoCertificado.Text
            configuracoes.FiscalNfceNfe.CertificadoSenha = txtNomeProvedor.Text
            configuracoes.FiscalNfceNfe.CertificadoContainer = txtNomeContainer.Text
            configuracoes.FiscalNfceNfe.CertificadoSerial = txtSerial.Text
            ' Only the exact text "A1" maps to 0; any other text, an empty one included, maps to
            ' 1.
            configuracoes.FiscalNfceNfe.CertificadoModelo = IIf(cboCertificadoModelo.Text = "A1", 0, 1)
            ' Reads the IdLoja column of the row selected in the company lookup.
            configuracoes.FiscalNfceNfe.IdLoja = lupEmpresas.GetColumnValue("IdLoja")
            configuracoes.FiscalNfceNfe.HabilitaCupom = chkCupomEletronico.Checked
            configuracoes.FiscalNfceNfe.HabilitaNfce = chkHabilitaNfce.Checked
            configuracoes.FiscalNfceNfe.LimitePc = txtLimitePC.Text
            configuracoes.FiscalNfceNfe.NaoUsarGerenciadorSat = chkNaoUsarGerenciadorSat.Checked
            configuracoes.FiscalNfceNfe.CIdToken = txtCodigoSeguranca.Text
            configuracoes.FiscalNfceNfe.CodigoSeguranca = txtIdCsc.Text
            configuracoes.FiscalNfceNfe.PadraoEmissaoNfce = cboPadraoEmissao.Text
            configuracoes.FiscalNfceNfe.NfceHomologacao = chkNfceHomologacao.Checked
            configuracoes.FiscalNfceNfe.HabilitarSat = chkHabilitaSat.Checked
            configuracoes.FiscalNfceNfe.Fabricante = cmbFabricante.Text

            'Edita as informações do SAT 
            If chkNaoUsarGerenciadorSat.Checked = True Then
                'Caso a opção "Não utilizar gerenciador de sat",seja marcada, o mesmo salvará um endereço de ip local
                configuracoes.FiscalNfceNfe.Servidor = "127.0.0.1"
            Else
                configuracoes.FiscalNfceNfe.Servidor = txtServidor.Text.Trim
            End If

            configuracoes.FiscalNfceNfe.CodigoAtivacao = txtCodigoAtivacao.Text
            configuracoes.FiscalNfceNfe.CodigoVinculacao = lblCodigoVinculacao.Text

            ' The free-text model is stored only when the manufacturer combo reads exactly OUTROS;
            ' any other manufacturer saves the model picked in cmbModeloSat.
            If cmbFabricante.Text = UCase("OUTROS") Then
                configuracoes.FiscalNfceNfe.Modelo = txtOutrosModelosSat.Text
            Else
                configuracoes.FiscalNfceNfe.Modelo = cmbModeloSat.Text
            End If

            'Edita campos do sat de homologação#####################################################################################

            configuracoes.FiscalNfceNfe.CnpjSatHomologafabricante = Trim(UtilitariosDll.RemoveAcentuacao(txtCnpjSatHomologa.Text, False, True, 0, False, False, False, False, False))
            configuracoes.FiscalNfceNfe.CnpjSatHomologaCliente = Trim(UtilitariosDll.RemoveAcentuacao(txtCnpjSatClienteHomologa.Text, False, True, 0, False, False, False, False, False))
            configuracoes.FiscalNfceNfe.IeSatHomologa = UtilitariosDll.RemoveAcentuacao(txtIeClienteHomologa.Text.Trim, False, True, 0, False, False, False, False, False)
            configuracoes.FiscalNfceNfe.ImSatHomologa = UtilitariosDll.RemoveAcentuacao(txtImClienteHomologa.Text.Trim, False, True, 0, False, False, False, False, False)
            configuracoes.FiscalNfceNfe.AssinaturaSatHomologa = txtAssinaturaSatHomologa.Text.Trim
            ' The homologation values and the enable flag are both saved on every run, so the
            ' values persist even while homologation is switched off.
            configuracoes.FiscalNfceNfe.HabilitaSatHomologa = chkHabilitaSatHomologacao.Checked
            '########################################################################################################################

            configuracoes.FiscalNfceNfe.NfeMonitora = chkMonitoraCnpj.Checked
            ' Ciência and CNPJ monitoring flags are saved as checked, with no field validation.
            configuracoes.FiscalNfceNfe.NfeCiencia = chkDaCiencia.Checked

            ' The save calls below pass IdConfigCx and IdConfiguracao read from this object, so
            ' these two lookups must stay ahead of them.
            configuracoes.ObtemIdConfigCx()
            configuracoes.ObtemIdConfiguracao()

            '//multISAT
            configuracoes.FiscalNfceNfe.HabilitarMultiSat = chkMultSat.Checked

            ' When this check aborts the save, configuracaoDll.GravarFiscal has already run, so
            ' the DLL-side multi-NFC-e data is written while none of the saves below happen.
            If chkMultSat.Checked Then
                If String.IsNullOrEmpty(txtLicencaGwMultiSat.Text) Then
                    MessageBox.Show(Me, "Chave de liceça Cydarel não informada!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtLicencaGwMultiSat.Focus()
                    Return False
                Else
                    configuracoes.FiscalNfceNfe.ChaveLicencaGwMultiSat = txtLicencaGwMultiSat.Text
                    configuracoes.FiscalNfceNfe.CnpjMultiSat = lblCnpjMultiSat.Text
                    configuracoes.FiscalNfceNfe.RazaoSocialMultiSat = lblRazaoMultiSat.Text
                    configuracoes.FiscalNfceNfe.IeMultiSat = lblIeMultiSat.Text
                    configuracoes.FiscalNfceNfe.ImMultiSat = lblImMultiSat.Text
                    ' CLng raises an exception on a non-numeric label; it is then logged by the
                    ' Catch and the save stops before any Gravar call below.
                    configuracoes.FiscalNfceNfe.IdLojaMultiSat = CLng(lblIdLojaMultiSat.Text)
                End If
            End If

            ' Save order is SAT, certificate, NFC-e, homologation; NfceOffLine is assigned just
            ' before GravarNfce, so it is set in time for that save.
            configuracoes.FiscalNfceNfe.GravarSat(configuracoes.IdConfigCx)
            ' The certificate is saved only with a company row selected; with ItemIndex -1 the
            ' other groups are still saved.
            If Not lupEmpresas.ItemIndex < 0 Then configuracoes.FiscalNfceNfe.GravarCertificado()
            configuracoes.FiscalNfceNfe.NfceOffLine = chkNfceOff.Checked
            configuracoes.FiscalNfceNfe.GravarNfce(configuracoes.IdConfiguracao)
            configuracoes.FiscalNfceNfe.GravaSatHomologacao(configuracoes.IdConfigCx)
            ' The object is released after use and the certificate fields are reloaded, so the
            ' form shows what has just been stored.
            configuracoes = Nothing
            CarregaCampocertificado()

            If exibirMsg Then
                MsgBox("Operação realizada com sucesso!", MsgBoxStyle.Information, "Cydarel")
            End If

            Return True

        Catch ex As Exception
            ' On any exception the error is logged and the function ends without a Return, so it
            ' yields Boolean's default False.
            configuracoes = Nothing
            ErroGeral.GravaErro(ex)
        End Try
    End Function

    ''' <summary>
    ''' Checks the main NFC-e fields, then the multi-NFC-e fields only when that option is on; it
    ''' ends with the same Catch pattern, so an exception also yields False.
    ''' </summary>
    Public Function ValidaCamposNFCe() As Boolean
        Try

            If txtIdCsc.Text = "" Then
                MsgBox("Código Csc inválido!", MsgBoxStyle.Critical, "Cydarel")
                txtIdCsc.Focus()
                Return False
            End If

            ' The CSC id must be exactly 6 characters: "12345" and "1234567" fail, "000001"
            ' passes; its KeyPress handler below admits digits only.
            If Not Len(txtIdCsc.Text) = 6 Then
                MsgBox("Código Csc inválido!", MsgBoxStyle.Critical, "Cydarel")
                txtIdCsc.Focus()
                Return False
            End If

            If txtCodigoSeguranca.Text = "" Then
                MsgBox("Código de segurança inválido!", MsgBoxStyle.Critical, "Cydarel")
                txtCodigoSeguranca.Focus()
                Return False
            End If

            ' Unlike ValidaCamposSat, the server text is trimmed here, so an entry of spaces only
            ' fails both checks here.
            If Trim(txtServidor.Text) = "" And chkNaoUsarGerenciadorSat.Checked = False Then
                MessageBox.Show("Necessário informar o servidor do Gerenciador Sat!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtServidor.Focus()
                Return False
            End If

            If chkHabilitaMultNFCe.Checked Then
                If txtidCscMultNFCe.Text = "" Then
                    MsgBox("Código Csc inválido!", MsgBoxStyle.Critical, "Cydarel")
                    txtidCscMultNFCe.Focus()
                    Return False
                End If

                If Not Len(txtidCscMultNFCe.Text) = 6 Then
                    MsgBox("Código Csc inválido!", MsgBoxStyle.Critical, "Cydarel")
                    txtidCscMultNFCe.Focus()
                    Return False
                End If

                If txtCodigoSegMultNFCe.Text = "" Then
                    MsgBox("Código de segurança inválido!", MsgBoxStyle.Critical, "Cydarel")
                    txtCodigoSegMultNFCe.Focus()
                    Return False
                End If

                ' The multi-NFC-e store id must be numeric, since Gravar converts it with CInt; no
                ' focus is set because the value is a label.
                If IsNumeric(lblidlojaMultNFCe.Text) = False Then
                    MessageBox.Show("Id da loja não informado!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                If String.IsNullOrEmpty(lblCaminhoCertificadoMultNFCe.Text) Then
                    MessageBox.Show("Nessário informar o certificado!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End If

            Return True
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Function

    ''' <summary>
    ''' Checks the SAT fields needed by Gravar; it never writes to them, except that it may reset
    ''' the PC limit.
    ''' </summary>
    Public Function ValidaCamposSat() As Boolean
        Try


            ' With "do not use SAT manager" checked no server is needed, since Gravar then stores
            ' 127.0.0.1.
            If chkNaoUsarGerenciadorSat.Checked = False Then
                If txtServidor.Text = "" Then
                    MsgBox("Necessário informar o servidor do sat!", MsgBoxStyle.Critical, "Cydarel")
                    txtServidor.Focus()
                    Return False
                End If
            End If
            

            If Trim(txtCodigoAtivacao.Text) = "" Then
                MsgBox("Necessário informar o código de ativação!", MsgBoxStyle.Critical, "Cydarel")
                txtCodigoAtivacao.Focus()
                Return False
            End If

            If Trim(txtConfirmacao.Text) = "" Then
                MsgBox("Necessário confimar o código de ativação!", MsgBoxStyle.Critical, "Cydarel")
                txtConfirmacao.Focus()
                Return False
            End If

            ' Both codes are compared after trimming, so "1234 " and "1234" count as equal.
            If Not Trim(txtCodigoAtivacao.Text) = Trim(txtConfirmacao.Text) Then
                MsgBox("Confirmação do código de ativação são diferentes!", MsgBoxStyle.Critical, "Cydarel")
                txtConfirmacao.Focus()
                Return False
            End If

            ' The link code is a label filled elsewhere on the form; it cannot be typed in, so no
            ' focus is set.
            If lblCodigoVinculacao.Text = "" Then
                MsgBox("Necessário informar o código de vinculação,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                Return False
            End If

            ' A non-numeric limit is silently replaced with 50 before the range check: "abc"
            ' becomes 50 and passes, while "0" or "-3" is rejected below.
            If Not IsNumeric(txtLimitePC.Text) Then
                txtLimitePC.Text = 50
            End If

            If Not CInt(txtLimitePC.Text) > 0 Then
                MsgBox("O número máximo de PC's não pode ser menor ou igual a 0!", MsgBoxStyle.Critical, "Cydarel")
                txtLimitePC.Focus()
                Return False
            End If

            ' The manufacturer text is upper-cased here, so "outros" or "Outros" also requires a
            ' model description.
            If UCase(cmbFabricante.Text) = "OUTROS" Then
                If Trim(txtOutrosModelosSat.Text) = "" Then
                    MsgBox("Informe uma descrição para o Modelo de SAT!", MsgBoxStyle.Critical, "Cydarel")
                    txtOutrosModelosSat.Focus()
                    Return False
                End If
            End If

            Return True
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Function

    ''' <summary>
    ''' Each of the six homologation fields must be non-empty, and the CNPJ, IE and IM fields must
    ''' also pass IsNumeric; text with "/" or "-", as in a masked CNPJ, is rejected.
    ''' </summary>
    Public Function ValidaCamposSatHomologa() As Boolean
        Try
            If Trim(txtCnpjSatHomologa.Text) = "" Then
                MsgBox("Necessário informar CNPJ do Fabricante!", MsgBoxStyle.Critical, "GW")
                txtCnpjSatHomologa.Focus()
                Return False
            End If

            If IsNumeric(txtCnpjSatHomologa.Text) = False Then
                MsgBox("São permitidos apenas números no campo CNPJ!", MsgBoxStyle.Critical, "Cydarel")
                txtCnpjSatHomologa.Focus()
                Return False
            End If

            If Trim(txtCnpjSatClienteHomologa.Text) = "" Then
                MsgBox("Necessário informar CNPJ do Cliente!", MsgBoxStyle.Critical, "Cydarel")
                txtCnpjSatClienteHomologa.Focus()
                Return False
            End If

            If IsNumeric(txtCnpjSatClienteHomologa.Text) = False Then
                MsgBox("São permitidos apenas números no campo CNPJ!", MsgBoxStyle.Critical, "Cydarel")
                txtCnpjSatClienteHomologa.Focus()
                Return False
            End If

            If Trim(txtIeClienteHomologa.Text) = "" Then
                MsgBox("Necessário informar Inscrição Estadual!", MsgBoxStyle.Critical, "Cydarel")
                txtIeClienteHomologa.Focus()
                Return False
            End If

            ' The IE and IM numeric checks show a message without moving focus to the field.
            If IsNumeric(txtIeClienteHomologa.Text) = False Then
                MsgBox("São permitidos apenas números no campo Inscrição estadual!", MsgBoxStyle.Critical, "Cydarel")
                Return False
            End If

            If Trim(txtImClienteHomologa.Text) = "" Then
                MsgBox("Necessário informar Inscrição Municipal!", MsgBoxStyle.Critical, "Cydarel")
                txtImClienteHomologa.Focus()
                Return False
            End If

            If IsNumeric(txtImClienteHomologa.Text) = False Then
                MsgBox("São permitidos apenas números no campo Inscrição Municipal!", MsgBoxStyle.Critical, "Cydarel")
                Return False
            End If

            ' The signature is checked without Trim, so a value made only of spaces passes here.
            If txtAssinaturaSatHomologa.Text = "" Then
                MsgBox("Necessário informar Assinatura SAT!", MsgBoxStyle.Critical, "Cydarel")
                txtAssinaturaSatHomologa.Focus()
                Return False
            End If

            Return True
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Function

#Region "Eventos"
    ''' <summary>
    ''' NovoFormLoad runs every time the form becomes visible, not only on first load, so reopening
    ''' a hidden form reloads its fields.
    ''' </summary>
    Private Sub frm_fiscal_nfce_nfe_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            NovoFormLoad()
        End If
    End Sub
#End Region

#Region "grupoCupom,NFe e NFCe"

#Region "Botões"
    ''' <summary>
    ''' The return value is ignored here; Gravar shows its own messages.
    ''' </summary>
    Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
        Gravar()
    End Sub
#End Region

#Region "Check's"
    ''' <summary>
    ''' Both enable routines run on every toggle, in this order: the general fields first, then the
    ''' NFC-e ones.
    ''' </summary>
    Private Sub chkHabilitaNfce_CheckedChanged(sender As Object, e As EventArgs) Handles chkHabilitaNfce.CheckedChanged
        HabilitaCampos()
        HabilitaCamposNFCe()
    End Sub

    Private Sub btnProcuraCert_Click(sender As Object, e As EventArgs) Handles btnProcuraCert.Click
        SelecionaCertificado(Enuns.ConfigMultNFCe.Principal)
    End Sub

    Private Sub chkCupomEletronico_CheckedChanged(sender As Object, e As EventArgs) Handles chkCupomEletronico.CheckedChanged
        HabilitaCamposCupomEletronico()
    End Sub

    Private Sub chkHabilitaSat_CheckedChanged(sender As Object, e As EventArgs) Handles chkHabilitaSat.CheckedChanged
        HabilitaCamposSat()
    End Sub

#End Region

#End Region

#Region "NFe,Sat"

#Region "Botões"
    ''' <summary>
    ''' Lets only digits into the CSC id, which ValidaCamposNFCe requires to be exactly 6 long.
    ''' </summary>
    Private Sub txtIdCsc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtIdCsc.KeyPress
        UtilitariosGlobal.SomenteNumeros(e)
    End Sub

    Private Sub btnObterCodigoVinculacao_Click(sender As Object, e As EventArgs) Handles btnObterCodigoVinculacao.Click
        ObterCodigoVinculacao()
    End Sub

    Private Sub btnAssociarSodtware_Click(sender As Object, e As EventArgs) Handles btnAssociarSodtware.Click
        VinculacaoSat()
    End Sub
#End Region

#Region "Check's"
    Private Sub chkHabilitaSatHomologacao_CheckedChanged(sender As Object, e As EventArgs) Handles chkHabilitaSatHomologacao.CheckedChanged
        HabilitacampoSatHomologacao()
    End Sub
#End Region

#Region "Text's"
    ''' <summary>
    ''' The filtered character is written back into e.KeyChar; this relies on SomenteNumeros
    ''' returning the character to keep.
    ''' </summary>
    Private Sub txtLimitePC_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtLimitePC.KeyPress
        e.KeyChar = UtilitariosDll.SomenteNumeros(e)
    End Sub
#End Region

#Region "Combo's"

#End Region

#End Region

    Private Sub btnDllImportaLocal_Click(sender As Object, e As EventArgs) Handles btnDllImportaLocal.Click
        DialogoImportarDllLocal()
    End Sub

    Private Sub ofdDllImportaLocal_FileOk(sender As Object, e As ComponentModel.CancelEventArgs) Handles ofdDllImportaLocal.FileOk
        SalvarDllSatLocal()
    End Sub

    Private Sub cmbFabricante_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFabricante.SelectedIndexChanged
        HabilitaCamposOutrosFabricantes()
    End Sub

    Private Sub btnDllBaixaProvedor_Click(sender As Object, e As EventArgs) Handles btnDllBaixaProvedor.Click
        BaixarDllSat()
    End Sub

    Private Sub lupEmpresas_EditValueChanged(sender As Object, e As EventArgs) Handles lupEmpresas.EditValueChanged
        CarregaCampocertificado()
    End Sub

    Private Sub chkNaoUsarGerenciadorSat_CheckedChanged(sender As Object, e As EventArgs) Handles chkNaoUsarGerenciadorSat.CheckedChanged
        HabilitaCampoGerenciador()
    End Sub

    ''' <summary>
    ''' One handler serves both the series and number boxes.
    ''' </summary>
    Private Sub txtNfceSerie_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNfceSerie.KeyPress, txtNFCeNumero.KeyPress
        e.KeyChar = UtilitariosDll.SomenteNumeros(e)
    End Sub

    Private Sub txtNFCeNumero_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNFCeNumero.KeyDown
        ' Enter in the number box saves the NFC-e numbering just as the save button does.
        If e.KeyCode = Keys.Enter Then GravarNFCe()
    End Sub

    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click
        GravarNFCe()

    End Sub

    ''' <summary>
    ''' Principal acts on the main certificate; the buttons further down pass NFCeNFe for the
    ''' multi-NFC-e certificate.
    ''' </summary>
    Private Sub btnExcluirCertificado_Click(sender As Object, e As EventArgs) Handles btnExcluirCertificado.Click
        ExcluirCertificado(Enuns.ConfigMultNFCe.Principal)
    End Sub

    Private Sub btnTesteCertificado_Click(sender As Object, e As EventArgs) Handles btnTesteCertificado.Click
        TesteCertificado(Enuns.ConfigMultNFCe.Principal)
    End Sub

    Private Sub txtNFeSerie_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNFeSerie.KeyPress, txtNFeNumero.KeyPress
        e.KeyChar = UtilitariosDll.SomenteNumeros(e)
    End Sub

    Private Sub btnGravaNFe_Click(sender As Object, e As EventArgs) Handles btnGravaNFe.Click
        GravaNFe()
    End Sub

    Private Sub cboCertificadoModelo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCertificadoModelo.SelectedIndexChanged
        HabilitaCamposCertificaoA1()
    End Sub

    Private Sub chkMultSat_CheckedChanged(sender As Object, e As EventArgs) Handles chkMultSat.CheckedChanged
        ' The cast uses the sender, so this handler only works with CheckEdit controls; the
        ' Nothing check skips the call when sender is Nothing.
        Dim obj As DevExpress.XtraEditors.CheckEdit = CType(sender, DevExpress.XtraEditors.CheckEdit)
        If Not IsNothing(obj) Then HabilitarCamposMultiSat(obj.Checked)
    End Sub

    Private Sub btnObterLicencaMultiSat_Click(sender As Object, e As EventArgs) Handles btnObterLicencaMultiSat.Click
        CarregarDadosMultiSat()
    End Sub

    Private Sub btnCopiarCodigoVinculacao_Click(sender As Object, e As EventArgs) Handles btnCopiarCodigoVinculacao.Click
        ' Clipboard.SetText throws on an empty string, so the copy is skipped while no link code
        ' has been obtained.
        If Not String.IsNullOrEmpty(lblCodigoVinculacao.Text) Then
            Clipboard.SetText(lblCodigoVinculacao.Text)
        End If
    End Sub

    Private Sub txtNfseSerie_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNfseNumero.KeyPress, txtNfseSerie.KeyPress
        e.KeyChar = UtilitariosDll.SomenteNumeros(e)
    End Sub

    Private Sub btnNfseSalvar_Click(sender As Object, e As EventArgs) Handles btnNfseSalvar.Click
        GravarNFSe()
    End Sub

    Private Sub txtLote_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtLote.KeyPress
        e.KeyChar = UtilitariosDll.SomenteNumeros(e)
    End Sub

    ''' <summary>
    ''' Changing the emission standard re-evaluates the offline controls.
    ''' </summary>
    Private Sub cboPadraoEmissao_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPadraoEmissao.SelectedIndexChanged
        HabilitarOfflineStyle()
    End Sub

    Private Sub chkNfceOff_CheckedChanged(sender As Object, e As EventArgs) Handles chkNfceOff.CheckedChanged

    End Sub

    ''' <summary>
    ''' Toggling multi-NFC-e enables or disables its fields, which ValidaCamposNFCe checks only
    ''' while the option is on.
    ''' </summary>
    Private Sub chkHabilitaMultNFCe_CheckedChanged(sender As Object, e As EventArgs) Handles chkHabilitaMultNFCe.CheckedChanged
        HabilitaCamposMultNFCe()
    End Sub

    Private Sub btnConsultaNFCe_Click(sender As Object, e As EventArgs) Handles btnConsultaLicencaNFCe.Click
        ConsultaLicenca()
    End Sub

    ''' <summary>
    ''' The open, test and delete buttons for the multi-NFC-e certificate reuse the main certificate
    ''' routines with the NFCeNFe selector.
    ''' </summary>
    Private Sub btnAbrirCertMultNFCe_Click(sender As Object, e As EventArgs) Handles btnAbrirCertMultNFCe.Click
        SelecionaCertificado(Enuns.ConfigMultNFCe.NFCeNFe)
    End Sub

    Private Sub btnConfrmaCertMultNFCe_Click(sender As Object, e As EventArgs) Handles btnConfrmaCertMultNFCe.Click
        TesteCertificado(Enuns.ConfigMultNFCe.NFCeNFe)
    End Sub

    Private Sub btnExcluirCertMultNFCe_Click(sender As Object, e As EventArgs) Handles btnExcluirCertMultNFCe.Click
        ExcluirCertificado(Enuns.ConfigMultNFCe.NFCeNFe)
    End Sub

 
End Class
