' Manages the digital-certificate and SAT sections of the fiscal NFC-e/NF-e settings form: loading
' and choosing the certificate for the selected store, enabling or disabling dependent fields, and
' running SAT link and activation steps. Certificate loading builds a temporary cls_configuracao
' in the shared configuracoes field and releases it when done. The SAT operations create a
' GwFiscal.Emissor.Funcoes in the shared fiscal field and set it back to Nothing on every exit
' path. Activation and DLL download call Gravar(False) first, and the SAT DLL import expects
' DialogoImportarDllLocal to have filled ofdDllImportaLocal before SalvarDllSatLocal reads it.
Imports MireVel.Configuracao
Imports MireVel
Imports DevExpress.XtraEditors.Controls
Imports System.IO
Imports GwConfiguracoes.mdl_config_store
Imports GwConfiguracoes.SAT
Imports System.Runtime.InteropServices

Partial Public Class frm_fiscal_nfce_nfe
    Inherits Form


#Region "DECLARAÇÃO DE VARIAVEIS "

#End Region

#Region "FUNÇÕES CERTIFICADO"

    ''' <summary>
    ''' Refreshes the certificate panel for the store chosen in lupEmpresas. It resets the fields to
    ''' the blank A1/A3 state, loads the store's NF-e data, then fills the fields from the stored
    ''' certificate settings.
    ''' </summary>
    Public Sub CarregaCampocertificado()
        Try
            ' No store selected (ItemIndex -1) means nothing is loaded and the fields keep their
            ' previous contents.
            If lupEmpresas.ItemIndex < 0 Then
                Exit Sub
            End If
            lciSenhaCertificado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            lciCertificadoSerial.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            cboCertificadoModelo.Enabled = True
            ' The configuration object lives only for this call. It is set back to Nothing at the
            ' end and in the Catch, so other methods cannot rely on it afterwards.
            configuracoes = New cls_configuracao
            txtNomeContainer.Text = ""
            txtNomeProvedor.Text = ""
            txtTipoCertificado.Text = ""
            txtSerial.Text = ""
            btnExcluirCertificado.Enabled = False
            btnTesteCertificado.Enabled = False
            LayoutControlGroup3.Text = "Certificado A1/A3"
            configuracoes.FiscalNfceNfe.IdLoja = lupEmpresas.GetColumnValue("IdLoja")
            CarregaDadosNFe(configuracoes.FiscalNfceNfe.IdLoja)
            ' When CarregaCamposCertificado returns False, the reset state above stays: both
            ' buttons disabled and the fields empty.
            If configuracoes.FiscalNfceNfe.CarregaCamposCertificado() Then
                ' Reading the certificate details can show message boxes for a CNPJ mismatch or an
                ' expired certificate, so this happens only when a certificate path is stored.
                If Not String.IsNullOrEmpty(configuracoes.FiscalNfceNfe.CaminhoCertificado) Then
                    CarregaInformacaoCertificado(configuracoes.FiscalNfceNfe.IdLoja)
                End If
                cboCertificadoModelo.Enabled = True
                ' The A1/A3 branch follows the model saved in the global DLL configuration, not
                ' the current value of cboCertificadoModelo.
                If mdl_formulario.configuracaoDll.Geral.CertificadoModelo = GwEnum.Enuns.CertificadoModelo.A1 Then
                    lciCertificadoCaminho.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciSenhaCertificado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    txtTipoCertificado.Text = configuracoes.FiscalNfceNfe.CaminhoCertificado
                    ' For A1, the delete and test buttons depend on a stored file path. In the
                    ' other branch they are always enabled once the settings load.
                    If Not String.IsNullOrEmpty(configuracoes.FiscalNfceNfe.CaminhoCertificado) Then
                        btnExcluirCertificado.Enabled = True
                        btnTesteCertificado.Enabled = True
                    End If
                Else
                    lciCertificadoCaminho.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lciSenhaCertificado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciCertificadoSerial.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                    txtSerial.Text = mdl_formulario.configuracaoDll.Geral.CertificadoSerial
                    txtNomeProvedor.Text = mdl_formulario.configuracaoDll.Geral.CertificadoSenha
                    btnExcluirCertificado.Enabled = True
                    btnTesteCertificado.Enabled = True
                End If

            End If
            configuracoes = Nothing
        Catch ex As Exception
            configuracoes = Nothing
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Carrega caracteristicas do certificado digital da loja especificada, exibindo na tela as principais informações
    ''' </summary>
    ''' <param name="idlojaCert"></param>
    Public Sub CarregaInformacaoCertificado(idlojaCert As Long)
        Try
            Dim licencaGW_Cert As New GwLicenca.Gw.Licenca
            Dim FiscalCert As New GwFiscal.Emissor.Funcoes

            licencaGW_Cert.ObterDadosLicenca()
            licencaGW_Cert.AlteraDadosEmpresa(idlojaCert)

            ' Gets the CNPJ and expiry date of the store's installed certificate so they can be
            ' compared with the license data loaded just above.
            Dim certificado As ACBrLib.Core.DFe.InfoCertificado = FiscalCert.GetInfoCertificado(idlojaCert)

            ' The group caption shows the certificate CNPJ, the license CNPJ of the first client
            ' entry, and the expiry date together, so a mismatch can be seen without a dialog.
            LayoutControlGroup3.Text = "Cnpj Certificado: " + certificado.CNPJ + _
                " Licença: " + licencaGW_Cert.Cliente(0).DadosFiscais.Cnpj + _
                " Vencimento: " + certificado.Vencimento
            ' The two checks are independent, so an expired certificate with the wrong CNPJ shows
            ' two error boxes in a row.
            If certificado.CNPJ <> licencaGW_Cert.Cliente(0).DadosFiscais.Cnpj Then
                System.Windows.Forms.MessageBox.Show("Cnpj do certificado é diferente ao cnpj da licença!", "Gw", _
                    System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            End If
            If certificado.Vencimento < Date.Now Then
                System.Windows.Forms.MessageBox.Show("Certificado Vencido!", "Gw", _
                    System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            End If
            licencaGW_Cert = Nothing
            FiscalCert = Nothing
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' For model A1 the user picks a .pfx file, and destino decides which field receives the path:
    ''' the main SEFAZ field or the multi-NFC-e contingency field. Any other model reads the serial
    ''' number from the fiscal library's certificate list instead.
    ''' </summary>
    Public Sub SelecionaCertificado(destino As GwEnum.Enuns.ConfigMultNFCe)
        Try
            Using dialogoSelecionar As New OpenFileDialog
            If cboCertificadoModelo.Text = "A1" Then
                ' The password field is hidden first and made visible again only after a file is
                ' confirmed for SEFAZ, so cancelling the dialog leaves it hidden.
                lciSenhaCertificado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                dialogoSelecionar.RestoreDirectory = True
                dialogoSelecionar.Title = "Selecione o certificado com extensão .pfx"
                dialogoSelecionar.Filter = "files (*.pfx)|*.pfx|All files (*.*)|*.*"
                dialogoSelecionar.CheckFileExists = True
                dialogoSelecionar.CheckPathExists = True
                If dialogoSelecionar.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Select Case destino
                        Case GwEnum.Enuns.ConfigMultNFCe.SEFAZ
                            lciSenhaCertificado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                            txtTipoCertificado.Text = dialogoSelecionar.FileName
                        Case GwEnum.Enuns.ConfigMultNFCe.Contigencia
                            lciSenhaCertificadoMultNFCe.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                            lblCaminhoCertificadoMultNFCe.Text = dialogoSelecionar.FileName
                    End Select
                End If
            Else
                ' The shared fiscal object is created only when missing, so an instance left by
                ' another step is reused here.
                If IsNothing(fiscal) Then
                    fiscal = New GwFiscal.Emissor.Funcoes
                End If

                Dim listaCarregada As GwEnum.Retorno.CertificadoDados
                listaCarregada = fiscal.ObterListaCertificado()
                ' When the certificate list returns Nothing, for example if no certificate is
                ' chosen, the serial field keeps its old value.
                If Not IsNothing(listaCarregada) Then
                    txtSerial.Text = listaCarregada.numeroSerie
                End If
            End If
            End Using
        Catch ex As Exception
            configuracoes = Nothing
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

#End Region

#Region "FUNÇÕES PARA VALIDADE DOS CAMPOS"

    ''' <summary>
    ''' Turning off electronic receipts also unchecks SAT, the no-manager option and NFC-e, so a
    ''' disabled option is never left checked. The PC limit field is enabled or disabled along with
    ''' them.
    ''' </summary>
    Public Sub HabilitaCamposCupomEletronico()
        Try
            If chkCupomEletronico.CheckState = CheckState.Checked Then
                chkHabilitaSat.Enabled = True
                chkNaoUsarGerenciadorSat.Enabled = True
                chkHabilitaNfce.Enabled = True
                txtLimitePC.Enabled = True
            Else
                chkHabilitaSat.Enabled = False
                chkHabilitaSat.CheckState = CheckState.Unchecked
                chkNaoUsarGerenciadorSat.Enabled = False
                chkNaoUsarGerenciadorSat.CheckState = CheckState.Unchecked
                chkHabilitaNfce.Enabled = False
                chkHabilitaNfce.CheckState = CheckState.Unchecked
                txtLimitePC.Enabled = False
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub HabilitaCamposNFCe()
        Try
            ' NFC-e and SAT are mutually exclusive: checking NFC-e unchecks SAT, and multi-NFC-e
            ' is only available while NFC-e is on.
            If chkHabilitaNfce.Checked Then
                chkHabilitaSat.Checked = False
                chkHabilitaMultNFCe.Enabled = True
            Else
                chkHabilitaMultNFCe.Enabled = False
            End If
            ' The issue-mode combo is cleared before the two entries are added, so calling this
            ' repeatedly never duplicates items.
            cboPadraoEmissao.Properties.Items.Clear()
            cboPadraoEmissao.Properties.Items.Add("SEFAZ")
            cboPadraoEmissao.Properties.Items.Add("CONTIGENCIA")

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub HabilitaCamposSat()
        Try
            ' Checking SAT turns off NFC-e and NFC-e homologation and moves focus to the
            ' manufacturer combo. Unchecking disables the SAT group and clears SAT homologation so
            ' it is not kept while hidden.
            If chkHabilitaSat.Checked = True Then
                chkHabilitaNfce.Checked = False
                chkNfceHomologacao.Checked = False
                grupoSat.Enabled = True
                Me.chkHabilitaSatHomologacao.Enabled = True
                Me.cmbFabricante.Focus()
            Else
                grupoSat.Enabled = False
                chkHabilitaSatHomologacao.Checked = False
            End If

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub HabilitaCampoGerenciador()
        Try
            ' The server text is cleared on every change. The field is enabled only when the
            ' no-manager box is fully unchecked, so the indeterminate state also disables it.
            txtServidor.Text = ""
            txtServidor.Enabled = IIf(chkNaoUsarGerenciadorSat.CheckState <> CheckState.Unchecked, False, True)
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Requests a SAT link code for the store. With multi-SAT enabled, the store id comes from the
    ''' cash-register configuration and the multi-SAT labels and license key must be filled in
    ''' first.
    ''' </summary>
    Public Sub ObterCodigoVinculacao()
        Try
            Dim idLoja As Long = licenca.Cliente(0).DadosFiscais.IdLoja
            If configuracaoDll.Caixa.HabilitarMultiSat Then
                idLoja = configuracaoDll.Caixa.IdlojaMultiSat
                ' The first failing check shows a warning and stops. For example, label text "abc"
                ' fails the numeric test and "0" fails the greater-than-zero test, and neither
                ' contacts the SAT.
                If String.IsNullOrEmpty(Me.lblIdLojaMultiSat.Text) Then
                    MessageBox.Show(Me, "Id da loja não carregada para multi sat!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                ElseIf Not IsNumeric(Me.lblIdLojaMultiSat.Text) Then
                    MessageBox.Show(Me, "Id da loja não é válido para multi sat!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                ElseIf CLng(Me.lblIdLojaMultiSat.Text) <= 0 Then
                    MessageBox.Show(Me, "Id da loja não é válido para multi sat!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                ElseIf String.IsNullOrEmpty(Me.txtLicencaGwMultiSat.Text) Then
                    MessageBox.Show(Me, "Chave de liceça Gw não informada!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Me.txtLicencaGwMultiSat.Focus()
                    Exit Sub
                ElseIf String.IsNullOrEmpty(Me.lblCnpjMultiSat.Text) Then
                    MessageBox.Show(Me, "CNPJ do emitente não informado!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                ElseIf Not IsNumeric(Me.lblIdLojaMultiSat.Text) Then
                    MessageBox.Show(Me, "Id da loja Multi Sat inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            End If

            ' Both SAT buttons are disabled while the request runs. DoEvents lets the "Aguarde..."
            ' caption paint before the blocking call.
            Me.btnObterCodigoVinculacao.Enabled = False
            Me.btnAssociarSodtware.Enabled = False
            fiscal = New GwFiscal.Emissor.Funcoes
            Me.lciCodigoVinculacao.Text = "Aguarde..."
            Application.DoEvents()
            ' On failure the caption and buttons are restored before the error message, so the
            ' user can try again.
            If Not fiscal.Sat.ObterCodigoVinculacao(idLoja) Then
                Me.lciCodigoVinculacao.Text = "Código de Vinculação"
                Me.btnObterCodigoVinculacao.Enabled = True
                Me.btnAssociarSodtware.Enabled = True
                fiscal = Nothing
                MsgBox("Não foi possível gerar o código de vinculação!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            Me.lblCodigoVinculacao.Text = fiscal.Sat.CodigoVinculacao
            fiscal = Nothing
            ' With multi-SAT checked, the multi-SAT data is reloaded after a new code is generated
            ' so the screen shows it.
            If Me.chkMultSat.Checked Then
                CarregarDadosMultiSat()
            End If
            Me.lciCodigoVinculacao.Text = "Código de Vinculação"
            Me.btnAssociarSodtware.Enabled = True
            Me.btnObterCodigoVinculacao.Enabled = True
            MsgBox("Código gerado com sucesso!", MsgBoxStyle.Information, "Gw")

        Catch ex As Exception

            Me.lciCodigoVinculacao.Text = "Código de Vinculação"
            fiscal = Nothing
            Me.btnAssociarSodtware.Enabled = True
            Me.btnObterCodigoVinculacao.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Links the SAT to the software using the activation code in the form and the current store
    ''' id. The settings are saved first, and nothing is attempted if saving fails.
    ''' </summary>
    Public Sub VinculacaoSat()
        Try
            If Not Gravar(False) Then
                Exit Sub
            End If
            Me.btnAssociarSodtware.Enabled = False
            Me.lciCodigoVinculacao.Text = "Aguarde vinculando sat..."
            Application.DoEvents()
            fiscal = New GwFiscal.Emissor.Funcoes
            fiscal.Sat.CodigoAtivacao = txtCodigoAtivacao.Text
            fiscal.Sat.IdLoja = DadosEmpresa.IdLoja
            If Not fiscal.Sat.VincularSat() Then
                Me.lciCodigoVinculacao.Text = "Código de Vinculação"
                Me.btnAssociarSodtware.Enabled = True
                ' The SAT response text is included in the error so the device's reason is visible
                ' to the user.
                MsgBox("Ocorreu um erro na vinculação do Sat!" + vbCrLf + fiscal.Sat.Resposta + vbCrLf, MsgBoxStyle.Critical, "Gw")
                fiscal = Nothing
                Exit Sub
            End If
            Me.btnAssociarSodtware.Enabled = True
            Me.lciCodigoVinculacao.Text = "Código de Vinculação"
            fiscal = Nothing
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
        Catch ex As Exception
            Me.btnAssociarSodtware.Enabled = True
            Me.lciCodigoVinculacao.Text = "Código de Vinculação"
            fiscal = Nothing
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enables or disables the five SAT homologation fields together based on the checkbox, then
    ''' refills them with the manufacturer's test values. Those values are written whether the box
    ''' is checked or not.
    ''' </summary>
    Public Sub HabilitacampoSatHomologacao()
        Try
            Dim estadoCampo As Boolean = chkHabilitaSatHomologacao.Checked

            txtAssinaturaSatHomologa.Enabled = estadoCampo
            txtCnpjSatClienteHomologa.Enabled = estadoCampo
            txtCnpjSatHomologa.Enabled = estadoCampo
            txtIeClienteHomologa.Enabled = estadoCampo
            txtImClienteHomologa.Enabled = estadoCampo
            ConfiguraModeloHomologacaoSat()

            txtCnpjSatHomologa.Focus()

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub ConfiguraModeloHomologacaoSat()
        Try
            ' DIMEP and TANCA get fixed test identifiers. Any other manufacturer leaves the CNPJ,
            ' IE and IM fields as they were, while the signature text below is always overwritten.
            Select Case cmbFabricante.Text
                Case "DIMEP"
                    txtCnpjSatHomologa.Text = "16716114000172"
                    txtCnpjSatClienteHomologa.Text = "61099008000141"
                    txtIeClienteHomologa.Text = "111111111111"
                    txtImClienteHomologa.Text = ""
                Case "TANCA"
                    txtCnpjSatHomologa.Text = "16716114000172"
                    txtCnpjSatClienteHomologa.Text = "08723218000186"
                    txtIeClienteHomologa.Text = "149626224113"
                    txtImClienteHomologa.Text = "12345678"
            End Select

            txtAssinaturaSatHomologa.Text = "SGR-SAT SISTEMA DE GESTAO E RETAGUARDA DO SAT"
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub DialogoImportarDllLocal()
        Try

            ' Only configures and opens the dialog; the selection is left in ofdDllImportaLocal
            ' for SalvarDllSatLocal to read.
            ofdDllImportaLocal.Multiselect = True
            ofdDllImportaLocal.Title = "Selecionar Arquivos"
            ofdDllImportaLocal.InitialDirectory = "C:\"
            ofdDllImportaLocal.Filter = "Bibliotecas (*.dll;*.xml;*.ini)|*.dll;*.xml;*.ini"
            ofdDllImportaLocal.CheckFileExists = True
            ofdDllImportaLocal.CheckPathExists = True
            ' Restricts the picker to DLL, XML and INI files and allows several files to be chosen
            ' at once.
            ofdDllImportaLocal.FilterIndex = 2
            ofdDllImportaLocal.RestoreDirectory = True
            ofdDllImportaLocal.AllowDragDrop = False
            ofdDllImportaLocal.FileName = ""
            ofdDllImportaLocal.UseParentFormIcon = True
            ofdDllImportaLocal.ShowDialog()

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the files chosen in ofdDllImportaLocal into the application folder, but only if one
    ''' of them is named SAT.DLL in any letter case.
    ''' </summary>
    Public Sub SalvarDllSatLocal()
        Try

            ' SafeFileNames and FileNames are parallel arrays, so index f gives the bare name and
            ' the full source path of the same file.
            Dim resultadoDialogo() As String = ofdDllImportaLocal.SafeFileNames
            Dim caminhosDialogo() As String = ofdDllImportaLocal.FileNames
            Dim diretorioFinal As String
            Dim arquivoNome As String

            If resultadoDialogo.Length = 0 Then
                MsgBox("Arquivo SAT.dll não encontrado!", MsgBoxStyle.Critical, "GW")
                Exit Sub
            End If
            ' The search stops at the first match. For example, choosing "config.ini" and
            ' "sat.dll" matches at index 1. Choosing only "config.ini" reaches the last index with
            ' no match and stops with the error.
            For a As Integer = 0 To resultadoDialogo.Length - 1
                If UCase(resultadoDialogo(a)) = "SAT.DLL" Then
                    Exit For
                End If
                If resultadoDialogo(a) <> "SAT.DLL" And a = resultadoDialogo.Length - 1 Then
                    MsgBox("Arquivo SAT.dll não encontrado!", MsgBoxStyle.Critical, "GW")
                    Exit Sub
                End If
            Next

            ' Existing files with the same name in the application folder are overwritten. If
            ' there is no selection, the import stops before this loop and no success is shown.
            For f As Integer = 0 To resultadoDialogo.Length - 1
                ' The target is the bare file name under Application.StartupPath, so the files
                ' land beside the executable whatever folder they came from.
                diretorioFinal = Application.StartupPath + "\" + resultadoDialogo(f)
                arquivoNome = caminhosDialogo(f)
                File.Copy(arquivoNome, diretorioFinal, True)
            Next

            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' "OUTROS" swaps the standard model layout for the other-models layout. The model combo and
    ''' homologation fields are then rebuilt for the new manufacturer.
    ''' </summary>
    Public Sub HabilitaCamposOutrosFabricantes()
        Try

            If UCase(cmbFabricante.Text) = "OUTROS" Then
                layoutModeloSat.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                layoutOutrosModelos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            Else
                layoutModeloSat.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                layoutOutrosModelos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

            ' The combo must be repopulated before the homologation step, because that step reads
            ' cmbFabricante to choose its test values.
            PreenchecomboModeloSat()
            HabilitacampoSatHomologacao()
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the model list for the manufacturer in any letter case and preselects the first
    ''' model. A manufacturer not listed, such as "OUTROS", leaves the list empty and the text
    ''' blank.
    ''' </summary>
    Public Sub PreenchecomboModeloSat()
        Try
            Dim fabricante As String
            cmbModeloSat.Properties.Items.Clear()
            cmbModeloSat.Text = ""
            fabricante = UCase(cmbFabricante.Text)
            Select Case fabricante
                Case "DIMEP"
                    Me.cmbModeloSat.Properties.Items.Add("D SAT")
                    Me.cmbModeloSat.Properties.Items.Add("D SAT 2.0")
                    Me.cmbModeloSat.Text = "D SAT"
                Case "BEMATECH"
                    Me.cmbModeloSat.Properties.Items.Add("RB 1000")
                    Me.cmbModeloSat.Properties.Items.Add("RB 2000")
                    Me.cmbModeloSat.Text = "RB 1000"
                Case "ELGIN"
                    Me.cmbModeloSat.Properties.Items.Add("LINKER")
                    Me.cmbModeloSat.Properties.Items.Add("LINKER II")
                    Me.cmbModeloSat.Text = "LINKER"
                Case "TANCA"
                    Me.cmbModeloSat.Properties.Items.Add("TS 1000")
                    Me.cmbModeloSat.Text = "TS 1000"
                Case "SWEDA"
                    Me.cmbModeloSat.Properties.Items.Add("SS 1000")
                    Me.cmbModeloSat.Properties.Items.Add("SS 2000")
                    Me.cmbModeloSat.Text = "SS 1000"
                Case "URANO"
                    Me.cmbModeloSat.Properties.Items.Add("SAT UR")
                    Me.cmbModeloSat.Properties.Items.Add("USAT")
                    Me.cmbModeloSat.Text = "SAT UR"
                Case "GERTEC"
                    Me.cmbModeloSat.Properties.Items.Add("GERSAT")
                    Me.cmbModeloSat.Text = "GERSAT"
            End Select
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the SAT listing dialog and, unless it was cancelled, saves the form settings with
    ''' Gravar(False).
    ''' </summary>
    Public Sub BaixarDllSat()
        Try
            If form_fiscal_listagem_sat.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            If Not Gravar(False) Then
                Exit Sub
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

#End Region

End Class
