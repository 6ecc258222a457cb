' Builds a borderless touch menu whose buttons are all created in the constructor, each holding an
' OpcaoMenu in its Tag that pairs a caption, a permission and an action. A click reads the option
' back from the Tag, runs the permission check only when VerificarPerfil is set, and then invokes
' the action. Registration options are opened by the permission check itself, and report options
' go through the shared touch sales screen. Closing and minimizing behave differently when the
' form is embedded rather than top-level.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports GwOffice.EnumGw

''' <summary>
''' Elevated operations menu (touch): one large button per registration or control screen. Each button checks the
''' operator's permission for its screen first (funcoesLocais.VerificaNivelAcessoUsuario) and opens the screen only
''' when it is granted. opcaoAberturaSistema tells where the menu was opened from: at start-up or from the keyboard
''' sales screen the screens open as dialogs; with the register open in the touch screen the reports are embedded there.
''' </summary>
Public Class frm_menu_elevado_touch
    Inherits XtraForm

    ''' <summary>
    ''' This is read only when a report button is clicked, because the report lambdas read the field
    ''' at that moment, so a caller can set it after construction but before the menu is used.
    ''' </summary>
    Public opcaoAberturaSistema As OpcaoAberturaMenuEnum = OpcaoAberturaMenuEnum.CAIXA_ABERTO

    Friend WithEvents lcCabecalho As LayoutControl
    Friend WithEvents gwTitulo As GwFormControles.GwTituloSuperiorBranco
    Friend WithEvents btnMinimizar As SimpleButton
    Friend WithEvents btnFechar As GwFormControles.GwBotaoMenuFechar
    Friend WithEvents lciGwTitulo As LayoutControlItem
    Friend WithEvents lciBtnMinimizar As LayoutControlItem
    Friend WithEvents lciBtnFechar As LayoutControlItem
    Friend WithEvents pnlOpcoes As FlowLayoutPanel

    ''' <summary>One option of the menu: its caption, the permission that guards it and what it opens.</summary>
    Private Class OpcaoMenu
        Public Texto As String
        Public Perfil As DescricaoPerfilEnum
        Public VerificarPerfil As Boolean
        Public Acao As Action
    End Class

    ''' <summary>
    ''' Each option is kept here in creation order, as well as in the Tag of its button.
    ''' </summary>
    Private ReadOnly opcoes As New List(Of OpcaoMenu)

    Public Sub New()
        Me.Text = "Menu"
        Me.FormBorderStyle = FormBorderStyle.None
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(1000, 600)
        Me.ShowInTaskbar = False
        ' KeyPreview lets the form's KeyDown see Escape even while one of the option buttons has
        ' focus.
        Me.KeyPreview = True

        lcCabecalho = New LayoutControl With {.Dock = DockStyle.Top, .Height = 80, .Name = "lcCabecalho"}
        gwTitulo = New GwFormControles.GwTituloSuperiorBranco With {.Name = "gwTitulo"}
        btnMinimizar = New SimpleButton With {.Name = "btnMinimizar", .Text = "_", .Size = New Size(80, 80)}
        btnFechar = New GwFormControles.GwBotaoMenuFechar With {.Name = "btnFechar", .Size = New Size(80, 80)}
        lciGwTitulo = New LayoutControlItem(lcCabecalho, gwTitulo) With {.Name = "lciGwTitulo", .TextVisible = False}
        lciBtnMinimizar = New LayoutControlItem(lcCabecalho, btnMinimizar) With {.Name = "lciBtnMinimizar", .TextVisible = False}
        lciBtnFechar = New LayoutControlItem(lcCabecalho, btnFechar) With {.Name = "lciBtnFechar", .TextVisible = False}
        lcCabecalho.Controls.AddRange(New Control() {gwTitulo, btnMinimizar, btnFechar})

        pnlOpcoes = New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .Padding = New Padding(20), .Name = "pnlOpcoes"}

        ' The fill panel is added before the top-docked header, so the header docks first and
        ' takes its 80 pixels. With the order swapped, the panel would fill the whole client area
        ' and sit under the header.
        Me.Controls.Add(pnlOpcoes)
        Me.Controls.Add(lcCabecalho)

        ' This must run after pnlOpcoes exists, since Adiciona puts every button into that panel.
        CriaOpcoes()
        configuracao.MelhoraPerfomance(Me)
    End Sub

    ''' <summary>
    ''' With the default verificarPerfil True, a click checks the permission before the action.
    ''' Options passing False rely on the action to do its own check.
    ''' </summary>
    Private Sub Adiciona(ByVal texto As String, ByVal perfil As DescricaoPerfilEnum, ByVal acao As Action, Optional ByVal verificarPerfil As Boolean = True)
        Dim opcao As New OpcaoMenu With {.Texto = texto, .Perfil = perfil, .Acao = acao, .VerificarPerfil = verificarPerfil}
        opcoes.Add(opcao)
        ' Each button takes 240 by 130 pixels in the flow panel: 220 by 110 plus the 10-pixel
        ' margin on each side. The Tag is what lets the single shared click handler serve every
        ' button.
        Dim btn As New SimpleButton With {.Text = texto, .Size = New Size(220, 110), .Tag = opcao, .Margin = New Padding(10)}
        btn.Appearance.Font = New Font("Roboto", 12.0!, FontStyle.Bold)
        AddHandler btn.Click, AddressOf btnOpcao_Click
        pnlOpcoes.Controls.Add(btn)
    End Sub

    ''' <summary>The options; the report ones check their permission inside RelatoriosCadastros/CadastroGeral, the registrations in VerificaNivelAcessoUsuario.</summary>
    Private Sub CriaOpcoes()
        Adiciona("Subprodutos", DescricaoPerfilEnum.Gw_Formulario_FFood_Subprodutos,
                 Sub() TelaVendas().CadastroGeral(DescricaoPerfilEnum.Gw_Formulario_FFood_Subprodutos), False)
        ' Each dialog below is kept in a shared variable, created on first use and reused
        ' afterwards. ShowDialog blocks the menu until the dialog closes.
        Adiciona("Bloqueio de Produtos", DescricaoPerfilEnum.Produto,
                 Sub()
                     If IsNothing(formBloqueioProduto) Then formBloqueioProduto = New frm_bloqueio_produto
                     formBloqueioProduto.ShowDialog()
                 End Sub)
        Adiciona("Restrição de Mesas", DescricaoPerfilEnum.TelaMapaSalaoConfig,
                 Sub()
                     If IsNothing(formRestricaoMes) Then formRestricaoMes = New frm_restringir_mesa_servico
                     formRestricaoMes.ShowDialog()
                 End Sub)
        Adiciona("Dados da Empresa", DescricaoPerfilEnum.Configuracao_Desktop,
                 Sub()
                     If IsNothing(form_dados_empresa) Then form_dados_empresa = New frm_dados_empresa
                     form_dados_empresa.ShowDialog()
                 End Sub)
        Adiciona("Licenças de Comanda", DescricaoPerfilEnum.Configuracao_Desktop,
                 Sub()
                     If IsNothing(form_controle_licenca_comanda) Then form_controle_licenca_comanda = New frm_controle_licenca_app
                     form_controle_licenca_comanda.ShowDialog()
                 End Sub)
        Adiciona("Notificação App", DescricaoPerfilEnum.ChamadaRemota,
                 Sub()
                     If IsNothing(formNotificacaoApp) Then formNotificacaoApp = New frm_notificacao_app
                     formNotificacaoApp.ShowDialog()
                 End Sub)
        Adiciona("Controle de POS", DescricaoPerfilEnum.CAIXA_CONTROLE_OPERADORAS_CARTAO,
                 Sub()
                     If IsNothing(form_controle_pos_pdv) Then form_controle_pos_pdv = New frm_controle_de_pos
                     form_controle_pos_pdv.ShowDialog()
                 End Sub)
        Adiciona("Auto Atendimento", DescricaoPerfilEnum.Configuracao_Desktop,
                 Sub()
                     If IsNothing(formAutoAtendimentoAtiva) Then formAutoAtendimentoAtiva = New frm_auto_atendimento_ativa
                     formAutoAtendimentoAtiva.ShowDialog()
                 End Sub)
        Adiciona("Código de Validação", DescricaoPerfilEnum.Gerente,
                 Sub()
                     If IsNothing(form_gerar_codigo_validacao) Then form_gerar_codigo_validacao = New frm_gerar_codigo_validacao
                     form_gerar_codigo_validacao.ShowDialog()
                 End Sub)
        ' These two use fixed captions, while the loop below takes each caption from the enum's
        ' description.
        AdicionaRelatorio(DescricaoPerfilEnum.PERFIL_81_PREVIA_MOVIMENTO, "Prévia de Movimento")
        AdicionaRelatorio(DescricaoPerfilEnum.PERFIL_71_RELATORIO_RESUMO_COMISSOES_TEF_ORIGEM, "Resumo de Comissões")
        ' The order of this array is the order of the buttons in the panel. TelaMapaSalaoConfig
        ' also guards "Restrição de Mesas", so that value appears on two buttons.
        For Each relatorio In {DescricaoPerfilEnum.TelaFaturamento, DescricaoPerfilEnum.TelaCuponsVinculados, DescricaoPerfilEnum.TelaRelatorioVendaProduto,
                               DescricaoPerfilEnum.TelaCMV, DescricaoPerfilEnum.TelaProdutosInsumos, DescricaoPerfilEnum.TelaDescontos,
                               DescricaoPerfilEnum.TelaProdutosExcluidos, DescricaoPerfilEnum.TelaCouvert, DescricaoPerfilEnum.TelaCortesias,
                               DescricaoPerfilEnum.TelaPendura, DescricaoPerfilEnum.TelaTrocoExtra, DescricaoPerfilEnum.TelaPagamentoRetirada,
                               DescricaoPerfilEnum.TelaComissoes, DescricaoPerfilEnum.TelaPenduraAgrupados, DescricaoPerfilEnum.TelaRelatorioTransferenciaMesa,
                               DescricaoPerfilEnum.TelaRelatorioBloqueios, DescricaoPerfilEnum.TelaCalculoParcial, DescricaoPerfilEnum.TelaMapaSalaoConfig,
                               DescricaoPerfilEnum.TelaControleEstacionamento, DescricaoPerfilEnum.TelaCadastroDesconto, DescricaoPerfilEnum.TelaCadastroObservacao,
                               DescricaoPerfilEnum.TelaRelCadastroProduto, DescricaoPerfilEnum.TelaCadastroGrupoSubGrupo, DescricaoPerfilEnum.TelaCadastroOperadores,
                               DescricaoPerfilEnum.TelaCadastroPerfil, DescricaoPerfilEnum.TelaCadastroSetorImpressao, DescricaoPerfilEnum.TelaCadastroUnidades,
                               DescricaoPerfilEnum.TelaCadastroFormasRecebimento}
            AdicionaRelatorio(relatorio, utilitarios.GetDescricaoEnum(relatorio))
        Next
        ' The registrations: the permission check of the sector opens its screen (its Case in VerificaNivelAcessoUsuario).
        For Each setor In {DescricaoPerfilEnum.CADASTRO_CLIENTES_INSERIR, DescricaoPerfilEnum.NOVO_DESCONTO, DescricaoPerfilEnum.NOVA_OBSERVACAO,
                           DescricaoPerfilEnum.EMITIR_CFOP, DescricaoPerfilEnum.EMITIR_CODIGO_CEST, DescricaoPerfilEnum.EMITIR_CODIGO_NCM,
                           DescricaoPerfilEnum.CADASTRO_PRODUTO_NOVO, DescricaoPerfilEnum.CADASTRO_GRUPO_FISCAL, DescricaoPerfilEnum.IMPRESSORA_DPTO_SETOR_CADASTRO,
                           DescricaoPerfilEnum.GRUPO_SUBGRUPO_CADASTRO, DescricaoPerfilEnum.UNIDADE_MEDIDA_CADASTRO, DescricaoPerfilEnum.CADASTRO_OPERADOR_NOVO,
                           DescricaoPerfilEnum.CADASTRO_OPERADOR_PERFIL, DescricaoPerfilEnum.CADASTRO_FORMAS_RECEBIMENTO}
            ' Each lambda captures its own setor from the current iteration. The result of the
            ' check is ignored, and verificarPerfil is False so the same check is not also run
            ' before the action.
            Adiciona(utilitarios.GetDescricaoEnum(setor), setor, Sub() funcoesLocais.VerificaNivelAcessoUsuario(setor), False)
        Next
    End Sub

    ''' <summary>A report family: set as the selected report, then opened by RelatoriosCadastros, as the keyboard screen's menu does.</summary>
    Private Sub AdicionaRelatorio(ByVal relatorio As DescricaoPerfilEnum, ByVal texto As String)
        Adiciona(texto, relatorio,
                 Sub()
                     ' The shared selection is assigned before the call, so it already names this
                     ' report while RelatoriosCadastros runs.
                     relatorioSelecionado = relatorio
                     TelaVendas().RelatoriosCadastros(relatorio, opcaoAberturaSistema)
                 End Sub, False)
    End Sub

    ''' <summary>The touch sales screen holds the shared openers of the registrations and reports.</summary>
    Private Function TelaVendas() As frm_mesa_cartao_balcao_touch
        ' The sales screen is created lazily and stays in the shared variable, so all options
        ' reuse one instance.
        If IsNothing(form_mesa_cartao_balcao_touch) Then form_mesa_cartao_balcao_touch = New frm_mesa_cartao_balcao_touch
        Return form_mesa_cartao_balcao_touch
    End Function

    Private Sub btnOpcao_Click(sender As Object, e As EventArgs)
        Try
            ' Only Adiciona attaches this handler, and it always sets an OpcaoMenu as the Tag, so
            ' both casts hold for every sender.
            Dim opcao As OpcaoMenu = CType(CType(sender, SimpleButton).Tag, OpcaoMenu)
            ' AndAlso short-circuits, so options with VerificarPerfil False never reach the check
            ' here.
            If opcao.VerificarPerfil AndAlso Not funcoesLocais.VerificaNivelAcessoUsuario(opcao.Perfil) Then
                Exit Sub
            End If
            opcao.Acao.Invoke()
        Catch ex As Exception
            ' Any exception from the action, including one thrown inside an opened dialog, is
            ' logged here instead of leaving the click event.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub Fechar()
        ' When the menu is embedded, TopLevel is False. It is hidden rather than closed so the
        ' host keeps a usable instance.
        If Me.TopLevel Then
            Me.Close()
        Else
            Me.Hide()
        End If
    End Sub

    Private Sub frm_menu_elevado_touch_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The title is set on Shown, after the header control exists, and is indented by four
        ' spaces. For example, it reads "    Menu".
        Me.gwTitulo.lblTituloBrancoSuperior.Text = Space(4) & "Menu"
    End Sub

    Private Sub frm_menu_elevado_touch_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Escape closes or hides the menu the same way the close button does.
        If e.KeyCode = Keys.Escape Then Fechar()
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub

    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar.Click
        ' Minimizing applies only to a top-level window. An embedded menu is hidden instead, the
        ' same as Fechar does.
        If Me.TopLevel Then
            Me.WindowState = FormWindowState.Minimized
        Else
            Me.Hide()
        End If
    End Sub

End Class
