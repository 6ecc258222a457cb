' Fills the integration settings form from stored configuration. The constructor builds the app
' grid's columns. NovoForm resets the form in a fixed order: clear the app fields, fill every
' combo with its fixed items and defaults, overwrite those defaults with saved values, enable
' fields, show the app checks, and finally fill the BI store picker. The order matters because
' CarregaConfiguracao assigns combo text that should match the lists CarregaCombos just built, and
' ComboLojasBi reads configuracaoDll, which CarregaConfiguracao creates when it is still Nothing.
' Saved values come from the shared configuracaoDll object and from a cls_configuracao instance
' that lives only for one load.
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Window
Imports DevExpress.XtraEditors.Filtering.Templates


Partial Public Class frm_integracao
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()

        ' Runs after InitializeComponent because it needs grdViewApp and grdControlApp to exist,
        ' and only once per form, so the columns are not added again when NovoForm reloads the
        ' form.
        CriaColunasGrid()
    End Sub

    ''' <summary>
    ''' Each step's exceptions are caught and logged inside that step, so a failing step does not
    ''' stop the later ones. This outer handler logs only what escapes them.
    ''' </summary>
    Public Sub NovoForm()
        Try
            Me.tbIntegracao.SelectedTabPageIndex = 0
            Me.LimparCamposApp()
            Me.CarregaCombos()
            Me.CarregaConfiguracao()
            Me.HabilitaCampos()
            Me.ExibirChecksApp()
            Me.ComboLojasBi()
        Catch ex As Exception
            mdl_formulario.ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the multi-select store picker used for BI export with one row per entry in
    ''' LicencaGw.Cliente. Each row shows the store's trade name and carries its IdLoja as the
    ''' value.
    ''' </summary>
    Public Sub ComboLojasBi()
        Try
            Dim dt As New DataTable
            Dim dt2 As New DataTable
            Dim str As String = ""
            dt.Columns.Add("idloja", GetType(Integer))
            dt.Columns.Add("fantasia", GetType(String))

            cboLojasBi.Properties.SeparatorChar = ";"
            ' Duplicate store IDs would produce duplicate rows here, because nothing filters them.
            For Each r In LicencaGw.Cliente
                dt.Rows.Add(r.DadosFiscais.IdLoja, r.DadosFiscais.Fantasia)
            Next

            cboLojasBi.Properties.DataSource = dt
            cboLojasBi.Properties.DisplayMember = "fantasia"
            cboLojasBi.Properties.ValueMember = "idloja"
            cboLojasBi.Properties.SeparatorChar = ";"
            ' BiLojas is a string of store IDs joined with the ";" separator set on the picker;
            ' for example "1;3" checks the stores whose idloja is 1 and 3. An empty or missing
            ' value leaves every store unchecked.
            If Not String.IsNullOrEmpty(configuracaoDll.Geral.BiLojas) Then
                cboLojasBi.SetEditValue(configuracaoDll.Geral.BiLojas)
            End If
            Return
        Catch ex As Exception
            mdl_formulario.ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Field names used here must match those that OcultarColunasGridApp and CarregaGridApp look
    ''' up, or those lookups will not find their columns.
    ''' </summary>
    Public Sub CriaColunasGrid()
        Try
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(Me.grdViewApp, Me.grdControlApp, True, "id", "ID", DevExpress.Utils.FormatType.Numeric, , , , , , , , , False, , False)
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(Me.grdViewApp, Me.grdControlApp, False, "empresa", "Empresa")
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(Me.grdViewApp, Me.grdControlApp, False, "user_name", "Usuário")
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(Me.grdViewApp, Me.grdControlApp, False, "password", "Password")
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(Me.grdViewApp, Me.grdControlApp, False, "merchant_id", "Merchant Id")
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(Me.grdViewApp, Me.grdControlApp, False, "ifood_authorizationCode", "Authorization Code", , , , , False)
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(Me.grdViewApp, Me.grdControlApp, False, "ifood_userCode", "User Code", , , , , False)
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(Me.grdViewApp, Me.grdControlApp, False, "obs", "Observação", , , , , False)
            mdl_formulario.UtilitariosDll.CriaColunaGridGeral(Me.grdViewApp, Me.grdControlApp, False, "nome_loja", "Nome da Loja", , , , , False)
        Catch ex As Exception
            mdl_formulario.ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads saved settings into the controls. Controls are changed only when
    ''' Integracao.CarregaConfiguracao returns True for the current configuration ID; otherwise they
    ''' keep the defaults set by CarregaCombos.
    ''' </summary>
    Public Sub CarregaConfiguracao()

        Try

            ' configuracaoDll is created and loaded only the first time. Later calls reuse the
            ' same object and its already loaded Geral values, so changes saved elsewhere since
            ' then are not re-read here.
            If IsNothing(configuracaoDll) Then
                configuracaoDll = New MireVel.Configuracao.Funcoes

                configuracaoDll.ObterConfiguracao(0)
            End If

            ' A fresh instance is made on each load so that ObtemIdConfiguracao fetches the
            ' current configuration ID before the integration settings are read.
            configuracao = New cls_configuracao
            configuracao.ObtemIdConfiguracao()

            If configuracao.Integracao.CarregaConfiguracao(configuracao.IdConfiguracao) Then
                ' ERP date base, ERP credentials and BI settings come from configuracaoDll.Geral,
                ' while the remaining fields come from configuracao.Integracao. The text should
                ' match an item added in CarregaCombos.
                cboErpDataBase.Text = configuracaoDll.Geral.ErpDataBase.ToString

                chkControleClube.Checked = configuracao.Integracao.ControleClube
                cboClube.Text = configuracao.Integracao.ClubeEmpresa
                txtClubeServidor.Text = configuracao.Integracao.ClubeServidor

                chkCatraca.Checked = configuracao.Integracao.Catraca
                cboCatracaModelo.Text = configuracao.Integracao.CatracaFabricante
                txtCatracaServidor.Text = configuracao.Integracao.CatracaServidor

                Me.lciChkERP.Checked = configuracao.Integracao.Integracao
                cboIntegracaoSoftware.Text = configuracao.Integracao.IntegracaoEmpresa
                txtIntegracaoServidor.Text = configuracao.Integracao.IntegracaoSeridor

                txtErpUsuario.Text = configuracaoDll.Geral.ErpUsuario
                txtErpSenha.Text = configuracaoDll.Geral.ErpSenha

                chkBiHabilita.Checked = configuracaoDll.Geral.BiHabitadoExportacao
                lblCaminhoBiVendas.Text = configuracaoDll.Geral.BiDiretorio
                lblCaminhoBiCompras.Text = configuracaoDll.Geral.BiDiretorioCompras
                lblCaminhoBiContas.Text = configuracaoDll.Geral.BiDiretorioContas
                chkBiArquivoAcumulado.Checked = configuracaoDll.Geral.BiArquivoAcumulado


                chkNaoNotificar.Checked = configuracao.Integracao.NaoNotificarOcorrencias

                chkHabilitarFidelidade.Checked = configuracao.Integracao.FidelidadeAtivo
                chkFidelidadeCreditoAutomatico.Checked = configuracao.Integracao.FidelidadeGerarCreditoAutomaticamente
                cboAppFidelidade.Text = configuracao.Integracao.FidelidadeApp
                txtFidelidadeChaveApi.Text = configuracao.Integracao.FidelidadeChaveApi
                txtFidelidadeUrl.Text = configuracao.Integracao.FidelidadeUrl
                cboFidelidadeBaseCalculo.Text = configuracao.Integracao.FidelidadeBaseCalculo
                cboFidelidadeTipoPontuacao.Text = configuracao.Integracao.FidelidadeTipoPontuacao

                ' Called after the loyalty checkboxes are set, so the enabled state follows the
                ' loaded values rather than the defaults.
                HabilitarCamposFidelidade()

                ' The stored parking provider is a short code, while the combo item combines two
                ' names; only the one known code is mapped to its combined item text.
                Select Case configuracao.Integracao.EstacionamentoEmpresa
                    Case Is = "SELFPARKING"
                        cboEmpresaValet.Text = "SELFPARKING | NEOTAGUS"
                    Case Else
                        ' Any other stored code leaves the combo on the empty item that
                        ' CarregaCombos selected.
                        cboEmpresaValet.Text = cboEmpresaValet.Text
                End Select

                chkValetHabilitar.Checked = configuracao.Integracao.EstacionamentoHabilitado
                txtChaveKey.Text = configuracao.Integracao.EstacionamentoChaveKey
                chkComprovanteValet.Checked = configuracao.Integracao.EstacionamentoHabilitarComprovante
                cboSolicitarVeiculo.Text = configuracao.Integracao.EstacionamentoSolicitarVeiculo

                ' Like HabilitarCamposFidelidade, this must run after the valet checkbox is
                ' loaded.
                HabilitaCamposValet()

                CarregaGridApp()
            End If

            ' Releases the per-load instance on both success and failure, so later code cannot
            ' rely on configuracao after this method returns.
            configuracao = Nothing

        Catch ex As Exception
            configuracao = Nothing
            mdl_formulario.ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each list is cleared before items are added, so repeated NovoForm calls do not duplicate
    ''' entries. The default chosen here stays in place unless CarregaConfiguracao overwrites it
    ''' with a saved value.
    ''' </summary>
    Public Sub CarregaCombos()
        Try
            cboErpDataBase.Properties.Items.Clear()
            cboErpDataBase.Properties.Items.Add("DATA_ABERTURA")
            cboErpDataBase.Properties.Items.Add("DATA_PEDIDO")
            cboErpDataBase.Properties.Items.Add("DATA_BAIXA")

            cboErpDataBase.Text = "DATA_PEDIDO"

            cboCatracaModelo.Properties.Items.Clear()
            cboCatracaModelo.Properties.Items.Add("HENRY")
            cboCatracaModelo.Text = "HENRY"


            cboClube.Properties.Items.Clear()
            cboClube.Properties.Items.Add("CLUBE PAINEIRAS")
            cboClube.Text = "CLUBE PAINEIRAS"


            cboIntegracaoSoftware.Properties.Items.Clear()
            ' The empty first item allows no integration software to be chosen, even though the
            ' default below is the first named product.
            cboIntegracaoSoftware.Properties.Items.Add("")
            cboIntegracaoSoftware.Properties.Items.Add("EVEREST")
            cboIntegracaoSoftware.Properties.Items.Add("ESPHERA")
            cboIntegracaoSoftware.Text = "EVEREST"

            cmbAppEmpresa.Properties.Items.Clear()
            cmbAppEmpresa.Properties.Items.Add("GW MOBILE")
            cmbAppEmpresa.Properties.Items.Add("IFOOD")
            cmbAppEmpresa.Properties.Items.Add("IFOOD_2")
            cmbAppEmpresa.Properties.Items.Add("EVRAFEN")
            cmbAppEmpresa.Properties.Items.Add("APP TERCEIROS")
            cmbAppEmpresa.Properties.Items.Add("DELIVERY DIRETO")
            cmbAppEmpresa.Properties.Items.Add("ANOTA AI")
            cmbAppEmpresa.Properties.Items.Add("OPEN DELIVERY")
            cmbAppEmpresa.Properties.Items.Add("RAPPI")
            cmbAppEmpresa.SelectedIndex = 0

            Me.cboAppFidelidade.Properties.Items.Clear()
            Me.cboAppFidelidade.Properties.Items.Add("E-FIDELIDADE")

            Me.cboAppFidelidade.SelectedIndex = 0

            Me.cboFidelidadeBaseCalculo.Properties.Items.Clear()
            Me.cboFidelidadeBaseCalculo.Properties.Items.Add("TOTAL")
            Me.cboFidelidadeBaseCalculo.Properties.Items.Add("PRODUTOS")

            Me.cboFidelidadeBaseCalculo.SelectedIndex = 0


            Me.cboFidelidadeTipoPontuacao.Properties.Items.Clear()
            Me.cboFidelidadeTipoPontuacao.Properties.Items.Add("CASHBACK")
            Me.cboFidelidadeTipoPontuacao.Properties.Items.Add("PONTOS")

            Me.cboFidelidadeTipoPontuacao.SelectedIndex = 0

            Me.cboEmpresaValet.Properties.Items.Clear()
            ' The empty first item is the default and means no parking provider is chosen.
            Me.cboEmpresaValet.Properties.Items.Add("")
            Me.cboEmpresaValet.Properties.Items.Add("SELFPARKING | NEOTAGUS")

            Me.cboEmpresaValet.SelectedIndex = 0

            Me.cboSolicitarVeiculo.Properties.Items.Clear()
            Me.cboSolicitarVeiculo.Properties.Items.Add("NAO SOLICITAR")
            Me.cboSolicitarVeiculo.Properties.Items.Add("SEMPRE SOLICITAR")
            Me.cboSolicitarVeiculo.Properties.Items.Add("OPCIONAL")

            Me.cboSolicitarVeiculo.SelectedIndex = 0
        Catch ex As Exception
            mdl_formulario.ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Renames two captions, then hides all nine app grid columns. It depends on every named column
    ''' having been created by CriaColunasGrid.
    ''' </summary>
    Public Sub OcultarColunasGridApp()

        Try
            Me.grdViewApp.Columns("user_name").Caption = "Usuário"
            Me.grdViewApp.Columns("password").Caption = "Senha"

            Me.grdViewApp.Columns("id").Visible = False
            Me.grdViewApp.Columns("empresa").Visible = False
            Me.grdViewApp.Columns("user_name").Visible = False
            Me.grdViewApp.Columns("password").Visible = False

            Me.grdViewApp.Columns("merchant_id").Visible = False
            Me.grdViewApp.Columns("ifood_authorizationCode").Visible = False
            Me.grdViewApp.Columns("ifood_userCode").Visible = False
            Me.grdViewApp.Columns("obs").Visible = False
            Me.grdViewApp.Columns("nome_loja").Visible = False

            ' A VisibleIndex of -1 also removes each column from the grid's visible column order,
            ' on top of setting Visible to False.
            Me.grdViewApp.Columns("id").VisibleIndex = -1
            Me.grdViewApp.Columns("empresa").VisibleIndex = -1
            Me.grdViewApp.Columns("user_name").VisibleIndex = -1
            Me.grdViewApp.Columns("password").VisibleIndex = -1
            Me.grdViewApp.Columns("merchant_id").VisibleIndex = -1
            Me.grdViewApp.Columns("ifood_authorizationCode").VisibleIndex = -1
            Me.grdViewApp.Columns("ifood_userCode").VisibleIndex = -1
            Me.grdViewApp.Columns("obs").VisibleIndex = -1
            Me.grdViewApp.Columns("nome_loja").VisibleIndex = -1

        Catch ex As Exception
            ' Unlike the other methods, this one passes errors on to its caller instead of logging
            ' them here.
            Throw
        End Try
    End Sub

End Class
