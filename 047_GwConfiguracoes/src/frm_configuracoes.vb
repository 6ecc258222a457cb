' Hosts the program's configuration screens inside one window. A navigation bar picks a page, and
' the chosen form is embedded, docked and shown in the panel pncBase. Each time the window becomes
' visible, NovoForm checks Gwconfig.ini, loads the database server, resets the bar groups and
' opens the general sales control page. Link clicks and group expansions all lead to
' AbreFormularios, either directly or through AbreFormulariosGrupo, which maps a group caption to
' its page. Closing the window is intercepted and routed to FechaFormularios, which confirms and
' then exits the whole application.
Imports DevExpress.XtraNavBar
Imports System.ComponentModel
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars
Public Class frm_configuracoes

    Private utilitarios As cls_utilitarios
    Private configuracoes As cls_configuracao
    ''' <summary>
    ''' Selection recorded by the latest AbreFormularios call, set even when the form passed was
    ''' Nothing.
    ''' </summary>
    Private formularioSelecionado As SelecaoFormulario
    ''' <summary>
    ''' Form last passed to AbreFormularios. Until the first call it is a bare Form created with
    ''' this instance, and it becomes Nothing when a Nothing form is passed.
    ''' </summary>
    Private nomeFormRedimensiona As New Form
    ''' <summary>
    ''' Prepares the window each time it becomes visible. Missing configuration ends the process
    ''' instead of returning. Any other exception is shown in a message box rather than logged, so
    ''' the window stays open in whatever state it had reached.
    ''' </summary>
    Public Sub NovoForm()

        Try
            ' End stops the process at once, so no closing events or cleanup run. The INI file is
            ' looked up in the executable's folder, not the working directory.
            If IO.File.Exists(IO.Path.Combine(Application.StartupPath, "Gwconfig.ini")) = False Then
                MsgBox("Arquivo de Configuração não foi encontrado,o sistema será fechado!", vbCritical, "Cydarel")
                End
            End If

            DadosBd.BdServidor = UtilitariosGlobal.LeArquivoINI("", "SERVIDOR", "SERVER", "")
            ' The database user and password are fixed here; only the server name comes from the
            ' INI file.
            DadosBd.BdUsuario = "root"
            DadosBd.BdSenha = "DB_PASSWORD"

            ' An INI file that exists but has no server entry ends the program the same way as a
            ' missing file.
            If DadosBd.BdServidor = "" Then
                MsgBox("Servidor não configurado, operação cancelada!", vbCritical, "Cydarel")
                End
            End If

            ' Only the sales control group starts expanded, which matches the page opened at the
            ' end of this method.
            grupoControleVendas.Expanded = True
            grupoBalanca.Expanded = False
            grupoCheckOut.Expanded = False
            grupoComandaAndroidiOS.Expanded = False
            grupoControleInterno.Expanded = False
            grupoDelivery.Expanded = False
            grupoFiscal.Expanded = False
            grupoImpressoras.Expanded = False
            grupoIntegracao.Expanded = False
            grupoMicroterminais.Expanded = False
            grupoTef.Expanded = False
            grupoTerminalConsultaPreco.Expanded = False

            ' Runs before the caption below reads VersaoSistemaSomenteNumero from the same helper.
            UtilitariosDll.ObterVersaoSistema()

            lblVersao.Caption = "Versão: " + UtilitariosDll.VersaoSistemaSomenteNumero
            ' These captions read global company and user data, which must already be loaded when
            ' the window becomes visible.
            Me.Text = "Configurações  | idloja: " & DadosEmpresa.IdLoja & " | " & DadosEmpresa.Fantasia
            lblNumeroPC.Caption = "PC: " & DadosEmpresa.NumeroCaixa
            lblOperador.Caption = "Operador: " & Usuario.NomeCompleto
            ' Opens the default page. The global form is passed as it is, so if it is Nothing the
            ' panel keeps whatever it already held.
            Me.AbreFormularios(SelecaoFormulario.ControleVendasGeral, form_controle_vendas_geral)

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Cydarel")
        End Try

    End Sub
    ''' <summary>
    ''' Embeds a form in pncBase. The selection and form are stored before the Nothing check, so a
    ''' call with Nothing still changes formularioSelecionado and nomeFormRedimensiona while leaving
    ''' the panel untouched.
    ''' </summary>
    Public Sub AbreFormularios(selecionado As SelecaoFormulario, form As Form)
        Try
            formularioSelecionado = selecionado
            nomeFormRedimensiona = form
            If IsNothing(form) = True Then Exit Sub

            ' Clear only removes the previous page from the panel without disposing it. This lets
            ' the global form instances be added again later with their state intact.
            pncBase.Controls.Clear()

            ' A form must stop being top-level before it can be added as a child control. Adding a
            ' top-level form throws, and the catch below would only log it.
            form.TopLevel = False
            pncBase.Top = 1
            pncBase.Left = 1
            form.WindowState = FormWindowState.Normal
            form.Dock = DockStyle.Fill
            pncBase.Controls.Add(form)
            ' If any control of form_configuracao is disposed, the page is still added to the
            ' panel but is never shown, so it stays invisible.
            Dim estadoFechado As Boolean = False
            For Each ctrl As Control In form_configuracao.Controls
                If ctrl.IsDisposed = True Then estadoFechado = True
            Next

            If IsNothing(form) = True Then Exit Sub
            ' A form that is not top-level stays hidden after being added to the panel until Show
            ' is called.
            If estadoFechado = False Then form.Show()
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub
    Public Sub RedimensionaFormularios()
        Try

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' With realizarPergunta False the application exits without asking. With True, answering No
    ''' leaves everything open.
    ''' </summary>
    Public Sub FechaFormularios(realizarPergunta As Boolean)
        Try
            If realizarPergunta = True Then
                If MsgBox("Deseja realmente sair?", vbQuestion + vbYesNo + vbDefaultButton2, "Cydarel") = vbYes Then
                    ' Counts down because Dispose removes the form from OpenForms. With three open
                    ' forms, disposing index 2 leaves indices 0 and 1 valid, whereas counting up
                    ' would shift later forms into already visited indices and skip them.
                    For iSolForm = Application.OpenForms.Count - 1 To 0 Step -1
                        ' This window and frm_config_opcao are skipped by name and left for
                        ' Application.Exit to close.
                        If Application.OpenForms(iSolForm).Name = "frm_configuracoes" Or Application.OpenForms(iSolForm).Name = "frm_config_opcao" Then Continue For
                        Application.OpenForms(iSolForm).Dispose()
                    Next
                    ' Exit raises closing with CloseReason.ApplicationExitCall, which the Closing
                    ' handler lets through without asking again.
                    Application.Exit()
                End If
            Else
                Application.Exit()
            End If

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the default page of a navigation group from its caption. Captions must match the group
    ''' captions exactly, accents included; an unknown caption does nothing.
    ''' </summary>
    Public Sub AbreFormulariosGrupo(grupo As String)
        Try
            Select Case grupo
                Case "Estoque"
                    ' Estoque, Financeiro, Controle Interno and Balança create their form only
                    ' when the global is Nothing and reuse it afterwards, so the page keeps its
                    ' state between visits.
                    If IsNothing(formEstoque) = True Then formEstoque = New frm_estoque
                    Call AbreFormularios(SelecaoFormulario.Estoque, formEstoque)

                Case "Backup"
                    ' Backup disposes any previous instance and builds a new one on every visit,
                    ' so it always starts fresh.
                    If Not IsNothing(formBackup) Then formBackup.Dispose()
                    formBackup = New frm_backup
                    Call AbreFormularios(SelecaoFormulario.Backup, formBackup)

                Case "Financeiro"
                    If IsNothing(formFinanceiro) = True Then formFinanceiro = New frm_financeiro
                    Call AbreFormularios(SelecaoFormulario.Financeiro, formFinanceiro)

                Case "Controle de Vendas"
                    ' The remaining groups pass their global forms unchanged; none of them is
                    ' created here.
                    Call AbreFormularios(SelecaoFormulario.ControleVendasGeral, form_controle_vendas_geral)

                Case "Delivery"
                    Call AbreFormularios(SelecaoFormulario.DeliveryConfiguracao, form_delivery)

                Case "Fiscal"
                    Call AbreFormularios(SelecaoFormulario.FiscalEcf, form_fiscal_Nfce_Nfe)

                Case "Impressoras"
                    Call AbreFormularios(SelecaoFormulario.ImpressorasProducao, form_impressoras_producao)

                Case "Microterminais"
                    Call AbreFormularios(SelecaoFormulario.Microterminais, form_microterminais)

                Case "Comanda Android/iOS"
                    Call AbreFormularios(SelecaoFormulario.ComandaAndroidIosSetores, form_comanda_android_ios_setores)

                Case "Controle Interno"
                    If IsNothing(form_controle_interno) = True Then form_controle_interno = New frm_controle_interno
                    Call AbreFormularios(SelecaoFormulario.ControleInterno, form_controle_interno)

                Case "Integração"
                    Call AbreFormularios(SelecaoFormulario.Integracao, form_integracao)

                Case "Check-Out"
                    Call AbreFormularios(SelecaoFormulario.CheckOut, form_checkOut)

                Case "TEF"
                    Call AbreFormularios(SelecaoFormulario.Tef, form_tef)

                Case "Balança"
                    If IsNothing(form_balanca) = True Then form_balanca = New frm_balanca
                    Call AbreFormularios(SelecaoFormulario.Balanca, form_balanca)

                Case "Terminal Consulta Preço"
                    Call AbreFormularios(SelecaoFormulario.ConsultaPreco, form_consulta_preco)

            End Select

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub
    Private Sub btnDeliveryConfiguracao_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles btnDeliveryConfiguracao.LinkClicked
        Call AbreFormularios(SelecaoFormulario.DeliveryConfiguracao, form_delivery)
    End Sub

    Private Sub btnDeliveryMapa_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles btnDeliveryMapa.LinkClicked
        ' The delivery map form is created on first use and reused on later clicks.
        If IsNothing(form_delivery_mapa) = True Then form_delivery_mapa = New frm_delivery_mapa
        Call AbreFormularios(SelecaoFormulario.DeliveryMapa, form_delivery_mapa)
    End Sub

    Private Sub frm_configuracoes_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' NovoForm runs on every change to visible. Hiding and reshowing the window therefore
        ' rereads the INI file, resets the groups and returns to the sales page.
        If Me.Visible = True Then NovoForm()
    End Sub

    ''' <summary>
    ''' Closing is cancelled unless the application is exiting, so the window never closes itself. Leaving goes through
    ''' FechaFormularios, which asks first and then ends the whole application.
    ''' </summary>
    Private Sub frm_configuracoes_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The Closing event declares CancelEventArgs, so the close reason is read only after
        ' checking the runtime type. Letting ApplicationExitCall through stops Application.Exit
        ' from being cancelled and asking a second time.
        If TypeOf e Is FormClosingEventArgs AndAlso DirectCast(e, FormClosingEventArgs).CloseReason = CloseReason.ApplicationExitCall Then Exit Sub
        e.Cancel = True
        Call FechaFormularios(True)
    End Sub
    Private Sub frm_configuracoes_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
    End Sub
    Private Sub btnDeliveryBina_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles btnDeliveryBina.LinkClicked
        Call AbreFormularios(SelecaoFormulario.DeliveryBina, form_delivery_bina)
    End Sub

    Private Sub btnDeliveryCadastroKM_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles btnDeliveryCadastroKM.LinkClicked
        Call AbreFormularios(SelecaoFormulario.DeliveryKm, form_delivery_km)
    End Sub

    Private Sub btnImpressoraProducao_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles btnImpressoraProducao.LinkClicked

        Call AbreFormularios(SelecaoFormulario.ImpressorasProducao, form_impressoras_producao)
    End Sub
    Private Sub btnImpressoraCaixaBoqueta_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles btnImpressoraCaixaBoqueta.LinkClicked

        Call AbreFormularios(SelecaoFormulario.ImpressoraCaixaBoqueta, form_impressora_caixa_boqueta)
    End Sub

    Private Sub btnFiscalEcf_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles btnFiscalEcf.LinkClicked
        Call AbreFormularios(SelecaoFormulario.FiscalEcf, form_fiscal_ecf)
    End Sub

    Private Sub barBtnFechar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barBtnFechar.ItemClick
        Call FechaFormularios(True)
    End Sub

    Private Sub btnVendasGeral_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles btnVendasGeral.LinkClicked
        Call AbreFormularios(SelecaoFormulario.ControleVendasGeral, form_controle_vendas_geral)
    End Sub
    Private Sub btnFiscalMensagem_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles btnFiscalMensagem.LinkClicked
        Call AbreFormularios(SelecaoFormulario.FiscalMensagens, form_fiscal_mensagens)
    End Sub

    Private Sub btnVendasFechamentoCaixa_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles btnVendasFechamentoCaixa.LinkClicked
        Call AbreFormularios(SelecaoFormulario.ControleVendasFechamentoCaixa, form_controle_vendas_fechamento_caixa)
    End Sub

    Private Sub btnVisualizacaoModulos_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles btnVisualizacaoModulos.LinkClicked
        ' Created on first click and reused afterwards, keeping its state between visits.
        If IsNothing(form_controle_vendas_visualizacao_modulos) = True Then form_controle_vendas_visualizacao_modulos = New frm_controle_vendas_visualizacao_modulos
        Call AbreFormularios(SelecaoFormulario.ControleVendasVisualizacaoModulos, form_controle_vendas_visualizacao_modulos)
    End Sub

    Private Sub btnFiscalNFCe_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles btnFiscalNFCe.LinkClicked
        Call AbreFormularios(SelecaoFormulario.FiscalNfceNfe, form_fiscal_Nfce_Nfe)
    End Sub

    Private Sub btnVendasModuloMesaCartao_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles btnVendasModuloMesaCartao.LinkClicked
        Call AbreFormularios(SelecaoFormulario.ControleVendasMesaCartao, form_controle_vendas_mesa_cartao)
    End Sub

    Private Sub btnVendasBalcao_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles btnVendasBalcao.LinkClicked
        Call AbreFormularios(SelecaoFormulario.ControleVendasBalcao, form_controle_vendas_balcao)
    End Sub

    Private Sub btnVendasControleFinanceiro_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles btnVendasControleFinanceiro.LinkClicked
        Call AbreFormularios(SelecaoFormulario.ControleVendasFinanceiro, form_controle_vendas_financeiro)
    End Sub

    Private Sub btnControleInterno_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles btnControleInterno.LinkClicked
        If IsNothing(form_controle_interno) = True Then form_controle_interno = New frm_controle_interno
        Call AbreFormularios(SelecaoFormulario.ControleInterno, form_controle_interno)
    End Sub
    Private Sub btnMicroterminais_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles btnMicroterminais.LinkClicked
        Call AbreFormularios(SelecaoFormulario.Microterminais, form_microterminais)
    End Sub
    Private Sub btnComandaAndroidIos_LinkClicked(sender As Object, e As NavBarLinkEventArgs)
        Call AbreFormularios(SelecaoFormulario.ComandaAndroidIos, form_comanda_android_ios)
    End Sub

    Private Sub btnMicroterminaisImpressora_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles btnMicroterminaisImpressora.LinkClicked
        Call AbreFormularios(SelecaoFormulario.MicroterminaisImpressoras, form_microterminais_impressoras)
    End Sub
    Private Sub btnComandaAndroidIosSetores_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles btnComandaAndroidIosSetores.LinkClicked
        Call AbreFormularios(SelecaoFormulario.ComandaAndroidIosSetores, form_comanda_android_ios_setores)
    End Sub

    Private Sub btnBalanca_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles btnBalanca.LinkClicked
        If IsNothing(form_balanca) = True Then form_balanca = New frm_balanca
        Call AbreFormularios(SelecaoFormulario.Balanca, form_balanca)
    End Sub

    Private Sub btnIntegracaoConfiguracao_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles btnIntegracaoConfiguracao.LinkClicked
        Call AbreFormularios(SelecaoFormulario.Integracao, form_integracao)
    End Sub

    Private Sub btnTEF_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles btnTEF.LinkClicked
        Call AbreFormularios(SelecaoFormulario.Tef, form_tef)
    End Sub

    Private Sub btnCheckOut_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles btnCheckOut.LinkClicked
        Call AbreFormularios(SelecaoFormulario.CheckOut, form_checkOut)
    End Sub

    Private Sub btnTerminalConsultaPreco_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles btnTerminalConsultaPreco.LinkClicked
        Call AbreFormularios(SelecaoFormulario.ConsultaPreco, form_consulta_preco)
    End Sub

    ''' <summary>
    ''' Changing the item in the TEF, Balança or price lookup groups reopens that group's page, the
    ''' same as clicking its link.
    ''' </summary>
    Private Sub grupoTef_ItemChanged(sender As Object, e As EventArgs) Handles grupoTef.ItemChanged
        Call AbreFormularios(SelecaoFormulario.Tef, form_tef)
    End Sub

    Private Sub grupoBalanca_ItemChanged(sender As Object, e As EventArgs) Handles grupoBalanca.ItemChanged
        If IsNothing(form_balanca) = True Then form_balanca = New frm_balanca
        Call AbreFormularios(SelecaoFormulario.Balanca, form_balanca)
    End Sub

    Private Sub grupoTerminalConsultaPreco_ItemChanged(sender As Object, e As EventArgs) Handles grupoTerminalConsultaPreco.ItemChanged
        Call AbreFormularios(SelecaoFormulario.ConsultaPreco, form_consulta_preco)
    End Sub

    Private Sub btnComandaAndroidIos_LinkClicked_1(sender As Object, e As NavBarLinkEventArgs) Handles btnComandaAndroidIos.LinkClicked
        Call AbreFormularios(SelecaoFormulario.ComandaAndroidIos, form_comanda_android_ios)
    End Sub

    ''' <summary>
    ''' Expanding any group opens its page by caption. Renaming a group caption therefore needs the
    ''' matching Case in AbreFormulariosGrupo, or expanding it will open nothing.
    ''' </summary>
    Private Sub nvbConfiguracao_GroupExpanded(sender As Object, e As NavBarGroupEventArgs) Handles nvbConfiguracao.GroupExpanded
        Call AbreFormulariosGrupo(e.Group.Caption)
    End Sub

    ''' <summary>
    ''' Both size events call RedimensionaFormularios. The embedded page follows the window through
    ''' its Dock Fill setting.
    ''' </summary>
    Private Sub frm_configuracoes_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        Call RedimensionaFormularios()
    End Sub

    Private Sub btnGerenteVirtual_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles btnGerenteVirtual.LinkClicked
        Call AbreFormularios(SelecaoFormulario.GerenteVirtual, frm_gerente_virtual)
    End Sub

    Private Sub frm_configuracoes_MaximumSizeChanged(sender As Object, e As EventArgs) Handles Me.MaximumSizeChanged
        Call RedimensionaFormularios()
    End Sub

    Private Sub btnConfiguracaoBoqueta_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles btnConfiguracaoBoqueta.LinkClicked
        ' Built only when the global is Nothing, then reused like the other pages created on
        ' demand.
        If IsNothing(form_configuracao_boqueta) = True Then form_configuracao_boqueta = New frm_impressora_configuracao_boqueta
        Call AbreFormularios(SelecaoFormulario.ConfiguracaoBoqueta, form_configuracao_boqueta)
    End Sub

    Private Sub btnDeliveryEcommerce_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles btnDeliveryEcommerce.LinkClicked
        Call AbreFormularios(SelecaoFormulario.ConfiguracaoEcommerce, form_delivery_ecommerce)
    End Sub

    Private Sub btnConfigurar_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles btnConfigurar.LinkClicked
        ' Same form and lazy creation as the Financeiro group in AbreFormulariosGrupo, so the link
        ' and the group show one shared instance.
        If IsNothing(formFinanceiro) = True Then formFinanceiro = New frm_financeiro
        Call AbreFormularios(SelecaoFormulario.Financeiro, formFinanceiro)
    End Sub

    Private Sub btnBackup_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles btnBackup.LinkClicked
        ' Matches the Backup group: each click discards the old instance and opens a new one.
        If Not IsNothing(formBackup) Then formBackup.Dispose()
        formBackup = New frm_backup
        Call AbreFormularios(SelecaoFormulario.Backup, formBackup)
    End Sub

    Private Sub nvbConfiguracao_Click(sender As Object, e As EventArgs) Handles nvbConfiguracao.Click

    End Sub

    Private Sub btnKds_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles btnKds.LinkClicked
        ' The KDS page is created on first click and reused on later clicks.
        If IsNothing(form_kds) = True Then form_kds = New frm_kds
        Call AbreFormularios(SelecaoFormulario.Kds, form_kds)
    End Sub
End Class
