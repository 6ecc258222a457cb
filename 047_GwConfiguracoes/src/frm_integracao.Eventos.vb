' Event handlers that connect the integration settings form's controls to routines that show,
' enable, validate and save settings. The loyalty, ERP and valet fields are recomputed from the
' current control state each time a checkbox or combo changes. The IFOOD_2 merchant flow clears
' the stored credentials and inserts a pending row into mirevel_app. It then blocks on a code
' dialog for the operator's authorization and afterwards copies the resulting tokens from
' configuracaoDll.Geral into configuracao.Integracao. Editing an IFOOD_2 grid row reuses the same
' dialog field to list merchants and opens a selection dialog, then disposes both.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout.Utils
Imports MireVel
Imports GwEnum.RetornoIFood
Imports GwEnum
Imports GwEnum.Cadastro
Imports MireVel.cls_regras_valet
Imports GwEnum.Fiscal
Imports GwEnum.Configuracoes
Imports CytaRio
Imports Newtonsoft.Json

Partial Public Class frm_integracao
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' VisibleChanged fires on both show and hide; NovoForm runs only when the form becomes
    ''' visible, so hiding it leaves the controls untouched.
    ''' </summary>
    Private Sub frm_integracao_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            NovoForm()
        End If
    End Sub
    ' Procedimento para obterConfiguraçoes para ifooc v1.0
    Sub ObterConfiguracoesIfoodMerchantV1_0()
        ' Runs the merchant authorization in a fixed order: validate the credential response,
        ' record a pending row, block on the code dialog, then copy the results. Any failure
        ' surfaces as an exception to the caller rather than being logged here.
        Try
            ' The response is expected under the key "credenciais"; if that key is missing,
            ' respostaUserCode stays Nothing and the check after the If turns that into an
            ' exception.
            Dim dicRetornoIfood As Dictionary(Of String, Object) = configuracao.Integracao.ObterCredenciaisMerchantV_1_0()
            Dim respostaUserCode As RetornoIFood.RespostaUserCode = Nothing
            If IsNothing(dicRetornoIfood) Then Throw New Exception("Não foi possível obter dados da credencial.")
            ' The stored user, password, merchant id and refresh token are blanked before any
            ' check. Any later failure therefore leaves them empty instead of holding the previous
            ' merchant's values.
            configuracao.Integracao.IfoodUsuario = ""
            configuracao.Integracao.IfoodSenha = ""
            configuracao.Integracao.IfoodMerchantId = ""
            configuracao.Integracao.IfoodRefreshToken = ""
            If dicRetornoIfood.ContainsKey("credenciais") Then
                respostaUserCode = DirectCast(dicRetornoIfood("credenciais"), RetornoIFood.RespostaUserCode)
            End If
            If IsNothing(respostaUserCode) Then Throw New Exception("Não foi possivel obter dados da credencial!")
            ' When the response carries an error object, its message is raised as the exception
            ' text.
            If Not IsNothing(respostaUserCode.error) Then Throw New Exception(respostaUserCode.error.message)
            ' The userCode and code verifier are read from configuracao.Integracao, not from
            ' respostaUserCode. These checks pass only if both were populated there before this
            ' point.
            If String.IsNullOrEmpty(configuracao.Integracao.IfoodUserCode) Then Throw New Exception("Não foi possível obter userCode do iFood!")
            If String.IsNullOrEmpty(configuracao.Integracao.IfoodAuthorizationCodeVerifier) Then Throw New Exception("Não foi possível obter authorizationCodeVerifier do iFood!")
            ' Called before the insert, whose datahora value comes from
            ' UtilitariosDll.DataHoraServidor.
            UtilitariosDll.ObterDataHoraServidor(False)
            ' Inserts an IFOOD_2 row holding only the userCode and verifier; token, refresh token,
            ' user name and merchant id are written as empty strings. Text values go through
            ' MySqlHelper.EscapeString, and a null operator name becomes an empty string. The
            ' store id and operator code are concatenated unquoted.
            UtilitariosDll.RealizaConecaoMysqlDataTable("INSERT INTO mirevel_app(idloja,codigo_operador,nome_operador,datahora,empresa,ifood_userCode,ifood_authorizationCodeVerifier,ifood_token,ifood_refresh_token,user_name,merchant_id)VALUES(" & LicencaGw.Cliente(0).DadosFiscais.IdLoja & "," & Usuario.Codigo & ",'" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(Usuario.NomeCompleto, "")) & "','" & UtilitariosDll.FormataDataHoraMysql(UtilitariosDll.DataHoraServidor) & "','IFOOD_2','" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(configuracao.Integracao.IfoodUserCode) & "','" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(configuracao.Integracao.IfoodAuthorizationCodeVerifier) & "','','','','')", TipoConexaoBancoDados.Padrao, "", "evrafen")
            ' The dialog lives in a form-level field and is created only when absent, so an
            ' earlier instance is reused.
            If IsNothing(form_codigo_ifood) Then
                form_codigo_ifood = New frm_codigo_ifood()
            End If
            ' The dialog receives the userCode, the response's expiresIn, the verification URL and
            ' the verifier.
            form_codigo_ifood.UserCode = configuracao.Integracao.IfoodUserCode
            form_codigo_ifood.TempoExpira = respostaUserCode.expiresIn
            form_codigo_ifood.urlValidacao = configuracao.Integracao.IfoodverificationUrlComplete
            form_codigo_ifood.CodeVerifier = configuracao.Integracao.IfoodAuthorizationCodeVerifier
            ' ShowDialog blocks until the operator closes the dialog. An empty AuthorizationCode
            ' afterwards aborts with an exception, leaving the blanked fields from above in place.
            form_codigo_ifood.ShowDialog()
            If String.IsNullOrEmpty(form_codigo_ifood.AuthorizationCode) Then Throw New Exception("Código de autorização inválido!")
            configuracao.Integracao.IfoodAuthorizationCode = form_codigo_ifood.AuthorizationCode
            ' After the dialog closes, token, userCode, refresh token, merchant id, verifier and
            ' user name are all taken from configuracaoDll.Geral rather than from the dialog; only
            ' CadastroId comes from the dialog's IdTabela.
            configuracao.Integracao.IfoodToken = configuracaoDll.Geral.IfoodToken
            configuracao.Integracao.IfoodUserCode = configuracaoDll.Geral.IfoodUserCode
            configuracao.Integracao.IfoodRefreshToken = configuracaoDll.Geral.ifood_refreshToken
            configuracao.Integracao.IfoodMerchantId = configuracaoDll.Geral.IfoodMerchantId
            configuracao.Integracao.IfoodAuthorizationCodeVerifier = configuracaoDll.Geral.IfoodAuthorizationCodeVerifier
            configuracao.Integracao.IfoodUsuario = configuracaoDll.Geral.IfoodUserName
            configuracao.Integracao.CadastroId = form_codigo_ifood.IdTabela
        Catch ex As WebApiException
            Throw ex
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    Sub HabilitarCamposFidelidade()
        ' Both branches set the same six controls, so their Enabled state always equals
        ' chkHabilitarFidelidade.Checked. Two handlers call this routine, so one toggle runs it
        ' twice with the same result.
        Try
            If chkHabilitarFidelidade.Checked Then
                cboAppFidelidade.Enabled = True
                txtFidelidadeChaveApi.Enabled = True
                txtFidelidadeUrl.Enabled = True
                cboFidelidadeBaseCalculo.Enabled = True
                cboFidelidadeTipoPontuacao.Enabled = True
                chkFidelidadeCreditoAutomatico.Enabled = True

            Else
                cboAppFidelidade.Enabled = False
                txtFidelidadeChaveApi.Enabled = False
                txtFidelidadeUrl.Enabled = False
                cboFidelidadeBaseCalculo.Enabled = False
                cboFidelidadeTipoPontuacao.Enabled = False
                chkFidelidadeCreditoAutomatico.Enabled = False


            End If
            Return

        Catch ex As Exception
            Throw ex
        Finally

        End Try

    End Sub
    Sub OcultaCampoERp()

        ' Every optional ERP layout item is hidden and the server box re-enabled first; each case
        ' then reveals only what that software needs. Any other text leaves them all hidden. The
        ' user and password items are never re-shown here.
        Try
            lciTxtServidorErp.Visibility = LayoutVisibility.Never
            lciErpUsuario.Visibility = LayoutVisibility.Never
            lciErpSenha.Visibility = LayoutVisibility.Never
            txtIntegracaoServidor.Enabled = True
            lciBtnIntegracaoDiretorio.Visibility = LayoutVisibility.Never
            lciErpDataBase.Visibility = LayoutVisibility.Never
            Select Case cboIntegracaoSoftware.Text
                ' This case relabels the server item "Diretório" and disables typing, so the path
                ' is expected to come from the browse button. It also shows the database item.
                Case "ESPHERA"
                    lciTxtServidorErp.Visibility = LayoutVisibility.Always
                    lciTxtServidorErp.Text = "Diretório"
                    txtIntegracaoServidor.Enabled = False
                    lciBtnIntegracaoDiretorio.Visibility = LayoutVisibility.Always
                    lciErpDataBase.Visibility = LayoutVisibility.Always
                ' This case relabels the server item "Entidade" and fills the user and password
                ' boxes with fixed values, while their layout items stay hidden.
                Case "EVEREST"
                    lciTxtServidorErp.Visibility = LayoutVisibility.Always
                    lciTxtServidorErp.Text = "Entidade"
                    txtErpSenha.Text = "<ERP_PASSWORD>"
                    txtErpUsuario.Text = "evrafen"
            End Select
            Return
        Catch ex As Exception
            ' Errors are logged, not rethrown, because this runs from a selection event.
            ErroGeral.GravaErro(ex)
        End Try

    End Sub
    Private Async Sub EditarConfiguracao()
        ' An Async Sub cannot be awaited by the double-click handler, so every exception,
        ' including those from ListarMerchants, must be caught and logged here.
        Try
            Dim dwLinha As DataRow = grdViewApp.GetFocusedDataRow()
            ' With no focused row, for example in an empty grid, nothing happens.
            If Not IsNothing(dwLinha) Then
                Dim empresa As String = dwLinha.Item("empresa").ToString
                ' Only "IFOOD_2" rows get an edit flow; any other empresa value goes straight to
                ' the disposal lines.
                Select Case empresa
                    Case "IFOOD_2"
                        If IsNothing(form_codigo_ifood) Then
                            form_codigo_ifood = New frm_codigo_ifood()
                        End If
                        ' The code dialog is not shown here. It only supplies ListarMerchants with
                        ' the stored verifier and authorization code, plus the row's id as
                        ' IdTabela.
                        form_codigo_ifood.CodeVerifier = configuracaoDll.Geral.IfoodAuthorizationCodeVerifier
                        form_codigo_ifood.txtCodigoAutorizacao.Text = configuracaoDll.Geral.IfoodAuthorizationCode
                        form_codigo_ifood.IdTabela = dwLinha.Item("id")
                        Dim listaMerchantsIfood As List(Of RetornoIFood.RespostaMerchants) = Await form_codigo_ifood.ListarMerchants()
                        ' A Nothing result skips the merchant dialog and the reload.
                        If Not IsNothing(listaMerchantsIfood) Then
                            If IsNothing(form_lista_merchants_ifood) Then
                                form_lista_merchants_ifood = New frm_lista_merchants_ifood()
                            End If
                            form_lista_merchants_ifood.listaMerchants = listaMerchantsIfood
                            form_lista_merchants_ifood.IdRegistro = dwLinha.Item("id")
                            form_lista_merchants_ifood.ShowDialog()
                            ' Configuration is reloaded after the merchant selection dialog
                            ' closes, so the form reflects the chosen merchant.
                            Call CarregaConfiguracao()
                        End If
                End Select
                ' After the edit, both dialogs are disposed and their fields cleared, so the next
                ' call builds fresh instances.
                If Not IsNothing(form_codigo_ifood) Then form_codigo_ifood.Dispose()
                form_codigo_ifood = Nothing
                If Not IsNothing(form_lista_merchants_ifood) Then form_lista_merchants_ifood.Dispose()
                form_lista_merchants_ifood = Nothing
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Função prar verificar se o campo relacionado ao marketplace selecionado  ao é vazio;
    ''' </summary>
    ''' <returns>Boolean</returns>
    Function VerificaCamposIntegracao() As Boolean
        ' Stops at the first empty required field for the selected marketplace: shows a message,
        ' focuses that box and returns False. Marketplaces not listed return True. For "OPEN
        ' DELIVERY", the user, password and obs boxes act as Client Id, Client Secret and URL API.
        Try
            Select Case cmbAppEmpresa.Text
                Case "IFOOD"
                    If txtIfoodUserName.Text = "" Then
                        MessageBox.Show("Preencha um usuário para o " & cmbAppEmpresa.Text, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtIfoodUserName.Focus()
                        Return False
                    End If

                    If txtIfoodPassword.Text = "" Then
                        MessageBox.Show("Preencha o campo de password para o " & cmbAppEmpresa.Text, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtIfoodPassword.Focus()
                        Return False
                    End If

                    If txtIfoodMerchantId.Text = "" Then
                        MessageBox.Show("Preencha o campo MerchantId para o " & cmbAppEmpresa.Text, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtIfoodMerchantId.Focus()
                        Return False
                    End If

                ' This marketplace requires only the merchant id.
                Case "DELIVERY DIRETO"
                    If txtIfoodMerchantId.Text = "" Then
                        MessageBox.Show("Preencha o campo MerchantId para o " & cmbAppEmpresa.Text, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtIfoodMerchantId.Focus()
                        Return False
                    End If

                Case "OPEN DELIVERY"
                    If String.IsNullOrEmpty(txtIfoodUserName.Text) Then
                        MessageBox.Show("Preencha o campo Client Id para o " & cmbAppEmpresa.Text, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtIfoodUserName.Focus()
                        Return False
                    End If

                    If String.IsNullOrEmpty(txtIfoodPassword.Text) Then
                        MessageBox.Show("Preencha o campo Client Secret para o " & cmbAppEmpresa.Text, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtIfoodPassword.Focus()
                        Return False
                    End If

                    If String.IsNullOrEmpty(txtObs.Text) Then
                        MessageBox.Show("Preencha o campo URL API para o " & cmbAppEmpresa.Text, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtObs.Focus()
                        Return False
                    End If

            End Select
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

        ' Also reached after an exception has been logged, so that case returns True as well.
        Return True
    End Function

    ''' <summary>
    ''' One handler serves three checkboxes; each change recomputes field state through
    ''' HabilitaCampos.
    ''' </summary>
    Private Sub chkControleClube_CheckedChanged(sender As Object, e As EventArgs) Handles chkControleClube.CheckedChanged, chkCatraca.CheckedChanged, lciChkERP.CheckedChanged
        HabilitaCampos()
    End Sub

    Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
        GravaConfig()
    End Sub

    ''' <summary>
    ''' On a marketplace change the fields are recomputed, the inputs cleared and then the grid
    ''' reloaded, in that order.
    ''' </summary>
    Private Sub cmbAppEmpresa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAppEmpresa.SelectedIndexChanged
        HabilitaCampos()
        LimparCamposApp()
        CarregaGridApp()
    End Sub

    Private Sub btnGravarApp_Click(sender As Object, e As EventArgs) Handles btnGravarApp.Click

        GravarConfigApp()

    End Sub

    Private Sub grdViewApp_RowClick(sender As Object, e As RowClickEventArgs) Handles grdViewApp.RowClick
        ObtemDadosDagridApp()
    End Sub

    Private Sub grdControlApp_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlApp.KeyDown
        ' Pressing Delete in the grid removes the selected configuration.
        If e.KeyCode = Keys.Delete Then
            ExcluirConfigApp()
        End If
    End Sub

    Private Sub txtIfoodMerchantId_KeyDown(sender As Object, e As KeyEventArgs) Handles txtIfoodMerchantId.KeyDown
        ' Pressing Enter in the merchant id box saves, just like the save button.
        If e.KeyCode = Keys.Enter Then
            GravarConfigApp()
        End If
    End Sub

    Private Sub chkIfoodImportacaoAutomatica_CheckStateChanged(sender As Object, e As EventArgs) Handles chkIfoodImportacaoAutomatica.CheckStateChanged
        ExibirChecksApp()
    End Sub

    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        NovoMarketPlace()
    End Sub

    Private Sub btnCatracaCaminho_Click(sender As Object, e As EventArgs) Handles btnCatracaCaminho.Click
        AbreDiretorioCadatra()
    End Sub

    Private Sub btnObterUserCode_Click(sender As Object, e As EventArgs) Handles btnObterUserCode.Click
        ' The user-code button runs the same save routine as btnGravarApp.
        GravarConfigApp()
    End Sub

    Private Sub grdViewApp_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles grdViewApp.DoubleClick
        EditarConfiguracao()
    End Sub

    Private Sub cboIntegracaoSoftware_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboIntegracaoSoftware.SelectedIndexChanged
        OcultaCampoERp()
    End Sub
    Private Sub btnIntegracaoDiretorio_Click(sender As Object, e As EventArgs) Handles btnIntegracaoDiretorio.Click
        AbreDiretorioIntegracao()
    End Sub
    Private Sub btnDiretorioBi_Click(sender As Object, e As EventArgs) Handles btnDiretorioBi.Click
        ' Each BI folder button stores the chosen path in its label, which is where the form keeps
        ' that value.
        lblCaminhoBiVendas.Text = UtilitariosDll.AbreDiretorio()
    End Sub
    Private Sub btnDiretorioContas_Click(sender As Object, e As EventArgs) Handles btnDiretorioContas.Click
        lblCaminhoBiContas.Text = UtilitariosDll.AbreDiretorio()
    End Sub

    Private Sub btnDiretorioCompras_Click(sender As Object, e As EventArgs) Handles btnDiretorioCompras.Click
        lblCaminhoBiCompras.Text = UtilitariosDll.AbreDiretorio()
    End Sub

    Private Sub chkHabilitarFidelidade_CheckStateChanged(sender As Object, e As EventArgs) Handles chkHabilitarFidelidade.CheckStateChanged
        HabilitarCamposFidelidade()
    End Sub

    Private Sub chkHabilitarFidelidade_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkHabilitarFidelidade.CheckedChanged
        ' Runs the same routine as the CheckStateChanged handler above.
        HabilitarCamposFidelidade()
    End Sub

    Private Sub chkValetHabilitar_CheckedChanged(sender As Object, e As EventArgs) Handles chkValetHabilitar.CheckedChanged
        ' Valet field state depends on both the checkbox and the company combo, so both events
        ' recompute it.
        HabilitaCamposValet()

    End Sub

    Private Sub cboEmpresaValet_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboEmpresaValet.SelectedIndexChanged
        HabilitaCamposValet()

    End Sub
    Sub AtualizarConvenios()
        ' The whole form is disabled while the valet library updates the agreements. It is
        ' re-enabled on success, on failure and on exception. CInt throws on a non-numeric
        ' operator code, which lands in the catch.
        Try
            Dim valetDll As New GwValetDLL.cls_valet
            Me.Enabled = False
            valetDll.valet.NomeOperador = Usuario.NomeCompleto
            valetDll.valet.IdLoja = DadosEmpresa.IdLoja
            valetDll.valet.CodigoOperador = CInt(Usuario.Codigo)
            If valetDll.AtualizarConvenios() Then
                MessageBox.Show("Convênios atualizados com sucesso!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Não foi possível atuazalizar os convênios, consulte os logs do sistema, operação cancelada!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Me.Enabled = True
        Catch ex As Exception
            Me.Enabled = True
            ErroGeral.GravaErro(ex)
        End Try
    End Sub
    Private Sub btnAtualizarConvenio_Click(sender As Object, e As EventArgs) Handles btnAtualizarConvenio.Click
        AtualizarConvenios()
    End Sub
    Sub HabilitaCamposChave()
        Try

            ' The update button is enabled only when the key box has text. HabilitaCamposValet
            ' enables it unconditionally when valet is checked, so whichever routine runs last
            ' decides.
            If String.IsNullOrEmpty(txtChaveKey.Text) Then
                btnAtualizarConvenio.Enabled = False
            Else
                btnAtualizarConvenio.Enabled = True
            End If

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub
    Sub HabilitaCamposValet()
        Try
            ' Enablement follows the checkbox, while visibility of the key, update and
            ' vehicle-request items follows the combo text. The two are independent, so those
            ' items can be visible yet disabled.
            If chkValetHabilitar.Checked = True Then
                cboEmpresaValet.Enabled = True
                txtChaveKey.Enabled = True
                chkComprovanteValet.Enabled = True
                cboSolicitarVeiculo.Enabled = True
                btnAtualizarConvenio.Enabled = True
            Else
                chkComprovanteValet.Enabled = False
                cboEmpresaValet.Enabled = False
                txtChaveKey.Enabled = False
                cboSolicitarVeiculo.Enabled = False
                btnAtualizarConvenio.Enabled = False
            End If
            ' Only the one company text listed shows the key, update button and vehicle-request
            ' items; every other selection, including empty, hides them.
            Select Case cboEmpresaValet.Text
                Case "SELFPARKING | NEOTAGUS"
                    lciChaveKey.Visibility = LayoutVisibility.Always
                    lciBtnAtualizar.Visibility = LayoutVisibility.Always
                    lciBtnAtualizar.Visibility = LayoutVisibility.Always
                    lciSolicitarVeiculo.Visibility = LayoutVisibility.Always

                Case Else
                    lciChaveKey.Visibility = LayoutVisibility.Never
                    lciBtnAtualizar.Visibility = LayoutVisibility.Never
                    lciBtnAtualizar.Visibility = LayoutVisibility.Never
                    lciSolicitarVeiculo.Visibility = LayoutVisibility.Never
            End Select
            Return
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub

    Private Sub txtChaveKey_EditValueChanged(sender As Object, e As EventArgs) Handles txtChaveKey.EditValueChanged
        ' Each edit of the key re-evaluates whether the agreement update button is enabled.
        HabilitaCamposChave()
    End Sub
End Class
