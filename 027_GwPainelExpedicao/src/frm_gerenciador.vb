' Runs a dispatch panel where the operator marks an order as dispatched by typing its control
' number, cancels a dispatch from the grid of dispatched orders, and can clear the history. The
' constructor builds the grid columns. The Load event then runs LoadForm, which stops on a second
' running copy, reads license and configuration, requires login on the old system version, loads
' the list and may start a polling thread. Each action calls a vendas method with the operator
' fields, versaoSistema and configuration values, then reloads the list through
' CarregaListagemExpedidos. Exceptions in the action methods are caught and handed to
' utilitarios.GravaErroGeral instead of being rethrown.
Imports CytaRio
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns

Public Class frm_gerenciador
#Region " Atributos"
    ''' <summary>
    ''' Set once in LoadForm and passed to every vendas call, so the listing and the status changes
    ''' always use the same version; it also decides whether the login screen is shown.
    ''' </summary>
    Private versaoSistema As GwEnum.Enuns.VersaoSistemaEnum
    ''' <summary>
    ''' Filled only by the login on the old version; otherwise these keep whatever value they hold
    ''' (0 and Nothing by default) and are still sent to vendas.
    ''' </summary>
    Public codigoOperador As Int64
    Public nomeOperador As String
    ''' <summary>
    ''' Holds the polling thread, which is created only when PainelAreaControle is 1.
    ''' </summary>
    Private threadCozinha As System.Threading.Thread
#End Region

#Region " Metodos"
    ''' <summary>
    ''' InitializeComponent must run first because CriaGrid uses grdViewPronto and grdControlPronto,
    ''' which it creates.
    ''' </summary>
    Public Sub New()
        'inicia o componente
        Me.InitializeComponent()

        'inicia a grid
        CriaGrid()

    End Sub
    Public Sub CriaGrid()

        ' The field names must match the columns of the table returned by vendas.PainelPedidos,
        ' since CancelaExpedicao reads "numero_controle" from the focused row. Only the first call
        ' passes True as the third argument and uses a Count summary; the other four use Sum.
        Try
            'grid pronto
            utilitarios.CriaColunaGridGeral(grdViewPronto, grdControlPronto, True, "numero_controle", "Nº Ctrl", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Count, False, True, 0, False)

            utilitarios.CriaColunaGridGeral(grdViewPronto, grdControlPronto, False, "modulo", "Módulo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            utilitarios.CriaColunaGridGeral(grdViewPronto, grdControlPronto, False, "datahora_pedido", "Data Pedido", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            utilitarios.CriaColunaGridGeral(grdViewPronto, grdControlPronto, False, "painel_datahora", "Data Expedido", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            utilitarios.CriaColunaGridGeral(grdViewPronto, grdControlPronto, False, "painel_nome_operador", "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            ' No data is bound yet, so this fits the headers only; CarregaListagemExpedidos fits
            ' again after loading.
            grdViewPronto.BestFitColumns()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.PAINEL_PEDIDOS, True)
        End Try

    End Sub
    Sub LoadForm()
        Try
            'verifica se existe alguma instancia em execução
            Dim instance As Process = Process.GetCurrentProcess()
            ' Any other process with the same name counts, whatever its origin; the current
            ' process is excluded by comparing Id.
            Dim ExisteInstanciaRodando As Boolean = (Process.GetProcessesByName(instance.ProcessName).Any(Function(P As Process) P.Id <> instance.Id))

            'se tiver em execução, fecha o sistema
            If (ExisteInstanciaRodando) Then
                ' Application.Exit does not stop this method, so the Return is what keeps login
                ' and loading from running.
                Call FecharSistema(False)
                Return
            End If

            'verifica a versao do sistema
            versaoSistema = utilitarios.VerificaVersaoNovaAntiga()

            'le a licença e configuração do sistema
            If (Not licenca.ObterDadosLicenca()) Then
                MessageBox.Show("Não foi possível obter os dados da licença!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Call FecharSistema(False)
                Return
            End If

            ' Read after the license and before anything else uses configuracao.Caixa, which the
            ' later steps and every action depend on.
            If (Not configuracao.ObterConfiguracao(0)) Then
                MessageBox.Show("Não foi possível obter os dados da configuração!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Call FecharSistema(False)
                Return
            End If

            '***** condições para o projeto na versao antiga
            If (versaoSistema = GwEnum.Enuns.VersaoSistemaEnum.Versao_Antiga) Then
                'setar as variaveis para a tela de login
                cadastro.Operadores.IdLoja = CType(licenca.Cliente(0).DadosFiscais.IdLoja, Int32)
                cadastro.Operadores.SetorPermissao = GwOffice.EnumGw.DescricaoPerfilEnum.PainelExpedicaoPedidos

                'abre a tela de login
                cadastro.Operadores.AbreTelaLogin()
                ' If the login screen ends without a viewing profile, the panel closes without
                ' asking.
                If (Not cadastro.Operadores.PerfilVisualizar) Then
                    MessageBox.Show("Usuário não informado!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Call FecharSistema(False)
                    Return
                End If

                'adiciona o codigo do operador para a classe
                Me.codigoOperador = cadastro.Operadores.CodigoOperador
                Me.nomeOperador = cadastro.Operadores.NomeCompleto
            End If

            'oculta o botao de limpar historico quando tiver com controle
            If (configuracao.Caixa.PainelAreaControle = 0) Then grupoLimpaHistorico.Visible = False

            'carrega a listagem de prontos
            Me.CarregaListagemExpedidos()

            'inicia a thread de verificacao de pedidos novos
            Call Me.IniciaThreadCozinha()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.PAINEL_PEDIDOS, True)
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the whole DataSource with the ENTREGUE orders for the configured module and
    ''' control; every action calls this after its change so the grid reflects the stored state.
    ''' </summary>
    Sub CarregaListagemExpedidos()

        Try
            'carrega os dados
            grdControlPronto.DataSource = vendas.PainelPedidos(GwEnum.Enuns.PainelStatusPedido.ENTREGUE, configuracao.Caixa.painelModulo, versaoSistema, True, configuracao.Caixa.PainelControle)

            grdViewPronto.BestFitColumns()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.PAINEL_PEDIDOS, True)
        End Try

    End Sub
    ''' <summary>
    ''' With realizarPergunta True the default button is No, so pressing Enter keeps the system
    ''' open. Application.Exit closes all forms, but callers still need to return afterwards.
    ''' </summary>
    Sub FecharSistema(realizarPergunta As Boolean)

        'verifica se realmente quer fechar o sistema
        If (realizarPergunta) AndAlso (MessageBox.Show("Você deseja realmente fechar o sistema?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No) Then Return

        'fecha o forms principal
        Application.Exit()

    End Sub
    Sub RealizaExpedicao()
        Try
            If (Not IsNumeric(txtNumeroControle.Text)) Then
                MessageBox.Show("Numero do controle inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtNumeroControle.Text = ""
                txtNumeroControle.Focus()
                Exit Sub
            ElseIf txtNumeroControle.Text <= 0 OrElse CDbl(txtNumeroControle.Text) <> Math.Floor(CDbl(txtNumeroControle.Text)) Then
                MessageBox.Show("Numero do controle inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtNumeroControle.Text = ""
                txtNumeroControle.Focus()
                Exit Sub
            End If

            ' Unlike CancelaExpedicao, this passes the raw Text. The refresh, the success message
            ' and clearing the box happen only if this call returns without an exception;
            ' otherwise the typed number stays in the box.
            vendas.PainelMudaStatusPedido(Me.codigoOperador, Me.nomeOperador, txtNumeroControle.Text, GwEnum.Enuns.PainelStatusPedido.ENTREGUE, configuracao.Caixa.painelModulo, versaoSistema, configuracao.Caixa.PainelControle)

            'carrega os dados
            Me.CarregaListagemExpedidos()

            'imprime mensagem na tela
            MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)

            'limpa a txt
            txtNumeroControle.Text = ""
            txtNumeroControle.Focus()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.PAINEL_PEDIDOS, True)
        End Try
    End Sub
    Sub CancelaExpedicao()

        Try
            ' An empty grid or no focused row ends silently, with no message.
            If grdViewPronto.RowCount <= 0 Then Exit Sub

            Dim registro = grdViewPronto.GetFocusedDataRow()
            If IsNothing(registro) Then Exit Sub

            'verifica se o registro realmente deve ser cancelado
            If MessageBox.Show("Você confirma o cancelamento desta expedição nº: " & registro.Item("numero_controle").ToString, "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then Exit Sub

            ' Cancelar is applied to the number read from the focused row. Here the default button
            ' is Yes, unlike the close and clear prompts.
            vendas.PainelMudaStatusPedido(Me.codigoOperador, Me.nomeOperador, CType(registro.Item("numero_controle"), Int64), GwEnum.Enuns.PainelStatusPedido.Cancelar, configuracao.Caixa.painelModulo, versaoSistema, configuracao.Caixa.PainelControle)

            'carrega os dados
            Me.CarregaListagemExpedidos()

            'imprime mensagem na tela
            MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)

            'seta o foco no controle
            txtNumeroControle.Focus()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.PAINEL_PEDIDOS, True)
        End Try

    End Sub
    Sub LimpaHistorico()
        Try
            'verifica se realmente quer limpa o historico
            If (MessageBox.Show("Deseja realmente limpa o histórico?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No) Then Exit Sub

            ' Only the operator is passed here; module, version and control settings are not.
            vendas.PainelLimpaHistorico(Me.codigoOperador, Me.nomeOperador)

            'carrega os dados
            Me.CarregaListagemExpedidos()

            'imprime mensagem na tela
            MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)

            'seta o foco no controle
            txtNumeroControle.Focus()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.PAINEL_PEDIDOS, True)
        End Try
    End Sub
    ''' <summary>
    ''' PainelAreaControle 0 hides the clear-history group and starts no thread; 1 keeps the group
    ''' and starts polling; any other value keeps the group without polling. IsBackground lets the
    ''' process end on Application.Exit while the thread sleeps.
    ''' </summary>
    Sub IniciaThreadCozinha()
        Try
            'inicia a thread para ficar verificando os pedidos
            If (configuracao.Caixa.PainelAreaControle = 1) Then
                threadCozinha = New System.Threading.Thread(AddressOf ObterPedidosFranquia)
                threadCozinha.IsBackground = True
                threadCozinha.Start()
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.PAINEL_PEDIDOS, True)
        End Try
    End Sub
    ''' <summary>
    ''' Runs on the worker thread. tempDelay never changes, so the loop repeats every 30 seconds,
    ''' and an exception ends polling for good because the Try is outside the loop. Logging here
    ''' passes False as the last argument, where the UI-thread methods pass True.
    ''' </summary>
    Sub ObterPedidosFranquia()
        Try
            'coloca em loop infinito
            Dim tempDelay As Int32 = 30000

            While tempDelay = 30000
                Call vendas.GetPedidosFranquias()
                ' Ocorrencia is checked after each call, and non-empty text is logged as an
                ' exception without stopping the loop.
                If (Not String.IsNullOrEmpty(vendas.Ocorrencia)) Then utilitarios.GravaErroGeral(New Exception(vendas.Ocorrencia), ModuloSistema.PAINEL_PEDIDOS, False)

                'delay para execultar novamente
                System.Threading.Thread.Sleep(tempDelay)
            End While
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.PAINEL_PEDIDOS, False)
        End Try
    End Sub
#End Region

#Region " Eventos do Form"
    Private Sub frm_gerenciador_Load(sender As Object, e As EventArgs) Handles Me.Load
        'carrega o form
        Me.LoadForm()
    End Sub
    ''' <summary>
    ''' F5 and F8 are ignored while the form is disabled.
    ''' </summary>
    Private Sub frm_gerenciador_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        'verifica se tela esta ativa
        If Not Me.Enabled Then Exit Sub

        'pronto
        If e.KeyCode = Keys.F5 Then RealizaExpedicao()

        'cancelar
        If e.KeyCode = Keys.F8 Then CancelaExpedicao()
    End Sub
    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        'fecha o sistema
        Me.FecharSistema(True)
    End Sub
    Private Sub btnControle_Click(sender As Object, e As EventArgs) Handles btnControle.Click

        'realiza a expedicao
        Call RealizaExpedicao()

    End Sub
    Private Sub txtNumeroControle_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNumeroControle.KeyPress
        ' The typed character is replaced by whatever SomenteNumeros returns.
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub
    ''' <summary>
    ''' Enter in the number box dispatches, the same as the button and the menu item.
    ''' </summary>
    Private Sub txtNumeroControle_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumeroControle.KeyDown
        'comanda
        If (e.KeyCode = Keys.Enter) Then
            Call RealizaExpedicao()
        End If
    End Sub
    ''' <summary>
    ''' Delete on the grid cancels the focused row, after the same confirmation.
    ''' </summary>
    Private Sub grdControlPronto_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlPronto.KeyDown
        'cancela a expedicao do item selecionado
        If e.KeyCode = Keys.Delete Then Call CancelaExpedicao()
    End Sub
    Private Sub btnCancelar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCancelar.ItemClick
        Call CancelaExpedicao()
    End Sub
    Private Sub btnMenuPronto_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuPronto.ItemClick
        Call RealizaExpedicao()
    End Sub
    Private Sub btnLimpaHistorico_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnLimpaHistorico.ItemClick
        Call LimpaHistorico()
    End Sub
#End Region

End Class
