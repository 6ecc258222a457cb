' Provides the order-monitor form's actions on the order focused in tvPedidos: cancelling,
' printing and marking it ready, along with the sound alert, the internet and error indicators,
' hiding to the tray, and product price and pause operations. Most actions read the focused
' DataRow and branch on its "empresa" value to pick a platform routine. They report progress
' through funcoesLocais.BarraStatus and close it with BarraFechar before leaving. Long operations
' disable the form through MyBase.Enabled and enable it again on both the success and the catch
' paths. Form events send Load, Resize, Closing and cboOpcao changes into these routines.
Imports GwEnum
Imports DevExpress.XtraBars.Alerter
Imports System.ComponentModel
Imports Newtonsoft.Json
Imports GwDllMonitorPedido
Imports System.Threading
Imports DevExpress.Utils

Partial Public Class frm_monitor_pedidos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Cancels the focused order in the way its platform requires, then refreshes through
    ''' VerificaPedidoGeral and CarregaListagemPedido. The inner Try shows platform errors to the
    ''' user in a message box. The outer Try records anything else with GravaErro.
    ''' </summary>
    Public Sub CancelarPedido()
        Try
            ' If there are no rows, or no row has focus, the cancel button's layout item is hidden
            ' and nothing is sent.
            If tvPedidos.RowCount <= 0 Then
                lciBtnCancelarPedido.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Exit Sub
            End If

            Dim dr As DataRow
            dr = tvPedidos.GetFocusedDataRow
            Dim motivo As String = ""

            If IsNothing(dr) Then
                lciBtnCancelarPedido.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Exit Sub
            End If

            ' The status bar opens here, so each early exit below calls BarraFechar before Exit
            ' Sub.
            funcoesLocais.BarraStatus(Me, 1, 2, "Cancelando...", False)

            Dim funcoes As FuncoesPedidosIFOOD

            Try
                ' Matching is case-insensitive because of ToUpper. A DBNull empresa makes CStr
                ' throw, which lands in the inner Catch. Any value that is not listed skips
                ' straight to the refresh below.
                Select Case CStr(dr("empresa")).ToUpper
                    Case "IFOOD"

                        motivo = InputBox("Informe o motivo para o IFood!", "Cancelamento de Pedido")

                        ' A blank or whitespace-only reason aborts the cancel, and so does
                        ' pressing Cancel, since InputBox then returns an empty string.
                        If Trim(motivo) = "" Then funcoesLocais.BarraFechar() : Exit Sub

                        If MsgBox("Você confirma o cancelamento deste pedido?" + vbNewLine + "Nº: " + dr("numero_pedido_ifood").ToString, vbYesNo + vbDefaultButton2, "Gw") = vbNo Then funcoesLocais.BarraFechar() : Exit Sub

                        funcoes = New FuncoesPedidosIFOOD

                        ' Integration must succeed before Rejection is attempted. If either call
                        ' returns False, the text in funcoes.Ocorrencia is shown and the refresh
                        ' is skipped.
                        If funcoes.Integration(dr("correlationId").ToString) Then
                            If funcoes.Rejection(dr("correlationId").ToString, motivo) = False Then
                                funcoesLocais.BarraFechar()
                                MsgBox(funcoes.Ocorrencia, vbCritical, "Gw")
                                funcoes = Nothing
                                Exit Sub
                            End If
                        Else
                            funcoesLocais.BarraFechar()
                            MsgBox(funcoes.Ocorrencia, vbCritical, "Gw")
                            funcoes = Nothing
                            Exit Sub
                        End If
                        funcoes = Nothing

                        ' This branch changes no local status, unlike the ANOTA_AI branch, which
                        ' is why the message says the order stays pending.
                        MsgBox("Operação concluída com sucesso!" + vbNewLine + vbNewLine + "Porém o IFood entrará em contato para verificar o motivo!" + vbNewLine + "O STATUS IRÁ CONTINUAR PENDENTE", vbInformation, "Gw")

                        Exit Select

                    Case "IFOOD_2", "OPEN_DELIVERY"

                        'aqui libera form de motivo
                        If IsNothing(form_cancelar_pedido_ifood_merchant2) Then form_cancelar_pedido_ifood_merchant2 = New frm_cancelar_pedido_ifood_merchant2

                        ' The dialog instance is created once and reused. Its order number, id,
                        ' player and app table are overwritten on every call, so values from an
                        ' earlier order do not carry over.
                        form_cancelar_pedido_ifood_merchant2.NumPedido = dr("numero_pedido_ifood").ToString
                        form_cancelar_pedido_ifood_merchant2.PedidoId = dr("correlationId").ToString
                        form_cancelar_pedido_ifood_merchant2.Player = funcaoPronto.ObterEnumPlayer(dr("empresa"))
                        form_cancelar_pedido_ifood_merchant2.Apps = configuracao.Geral.DtAppTerceiros

                        ' ShowDialog blocks until the dialog closes. The refresh below runs
                        ' whatever the user chose there.
                        form_cancelar_pedido_ifood_merchant2.ShowDialog()

                    Case "ANOTA_AI"

                        ' The filter value is 'ANOTA AI' with a space, while the case label uses
                        ' an underscore. The user is asked for a reason and a confirmation once
                        ' per matching merchant row, so two rows mean two prompts and two
                        ' requests. With no rows, nothing is sent, but the refresh still runs.
                        Dim DrMerchant() As DataRow = configuracao.Geral.DtAppTerceiros.Select("empresa='ANOTA AI'")
                        For Each dr_merchant As DataRow In DrMerchant

                            motivo = InputBox("Informe o motivo para o Cancelamento!", "Cancelamento de Pedido")

                            If Trim(motivo) = "" Then funcoesLocais.BarraFechar() : Exit Sub

                            If MsgBox("Você confirma o cancelamento deste pedido?" + vbNewLine + "Nº: " + dr("numero_pedido_ifood").ToString, vbYesNo + vbDefaultButton2, "Gw") = vbNo Then funcoesLocais.BarraFechar() : Exit Sub

                            Dim funcoesAnotaAi As New cls_funcoes_pedido_anota_ai(dr_merchant!merchant_id)

                            ' The local status is set to CANCELLED only when Anota AI accepts the
                            ' NEGADO change. A False result shows no message.
                            If funcoesAnotaAi.AlteraStatusPedido(AnotaAi.AnotaAiStatusPedido.NEGADO, dr("correlationId").ToString, motivo) = True Then

                                pedidos.AlterarStatusPedido(StatusPollingEnum.CANCELLED, dr("correlationId").ToString)

                            End If

                        Next

                End Select

                ' This refresh runs after every branch that did not exit early.
                VerificaPedidoGeral()

                funcoesLocais.BarraFechar()
                CarregaListagemPedido()

            Catch ex As Exception
                funcoesLocais.BarraFechar()
                funcoes = Nothing
                MsgBox(ex.Message, vbCritical, "Gw")
                Exit Sub
            End Try

        Catch ex As Exception
            funcoesLocais.BarraFechar()
            GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' A minimized window is restored as maximized, not normal, and the first row gets focus so
    ''' SelecionaPedido loads its details.
    ''' </summary>
    Public Sub VerificaFormMinimizado()
        Try
            If Me.WindowState = FormWindowState.Minimized Then
                Me.WindowState = FormWindowState.Maximized
            End If

            If tvPedidos.RowCount > 0 Then
                tvPedidos.FocusedRowHandle = 0
                SelecionaPedido()
            End If

        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Starts or stops the looping alert sound held in the tocaSom field. The title bar shows each
    ''' step, and DoEvents paints it immediately. At the end the title goes back to the application
    ''' name and version.
    ''' </summary>
    Public Sub AtivarSom(ativar As Boolean)
        Try
            'se for true liga o som cíclico
            ' Si no deslig el soneo cíclico
            Me.Text = "entrada som"
            Application.DoEvents()
            If ativar Then
                Me.Text = "ativando som"
                Application.DoEvents()
                ' Each call with True stops and releases the previous player before it creates
                ' a new one, so Stop below reaches the only one playing.
                If Not IsNothing(tocaSom) Then
                    tocaSom.Stop()
                    If Not IsNothing(tocaSom.Stream) Then tocaSom.Stream.Dispose()
                    tocaSom.Dispose()
                End If
                ' PlayLooping returns at once and keeps playing until Stop is called.
                tocaSom = New System.Media.SoundPlayer(My.Resources.delivery)
                tocaSom.PlayLooping()

            Else
                Me.Text = "desativando som"
                Application.DoEvents()
                If Not IsNothing(tocaSom) Then
                    Me.Text = "parando som"
                    Application.DoEvents()
                    ' Stop leaves the player in the field. The next call with True stops and
                    ' disposes it before creating a new one.
                    tocaSom.Stop()
                Else
                    Me.Text = "som nothing"
                    Application.DoEvents()
                End If
            End If

            Me.Text = "Gw Monitor De Pedidos " & utilitario.VersaoSistemaCompleto
            Application.DoEvents()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a text receipt for the focused order and sends it to the non-fiscal printer. The
    ''' order JSON is loaded by correlationId. The receipt is then made of the header from the first
    ''' order, status and import lines, products, and payments. btnImprimir stays disabled while
    ''' this runs and is enabled again on every exit.
    ''' </summary>
    Public Sub ImprimirPedido()
        Try
            Dim dr As DataRow
            Dim texto As String = ""

            If tvPedidos.RowCount <= 0 Then Exit Sub
            dr = tvPedidos.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub

            funcoesLocais.BarraStatus(Me, 1, 2, "Imprimindo...", False)

            btnImprimir.Enabled = False

            ' Each print creates a new Vendas object, while pedidosImpressao is created once and
            ' reused across prints.
            vendas = New TorvaBex.Vendas

            If IsNothing(pedidosImpressao) Then pedidosImpressao = New GwDllMonitorPedido.FuncoesApp.Funcoes
            pedidosImpressao.VersaoSistema = versaoSistema

            Dim player As PlayerAppEnum = pedidosImpressao.ObterEnumPlayer(dr("empresa"))

            Dim retorno As Boolean = pedidosImpressao.CarregaJsonClasse(dr("correlationId").ToString)
            If retorno = False Then
                funcoesLocais.BarraFechar()
                ' If Ocorrencia is empty, a generic load-error message is shown instead.
                MsgBox(IIf(pedidosImpressao.Ocorrencia = "", "Ocorreu um erro ao carregar o pedido!", pedidosImpressao.Ocorrencia), vbCritical, "Gw")
                btnImprimir.Enabled = True
                Exit Sub
            End If

            ' This check guards the pedidos(0) access below. An empty list stops the print with a
            ' message.
            If pedidosImpressao.pedidos.Count <= 0 Then
                funcoesLocais.BarraFechar()
                MsgBox("Nenhum item neste pedido!", vbCritical, "Gw")
                btnImprimir.Enabled = True
                Exit Sub
            End If

            texto = pedidosImpressao.PreencheCabecalho(pedidosImpressao.pedidos(0), player)

            texto += "Status : " + "<e>" + dr("status").ToString + "</e>" + vbNewLine

            ' An importado value of "1" prints IMPORTADO. Any other value, including empty or
            ' DBNull, prints MANUAL.
            texto += "Importação Sistema: " + "<e>" & IIf(dr("importado").ToString = "1", "IMPORTADO", "MANUAL") & "</e>" + vbNewLine

            texto += pedidosImpressao.PreecheProdutos(pedidosImpressao.pedidos)

            texto += pedidosImpressao.PreecheFormaPagamento(pedidosImpressao.pedidos)

            vendas.Impressao.Conteudo = New List(Of TorvaBex.cls_impressao)

            vendas.Impressao.Conteudo.Add(New TorvaBex.cls_impressao(texto))

            ' VersaoSistemaEnum.Balcao maps to the TorvaBex Balcao mode, and any other version
            ' maps to Delivery.
            vendas.Impressao.ImprimeDocumentoNaoFiscal(vendas.fiscal, IIf(versaoSistema = VersaoSistemaEnum.Balcao, TorvaBex.VesaoSistemaEnum.Balcao, TorvaBex.VesaoSistemaEnum.Delivery), "", 0)

            funcoesLocais.BarraFechar()
            btnImprimir.Enabled = True

        Catch ex As Exception
            funcoesLocais.BarraFechar()
            btnImprimir.Enabled = True
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    Public Sub AbreEmpresa()
        Try
            form_empresa.ShowDialog()
        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    Public Sub AbreConsultaProdutos()
        Try
            ' After the dialog closes, the paused-product warning is recounted so the button
            ' caption matches the current state.
            form_produto_bloqueio.ShowDialog()
            CarregaProdutosBloqueadosAviso()
        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Counts the paused products through FuncoesPedidosIFOOD. For example, 3 rows set the caption
    ''' to "(3) Produtos" and raise an alert. Zero rows restore the default caption and raise no
    ''' alert.
    ''' </summary>
    Public Sub CarregaProdutosBloqueadosAviso()
        Try
            Dim dt As New DataTable
            Dim msg As New Message

            Dim funcoesIfood As New FuncoesPedidosIFOOD
            dt = funcoesIfood.CarregaListagemProdutosBloqueados()

            If dt.Rows.Count > 0 Then

                btnBloqueiaDesbloqueiaProdutos.Caption = "(" & dt.Rows.Count & ") Produtos"

                acAlertaPedido.Show(Me, "Produtos em Pausa", "Existe " & dt.Rows.Count & " produto(s) em PAUSA, Verifique!", "", My.Resources.Bloquear, msg)

            Else
                btnBloqueiaDesbloqueiaProdutos.Caption = "Pausar Produtos"
            End If

        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick products, then sends each product's current sale price through
    ''' funcoes.Prices. The products are handled one after another before the method returns.
    ''' Failures are collected and reported together at the end.
    ''' </summary>
    Public Sub AtualizarProdutoAsync()
        Try
            Dim codigos() As String
            Dim funcoes As New FuncoesPedidosIFOOD
            Dim cadastro As New GwCadastro.Operacoes
            Dim erro As String = ""

            If IsNothing(form_produtos_listagem) Then form_produtos_listagem = New GwCadastro.frm_produtos_listagem_com_selecao

            form_produtos_listagem.codigoSelecionados = ""

            form_produtos_listagem.ShowDialog()

            If form_produtos_listagem.codigoSelecionados <> "" Then
                ' The selection arrives as codes joined by "|". For example, "12|34" gives two
                ' codes, which are processed in order.
                codigos = Split(form_produtos_listagem.codigoSelecionados, "|")

                If codigos.Length <= 0 Then
                    funcoes = Nothing
                    cadastro = Nothing
                    MsgBox("Nenhum produto selecionado!", vbCritical, "Gw")
                    Exit Sub
                End If

                If MsgBox("Você confirma a alteração dos produtos selecionados?", vbYesNo + vbDefaultButton2, "Gw") = vbNo Then
                    MyBase.Enabled = True
                    cadastro = Nothing
                    funcoes = Nothing
                    Exit Sub
                End If

                ' The form stays disabled for the whole loop. It is enabled again after the loop,
                ' on the early exits and in the Catch.
                MyBase.Enabled = False

                'atribui id loja
                cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

                For i = 0 To codigos.Length - 1

                    funcoesLocais.BarraStatus(Me, i + 1, codigos.Length, "Atualizando produto código: " + codigos(i), False)

                    cadastro.Produtos.DadosGerais.CodigoProduto = codigos(i)

                    ' A code whose product is not found in the remote database is skipped without
                    ' adding anything to the error text.
                    If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.Remota, True, True, False, False, "", False) = True Then
                        If funcoes.Prices(codigos(i), cadastro.Produtos.DadosGerais.PrecoVenda, Date.Now) = False Then
                            ' The first failure is stored as it is, and later ones are appended on
                            ' new lines. Any failure at all replaces the success message with the
                            ' critical summary.
                            If erro = "" Then
                                erro = funcoes.Ocorrencia
                            Else
                                erro += vbNewLine + funcoes.Ocorrencia
                            End If
                        End If
                    End If

                Next

                funcoesLocais.BarraFechar()
            Else
                MyBase.Enabled = True
                cadastro = Nothing
                funcoes = Nothing
                Exit Sub
            End If

            MyBase.Enabled = True
            cadastro = Nothing
            funcoes = Nothing

            If erro <> "" Then
                MsgBox("Ocorreram ocorrência na atualização dos produtos!" & vbNewLine & erro, vbCritical, "Gw")
            Else
                MsgBox("Operação concluída com sucesso!", vbInformation, "Gw")
            End If

        Catch ex As Exception
            MyBase.Enabled = True
            funcoesLocais.BarraFechar()
            GravaErro(ex)
        End Try
    End Sub

    Public Sub VerificaStatusInternet()
        Try
            ' The comInternet flag decides the branch.
            If comInternet = False Then
                ' The alert and the sound start only when no offline alert is already open, so
                ' repeated calls do not stack alerts.
                If Not acInternet.AlertFormList.Count > 0 Then
                    lblIconeNet.ImageOptions.Image = My.Resources.wifi16x16SemConexao
                    acInternet.Show(Me, "Gw (Sem Internet)", "Não foi possível obter a conexão com a internet," + vbNewLine + "Verifique sua conexão!", "", My.Resources.wifi16x16SemConexao, New Message)
                    AtivarSom(True)
                End If
                ' Each offline call swaps the icon between the offline image and no image, so it
                ' blinks when called repeatedly. On the call that opens the alert, the image set
                ' just above is cleared right away here.
                If IsNothing(lblIconeNet.ImageOptions.Image) Then
                    lblIconeNet.ImageOptions.Image = My.Resources.wifi16x16SemConexao
                Else
                    lblIconeNet.ImageOptions.Image = Nothing
                End If
                lblIconeNet.ToolTip = "Sem Conexão com a Internet, Verifique"
            Else
                lblIconeNet.ImageOptions.Image = My.Resources.wifiConexao16x16
                lblIconeNet.ToolTip = "Conexão ativa"
            End If
        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Moves pending text from textoErroSistema into txtErro and shows the error panel. The pending
    ''' text is then cleared so the next call does not show it again. The panel is hidden only once
    ''' txtErro itself is empty.
    ''' </summary>
    Public Sub ErroSistema()
        Try
            If textoErroSistema <> "" Then
                lciErro.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                txtErro.Text = textoErroSistema
                textoErroSistema = ""
            Else
                If txtErro.Text = "" Then lciErro.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' True restores the window as maximized and hides the tray icon. False hides the form only
    ''' when it is minimized, showing the tray icon and a 1000 ms balloon. Exceptions are swallowed
    ''' without logging.
    ''' </summary>
    Public Sub OcultaMostraForm(mostrar As Boolean)
        Try
            If mostrar = True Then
                Me.Visible = True
                Me.WindowState = FormWindowState.Maximized
                notificacao.Visible = False
            Else
                If Me.WindowState = FormWindowState.Minimized Then
                    notificacao.Visible = True
                    ' aqui deve configurar a notificação
                    notificacao.BalloonTipTitle = "Gw Monitor de Pedido"
                    notificacao.BalloonTipText = "Gerenciador de Pedidos"
                    notificacao.ShowBalloonTip(1000)

                    Me.Visible = False
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Marks the focused order as ready on its platform. It waits on the PedidoPronto task with
    ''' GetAwaiter().GetResult(), so the form is blocked until the task ends, and any exception from
    ''' the task reaches the Catch unwrapped. On success the list, the selection and the button
    ''' state are refreshed.
    ''' </summary>
    Public Sub MercadoriaPronta()
        Try
            Dim dr As DataRow
            Dim estrategia As PlayerAppEnum
            Dim imprimir As Integer = 0

            If tvPedidos.RowCount <= 0 Then Exit Sub
            dr = tvPedidos.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub

            ' The default button here is Yes, while the cancel confirmation defaults to No.
            If MessageBox.Show("Você confirma?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then Exit Sub

            MyBase.Enabled = False

            ' These names are matched after upper-casing, as CancelarPedido does with empresa.
            ' Any other name is resolved through ObterEnumPlayer.
            Select Case dr("empresa").ToString.ToUpper
                Case "IFOOD"
                    estrategia = PlayerAppEnum.IFOOD
                Case "GWMOBILE"
                    estrategia = PlayerAppEnum.GW_MOBILE
                Case "IFOOD_2"
                    estrategia = PlayerAppEnum.IFOOD_2
                Case Else
                    estrategia = funcaoPronto.ObterEnumPlayer(dr("empresa"))
            End Select

            If funcaoPronto.PedidoPronto(estrategia, dr("correlationId").ToString).GetAwaiter().GetResult() = True Then

                MyBase.Enabled = True
                MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
                CarregaListagemPedido()
                SelecionaPedido()
                OperacaoBotao()

            Else

                MyBase.Enabled = True
                MessageBox.Show("Erro na execulsão do comando!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

        Catch ex As Exception
            MyBase.Enabled = True
            GravaErro(ex)
        End Try
    End Sub

    Public Sub AbrirPausarProdutoLinkPedido()
        Try
            ' BeginInvoke queues the window creation on the form's thread, so it runs after the
            ' current message finishes. Each call opens a new window and replaces the reference in
            ' formPausarProduto.
            Me.BeginInvoke(Sub()
                               formPausarProduto = New frm_produtos_bloqueia_desbloqueia
                               formPausarProduto.Show()
                           End Sub)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Starts a new BackgroundWorker on each call and keeps it in listaWorkers. It also makes sure
    ''' tmrChecaPedido is running. Workers that are no longer busy are removed afterwards. The
    ''' worker just started counts as busy, so it is only removed on a later call.
    ''' </summary>
    Private Sub IniciarWorker()
        Try
            Dim worker As New BackgroundWorker
            AddHandler worker.DoWork, AddressOf bgWorkPedidos_DoWork
            AddHandler worker.RunWorkerCompleted, AddressOf bgWorkPedidos_RunWorkerCompleted
            listaWorkers.Add(worker)
            worker.RunWorkerAsync()
            If tmrChecaPedido.Enabled = False Then tmrChecaPedido.Enabled = True
            listaWorkers.RemoveAll(Function(w As BackgroundWorker) Not w.IsBusy)
        Catch ex As Exception
            Debug.Print("")
        End Try
    End Sub
    Private Sub frm_monitor_pedidos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call NovoFormLoad()
    End Sub
    Private Sub frm_monitor_pedidos_Shown(sender As Object, e As EventArgs) Handles Me.Shown
    End Sub
    Private Sub frm_monitor_pedidos_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Every resize goes through OcultaMostraForm(False), which hides the form to the tray only
        ' when it has been minimized.
        Call OcultaMostraForm(False)
    End Sub
    Private Sub frm_monitor_pedidos_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Closing is always cancelled here. Whether the application actually shuts down is left to
        ' FecharSistema.
        e.Cancel = True
        Call FecharSistema()
    End Sub
    Private Sub cboOpcao_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboOpcao.SelectedIndexChanged
        ' Changing the option reloads the order list.
        Call CarregaListagemPedido()
    End Sub
End Class
