' Runs the order monitor form: start-up checks, polling for orders and the order list with its
' alerts. NovoFormLoad validates the license, detects the sales-system version and loads
' configuration and INI flags. It then builds the app menu and filter combo and finally calls
' IniciarWorker. VerificaPedidoGeral creates a fresh FuncoesApp.Funcoes on each call, copies the
' version and INI flags into it, fetches orders and checks store status. CarregaListagemPedido
' rebinds the order grid using the combo and search text, keeps the focused order, and alerts and
' plays a sound when orders are pending. All of these steps share the configuracao object, the
' pedidos instance and versaoSistema.
Imports GwDllMonitorPedido
Imports Newtonsoft
Imports System.Threading
Imports GwEnum.RetornoIFood
Imports GwEnum
Imports System.IO
Imports System.ComponentModel
Imports GwLicenca.Gw
Imports DevExpress.Data

Partial Public Class frm_monitor_pedidos
    Inherits DevExpress.XtraEditors.XtraForm

    Private utilitario As New CytaRio.Funcoes
    Private licenca As New GwLicenca.Gw.Licenca
    Private configuracao As New MireVel.Configuracao.Funcoes
    Dim funcaoPronto As New FuncoesApp.Funcoes
    Dim tocaSom As New System.Media.SoundPlayer
    ''' <summary>
    ''' Stays VELHA until VerificaVersaoAtual decides otherwise, and is copied into every new
    ''' pedidos instance.
    ''' </summary>
    Dim versaoSistema As VersaoSistemaEnum = VersaoSistemaEnum.VELHA
    ''' <summary>
    ''' Set from the INI key APP BAIXA during load, then copied to pedidos.baixaAutomatica on each
    ''' polling cycle.
    ''' </summary>
    Dim baixaPedido As Boolean = False
    Dim imprimirDanfe As Boolean = False
    ''' <summary>
    ''' While False, each polling cycle waits 500 ms between fetching orders and checking store
    ''' status.
    ''' </summary>
    Dim LojaVerificadaPrimeiraVez As Boolean = False
    Dim listaWorkers As New List(Of BackgroundWorker)

    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent because it adds columns to the product grid view, which
        ' must already exist.
        CriaGrid()
        pedidosLista = New FuncoesApp.Funcoes
        playerBtn = New FuncoesApp.Funcoes
    End Sub

    ''' <summary>
    ''' Adds six columns to the product grid: code, item, quantity, note, occurrence and price. Only
    ''' the first column uses a Count summary; the rest use Sum. Only Preço has a currency mask.
    ''' </summary>
    Public Sub CriaGrid()
        Try
            utilitario.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, True, "Código Pdv.", "Código Pdv.", DevExpress.Utils.FormatType.None, False, True, "", True, True, True, False, "", True, 0, False, True, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Count, False, True, 0, False)
            utilitario.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Item.", "Item.", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitario.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Qtd.", "Qtd.", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitario.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Observação", "Observação", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitario.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Ocorrência", "Ocorrência", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitario.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Preço", "Preço", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' Runs after every column has been added, so widths fit all the captions.
            grdViewProdutos.BestFitColumns()
        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each failing check ends the application at once through End. Any later step therefore runs
    ''' only if every earlier one passed.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            utilitario.ObterVersaoSistema()
            nbcMenu.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Collapsed
            If (licenca.ObterDadosLicenca() = False) Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If
            Try
                ' A failed validation is reported in a message box. Application.Exit then closes
                ' the forms, and Return skips the rest of the load.
                licenca.ValidacaoLicenca(False)
            Catch ex As Exception
                MsgBox(ex.Message, vbCritical + vbOKOnly, "Gw")
                Application.Exit()
                Return
            End Try

            utilitario.ObterVersaoSistema()
            Me.Text = "Gw Monitor De Pedidos " + utilitario.VersaoSistemaCompleto
            lblVersao.Text = "Versão: " + utilitario.VersaoSistemaSomenteNumero
            Me.Text = "Verificando versão.."
            ' DoEvents lets the caption change repaint between steps, because this sequence runs
            ' on the UI thread.
            Application.DoEvents()
            ' Runs before the configuration is loaded, so versaoSistema is already set when
            ' polling copies it into pedidos.
            VerificaVersaoAtual()
            Me.Text = "Verificando configuração.."
            Application.DoEvents()

            If configuracao.ObterConfiguracao(0) = False Then
                MsgBox("Não foi possível obter os dados da configuração!" & vbNewLine & "O Sistema será finalizado!", vbCritical + vbOKOnly, "Gw")
                End
                Exit Sub
            End If
            Me.Text = "Verificando app configurado.."
            Application.DoEvents()
            If configuracao.Geral.DtAppTerceiros.Rows.Count <= 0 Then
                MessageBox.Show("Nenhum App foi configurado,operação cancelada!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End
                Exit Sub
            End If

            Me.Text = "Verificando caixa aberto.."
            Application.DoEvents()
            ' The cash-register check applies only when automatic order posting is configured.
            ' Vendas is created only if it does not already exist.
            If configuracao.Geral.AppBaixaAutomatica Then
                If IsNothing(vendas) Then vendas = New TorvaBex.Vendas()
                If vendas.Abertura.VerificaCaixaAberto(0) = False Then
                    MessageBox.Show("Está configurado baixa automática do pedido porêm o caixa ainda não foi aberto, o sistema será fechado ABRA o caixa!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End
                    Exit Sub
                End If
            End If
            Me.Text = "Verificando ini.."
            Application.DoEvents()
            ' The key must be non-empty before it is compared with 1. Any other value leaves
            ' baixaPedido False; imprimirDanfe below follows the same rule.
            If utilitario.LeArquivoINI("", "SERVIDOR", "APP BAIXA", "") <> "" Then
                If utilitario.LeArquivoINI("", "SERVIDOR", "APP BAIXA", "") = 1 Then
                    baixaPedido = True
                End If
            End If
            If utilitario.LeArquivoINI("", "SERVIDOR", "APP DANFE", "") <> "" Then
                If utilitario.LeArquivoINI("", "SERVIDOR", "APP DANFE", "") = 1 Then
                    imprimirDanfe = True
                End If
            End If
            Me.Text = "Verificando opções app.."
            Application.DoEvents()
            HabilitaOpcoesApp()
            Me.Text = "Verificando produto bloqueado.."
            Application.DoEvents()
            CarregaProdutosBloqueadosAviso()
            Me.Text = "Verificando opção combo.."
            Application.DoEvents()
            CarregaComboOpcao()
            Me.Text = "Verificando ocultando botoes.."
            Application.DoEvents()
            ' Hides the print and operation items at start-up.
            OcultarBotacao(True)
            Me.Text = "desabilitando lci.."
            Application.DoEvents()
            lciPedidos.Enabled = False
            Me.Text = "Carregando lista de pedidos.."
            Application.DoEvents()
            Me.Text = "Selecionando pedido.."
            Application.DoEvents()
            Me.Text = "habilitando lci.."
            Application.DoEvents()
            lciPedidos.Enabled = True
            Me.Text = "habilitando check time.."
            Application.DoEvents()

            Me.Text = "focando select.."
            Application.DoEvents()
            txtProcura.Select()

            Me.Text = "Gw Monitor De Pedidos " + utilitario.VersaoSistemaCompleto
            IniciarWorker()
        Catch ex As Exception
            ' Re-enables the order list, so a failure between the disable and enable steps does
            ' not leave it locked.
            lciPedidos.Enabled = True
            GravaErro(ex)

        End Try
    End Sub
    ''' <summary>
    ''' Hides the menu, reloads configuration, and shows the menu only if an app row matches. It
    ''' then appends one pause item per IFOOD_2 row. Items are appended without clearing, so a
    ''' second call adds a second set.
    ''' </summary>
    Public Sub HabilitaOpcoesApp()
        Try
            nbcMenu.Visible = False
            If IsNothing(configuracao) Then configuracao = New MireVel.Configuracao.Funcoes()
            If configuracao.ObterConfiguracao(0) Then
                Dim laco As Integer = 0
                For laco = 0 To configuracao.Geral.DtAppTerceiros.Rows.Count - 1
                    ' The navigation menu shows only if some app row has empresa exactly IFOOD,
                    ' IFOOD_2 or EVRAFEN.
                    If configuracao.Geral.DtAppTerceiros.Rows(laco)("empresa") = "IFOOD" Or configuracao.Geral.DtAppTerceiros.Rows(laco)("empresa") = "IFOOD_2" Or configuracao.Geral.DtAppTerceiros.Rows(laco)("empresa") = "EVRAFEN" Then
                        nbcMenu.Visible = True
                        NavBarGroup1.Visible = True
                        Exit For
                    End If
                Next
                ' One pause item per iFood store of the merchant API (IFOOD_2): its name, its merchant id as Tag.
                For Each loja As DataRow In configuracao.Geral.DtAppTerceiros.Select("empresa='IFOOD_2'")
                    nbcMenuItem = nbcMenu.Items.Add()
                    ' nome_loja holds a JSON object; its "nome" key becomes the caption. A row
                    ' whose JSON lacks that key throws, and the error is logged.
                    nbcMenuItem.Caption = Json.JsonConvert.DeserializeObject(Of Dictionary(Of String, Object))(loja("nome_loja"))("nome")
                    nbcMenuItem.Tag = loja("merchant_id")
                    AddHandler nbcMenuItem.LinkClicked, AddressOf PausarLojaIfood2
                    NavBarGroup1.ItemLinks.Add(nbcMenuItem)
                Next
            End If
        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Looks for GwVendas.exe in the startup folder. CompanyName "Microsoft" selects VELHA and any
    ''' other value selects NOVA. A missing file or an exception falls back to VELHA.
    ''' </summary>
    Public Sub VerificaVersaoAtual()
        Try
            Dim arquivo As FileVersionInfo
            Dim versao As String = ""
            If IO.File.Exists(String.Concat(Application.StartupPath, "\GwVendas.exe")) Then
                arquivo = FileVersionInfo.GetVersionInfo(String.Concat(Application.StartupPath, "\GwVendas.exe"))
                If arquivo.CompanyName = "Microsoft" Then
                    versaoSistema = VersaoSistemaEnum.VELHA
                Else
                    versaoSistema = VersaoSistemaEnum.NOVA
                End If
            Else
                MessageBox.Show("Não foi possível verificar a versão do sistema, para o gerenciador" & vbNewLine & "VERSÃO ANTIGA HABILITADA!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                versaoSistema = VersaoSistemaEnum.VELHA
            End If
            ' Appends the first letter of the enum name, e.g. "Versão: x (V)" for VELHA or "(N)"
            ' for NOVA.
            lblVersao.Text += " (" + Mid(versaoSistema.ToString, 1, 1) + ")"
        Catch ex As Exception
            versaoSistema = VersaoSistemaEnum.VELHA
            MessageBox.Show(ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Public Sub OcultarBotacao(ocultar As Boolean)
        Try


            ' True sets both layout items to Never (hidden); False sets them to Always.
            If ocultar = True Then
                lciImprimir.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciOperacaoBotacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Else
                lciImprimir.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lciOperacaoBotacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If
        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    Public Sub FecharSistema()
        Try
            ' Minimizes instead of closing, so the form keeps running. CarregaListagemPedido
            ' maximizes it again when orders are pending.
            Me.WindowState = FormWindowState.Minimized
        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    Public Sub CarregaComboOpcao()
        Try
            cboOpcao.Properties.Items.Clear()
            cboOpcao.Properties.Items.Add("Todos")
            cboOpcao.Properties.Items.Add("Pendentes")
            cboOpcao.Properties.Items.Add("Em Preparo")
            cboOpcao.Properties.Items.Add("Despachados")
            cboOpcao.Properties.Items.Add("Concluídos")
            cboOpcao.Properties.Items.Add("Cancelados")
            cboOpcao.Text = "Todos"

        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' A parameterless delegate that wraps the lambda passed to BeginInvoke below.
    ''' </summary>
    Delegate Sub AtualizaItemStatus()
    ''' <summary>
    ''' Blocks the calling thread on .Result until the status request finishes, and returns when the
    ''' result is Nothing.
    ''' </summary>
    Public Sub VerificaStatusLoja()
        Try
            ' Realiza a consulta o status da loja:
            Dim respostaStatus As Dictionary(Of String, StatusFormatado) = pedidos.ObterStatusLojas().Result
            Dim mensagem As String = ""
            If IsNothing(respostaStatus) Then Return
            ' The UI work is queued with BeginInvoke only when the call comes from a non-UI
            ' thread, and the caller does not wait for it.
            If nbcMenu.InvokeRequired Then
                Me.BeginInvoke(New AtualizaItemStatus(Sub()
                                                          For Each status As StatusFormatado In respostaStatus.Values
                                                              Select Case status.status.ToString
                                                                  Case "CLOSED"

                                                                  Case "DISABLED"

                                                              End Select
                                                          Next
                                                      End Sub))
            End If
        Catch ex As CytaRio.WebApiException
            ' Web API failures are logged with their response content rather than the exception
            ' message.
            utilitario.GravaErroGeral(New Exception(ex.Content), CytaRio.ModuloSistema.IFOOD, False)
        Catch ex As Exception
            utilitario.GravaErroGeral(ex, CytaRio.ModuloSistema.IFOOD, False)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a new pedidos object on every call, so the version and INI flags must be copied in
    ''' each time before ObterPedido.
    ''' </summary>
    Public Sub VerificaPedidoGeral()
        Try
            comInternet = utilitario.ValidaConexaoInternet()
            pedidos = New FuncoesApp.Funcoes
            pedidos.VersaoSistema = versaoSistema
            pedidos.baixaAutomatica = baixaPedido
            pedidos.imprimirDanfe = imprimirDanfe
            pedidos.ObterPedido()

            ' Only a non-empty occurrence replaces textoErroSistema, so an earlier message stays
            ' when this cycle reports none.
            If Not String.IsNullOrEmpty(pedidos.Ocorrencia) Then
                textoErroSistema = pedidos.Ocorrencia
            End If


            If LojaVerificadaPrimeiraVez = False Then
                Threading.Thread.Sleep(500)
            End If

            VerificaStatusLoja()
            If Not IsNothing(pedidos.pedidos) Then
                ' Empties the fetched order collection once the status check has run.
                pedidos.pedidos.Clear()
            End If
        Catch ex As CytaRio.WebApiException

            utilitario.GravaErroGeral(New Exception(ex.Content), CytaRio.ModuloSistema.IFOOD, False)
            GravaErro(New Exception(ex.Content))
        Catch ex As AggregateException
            ' Any other failure leaves pedidos as Nothing. Later calls on it, such as those in
            ' SolicitacaoDeCancelamento, then throw and are logged. An AggregateException is split
            ' so each inner exception is logged separately.
            pedidos = Nothing
            For Each m As Exception In ex.InnerExceptions
                GravaErro(m)
            Next
        Catch ex As Exception
            pedidos = Nothing
            GravaErro(ex)
        End Try
    End Sub

    Public Sub VerificaPedidoGwMobile()
        Try
        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    Public Sub VerificaPedidoIFood()
        Try

        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the order grid and counts pending orders. If any exist, it restores the window and
    ''' raises an alert with sound.
    ''' </summary>
    Public Sub CarregaListagemPedido()
        Try
            Dim numero As Integer = 0
            Dim mensagem As Windows.Forms.Message
            Dim nome As String = ""
            Dim ultimoPedido As DataRow
            Dim dtPedido As New DataTable
            If tvPedidos.RowCount > 0 Then
                ' The focused row is captured before the data source is replaced, because
                ' rebinding loses the focus.
                ultimoPedido = tvPedidos.GetFocusedDataRow()
            End If
            monitorLista = New GwDllMonitorPedido.FuncoesPedidosIFOOD
            grdControlPedidos.DataSource = Nothing
            dtPedido = monitorLista.CarregaListagemPedido(cboOpcao.Text, txtProcura.Text)
            Dim nIfood As String = ""
            grdControlPedidos.DataSource = dtPedido
            ' A fresh monitorLista is created for each reload and released as soon as the table is
            ' bound.
            monitorLista = Nothing
            Try
                For laco As Integer = 0 To tvPedidos.RowCount - 1
                    Dim linhaPedido As DataRow = tvPedidos.GetDataRow(laco)
                    If IsNothing(linhaPedido) Then Continue For

                    If Not IsNothing(ultimoPedido) Then
                        ' Refocuses the row whose correlationId matches the previously focused
                        ' order.
                        If ultimoPedido("correlationId").ToString = tvPedidos.GetRowCellValue(laco, "correlationId").ToString Then
                            tvPedidos.FocusedRowHandle = laco
                        End If
                    End If
                    ' Looks up each row's app by app_id and writes that app's setting into the
                    ' shared configuration. When no app matches, the flag keeps the value from the
                    ' previous row.
                    Dim drApp() As DataRow = configuracao.Geral.DtAppTerceiros.Select("id=" & linhaPedido("app_id"))
                    If drApp.Length > 0 Then
                        configuracao.Geral.IfoodImportacaoAtomatica = drApp(0)("app_importacao_automatica") = "1"
                    End If
                    ' Without automatic import, a row with a non-empty novo_pedido makes the
                    ' order count as pending. With it, only code PLACED counts.
                    If configuracao.Geral.IfoodImportacaoAtomatica = False Then
                        If linhaPedido("novo_pedido").ToString <> "" Then
                            numero += 1
                            ' nome ends as the player of the last pending row in grid order. For
                            ' example, two pending rows give the text "Existe 2 pedido(s)
                            ' PENDENTE(S)" under the second row's player.
                            nome = linhaPedido("player").ToString
                        End If
                    Else
                        If linhaPedido("code").ToString = "PLACED" Then
                            numero += 1
                            nome = linhaPedido("player").ToString
                        End If
                    End If

                Next

                If numero > 0 Then
                    ' A minimized monitor is maximized, so the alert is seen.
                    If Me.WindowState = FormWindowState.Minimized Then
                        Me.WindowState = FormWindowState.Maximized
                    End If
                    acAlertaPedido.Show(Me, "Pedido " + nome, "Existe " & numero & " pedido(s) PENDENTE(S), Verifique!", "", My.Resources.confirmacao40x40, mensagem)
                    AtivarSom(True)
                End If
            Catch ex As Exception
                ' This inner handler keeps a failure during the scan from skipping the total-count
                ' label update.
                GravaErro(ex)
            End Try
            ' RowCount counts the rows in the filtered view, not only the pending ones.
            lblTotalPedidos.Text = "Total Nº " + CStr(tvPedidos.RowCount)
        Catch ex As Exception
            monitorLista = Nothing
            GravaErro(ex)
        End Try
    End Sub

    Public Sub LimpaGridsPedido()
        Try
            grdControlCliente.DataSource = Nothing
            grdControlProdutos.DataSource = Nothing
            grdControlPagamento.DataSource = Nothing
        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Shows a Yes/No/Cancel dialog with Cancel as the default button. Yes accepts the customer's
    ''' cancellation, No rejects it, and Cancel sends nothing.
    ''' </summary>
    Public Sub SolicitacaoDeCancelamento(numeroPedidoIfood As String, ocorrencia As String)
        Try
            Select Case System.Windows.Forms.MessageBox.Show("O cliente solicitou o cancelamento deste pedido!" & vbNewLine & " Motivo: " + ocorrencia + vbNewLine & "Você confirma o cancelamento deste pedido?",
                             "Gw Monitor", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
                             MessageBoxDefaultButton.Button3)
                Case Windows.Forms.DialogResult.No
                    ' The status changes only when the API call returns True. A rejected request
                    ' puts the order back to CONFIRMED.
                    If pedidos.ConfirmarCancelamentoCliente(numeroPedidoIfood, False) Then
                        pedidos.AlterarStatusPedido(StatusPollingEnum.CONFIRMED, numeroPedidoIfood)
                    End If
                Case Windows.Forms.DialogResult.Yes
                    If pedidos.ConfirmarCancelamentoCliente(numeroPedidoIfood, True) Then
                        ' An accepted cancellation moves the order to CANCELLED.
                        pedidos.AlterarStatusPedido(StatusPollingEnum.CANCELLED, numeroPedidoIfood)
                    End If
                Case Windows.Forms.DialogResult.Cancel
                    Return
            End Select
        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub
End Class
