Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports GwContoles
Imports GwFiscal
Imports TorvaBex
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports GwCadastro
Imports GwLicenca

Imports GwDllImpressor
Partial Public Class frm_recebimento_venda
    Inherits DevExpress.XtraEditors.XtraForm

#Region "VARIAVEIS"
    ' Varíaveis para liberação do form 
    Public baixaRealizadaComSucesso As Boolean = False

    Public baixaCreditoPendura As Boolean = False
    Public codigoClienteCreditoPendura As Integer = 0
    Public campoFocadoTecladoAlfaNumerico As Boolean = False
    Public numeroControleOuPedido As Integer = 0
    Private numeroIdentificacaoBaixa As Integer = 0
    Private fecharAutomatico As Boolean = False
    Public form_teclado_alfa_local As New frm_teclado_alfanumerico
    Dim _clientes As New List(Of cls_clientes)
    Private fidelidade As New GwFidelidadeDll.Classes.Cls_fidelidade

#End Region

#Region "CONSTRUTOR"
    Public Sub New()
        ' Chamada necessária ao designer.
        InitializeComponent()

        'inicializa as colunas do grid
        CriaColunaGrid()

        ' The shared closing and customer search forms are created only once and reused by later
        ' instances.
        If IsNothing(form_fechamento_conta) Then
            form_fechamento_conta = New frm_fechamento_conta
        End If
        If IsNothing(form_pesquisa_cliente) Then
            form_pesquisa_cliente = New frm_pesquisa_cliente
        End If

        'Roda ao final, apos as definições de tamanho e inicialização dos controles
        configuracao.MelhoraPerfomance(Me)
    End Sub
#End Region


#Region "FUNÇÕES DO FORMULÁRIO"
    'Função que instancia as colunas do grid e seus respectivos nomes, podendo
    'assim conjugar as duas visões.
    Public Sub CriaColunaGrid()
        Try
            'Comando que cria o mesmo layout do tile view, 
            'nesse caso em especial por uma limitação, o tileview não pode ser  alterado acertar a pesquisa, ele precisa ter somente
            'uma coluna, como as respectivas colunas da faixa precisam ter as mesmas descrições da parte de cima, todas os nomes
            'das colunas são as mesmas da linha de cima, só mudando o nome de exibição.
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    'Função que chama as funções para inicializar o formulário para mostrar as formas de pagamento e valores zerados no recebimento
    Public Sub NovoFormLoad()
        Try

            'carrega os recebimentos de caixa baseados na tabela de formas de pagamento de caixa
            'exceto para os módulos de mesa ou cartões
            CarregaFormasRecebimentoCadastro()

            'cria a visualização para mostrar o teclado numérico para digitação dos valores.
            CarregaTecladoNumerico()

            'ocultar o botão para sair sem x com somente cupom fiscal nos modulos de svc e mesa/cartao 
            OcultaCamposPorModulo()

            'pega a identificação da mesa/cartão caso o mesmo tenha sido salvo na edição da venda

            Select Case vendasFuncoes.LancamentoDados.Modulo
                ' The card number is kept aside before NovaVenda and the loads below run, then
                ' written back to the sale data further down.
                Case ModuloSistema.Cartao
                    If vendasFuncoes.LancamentoDados.MesaCartao > 0 Then
                        numeroIdentificacaoBaixa = vendasFuncoes.LancamentoDados.MesaCartao
                    End If
            End Select

            'Caso utilize estacionamento
            If configuracao.Geral.EstacionamentoHabilitado Then
                ' With parking on, the button shows in every module except SVC. In SVC its
                ' visibility is left as it was.
                If vendasFuncoes.LancamentoDados.Modulo <> ModuloSistema.SVC Then
                    Me.lciEstacionamento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                End If
            Else
                Me.lciEstacionamento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

            'inicializa as variaveis para uma venda sem nome de cliente
            NovaVenda(False)

            'preenche os valores dos campos pois pode ter sido alterado algo que influencie nos totais, como desconto ou acrescimo
            CarregaValoresVendas()

            ' carrega os recebimentos lançados caso existam
            CarregaRecebimentosLancados()

            'caso exista uma identificação de mesa, cartão ou outro, esta é resolvida
            If numeroIdentificacaoBaixa > 0 Then
                vendasFuncoes.LancamentoDados.MesaCartao = numeroIdentificacaoBaixa
                ' Reset so the next load does not reuse this number.
                numeroIdentificacaoBaixa = 0
            End If

            'trata de acordo com o modulo
            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case ModuloSistema.Forma_Pagamento
                    ' Focus goes to the payment tiles only when there are any; otherwise it goes
                    ' to the value field.
                    If tvFormasPagamento.RowCount > 0 Then
                        tvFormasPagamento.Focus()
                    Else
                        Me.txtValor.Focus()
                    End If

                Case ModuloSistema.Cartao, ModuloSistema.Balcao

                    'se já tiver numero de identificação, prepara para baixa, caso contrario coloca o foco no campo de identificação
                    If vendasFuncoes.LancamentoDados.MesaCartao > 0 Then
                        ' A saved table or card is loaded for settlement at once. Focus still goes
                        ' to txtMesa so another number can be typed.
                        Me.txtMesa.Text = vendasFuncoes.LancamentoDados.MesaCartao
                        CarregaMesaCartaoBaixa()
                    End If

                    Me.txtMesa.Select()

                Case ModuloSistema.SVC
                    Me.txtMesa.Select()
            End Select

            ' Runs last, so in credit mode the value field takes focus over the module's choice.
            If baixaCreditoPendura Then
                'seleciona o campo de valor para digitação.
                Me.txtValor.Select()
            End If


        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the parking dialog and posts each chosen ticket as a sale item, replacing any older
    ''' item for the same ticket. It then reloads the receipt for the current module. Does nothing
    ''' when parking is off or in SVC.
    ''' </summary>
    Public Sub AbrirEstacionamento()
        Dim frmEstacionamento As frm_estacionamento = Nothing
        Try
            If configuracao.Geral.EstacionamentoHabilitado = False Then
                Return
            End If

            Dim numerosPedidos As List(Of Integer) = New List(Of Integer)
            Dim mesasCartoes As List(Of Integer) = New List(Of Integer)
            Dim pedidoGeradoEstacionamento As Boolean = False : frmEstacionamento = New frm_estacionamento

            ' The form stays disabled while the parking dialog is open. Each module check below
            ' that gives up re-enables the form and refocuses it before returning.
            Me.Enabled = False

            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case ModuloSistema.Forma_Pagamento
                    frmEstacionamento.estacionamento.valet.Modulo = GwValetDLL.Models.GwValetModel.ModuloSistema.Forma_Pagamento
                Case ModuloSistema.Cartao
                    ' Card and counter modes need an open order and a table or card number before
                    ' parking can be added. A missing order returns without a message.
                    If vendasFuncoes.LancamentoDados.NumeroPedido <= 0 Then
                        Me.Enabled = True
                        utilitarios.FocaFormulario(Me)
                        Return
                    End If
                    If vendasFuncoes.LancamentoDados.MesaCartao <= 0 Then
                        MessageBox.Show("Cartão não informada!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Me.Enabled = True
                        utilitarios.FocaFormulario(Me)
                        Return
                    End If
                    frmEstacionamento.estacionamento.valet.Modulo = GwValetDLL.Models.GwValetModel.ModuloSistema.Cartao
                Case ModuloSistema.Balcao
                    If vendasFuncoes.LancamentoDados.NumeroPedido <= 0 Then
                        Me.Enabled = True
                        utilitarios.FocaFormulario(Me)
                        Return
                    End If
                    If vendasFuncoes.LancamentoDados.MesaCartao <= 0 Then
                        MessageBox.Show("Mesa não informada!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Me.Enabled = True
                        utilitarios.FocaFormulario(Me)
                        Return
                    End If
                    frmEstacionamento.estacionamento.valet.Modulo = GwValetDLL.Models.GwValetModel.ModuloSistema.Balcao
                Case ModuloSistema.SVC
                    Me.Enabled = True
                    utilitarios.FocaFormulario(Me)
                    Return
            End Select

            ' Gathers the order and the table for each row in the table/card grid, so the parking
            ' dialog knows every open table. A non-numeric "mesa" cell throws and ends in the
            ' handler below.
            If Me.tlvMesasCartoes.RowCount > 0 Then
                For I As Integer = 0 To Me.tlvMesasCartoes.RowCount - 1
                    numerosPedidos.Add(Integer.Parse(vendasFuncoes.MesaObterNumeroPedidoPelaMesa(Integer.Parse(Me.tlvMesasCartoes.GetRowCellValue(I, "mesa")))))
                    mesasCartoes.Add(Integer.Parse(Integer.Parse(Me.tlvMesasCartoes.GetRowCellValue(I, "mesa"))))
                Next
            End If


            frmEstacionamento.estacionamento.valet.NumeroPedido = CInt(vendasFuncoes.LancamentoDados.NumeroPedido)
            frmEstacionamento.estacionamento.valet.MesaCartao = vendasFuncoes.LancamentoDados.MesaCartao
            frmEstacionamento.numeroPedido = numerosPedidos
            frmEstacionamento.mesaCartao = mesasCartoes
            frmEstacionamento.estacionamento.valet.NomeCompletoCliente = vendasFuncoes.LancamentoDados.NomeCompletoCliente
            frmEstacionamento.estacionamento.valet.CodigoCliente = vendasFuncoes.LancamentoDados.CodigoCliente

            'Dados Cliente Fisico(CPF do cliente)
            If String.IsNullOrEmpty(vendasFuncoes.LancamentoDados.CpfCnpj) Then
                frmEstacionamento.estacionamento.valet.CpfCnpj = Me.txtCpf.Text
            Else
                frmEstacionamento.estacionamento.valet.CpfCnpj = vendasFuncoes.LancamentoDados.CpfCnpj
            End If

            frmEstacionamento.estacionamento.valet.Caixa = vendasFuncoes.LancamentoDados.NumeroTerminalLancamento
            frmEstacionamento.estacionamento.valet.CodigoOperador = vendasFuncoes.Abertura.CodigoOperadorAbertura
            frmEstacionamento.estacionamento.valet.NomeOperador = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura
            frmEstacionamento.estacionamento.valet.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            frmEstacionamento.ShowDialog()

            Dim tickets As List(Of GwOffice.Models.gw_estacionamento) : Dim valet As GwValetDLL.cls_valet

            'Faz o controle de lançamento no sistema
            If IsNothing(frmEstacionamento.tickets) Then
                Me.Enabled = True
                Return
            End If

            tickets = frmEstacionamento.tickets


            If tickets.Count > 0 Then

                For Each i_ticket As GwOffice.Models.gw_estacionamento In tickets

                    ' One valet object is created on the first ticket and reused for the rest.
                    If IsNothing(valet) Then
                        valet = New GwValetDLL.cls_valet
                    End If

                    If vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.Forma_Pagamento Then
                        valet.valet.Modulo = GwValetDLL.Models.GwValetModel.ModuloSistema.Forma_Pagamento
                    End If
                    valet.VerificarExcluirTicketLancando(i_ticket.ticket_placa, CLng(vendasFuncoes.LancamentoDados.NumeroPedido), licenca.Cliente(0).DadosFiscais.IdLoja, True)

                    'Acerto Para nome Completo
                    vendasFuncoes.LancamentoDados.CodigoAtendente = vendasFuncoes.Abertura.CodigoOperadorAbertura

                    vendasFuncoes.LancamentoDados.CodigoProduto = 9991
                    vendasFuncoes.LancamentoDados.PrecoVenda = i_ticket.valor_total
                    vendasFuncoes.LancamentoDados.MesaCartao = i_ticket.mesa_cartao
                    ' An order number already on the sale is kept for every ticket. The ticket's
                    ' own order number is used only while the sale has none, so tickets from one
                    ' dialog land on the same order.
                    vendasFuncoes.LancamentoDados.NumeroPedido = IIf(vendasFuncoes.LancamentoDados.NumeroPedido > 0, vendasFuncoes.LancamentoDados.NumeroPedido, i_ticket.numero_pedido)
                    vendasFuncoes.LancamentoDados.Quantidade = 1
                    vendasFuncoes.LancamentoDados.EstacionamentoTicketPlaca = i_ticket.ticket_placa
                    vendasFuncoes.LancamentoDados.JaValidado = True

                    ' The product code 9991 here must match the one set above and the one used in
                    ' the lookup below. Otherwise duplicate checks and replacements would miss the
                    ' posted item.
                    Dim i_ticket_lancado_mesa As List(Of Integer) = vendasFuncoes.ConsultarTicketLancados(i_ticket.ticket_placa, 9991, i_ticket.mesa_cartao)
                    ' A ticket already posted on another table or card is skipped and only logged.
                    ' The table list is joined as "3, 7" for the message.
                    If i_ticket_lancado_mesa.Count > 0 Then
                        Dim mesas As String = ""
                        For Each i_mesa As Integer In i_ticket_lancado_mesa
                            mesas &= IIf(String.IsNullOrEmpty(mesas), i_mesa, ", " & i_mesa)
                        Next
                        Dim msg_erro As String = "Ticket " & i_ticket.ticket_placa & " já lançado na mesa/cartão " & mesas & "!" & " Este não sera lançado."
                        Me.Enabled = True
                        funcoesLocais.GravaErroGeral(New Exception(msg_erro), False)
                    Else
                        'Adicionado trecho de codigo que verifica se o ticket existe para o pedido e exclui o antigo para atualizar e manter o mesmo
                        If vendasFuncoes.LancamentoDados.Modulo <> ModuloSistema.Forma_Pagamento Then
                            Try
                                Dim idExist = vendasFuncoes.GetIdProdutoEstacionamentoLancamento(CInt(i_ticket.numero_pedido), i_ticket.ticket_placa, 9991)
                                If idExist > 0 Then
                                    vendasFuncoes.LancamentoDados.CodigoGerente = "9999"
                                    vendasFuncoes.LancamentoDados.NomeGerente = "EVRAFEN"
                                    vendasFuncoes.LancamentoDados.IdProdutoLancamento = idExist
                                    vendasFuncoes.LancamentoDados.MotivoExclusao = "EXCLUIDO PARA ATUALIZAÇAO DO TICKET"
                                    vendasFuncoes.ExcluiProdutoLancamento()
                                End If
                            Catch ex As Exception
                            End Try
                        End If

                        vendasFuncoes.GravaProdutoVenda(SetorLancamento.SemSetor, True, False)
                        If vendasFuncoes.LancamentoDados.Modulo <> ModuloSistema.Forma_Pagamento Then
                            vendasFuncoes.MesaFinalizaPedido(True)
                        End If

                        ' A ticket without an order takes the number left in the sale data after
                        ' GravaProdutoVenda, so the saved ticket points to the order it was posted
                        ' on.
                        If i_ticket.numero_pedido <= 0 Then i_ticket.numero_pedido = CLng(vendasFuncoes.LancamentoDados.NumeroPedido)
                        valet.GravarTickets(i_ticket)
                        pedidoGeradoEstacionamento = True
                        ' Cleared after each posting so later items are not tagged with this
                        ' ticket's plate.
                        vendasFuncoes.LancamentoDados.EstacionamentoTicketPlaca = ""
                    End If
                Next

                ' Nothing is reloaded when every ticket was skipped as already posted.
                If pedidoGeradoEstacionamento = False Then
                    Return
                End If

                Select Case vendasFuncoes.LancamentoDados.Modulo
                    ' The table or card is reloaded from scratch. Its number goes through txtMesa
                    ' into CarregaMesaCartaoBaixa, then the field is emptied.
                    Case ModuloSistema.Cartao, ModuloSistema.Balcao
                        Me.grdControlMesas.DataSource = Nothing
                        NovaVenda(False)
                        txtMesa.Text = vendasFuncoes.LancamentoDados.MesaCartao
                        CarregaMesaCartaoBaixa()
                        txtMesa.Text = ""
                    Case ModuloSistema.Forma_Pagamento
                        ' Forma_Pagamento has no table to reload, so the sale listing and totals
                        ' are refreshed instead.
                        vendasFuncoes.CarregaVendaRealizadaListagem(False, False, OrdenacaoProdutosVendidos.DESCRICAO_PRODUTO_ASC, False, False, False, False, False, False, opcaoAgrupamentoProdutosVendidos.Nenhum, False, False, True, OpcaoSmsProdutoVendidos.Todos, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, 0L, True, True)
                        CarregaValoresVendas()
                    Case ModuloSistema.SVC

                End Select

            End If

            Me.Enabled = True
            funcoesLocais.FocaFormulario(Me)
        Catch ex As Exception
            Me.Enabled = True
            funcoesLocais.GravaErroGeral(ex, False)
        Finally
            If frmEstacionamento IsNot Nothing Then frmEstacionamento.Dispose()
        End Try

    End Sub


#End Region

End Class
