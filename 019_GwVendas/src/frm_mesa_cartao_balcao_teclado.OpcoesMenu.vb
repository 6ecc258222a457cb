' Menu actions for the keyboard sales form, each a public Sub that follows one pattern: it runs
' guards, then does one thing (a profile check, a modal dialog, a report or a reset call), then
' hands keyboard focus back to the product code box, with any exception passed to
' funcoesLocais.GravaErroGeral. Most cash options are gated by the receive button's layout
' visibility and by VerificaVendaAberta(True), and they exit quietly when a guard fails. Dialog
' forms are kept in form-level fields, created on first use and reused, except the elevated menu,
' which is rebuilt and disposed on every call. QuantidadePadrao and EnterCodigoProduto share
' qtdAutomaticaLancamento and lancarProdutoAutomatico: the first arms an automatic quantity, and
' the second consumes it on the next product code. Several actions end in NovaVenda so the screen
' restarts after the dialog or report closes.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports GwOffice.EnumGw
Imports System.Data.OleDb
Imports System.Math
Imports TorvaBex
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports GwCadastro
Imports MireVel
Imports GwLicenca
Imports GwFidelidadeDll
Imports GwLiquidoDLL
Imports GwPagSeguroDll
Imports GwEnum
Imports DevExpress.XtraEditors.Repository
Partial Public Class frm_mesa_cartao_balcao_teclado
    Inherits DevExpress.XtraEditors.XtraForm


    '#####################################################
    '##### Inicio Opções de lançamento de venda ##########
    '#####################################################

    ''' <summary>
    ''' opcao de menu (realizar pagamento de retirada)
    ''' </summary>
    Public Sub PagamentoRetirada()
        ' The guards come before any work so that a failed guard leaves no side effects; this same
        ' guard, focus and error pattern repeats in the options below.
        Try
            ' A receive button whose layout item is set to Never acts as the switch that disables
            ' this option, so it does nothing at all.
            If lciBtnReceber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then Exit Sub
            ' When the open-sale check returns True the option stops here, so it cannot run over a
            ' sale that is in progress.
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub
            ' This form calls the profile check with the withdrawal-payment profile and does
            ' nothing else with the result; the Boolean it returns is not examined here.
            funcoesLocais.VerificaNivelAcessoUsuario(DescricaoPerfilEnum.PERFIL_66_PAGTO_RETIRADA)
            txtCodigoProduto.Focus()
        Catch ex As Exception
            ' The True argument is passed in every handler of this group; EditaProdutoEspecial,
            ' FechamntoConta and Desagrupar pass False instead.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' opcao de menu (troco extra)
    ''' </summary>
    Public Sub TrocoExtra()
        Try
            If lciBtnReceber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then Exit Sub
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub

            ' This uses the same shape as PagamentoRetirada, but the profile is
            ' PERFIL_61_TROCO_EXTRA.
            funcoesLocais.VerificaNivelAcessoUsuario(DescricaoPerfilEnum.PERFIL_61_TROCO_EXTRA)
            txtCodigoProduto.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' opcao de menu (controle de senha)
    ''' </summary>
    Public Sub ControleDeSenha()
        Try
            If lciBtnReceber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then Exit Sub
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub
            ' The dialog instance is kept in a form field and reused on later calls, so whatever
            ' state it holds carries over from one opening to the next.
            If IsNothing(form_sms_controle_senha_balcao) Then form_sms_controle_senha_balcao = New frm_sms_controle_senha_balcao
            form_sms_controle_senha_balcao.ShowDialog()

            txtCodigoProduto.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' opcao de menu (previa de movimento)
    ''' </summary>
    Public Sub PreviaMovimento()
        Try
            If lciBtnReceber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then Exit Sub
            ' The report id is stored in the form-level field as well as passed as an argument, so
            ' code that reads relatorioSelecionado sees PERFIL_81 while and after the report runs.
            relatorioSelecionado = DescricaoPerfilEnum.PERFIL_81_PREVIA_MOVIMENTO
            If IsNothing(form_mesa_cartao_balcao_touch) Then form_mesa_cartao_balcao_touch = New frm_mesa_cartao_balcao_touch
            form_mesa_cartao_balcao_touch.RelatoriosCadastros(DescricaoPerfilEnum.PERFIL_81_PREVIA_MOVIMENTO, OpcaoAberturaMenuEnum.ABERTURA_SISTEMA)
            ' This option has no open-sale guard, and it restarts the sale after the report
            ' instead of only refocusing the code box.
            NovaVenda()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' opcao de menu (Resumo do vendedor)
    ''' </summary>
    Public Sub ResumoComissoesVendas()
        Try
            If lciBtnReceber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then Exit Sub
            ' The order differs from PreviaMovimento (the touch form is created before the field
            ' is set), but both values are in place before RelatoriosCadastros is called.
            If IsNothing(form_mesa_cartao_balcao_touch) Then form_mesa_cartao_balcao_touch = New frm_mesa_cartao_balcao_touch
            relatorioSelecionado = DescricaoPerfilEnum.PERFIL_71_RELATORIO_RESUMO_COMISSOES_TEF_ORIGEM
            form_mesa_cartao_balcao_touch.RelatoriosCadastros(DescricaoPerfilEnum.PERFIL_71_RELATORIO_RESUMO_COMISSOES_TEF_ORIGEM, OpcaoAberturaMenuEnum.ABERTURA_SISTEMA)
            NovaVenda()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    '#####################################################
    '##### Inicio Opções de Operador de Caixa ############
    '#####################################################

    ''' <summary>
    ''' opcao de menu (Calculadora)
    ''' </summary>
    Public Sub Calculadora()
        Try
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub

            ' vendasFuncoes is handed over only when the calculator is first built; later calls
            ' reuse that instance and keep the reference it got then.
            If IsNothing(form_calculadora) Then form_calculadora = New frm_calculadora With {.vendasFuncoes = vendasFuncoes}
            form_calculadora.ShowDialog()
            ' Focus is taken back by this form after the modal calculator closes, and only then is
            ' the code box focused.
            utilitarios.FocaFormulario(Me)
            txtCodigoProduto.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' opcao de menu (Contador de moeda)
    ''' </summary>
    Public Sub ContadorMoeda()
        Try
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub

            ' The coin counter is built once and reused; it is shown modally with no data passed
            ' in or read back.
            If IsNothing(form_contador_moedas) Then form_contador_moedas = New frm_contador_moeda
            form_contador_moedas.ShowDialog()
            txtCodigoProduto.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    '#####################################################
    '##### Inicio Opções de precisa de venda aberta ######
    '#####################################################
    Public Sub ProcuraProduto()
        Try
            ' Product search has no guards: it can be opened at any time, including during a sale.
            If IsNothing(form_procura_produtos) Then form_procura_produtos = New frm_pesquisa_produtos

            ' The search form is reset before each showing: manual typing mode is on, its search
            ' box is cleared, and the code box is cleared so no stale code is left if nothing is
            ' picked.
            form_procura_produtos.teclandoManual = True
            form_procura_produtos.gwTxtPesquisa.txt.Text = ""
            txtCodigoProduto.Text = ""
            form_procura_produtos.ShowDialog()
            ' A selected code greater than zero means a product was chosen; zero or less leaves
            ' the code box empty and focused.
            If form_procura_produtos.codigoSelecionado > 0 Then
                txtCodigoProduto.Text = form_procura_produtos.codigoSelecionado
                ' The quantity box gets focus only when ConsultaProduto accepts the picked code;
                ' otherwise the operator is sent back to the code box.
                If ConsultaProduto(form_procura_produtos.codigoSelecionado) Then
                    txtQtd.Focus()
                Else
                    txtCodigoProduto.Focus()
                End If
            Else
                txtCodigoProduto.Focus()
            End If


        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' opcao de menu (Tef)
    ''' </summary>
    Public Sub Tef()
        Try
            If lciBtnReceber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then Exit Sub
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub
            ' This uses the same shape as the other profile-check options, with PERFIL_63_TEF.
            funcoesLocais.VerificaNivelAcessoUsuario(DescricaoPerfilEnum.PERFIL_63_TEF)
            txtCodigoProduto.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub



    '#####################################################
    '##### INÍCIO - OPÇÕES SOMENTE PARA MODULO BALCÃO ########
    '#####################################################

    ''' <summary>
    ''' opcao de menu (Zerar senha balcao)
    ''' </summary>
    Public Sub ZerarSenhaBalcao()
        Try
            If lciBtnReceber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then Exit Sub
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub
            ' The operation is logged before and after it runs; if BalcaoZeraSenha throws, only
            ' the first entry exists, the success box is skipped and the catch logs the error.
            cadastro.Operadores.GravaLogSistema("Zeramento de Senha Balcão", OperacoesFormularioEnum.GRAVAR, SetorOperacaoLogEnum.MONITOR, 0, 0)
            vendasFuncoes.BalcaoZeraSenha()
            cadastro.Operadores.GravaLogSistema("Zeramento de Senha Balcão com sucesso", OperacoesFormularioEnum.GRAVAR, SetorOperacaoLogEnum.MONITOR, 0, 0)

            ' The message only appears when the reset call returned without throwing.
            MsgBox("Operação concluída com sucesso!", vbInformation + vbOKOnly, "Cydarel")
            txtCodigoProduto.Focus()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' opcao de menu (Zerar numero do terminal)
    ''' </summary>
    Public Sub ZeraNumeroTerminal()
        Try
            If lciBtnReceber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then Exit Sub
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub
            ' This uses the same logging around the reset as ZerarSenhaBalcao, applied to the
            ' terminal number.
            cadastro.Operadores.GravaLogSistema("Zeramento Numero Terminal", OperacoesFormularioEnum.GRAVAR, SetorOperacaoLogEnum.MONITOR, 0, 0)
            vendasFuncoes.TerminalZeraNumero()
            cadastro.Operadores.GravaLogSistema("Zeramento Numero Terminal com sucesso", OperacoesFormularioEnum.GRAVAR, SetorOperacaoLogEnum.MONITOR, 0, 0)

            MsgBox("Operação concluída com sucesso!", vbInformation + vbOKOnly, "Cydarel")
            txtCodigoProduto.Focus()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' opcao de menu (Fechamento de caixa)
    ''' </summary>
    Public Sub FechamentoCaixa()
        Try
            If lciBtnReceber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then Exit Sub
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub

            ' The closing is refused only when offline NFC-e coupons are pending and the offline
            ' option is enabled; And evaluates both sides, so the counter is queried even when the
            ' option is off.
            If funcoesLocais.NfceCupomOffLine > 0 And configuracao.Geral.NfceCupomOffLine = True Then
                ' Throwing inside the Try routes the message to GravaErroGeral and skips the
                ' profile check; with 3 pending coupons the text starts "Existe 3 cupom(s) NFC-e
                ' não transmitido(s)!".
                Throw New Exception("Existe " & funcoesLocais.NfceCupomOffLine & " cupom(s) NFC-e não transmitido(s)!" & vbCrLf & " Verifique sua conexão de internet e aguarde o envio automático!")
            End If

            ' Unlike the other options, this one does not refocus the code box afterwards.
            funcoesLocais.VerificaNivelAcessoUsuario(DescricaoPerfilEnum.PERFIL_60_FECHAMENTO)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' opcao de menu (Reimprimir fechamento)
    ''' </summary>
    Public Sub ReimprimirFechamento()
        Try
            If lciBtnReceber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then Exit Sub
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub

            ' The reprint option is only a profile check, like the other Balcão options above it.
            funcoesLocais.VerificaNivelAcessoUsuario(DescricaoPerfilEnum.PERFIL_72_REIMPRIMIR_RELATORIO)
            txtCodigoProduto.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    '#####################################################
    '##### FIM - OPÇÕES SOMENTE PARA MODULO BALCÃO ########
    '#####################################################

    ''' <summary>
    ''' opcao de menu (Menu Elevado)
    ''' </summary>
    Public Sub MaisMenu()
        Try
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub

            ' Default registrations are loaded before the menu opens, so the menu works with
            ' current data.
            funcoesLocais.CarregaCadastrosPadroes()

            ' A new menu form is created on every call, unlike the reused dialogs above.
            form_menu_elevado = New frm_menu_elevado_touch
            ' Hiding the close and minimize buttons means the menu can only be left through its
            ' own flow.
            form_menu_elevado.lciBtnFechar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            form_menu_elevado.lciBtnMinimizar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            ' The opening mode is set before ShowDialog so the menu knows it was opened from the
            ' open keyboard cash screen.
            form_menu_elevado.opcaoAberturaSistema = OpcaoAberturaMenuEnum.CAIXA_ABERTO_TECLADO
            form_menu_elevado.ShowDialog()
            ' Disposing and clearing the field after the modal closes ensures the next call builds
            ' a fresh menu.
            form_menu_elevado.Dispose()
            form_menu_elevado = Nothing
            txtCodigoProduto.Focus()
        Catch ex As Exception
            ' On failure the form is disposed as well, so a half-built menu does not stay in the
            ' field.
            If Not IsNothing(form_menu_elevado) Then form_menu_elevado.Dispose()
            form_menu_elevado = Nothing
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    '#####################################################
    '##### Inicio Opções codigo geral ####################
    '#####################################################

    ''' <summary>
    ''' opcao de menu (Trocar modulo (Mesa/Cartão/Balcão)
    ''' </summary>
    Public Sub SelecaoModulos()
        Try

            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub
            ' The map form is created if missing so that Hide always has an instance to act on.
            If IsNothing(form_mesa_cartao_botao_mapa) Then form_mesa_cartao_botao_mapa = New frm_mesa_cartao_botao_mapa
            form_mesa_cartao_botao_mapa.Hide()
            ' This keyboard form is hidden, not closed, while the module selection dialog is
            ' shown.
            FecharFormulario()
            If IsNothing(form_selecao_modulos) Then form_selecao_modulos = New frm_selecao_modulos

            ' The selector is told it was called from an open cash session.
            form_selecao_modulos.formularioChamada = OpcaoAberturaMenuEnum.CAIXA_ABERTO
            form_selecao_modulos.ShowDialog()

            ' After returning, field visibility is applied again for the keyboard form and for
            ' license and configuration, because the chosen module may differ, and then a new sale
            ' starts.
            funcoesLocais.OcultaCamposFormTeclado()
            OcultaCamposBaseLicencaConfiguracao()
            NovaVenda()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    '#####################################################
    '##### Inicio Opções codigo geral ####################
    '#####################################################

    ''' <summary>
    ''' Fecha formulario.
    ''' </summary>
    Public Sub FecharFormulario()
        ' Only hides the form; the instance and its state stay alive for reuse.
        Hide()
    End Sub

    ''' <summary>
    ''' Quantidade Automatica todos os produtos digitados e lancados tera esta quantidade
    ''' </summary>
    Public Sub QuantidadePadrao()
        Try
            Dim valor = InputBox("Informe a Quantidade", "Quantidade")
            ' Any non-numeric answer, including a cancelled box, exits silently without changing
            ' the automatic quantity.
            If IsNumeric(valor) = False Then Exit Sub
            ' Zero or negative values are rejected with a message; for example an answer of 3
            ' passes and is stored as 3.
            If CDec(valor) <= 0 Then
                MsgBox("Quantidade inválida!", vbCritical + vbOKOnly, "Cydarel")
                Exit Sub
            End If
            qtdAutomaticaLancamento = CDec(valor)
            ' The flag is cleared by EnterCodigoProduto after its first use, so the stored
            ' quantity applies to the next entered code and must be armed again for the one after.
            Me.lancarProdutoAutomatico = True
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Chama a função principal de recebimento.
    ''' </summary>
    Public Sub EnterCodigoProduto()
        Try
            ' The weight stays 0 unless a scale read happens below.
            Dim pesoBalanca As Decimal = 0

            ' The module decides what a non-numeric code box means: in Balcão and Mesa/Cartão it
            ' ends the entry instead of looking up a product.
            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case ModuloSistema.BALCAO

                    ' In Balcão, non-numeric text in the code box triggers payment through
                    ' RealizaRecebimento, and product entry is skipped.
                    If Not IsNumeric(txtCodigoProduto.Text) Then
                        RealizaRecebimento()
                        Exit Sub
                    End If

                ' Event module has no special handling and falls through to the quantity stage.
                Case ModuloSistema.MODULO_EVENTO

                Case ModuloSistema.MESA, ModuloSistema.CARTAO

                    '» Nas linhas abaixo deverão ser inseridos todos os códigos também contidos na(o), "ValidaCodigoBarrasTecladoEnum".
                    If Not IsNumeric(txtCodigoProduto.Text) Then

                        '» Se o parâmetro "Mesa_Alerta_Pedido_Nao_Lancado" estiver ativado, será exibido o alerta de não lançadas, caso existir e o mesmo não foi lançado.
                        If vendasFuncoes.MesaVerificaMesaComLancamentoPendente Then
                            ' MessageBox returns a DialogResult but it is compared with
                            ' MsgBoxResult values; this works because Yes, No and Cancel have the
                            ' same numbers in both enums (6, 7 and 2).
                            Dim result As MsgBoxResult = MessageBox.Show("Você deseja imprimir este pedido?", "Cydarel", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

                            '» Verifica resultado e ação do host mediante a este.
                            If Not result = MsgBoxResult.Cancel Then
                                ' With a Yes/No/Cancel box, any result other than Cancel is Yes or
                                ' No, so this test always passes inside this branch.
                                If result = MsgBoxResult.Yes Or result = MsgBoxResult.No Then
                                    If result = MsgBoxResult.Yes Then
                                        '» Efetua a finalização do pedido e realiza a ação de imprimí-lo.
                                        vendasFuncoes.MesaFinalizaPedido(True)
                                    Else
                                        '» Efetua a finalização do pedido e não realiza a ação de imprimí-lo.
                                        vendasFuncoes.MesaFinalizaPedido(False)

                                        'setar como CANCELADO pelo sistema

                                        Try
                                            ' A failure to record this status is logged, and the
                                            ' turnstile and the new order still run.
                                            vendasFuncoes.Impressao.GravaStatusImpressao(vendasFuncoes.LancamentoDados.NumeroSequenciaPedido, 2, "CANCELADO PELO OPERADOR " & vendasFuncoes.Abertura.NomeCompletoOperadorAbertura)
                                        Catch inEx As Exception
                                            ' An inner failure is logged on its own, so the
                                            ' turnstile and the new order still run.
                                            funcoesLocais.GravaErroGeral(inEx, True)
                                        End Try

                                    End If


                                    '####### ACIONAMENTO CATRACA EVENTO ########
                                    Try
                                        ' The turnstile is triggered after the order is finalized,
                                        ' whether it was printed or not.
                                        funcoesLocais.BarraStatus(Me, 1, 2, "Acionando catraca")
                                        vendasFuncoes.CatracaAcionar()
                                        funcoesLocais.BarraFechar()
                                    Catch inEx As Exception
                                        ' The status bar is closed on both paths, and a turnstile
                                        ' error is only shown, so the flow still reaches
                                        ' NovaVenda.
                                        funcoesLocais.BarraFechar()
                                        MessageBox.Show(inEx.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    End Try
                                    '############################################################

                                    '» Inicia um novo pedido.
                                    NovaVenda()
                                    ' Exiting here skips the quantity stage, since the order was
                                    ' closed.
                                    Exit Sub

                                End If
                            Else
                                ' Cancel leaves the order unfinalized and returns to the code box.
                                txtCodigoProduto.Focus()
                                Exit Sub
                            End If
                        Else

                            ' With no pending launch, a non-numeric entry just starts a new sale.
                            NovaVenda()
                            Exit Sub

                        End If
                    End If
                ' Delivery always continues to the quantity stage, whatever the code box holds.
                Case ModuloSistema.DELIVERY
                    'so continua o codigo
            End Select

            'Se foi setado para lançar produto automaticamente
            If Me.lancarProdutoAutomatico = True And qtdAutomaticaLancamento > 0 Then
                txtQtd.Text = qtdAutomaticaLancamento
                Me.lancarProdutoAutomatico = False
                ' When the observation field is visible, the combo gets focus instead of saving,
                ' so the operator can add a note before the product is saved.
                If Me.lciObs.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                    cmbObservacoes.Focus()
                Else
                    GravaProduto()
                End If
            Else
                Try
                    ' A scale read is attempted only for products that are both fractional and
                    ' scale-based, and only when the cash register has a scale configured.
                    If cadastro.Produtos.DadosGerais.AceitaQuantidadeFracionadaUnidadeVenda And cadastro.Produtos.DadosGerais.ProdutoBalanca Then
                        If configuracao.Caixa.Balanca Then
                            pesoBalanca = funcoesLocais.LerBalanca()

                            ' A positive weight such as 0.350 fills the quantity and saves the
                            ' item at once; a zero reading sends the operator to type the
                            ' quantity.
                            If pesoBalanca > 0 Then
                                txtQtd.Text = pesoBalanca
                                GravaProduto()
                            Else
                                txtQtd.Focus()
                            End If

                        Else
                            txtQtd.Focus()
                        End If
                    Else
                        txtQtd.Focus()
                    End If

                Catch ex As Exception
                    ' A scale or product-data failure is logged and the quantity box is focused,
                    ' so manual entry remains possible.
                    funcoesLocais.GravaErroGeral(ex, True)
                    txtQtd.Focus()
                End Try
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    '#####################################################
    '##### Inicio Itens de fechamento do sistema #########
    '#####################################################
    Public Sub FinalizarSistema(Optional perguntar As Boolean = True)
        Try

            ' The system cannot be closed while the open-sale check returns True, even when
            ' perguntar is False.
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub

            If perguntar Then
                ' The confirmation defaults to No (second button); passing perguntar as False
                ' skips the question entirely.
                If MsgBox("Você deseja realmente finalizar o sistema?", vbYesNo + vbDefaultButton2, "Cydarel") = MsgBoxResult.No Then Exit Sub
            End If

            funcoesLocais.FechaSistema()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' identificação de produtos especiais.
    ''' </summary>
    Public Sub EditaProdutoEspecial()
        Try

            If IsNothing(form_touch_sub_prod_obs) Then form_touch_sub_prod_obs = New frm_touch_subgrupos_produtos_obs
            Dim registro As DataRow
            ' An empty grid or no focused row ends the edit silently.
            If grdViewProdutos.RowCount <= 0 Then Exit Sub

            registro = grdViewProdutos.GetFocusedDataRow()

            If IsNothing(registro) Then Exit Sub
            ' principal_id is parsed from text; a non-numeric value throws and is logged by the
            ' catch, and a value of zero or less means there is nothing to edit.
            If Double.Parse(registro.Item("principal_id").ToString()) <= 0 Then Exit Sub

            ' Items already finalized are not reopened for editing.
            If vendasFuncoes.VerificaSeProdutoLancadoJaFoiFinalizado(Double.Parse(registro.Item("principal_id").ToString())) Then Exit Sub

            ' Only COMBO, PIZZA and HAMBURGUER open an editor; any other type skips the editor but
            ' still reloads the list below.
            Select Case registro.Item("tipo_produto")
                Case "COMBO"
                    ' The combo editor receives the id as an Integer, while the pizza and
                    ' hamburger editors receive a Double.
                    form_touch_sub_prod_obs.AbreFormularioCombo(False, CInt(registro.Item("principal_id").ToString()))
                Case "PIZZA"
                    form_touch_sub_prod_obs.AbreFormularioPizza(False, CDbl(registro.Item("principal_id").ToString()))
                Case "HAMBURGUER"
                    form_touch_sub_prod_obs.AbreFormularioHamburguer(False, CDbl(registro.Item("principal_id").ToString()))
            End Select

            ' The sold-products list is reloaded so changes made in the editor show in the grid.
            CarregaListagemProdutosVendidos(False)

            txtCodigoProduto.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Fechamento de conta nos modulos mesa e cartao.
    ''' </summary>
    Public Sub FechamntoConta()
        Try
            ' Only the Mesa and Cartão modules act here; other modules do nothing.
            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case ModuloSistema.MESA, ModuloSistema.CARTAO
                    'Verifica se existe pedido na tela
                    If funcoesLocais.VerificaVendaAberta(False) = True Then
                        vendasFuncoes.MesaFinalizaPedido(True)
                    End If
                    If IsNothing(form_fechamento_conta) Then form_fechamento_conta = New frm_fechamento_conta
                    form_fechamento_conta.ShowDialog()
                    ' A new sale always follows the closing dialog.
                    NovaVenda()
            End Select
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Desgrupar opçao do menu principal, e tambem tecla desgroupar, se possivel,
    ''' Host Controla
    ''' </summary>
    ''' <param name="telaTouch">Se a chamada é de dentro do touch</param>
    Public Sub Desagrupar(Optional telaTouch As Boolean = True)
        Try
            ' From the touch screen a dialog does the ungrouping; from the keyboard the table is
            ' taken from the focused grid row.
            If telaTouch = True Then
                If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub
                If IsNothing(form_desagrupar_mesa_cartao) Then form_desagrupar_mesa_cartao = New frm_desagrupar_mesa_cartao
                form_desagrupar_mesa_cartao.ShowDialog()
            Else
                ' Not binds after the comparisons, so this exits only when both the product grid
                ' and the table launch list are empty.
                If Not grdViewProdutos.RowCount > 0 And Not tvMesaLancamento.RowCount > 0 Then Exit Sub
                Dim drVencimento As DataRow
                ' The product grid takes priority; the table launch list is used only when the
                ' product grid has no rows.
                If grdViewProdutos.RowCount > 0 Then
                    drVencimento = grdViewProdutos.GetFocusedDataRow()
                Else
                    drVencimento = tvMesaLancamento.GetFocusedDataRow()
                End If


                If IsNothing(drVencimento) Then Exit Sub
                If vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.MESA Or vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.CARTAO Then
                    ' The table must belong to a group (check result above 0) before the access
                    ' check and the confirmation are reached.
                    If Not vendasFuncoes.MesaAgrupaVerificaAgrupamento(CInt(drVencimento.Item("mesa").ToString())) > 0 Then Exit Sub

                    If Not (funcoesLocais.VerificaNivelAcessoUsuario(DescricaoPerfilEnum.PERFIL_74_DESAGRUPAR)) Then Exit Sub
                    ' The confirmation defaults to No, so pressing Enter cancels the ungrouping.
                    If (MsgBox("Você confirma o desagrupamento?", vbYesNo + vbDefaultButton2, "Cydarel") = MsgBoxResult.No) Then Exit Sub

                    ' Success resets the sale; a False result only shows an error and leaves the
                    ' screen as it was.
                    If vendasFuncoes.MesaDesagrupaMesaCartao(CInt(drVencimento.Item("mesa").ToString())) Then
                        MsgBox("Operação concluída com sucesso!", vbInformation + vbOKOnly, "Cydarel")
                        NovaVenda()
                    Else
                        MsgBox("Erro ao realizar o desagrupamento!", vbCritical + vbOKOnly, "Cydarel")
                    End If
                End If

            End If
            ' Reached by both branches when they do not exit early, so the screen restarts after
            ' the dialog or after the keyboard ungrouping attempt.
            NovaVenda()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub


End Class
