' Loads and shows the fiscal settings screen for the SAT coupon, NFC-e, NF-e and NFS-e, and
' controls which parts of it are visible. The constructor makes sure the utility and configuration
' helpers stored in mdl_formulario exist. NovoFormLoad is the entry point: it reads the license,
' fills the store lookup and the fixed combo lists, loads the saved values with CarregaCampos, and
' only then adjusts which fields are enabled and visible. CarregaCampos combines two sources: the
' shared configuracaoDll for the multi-NFC-e, NFS-e, NF-e and MultiSat data, and a short-lived
' cls_configuracao for the SAT and NFC-e data. Every method logs its exceptions through
' ErroGeral.GravaErro and does not rethrow them, so a failure leaves the form only partly filled.
Imports GwCadastro
Imports GwEnum.Enuns
Imports GwLicenca
Imports DevExpress.XtraEditors

Partial Public Class frm_fiscal_nfce_nfe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' License data for this form instance, filled in by NovoFormLoad. Cliente(0) is treated as the
    ''' current store by NovoFormLoad, CarregaEmpresas and CarregaCampos, so those reads depend on
    ''' ObterDadosLicenca having run first.
    ''' </summary>
    Dim licenca As New GwLicenca.Gw.Licenca

    ''' <summary>
    ''' Creates each helper only when it is missing, so an instance that already exists in
    ''' mdl_formulario is reused rather than replaced.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        If IsNothing(mdl_formulario.UtilitariosDll) Then
            mdl_formulario.UtilitariosDll = New CytaRio.Funcoes
        End If

        If IsNothing(mdl_formulario.configuracaoDll) Then
            mdl_formulario.configuracaoDll = New MireVel.Configuracao.Funcoes
        End If

    End Sub

#Region "Sub And Funcions"

    ''' <summary>
    ''' The order matters: combos are filled before CarregaCampos so that loaded values overwrite
    ''' their defaults, and the enable/visibility steps run after the load.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try

            ' Must run before CarregaEmpresas and CarregaCampos, which both read
            ' licenca.Cliente(0).
            licenca.ObterDadosLicenca()

            CarregaEmpresas()
            PreencheComboFabricante()
            LimparCamposMultiSat()

            CarregaCampos()
            HabilitaCamposCupomEletronico()
            HabilitaCamposSat()
            HabilitaCamposNFCe()
            HabilitaCamposCertificaoA1()
            MostraCamposHomologacao()
            ' Passes the state loaded by CarregaCampos. chkMultSat is only set there when MultiSat
            ' is enabled in the configuration; otherwise it keeps its designer state.
            HabilitarCamposMultiSat(chkMultSat.Checked)

            ' The NFS-e tab is shown only when the first licensed store has one of these three
            ' IdLoja values; any other store keeps the tab's designer visibility. If Cliente is
            ' empty, this line throws, and the remaining steps, including focusing the first check
            ' box, are skipped.
            If licenca.Cliente(0).DadosFiscais.IdLoja = 1674 Or licenca.Cliente(0).DadosFiscais.IdLoja = 2 Or licenca.Cliente(0).DadosFiscais.IdLoja = 13 Then
                tabNFSe.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If

            HabilitaCamposMultNFCe()

            chkCupomEletronico.Select()

        Catch ex As Exception
            ' Any failure in the load sequence is logged and the form stays open in whatever state
            ' it reached.
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each homologation flag is read from the SERVIDOR section with a default of "0", and only the
    ''' exact text "1" reveals the matching layout items. The method only ever shows items and never
    ''' hides them.
    ''' </summary>
    Public Sub MostraCamposHomologacao()
        Try

            If UtilitariosDll.LeArquivoINI("", "SERVIDOR", "HOMOLOGA SAT", "0") = "1" Then
                layoutChkSatHomologacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlItem12.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlItem19.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlItem22.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlItem24.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            End If

            If UtilitariosDll.LeArquivoINI("", "SERVIDOR", "HOMOLOGA NFCE", "0") = "1" Then
                LayoutControlItem29.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If

            If UtilitariosDll.LeArquivoINI("", "SERVIDOR", "HOMOLOGA NFE", "0") = "1" Then
                LayoutControlItem38.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If


        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the configuration helper for the given store id and copies its NF-e values into the
    ''' form. Because the helper is shared, later reads of configuracaoDll see this store's
    ''' configuration instead of the one CarregaCampos loaded with id 0.
    ''' </summary>
    Public Sub CarregaDadosNFe(ByVal idLojaNfe As Long)
        Try
            Call configuracaoDll.ObterConfiguracao(idLojaNfe)

            chkNFeHomologacao.Checked = configuracaoDll.Geral.NfeHomologacao
            txtNFeSerie.Text = configuracaoDll.Geral.NfeSerie
            txtNFeNumero.Text = configuracaoDll.Geral.NfeNumero
            ' The batch box is filled from the NFseLote property.
            txtLote.Text = configuracaoDll.Geral.NFseLote
            ' The stored model is converted to text so it matches the A1/A3 items added in
            ' PreencheComboFabricante.
            cboCertificadoModelo.Text = configuracaoDll.Geral.CertificadoModelo.ToString
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the lookup from every licensed client in LicencaGw, but picks the initial row using
    ''' the IdLoja of licenca.Cliente(0).
    ''' </summary>
    Public Sub CarregaEmpresas()
        Try
            Dim EmpresaFiscal As New List(Of GwLicenca.cls_dados_gerais.cls_dados_fiscais)
            For x As Integer = 0 To LicencaGw.Cliente.Count - 1
                EmpresaFiscal.Add(LicencaGw.Cliente(x).DadosFiscais)
            Next

            ' The data source and columns are cleared first so that repeated calls do not stack
            ' duplicate columns.
            lupEmpresas.Properties.DataSource = Nothing
            lupEmpresas.Properties.Columns.Clear()
            lupEmpresas.Properties.NullText = "Selecione uma Empresa"

            lupEmpresas.Properties.DataSource = EmpresaFiscal
            lupEmpresas.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            ' Both the value and the display member are Fantasia, so the editor's value is the
            ' trade name rather than IdLoja. Two stores with the same trade name therefore give
            ' the same value.
            lupEmpresas.Properties.ValueMember = "Fantasia"
            lupEmpresas.Properties.DisplayMember = lupEmpresas.Properties.ValueMember
            lupEmpresas.Properties.Columns.Add(New Controls.LookUpColumnInfo("IdLoja", "LOJA"))
            lupEmpresas.Properties.Columns.Add(New Controls.LookUpColumnInfo("Fantasia"))
            lupEmpresas.Properties.Columns.Add(New Controls.LookUpColumnInfo("RazaoSocial", "Razão Social"))

            ' The selection is only attempted when at least one client was listed.
            If EmpresaFiscal.Count > 0 Then
                lupEmpresas.ItemIndex = lupEmpresas.Properties.GetDataSourceRowIndex("IdLoja", licenca.Cliente(0).DadosFiscais.IdLoja)
            End If

            lupEmpresas.Properties.BestFit()

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' When NFC-e is turned off, homologation is also unchecked and disabled, so a disabled NFC-e
    ''' never stays flagged for homologation. Focus moves to the first relevant field in each case.
    ''' </summary>
    Public Sub HabilitaCampos()
        Try
            If chkHabilitaNfce.Checked = True Then
                layoutGrupoNfce.Enabled = True
                chkNfceHomologacao.Enabled = True
                txtIdCsc.Focus()
            Else
                chkNfceHomologacao.Enabled = False
                chkNfceHomologacao.Checked = False
                layoutGrupoNfce.Enabled = False
                txtTipoCertificado.Focus()
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the NFS-e regime, certificate model and SAT manufacturer combos and sets their
    ''' defaults; CarregaCampos later replaces these defaults with saved values when they exist.
    ''' </summary>
    Public Sub PreencheComboFabricante()
        Try
            cboNfseRegime.Properties.Items.Clear()
            ' Each item's text comes from CarregaRegimeTributario, the same conversion
            ' CarregaCampos uses for the saved regime, so the loaded text matches one of these
            ' entries.
            cboNfseRegime.Properties.Items.Add(UtilitariosDll.CarregaRegimeTributario(RegimeTributario.Nenhum))
            cboNfseRegime.Properties.Items.Add(UtilitariosDll.CarregaRegimeTributario(RegimeTributario.SimplesNacional))
            cboNfseRegime.Properties.Items.Add(UtilitariosDll.CarregaRegimeTributario(RegimeTributario.SimplesNacionalExcessoSublimiteReceitaBruta))
            cboNfseRegime.Properties.Items.Add(UtilitariosDll.CarregaRegimeTributario(RegimeTributario.MicroempresaMunicipal))
            cboNfseRegime.Properties.Items.Add(UtilitariosDll.CarregaRegimeTributario(RegimeTributario.Estimativa))
            cboNfseRegime.Properties.Items.Add(UtilitariosDll.CarregaRegimeTributario(RegimeTributario.SociedadeDeProfissionais))
            cboNfseRegime.Properties.Items.Add(UtilitariosDll.CarregaRegimeTributario(RegimeTributario.Cooperativa))
            cboNfseRegime.Properties.Items.Add(UtilitariosDll.CarregaRegimeTributario(RegimeTributario.MicroempreendedorIndividual))
            cboNfseRegime.Properties.Items.Add(UtilitariosDll.CarregaRegimeTributario(RegimeTributario.MicroEmpresarioEmpresaPequenoPorte))
            cboNfseRegime.Properties.Items.Add(UtilitariosDll.CarregaRegimeTributario(RegimeTributario.LucroPresumido))
            cboNfseRegime.Properties.Items.Add(UtilitariosDll.CarregaRegimeTributario(RegimeTributario.LucroReal))
            cboNfseRegime.Properties.Items.Add(UtilitariosDll.CarregaRegimeTributario(RegimeTributario.Imune))
            cboNfseRegime.Properties.Items.Add(UtilitariosDll.CarregaRegimeTributario(RegimeTributario.Isenta))
            cboNfseRegime.Properties.Items.Add(UtilitariosDll.CarregaRegimeTributario(RegimeTributario.PessoaDireitoProvado))
            cboNfseRegime.Properties.Items.Add(UtilitariosDll.CarregaRegimeTributario(RegimeTributario.OptanteSimplesNacional))
            cboNfseRegime.Text = "Nenhum"

            cboCertificadoModelo.Properties.Items.Clear()
            cboCertificadoModelo.Properties.Items.Add("A1")
            cboCertificadoModelo.Properties.Items.Add("A3")
            cboCertificadoModelo.Text = "A1"


            cmbFabricante.Properties.Items.Clear()
            cmbFabricante.Properties.Items.Add("DIMEP")
            cmbFabricante.Properties.Items.Add("ELGIN")
            cmbFabricante.Properties.Items.Add("URANO")
            cmbFabricante.Properties.Items.Add("BEMATECH")
            cmbFabricante.Properties.Items.Add("GERTEC")
            cmbFabricante.Properties.Items.Add("SWEDA")
            cmbFabricante.Properties.Items.Add("TANCA")
            ' "OUTROS" is the choice for which CarregaCampos also copies the saved model into
            ' txtOutrosModelosSat.
            cmbFabricante.Properties.Items.Add("OUTROS")
            cmbFabricante.Text = "DIMEP"
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub

    ''' <summary>
    ''' configuracoes exists only for the duration of this call and is set to Nothing on both the
    ''' success path and the error path. SAT and NFC-e fields load only when their cls_configuracao
    ''' loaders return True.
    ''' </summary>
    Public Sub CarregaCampos()
        Try

            If IsNothing(configuracaoDll) Then
                configuracaoDll = New MireVel.Configuracao.Funcoes
            End If


            ' Only created here if missing; this method does not read it.
            If IsNothing(fiscal) Then
                fiscal = New GwFiscal.Emissor.Funcoes
            End If

            'Chama a DLL configuração para carrega a codigo armazenado na matriz
            Call configuracaoDll.ObterConfiguracao(0)

            ' The multi-NFC-e fields come from the Caixa section of the configuration loaded with
            ' id 0.
            chkHabilitaMultNFCe.Checked = configuracaoDll.Caixa.NfceHabilitaMult

            txtChaveMultNFCe.Text = configuracaoDll.Caixa.NfceChaveLicencaMult

            lblidlojaMultNFCe.Text = configuracaoDll.Caixa.NFCeIdLojaMult

            lblFantasiaMultNFCe.Text = configuracaoDll.Caixa.NFCeFantasiaMult
            lblRazaoMultNFCe.Text = configuracaoDll.Caixa.NFCeRazaoSocialMult
            lblCnpjMultNFCe.Text = configuracaoDll.Caixa.NFCeCnpjMult
            lblieMultNFCe.Text = configuracaoDll.Caixa.NFCeIeMult
            lblimMultNFCe.Text = configuracaoDll.Caixa.NFCeImMult
            txtidCscMultNFCe.Text = configuracaoDll.Caixa.NFCeIdCscMult
            txtCodigoSegMultNFCe.Text = configuracaoDll.Caixa.NFCeCodigoSegurancaMult
            lblCaminhoCertificadoMultNFCe.Text = configuracaoDll.Caixa.NFCeCertificadoMult
            txtSenhaCertificadoMultNFCe.Text = configuracaoDll.Caixa.NFCeSenhaCertificadoMult

            lblEnderecoMult.Text = configuracaoDll.Caixa.NfceDadosMult

            txtNfseNumero.Text = configuracaoDll.Geral.NfseNumero
            txtNfseSerie.Text = configuracaoDll.Geral.NfseSerie
            ' The stored regime is turned into the same text used for the combo items.
            cboNfseRegime.Text = UtilitariosDll.CarregaRegimeTributario(configuracaoDll.Geral.NfseRegimeTributario)
            configuracoes = New cls_configuracao

            ' Both ids must be obtained before the loaders below, which use IdConfigCx for SAT and
            ' IdConfiguracao for NFC-e. IdLoja is taken from the first licensed store.
            configuracoes.ObtemIdConfiguracao()
            configuracoes.ObtemIdConfigCx()
            configuracoes.FiscalNfceNfe.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            chkNFeRegulamentoIcmsPisCofins.Checked = configuracaoDll.Geral.NfeReducaoIcmsPisCofins
            chkMonitoraCnpj.Checked = configuracaoDll.Geral.NfeMonitoraCnpj
            chkDaCiencia.Checked = configuracaoDll.Geral.NfeMonitoraCnpjCiencia

            ' When this returns False, the SAT, NFC-e, homologation, MultiSat and certificate
            ' controls keep their default or designer values.
            If configuracoes.FiscalNfceNfe.CarregaCamposSat(configuracoes.IdConfigCx) Then


                chkNfceOff.Checked = configuracoes.FiscalNfceNfe.NfceOffLine

                chkCupomEletronico.Checked = configuracoes.FiscalNfceNfe.HabilitaCupom

                chkHabilitaSat.Checked = configuracoes.FiscalNfceNfe.HabilitarSat

                cmbFabricante.Text = configuracoes.FiscalNfceNfe.Fabricante

                txtServidor.Text = configuracoes.FiscalNfceNfe.Servidor

                txtCodigoAtivacao.Text = configuracoes.FiscalNfceNfe.CodigoAtivacao

                ' The confirmation box is filled with the same activation code, so the two match
                ' when the form loads.
                txtConfirmacao.Text = configuracoes.FiscalNfceNfe.CodigoAtivacao

                lblCodigoVinculacao.Text = configuracoes.FiscalNfceNfe.CodigoVinculacao

                txtLimitePC.Text = configuracoes.FiscalNfceNfe.LimitePc

                chkNaoUsarGerenciadorSat.CheckState = configuracoes.FiscalNfceNfe.NaoUsarGerenciadorSat

                ' The comparison is case-sensitive against "OUTROS". The model goes into the
                ' free-text box only for that manufacturer, but cmbModeloSat receives it in every
                ' case.
                If configuracoes.FiscalNfceNfe.Fabricante = UCase("OUTROS") Then
                    txtOutrosModelosSat.Text = configuracoes.FiscalNfceNfe.Modelo
                End If

                cmbModeloSat.Text = configuracoes.FiscalNfceNfe.Modelo

                chkHabilitaNfce.Checked = configuracoes.FiscalNfceNfe.HabilitaNfce

                ' This is a second, nested load; the CSC, homologation and emission-pattern fields
                ' change only when it succeeds.
                If configuracoes.FiscalNfceNfe.CarregaCamposNfce(configuracoes.IdConfiguracao) Then

                    ' The CSC id box takes CodigoSeguranca, and the security-code box takes
                    ' CIdToken.
                    txtIdCsc.Text = configuracoes.FiscalNfceNfe.CodigoSeguranca
                    txtCodigoSeguranca.Text = configuracoes.FiscalNfceNfe.CIdToken

                    chkNfceHomologacao.Checked = CBool(configuracoes.FiscalNfceNfe.NfceHomologacao)
                    cboPadraoEmissao.Text = configuracoes.FiscalNfceNfe.PadraoEmissaoNfce

                End If


                ' The NFC-e series and number are read even when the NFC-e load above returned
                ' False.
                txtNfceSerie.Text = configuracoes.FiscalNfceNfe.NfceSerie
                txtNFCeNumero.Text = configuracoes.FiscalNfceNfe.NfceNumero

                chkHabilitaSatHomologacao.Checked = configuracoes.FiscalNfceNfe.HabilitaSatHomologa

                txtCnpjSatHomologa.Text = configuracoes.FiscalNfceNfe.CnpjSatHomologafabricante
                txtCnpjSatClienteHomologa.Text = configuracoes.FiscalNfceNfe.CnpjSatHomologaCliente
                txtIeClienteHomologa.Text = configuracoes.FiscalNfceNfe.IeSatHomologa
                txtImClienteHomologa.Text = configuracoes.FiscalNfceNfe.ImSatHomologa
                txtAssinaturaSatHomologa.Text = configuracoes.FiscalNfceNfe.AssinaturaSatHomologa

                ' The MultiSat values are copied only when MultiSat is enabled. A disabled
                ' configuration leaves these controls, including chkMultSat, as they were.
                If configuracaoDll.Caixa.HabilitarMultiSat = True Then

                    txtLicencaGwMultiSat.Text = configuracaoDll.Caixa.ChaveLicencaGwMultiSat
                    lblCnpjMultiSat.Text = configuracaoDll.Caixa.CnpjMultiSat
                    lblRazaoMultiSat.Text = configuracaoDll.Caixa.RazaoSocialMultiSat
                    lblIeMultiSat.Text = configuracaoDll.Caixa.IeMultiSat
                    lblImMultiSat.Text = configuracaoDll.Caixa.ImMultiSat
                    lblIdLojaMultiSat.Text = configuracaoDll.Caixa.IdlojaMultiSat
                    chkMultSat.Checked = configuracaoDll.Caixa.HabilitarMultiSat


                End If

                ' The certificate fields are loaded last, and only on the successful SAT path.
                CarregaCampocertificado()
            End If

            ' The instance is released so that the next call starts from a new cls_configuracao.
            configuracoes = Nothing
        Catch ex As Exception
            configuracoes = Nothing
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

#End Region

End Class
