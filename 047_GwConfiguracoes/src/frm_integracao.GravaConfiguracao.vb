' Saves the integration settings form in two independent flows. GravaConfig checks each enabled
' section (club, turnstile, ERP, loyalty, valet, BI export), copies ERP and BI values into
' configuracaoDll.Geral and saves them, then builds a fresh cls_configuracao and saves the
' club/turnstile/ERP, loyalty and parking values through separate calls. The app-integration
' routines share the form-level configuracao field: GravarConfigApp, CarregaGridApp,
' ExcluirConfigApp and ObtemDadosDagridApp each create it when it is Nothing, and the save and
' load paths set it back to Nothing when done. The grid and the txtId box tie these together:
' selecting a row fills the panel and txtId, and a save sends txtId as CadastroId.
Imports System.IO
Imports MireVel
Imports CytaRio
Imports GwEnum
Imports GwConfiguracoes.mdl_enumeradores
Imports Newtonsoft.Json
Imports GwLicenca
Imports GwConfiguracoes.GWIFOOD.Models

Partial Public Class frm_integracao
    Inherits System.Windows.Forms.Form

#Region "Rotinas"

    ''' <summary>
    ''' Checks run section by section in a fixed order. The first failure shows a message, focuses
    ''' the field where one is set, and leaves without saving anything. Only checked sections are
    ''' validated, but every section's values are written afterwards, enabled or not.
    ''' </summary>
    Public Sub GravaConfig()
        Try

            ' Club and turnstile each need a choice and a server text. Only an exactly empty text
            ' fails, so a single space passes.
            If chkControleClube.Checked = True Then

                If ((cboClube.Text = "")) Then
                    MsgBox("Necessario selecionar o clube!", MsgBoxStyle.Critical, "Cydarel")
                    cboClube.Focus()
                    Return
                End If

                If ((txtClubeServidor.Text = "")) Then
                    MsgBox("Necessário informar o servidor do clube!", MsgBoxStyle.Critical, "Cydarel")
                    txtClubeServidor.Focus()
                    Return
                End If

            End If

            If chkCatraca.Checked = True Then

                If ((cboCatracaModelo.Text = "")) Then
                    MsgBox("Necessario selecionar o modelo!", MsgBoxStyle.Critical, "Cydarel")
                    cboCatracaModelo.Focus()
                    Return
                End If

                If ((txtCatracaServidor.Text = "")) Then
                    MsgBox("Necessário informar o servidor da catraca!", MsgBoxStyle.Critical, "Cydarel")
                    txtCatracaServidor.Focus()
                    Return
                End If

            End If

            If lciChkERP.Checked = True Then

                If ((cboIntegracaoSoftware.Text = "")) Then
                    MsgBox("Necessario selecionar a software!", MsgBoxStyle.Critical, "Cydarel")
                    cboIntegracaoSoftware.Focus()
                    Return
                End If

                ' The ERP type is picked by the combo's display text. Any other text leaves
                ' ErpSoftware as it was and passes with no further checks.
                Select Case cboIntegracaoSoftware.Text

                    Case "ESPHERA"

                        configuracaoDll.Geral.ErpSoftware = GwEnum.Enuns.ErpSoftware.Esphera

                        ' Empty text and a folder that does not exist both fail with the same
                        ' message.
                        If (String.IsNullOrEmpty(txtIntegracaoServidor.Text)) Then
                            MessageBox.Show("Diretório inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If

                        If Not (Directory.Exists(txtIntegracaoServidor.Text)) Then
                            MessageBox.Show("Diretório inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If

                        ' Backslashes become forward slashes only after Directory.Exists has
                        ' accepted the path. For example, C:\erp\dados is stored as C:/erp/dados,
                        ' and the converted text is what ErpEntidade and IntegracaoSeridor receive
                        ' below.
                        txtIntegracaoServidor.Text = Replace(txtIntegracaoServidor.Text, "\", "/")

                    Case "EVEREST"
                        configuracaoDll.Geral.ErpSoftware = GwEnum.Enuns.ErpSoftware.Everest

                        ' The credential-based ERP option needs three non-empty fields, checked in
                        ' the order shown. No folder check applies here.
                        If (String.IsNullOrEmpty(lciTxtServidorErp.Text)) Then
                            MessageBox.Show("Necessário informar a entidade!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If

                        If (String.IsNullOrEmpty(txtErpUsuario.Text)) Then
                            MessageBox.Show("Necessário informar o usuário!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If

                        If (String.IsNullOrEmpty(txtErpSenha.Text)) Then
                            MessageBox.Show("Necessário informar a senha!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If

                End Select


            End If

            If chkHabilitarFidelidade.Checked = True Then

                ' Only the one loyalty app listed is checked. Any other selection saves without
                ' URL or key checks.
                Select Case cboAppFidelidade.Text

                    Case "E-FIDELIDADE"

                        If (String.IsNullOrEmpty(txtFidelidadeUrl.Text)) Then
                            MessageBox.Show("Necessário informar o endereço Url do App fidelidade!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            txtFidelidadeUrl.Focus()
                            Exit Sub
                        End If

                        If (String.IsNullOrEmpty(txtFidelidadeChaveApi.Text)) Then
                            MessageBox.Show("Necessário informar a chave API do App fidelidade!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            txtFidelidadeChaveApi.Focus()
                            Exit Sub
                        End If

                End Select

            End If

            If (chkValetHabilitar.Checked = True) Then

                If (String.IsNullOrEmpty(cboEmpresaValet.Text)) Then
                    MessageBox.Show("Selecione a empresa de intregração, operação cancelada!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    cboEmpresaValet.Focus()
                    Exit Sub
                End If

                ' The key is demanded only for the combined two-name valet entry. Other entries
                ' need just a non-empty selection.
                If cboEmpresaValet.Text = "SELFPARKING | NEOTAGUS" Then
                    If txtChaveKey.Text = "" Then
                        MessageBox.Show("Insirar a Chave Key recebida por e-mail ou dashboard, operação cancelada!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtChaveKey.Focus()
                        Exit Sub
                    End If
                End If


            End If

            ' All three export paths and the store selection must be non-empty. None of the paths
            ' is tested for existence, unlike the ERP folder.
            If chkBiHabilita.Checked = True Then
                If (String.IsNullOrEmpty(lblCaminhoBiVendas.Text)) Then
                    MessageBox.Show("Necessário informar o diretório de gravação da exportação de vendas!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                If (String.IsNullOrEmpty(lblCaminhoBiCompras.Text)) Then
                    MessageBox.Show("Necessário informar o diretório de gravação da exportação de compras!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                If (String.IsNullOrEmpty(lblCaminhoBiContas.Text)) Then
                    MessageBox.Show("Necessário informar o diretório de gravação da exportação de contas!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' A Nothing EditValue and an empty one both count as no store selected.
                If (String.IsNullOrEmpty(cboLojasBi.EditValue)) Then
                    MessageBox.Show("Necessário selecionar a(s) loja(s) para exportação dos dados!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If

            ' Text matching none of the three cases leaves ErpDataBase unchanged, and no message
            ' is shown.
            Select Case cboErpDataBase.Text
                Case "DATA_ABERTURA"
                    configuracaoDll.Geral.ErpDataBase = Enuns.DataMovimento.Abertura_venda
                Case "DATA_PEDIDO"
                    configuracaoDll.Geral.ErpDataBase = Enuns.DataMovimento.PEDIDO
                Case "DATA_BAIXA"
                    configuracaoDll.Geral.ErpDataBase = Enuns.DataMovimento.Baixa_titulo
            End Select

            ' These values are copied even when BI export or ERP integration is off, so the stored
            ' settings mirror the current form. ErpIntegracao records whether the section is on.
            configuracaoDll.Geral.BiDiretorioCompras = lblCaminhoBiCompras.Text
            configuracaoDll.Geral.BiDiretorioContas = lblCaminhoBiContas.Text
            configuracaoDll.Geral.BiArquivoAcumulado = chkBiArquivoAcumulado.Checked
            configuracaoDll.Geral.BiLojas = cboLojasBi.EditValue
            configuracaoDll.Geral.BiHabitadoExportacao = chkBiHabilita.Checked
            configuracaoDll.Geral.BiDiretorio = lblCaminhoBiVendas.Text
            configuracaoDll.Geral.ErpEntidade = txtIntegracaoServidor.Text
            configuracaoDll.Geral.ErpUsuario = txtErpUsuario.Text
            configuracaoDll.Geral.ErpSenha = txtErpSenha.Text
            configuracaoDll.Geral.ErpIntegracao = lciChkERP.Checked

            ' Persists the configuracaoDll.Geral values set above. It runs before the
            ' cls_configuracao saves, so if it throws, control jumps to the handler and none of
            ' the later sections are saved.
            configuracaoDll.GravaIntegracao()

            ' A new instance replaces whatever the field held. ObtemIdConfiguracao must run first,
            ' because its IdConfiguracao is the argument passed to GravaConfig below.
            configuracao = New cls_configuracao
            configuracao.ObtemIdConfiguracao()
            configuracao.Integracao.ControleClube = chkControleClube.Checked
            configuracao.Integracao.ClubeEmpresa = cboClube.Text
            configuracao.Integracao.ClubeServidor = txtClubeServidor.Text
            configuracao.Integracao.Catraca = chkCatraca.Checked
            configuracao.Integracao.CatracaFabricante = cboCatracaModelo.Text
            configuracao.Integracao.CatracaServidor = txtCatracaServidor.Text
            configuracao.Integracao.Integracao = lciChkERP.Checked
            configuracao.Integracao.IntegracaoEmpresa = cboIntegracaoSoftware.Text
            configuracao.Integracao.IntegracaoSeridor = txtIntegracaoServidor.Text
            configuracao.Integracao.NaoNotificarOcorrencias = chkNaoNotificar.Checked
            configuracao.Integracao.GravaConfig(configuracao.IdConfiguracao)

            ' Loyalty values are set on the same Integracao object after GravaConfig and saved
            ' through their own call, separately from the club/turnstile/ERP values.
            configuracao.Integracao.FidelidadeAtivo = chkHabilitarFidelidade.Checked
            configuracao.Integracao.FidelidadeApp = cboAppFidelidade.Text
            configuracao.Integracao.FidelidadeChaveApi = txtFidelidadeChaveApi.Text
            configuracao.Integracao.FidelidadeUrl = txtFidelidadeUrl.Text
            configuracao.Integracao.FidelidadeBaseCalculo = cboFidelidadeBaseCalculo.Text
            configuracao.Integracao.FidelidadeTipoPontuacao = cboFidelidadeTipoPontuacao.Text
            configuracao.Integracao.FidelidadeGerarCreditoAutomaticamente = chkFidelidadeCreditoAutomatico.Checked

            configuracao.Integracao.GravarIntregaçãoFidelidade()

#Region "Estacionamento"
            ' The combined two-name entry is stored under the name before the separator. Any other
            ' entry, including an empty one, is stored as shown.
            Select Case cboEmpresaValet.Text
                Case "SELFPARKING | NEOTAGUS"
                    configuracao.Integracao.EstacionamentoEmpresa = "SELFPARKING"
                Case Else
                    configuracao.Integracao.EstacionamentoEmpresa = cboEmpresaValet.Text
            End Select
            configuracao.Integracao.EstacionamentoHabilitado = chkValetHabilitar.Checked
            configuracao.Integracao.EstacionamentoChaveKey = txtChaveKey.Text
            configuracao.Integracao.EstacionamentoHabilitarComprovante = chkComprovanteValet.Checked
            configuracao.Integracao.EstacionamentoSolicitarVeiculo = cboSolicitarVeiculo.Text
            configuracao.Integracao.GravarIntegracaoValet()
#End Region

            ' Releases the instance, so later routines that test IsNothing(configuracao) build a
            ' fresh one.
            configuracao = Nothing

            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Cydarel")

        Catch ex As Exception
            ' The field is cleared on failure too, whichever step threw.
            configuracao = Nothing
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

#Region "Integração APP"
    ''' <summary>
    ''' Saves one app-integration record from the app panel. The record id comes from txtId, and a
    ''' blank id and a loaded id take different paths for the token-based app below.
    ''' </summary>
    Public Sub GravarConfigApp()
        Try
            ' VerificaCamposIntegracao decides whether the panel is complete. A False result
            ' leaves without changing anything.
            If Not VerificaCamposIntegracao() Then
                Exit Sub
            End If

            Dim DtDadosApp As New DataTable
            If IsNothing(configuracao) Then
                configuracao = New cls_configuracao
            End If

            ' Only GW MOBILE and EVRAFEN are kept to one record per app; IFOOD and DELIVERY
            ' DIRETO skip the duplicate check. When the user confirms, txtId takes the existing
            ' row's id, so the save overwrites that row.
            Select Case cmbAppEmpresa.Text
                Case "IFOOD", "DELIVERY DIRETO"

                Case "GW MOBILE", "EVRAFEN"
                    ' The lookup passes txtId when numeric, else 0, with an empty name filter. The
                    ' returned rows are then filtered in memory by the selected app name.
                    DtDadosApp = configuracao.Integracao.CarregaConfigApp(IIf(IsNumeric(txtId.Text), txtId.Text, 0), "")
                    If DtDadosApp.Rows.Count > 0 Then
                        If DtDadosApp.Select($"empresa='{cmbAppEmpresa.Text}'").Length > 0 Then
                            ' The default button is No, so pressing Enter cancels the replacement.
                            Dim result As DialogResult = MessageBox.Show("App já configurado! Deseja substituir esta configuração?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                            If result = DialogResult.No Then
                                Exit Sub
                            Else
                                txtId.Text = DtDadosApp.Select($"empresa='{cmbAppEmpresa.Text}'")(0)("id").ToString()
                            End If
                        End If
                    End If
            End Select

            ' An empty txtId becomes 0, which the token-based branch below treats as a new record.
            ' Any other text is passed on to CadastroId.
            configuracao.Integracao.CadastroId = IIf(txtId.Text = "", 0, txtId.Text)
            configuracao.Integracao.IfoodUsuario = txtIfoodUserName.Text
            configuracao.Integracao.IfoodSenha = txtIfoodPassword.Text
            configuracao.Integracao.IfoodMerchantId = txtIfoodMerchantId.Text
            configuracao.Integracao.IfoodImportacaoAutomatica = chkIfoodImportacaoAutomatica.Checked
            configuracao.Integracao.EmpresaAppIntegracao = cmbAppEmpresa.Text
            configuracao.Integracao.ImprimirPedidoApp = chkImprimirPedidoApp.Checked
            configuracao.Integracao.ImprimirExpedicaoApp = chkImprimirExpedicaoApp.Checked
            configuracao.Integracao.NaoControlarTaxa = chkNaoControlarTaxa.Checked
            configuracao.Integracao.NaoNotificarOcorrencias = chkNaoNotificar.Checked
            configuracao.Integracao.Obs = txtObs.Text
            configuracao.Integracao.NomeLoja = txtNomeLoja.Text

            ' One app option needs token data on top of the panel fields. Every other option is
            ' saved with the panel fields alone.
            Select Case cmbAppEmpresa.Text
                Case "IFOOD_2"

                    ' With no id yet, the form is disabled while
                    ' ObterConfiguracoesIfoodMerchantV1_0 runs, so the user cannot edit or click
                    ' again mid-request. Both catch blocks set Enabled back to True if it throws.
                    If configuracao.Integracao.CadastroId <= 0 Then
                        Me.Enabled = False
                        ObterConfiguracoesIfoodMerchantV1_0()
                        Me.Enabled = True
                    Else
                        ' For an existing record, the stored token and code values are read
                        ' through configuracaoDll by id and copied in, so the save below carries
                        ' them. The merchant id and user typed in the panel are replaced by the
                        ' stored values.
                        configuracaoDll.ObterConfiguracaoIfood(configuracao.Integracao.CadastroId)

                        configuracao.Integracao.IfoodAuthorizationCode = configuracaoDll.Geral.IfoodAuthorizationCode
                        configuracao.Integracao.IfoodUserCode = configuracaoDll.Geral.IfoodUserCode
                        configuracao.Integracao.IfoodAuthorizationCodeVerifier = configuracaoDll.Geral.IfoodAuthorizationCodeVerifier
                        configuracao.Integracao.IfoodToken = configuracaoDll.Geral.IfoodToken
                        configuracao.Integracao.IfoodDataExpiraToken = configuracaoDll.Geral.IfoodDataExpiraToken
                        configuracao.Integracao.IfoodRefreshToken = configuracaoDll.Geral.ifood_refreshToken
                        configuracao.Integracao.IfoodMerchantId = configuracaoDll.Geral.IfoodMerchantId
                        configuracao.Integracao.IfoodUsuario = configuracaoDll.Geral.IfoodUserName
                    End If
            End Select

            ' Saves once every property is set. The grid refresh, reset and clearing below run
            ' only if no exception reached the handlers.
            configuracao.Integracao.GravaConfigApp()

            ' The grid reloads before configuracao is dropped, because CarregaGridApp reuses the
            ' existing instance. LimparCamposApp then blanks txtId, so the next save starts as a
            ' new record.
            CarregaGridApp()
            configuracao = Nothing
            LimparCamposApp()
            HabilitaCampos()

            MessageBox.Show("Operação realizada com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cboIntegracaoSoftware.Focus()

        Catch ex As WebApiException
            ' Status, message and response content of the API error are folded into one message,
            ' so the log keeps the server's reply.
            Dim errorMsg As String = $"StatusCode: {ex.StatusCode.ToString()} Message Exception: {ex.Message} Content: {ex.Content}"
            mdl_formulario.ErroGeral.GravaErro(New Exception(errorMsg))
            Me.Enabled = True
            configuracao = Nothing
        Catch ex As Exception
            Me.Enabled = True
            configuracao = Nothing
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds the app grid to the records for the app name now in cmbAppEmpresa, passing id 0. The
    ''' edit path instead passes an id and an empty name.
    ''' </summary>
    Public Sub CarregaGridApp()
        Try

            If IsNothing(configuracao) Then
                configuracao = New cls_configuracao
            End If
            grdControlApp.DataSource = Nothing
            grdControlApp.DataSource = configuracao.Integracao.CarregaConfigApp(0, cmbAppEmpresa.Text)
            grdViewApp.BestFitColumns()
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Deletes the record behind the focused grid row after a Yes/No prompt whose default is No.
    ''' With no focused row, nothing happens.
    ''' </summary>
    Public Sub ExcluirConfigApp()
        Try
            Dim dataRow As Data.DataRow = grdViewApp.GetFocusedDataRow()
            If IsNothing(dataRow) Then
                Exit Sub
            End If
            Dim result As DialogResult = MessageBox.Show("Deseja excluir configuração?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If result = DialogResult.No Then
                Exit Sub
            End If
            If IsNothing(configuracao) Then
                configuracao = New cls_configuracao
            End If

            ' The id column goes through Integer.Parse, so a non-numeric id throws and is logged
            ' by the handler. Grid and fields are refreshed only when the delete call returns
            ' True.
            If configuracao.Integracao.ExcluirConfigApp(Integer.Parse(dataRow.Item("id").ToString())) Then
                MessageBox.Show("Configuração Excluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
                CarregaGridApp()
                LimparCamposApp()
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the focused grid row back into the app panel for editing. Only the row's id drives the
    ''' lookup; its other columns are not read.
    ''' </summary>
    Sub ObtemDadosDagridApp()
        Try
            If IsNothing(configuracao) Then
                configuracao = New cls_configuracao
            End If
            Dim dataRow As Data.DataRow = grdViewApp.GetFocusedDataRow()
            If IsNothing(dataRow) Then
                Exit Sub
            End If

            ' The returned table is not used. The fields below read the Integracao properties as
            ' they stand after this call.
            configuracao.Integracao.CarregaConfigApp(Integer.Parse(dataRow.Item("id").ToString()), "")

            cmbAppEmpresa.Text = configuracao.Integracao.EmpresaAppIntegracao
            ' A non-positive id shows as blank, which GravarConfigApp then turns into 0.
            txtId.Text = IIf(configuracao.Integracao.CadastroId <= 0, "", configuracao.Integracao.CadastroId)
            txtIfoodUserName.Text = configuracao.Integracao.IfoodUsuario
            txtIfoodPassword.Text = configuracao.Integracao.IfoodSenha
            txtIfoodMerchantId.Text = configuracao.Integracao.IfoodMerchantId
            chkImprimirPedidoApp.Checked = configuracao.Integracao.ImprimirPedidoApp
            chkImprimirExpedicaoApp.Checked = configuracao.Integracao.ImprimirExpedicaoApp
            chkIfoodImportacaoAutomatica.Checked = configuracao.Integracao.IfoodImportacaoAutomatica
            chkNaoControlarTaxa.Checked = configuracao.Integracao.NaoControlarTaxa
            chkNaoNotificar.Checked = configuracao.Integracao.NaoNotificarOcorrencias
            txtObs.Text = configuracao.Integracao.Obs
            txtNomeLoja.Text = configuracao.Integracao.NomeLoja

            HabilitaCampos()

            ' Dropping the instance means the next save creates a new cls_configuracao instead of
            ' reusing the loaded one.
            configuracao = Nothing
        Catch ex As Exception
            configuracao = Nothing
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the panel to its defaults for a new record: order printing and automatic import on,
    ''' expedition printing and fee control off. cmbAppEmpresa and chkNaoNotificar keep their
    ''' current values.
    ''' </summary>
    Sub LimparCamposApp()
        Try
            txtIfoodUserName.Text = ""
            txtIfoodPassword.Text = ""
            txtIfoodMerchantId.Text = ""
            txtId.Text = ""
            txtObs.Text = ""
            txtNomeLoja.Text = ""
            chkImprimirPedidoApp.Checked = True
            chkImprimirExpedicaoApp.Checked = False
            chkNaoControlarTaxa.Checked = False
            chkIfoodImportacaoAutomatica.Checked = True
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the two print options only while automatic import is checked.
    ''' </summary>
    Sub ExibirChecksApp()
        Try
            lciChkImprimirPedido.Visibility = IIf(chkIfoodImportacaoAutomatica.Checked, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
            lciChkImprimirExpedição.Visibility = IIf(chkIfoodImportacaoAutomatica.Checked, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)

            ' Unchecking automatic import also clears both print flags, so options that are hidden
            ' cannot be saved as True.
            If Not chkIfoodImportacaoAutomatica.Checked Then
                chkImprimirPedidoApp.Checked = False
                chkImprimirExpedicaoApp.Checked = False
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Prepares the panel for a new app record. The blank txtId makes the next save use CadastroId
    ''' 0, and focus moves to the app choice.
    ''' </summary>
    Sub NovoMarketPlace()
        Try
            txtId.Text = ""
            txtIfoodUserName.Text = ""
            txtIfoodMerchantId.Text = ""
            txtIfoodPassword.Text = ""
            LimparCamposApp()
            HabilitaCampos()
            cmbAppEmpresa.Focus()
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Fills the turnstile server box with the folder chosen in the dialog. Cancel leaves the box
    ''' unchanged.
    ''' </summary>
    Public Sub AbreDiretorioCadatra()
        Try

            Dim openDiretory As New FolderBrowserDialog

            If (openDiretory.ShowDialog() = DialogResult.OK) Then
                txtCatracaServidor.Text = openDiretory.SelectedPath
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the integration server box the same way. The directory-based ERP option later tests
    ''' this path with Directory.Exists.
    ''' </summary>
    Public Sub AbreDiretorioIntegracao()
        Try

            Dim openDiretory As New FolderBrowserDialog

            If (openDiretory.ShowDialog() = DialogResult.OK) Then
                txtIntegracaoServidor.Text = openDiretory.SelectedPath
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

#End Region

End Class
