Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Grid
Imports GwCadastro
Imports MireVel
Imports GwEnum
Imports GwFinanceiro
Imports GwFiscal
Imports GwLicenca
Imports GwUtil
Imports TorvaBex
Imports Newtonsoft.Json

Partial Public Class frm_delivery
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Comandos/Ações/SQL/Selecionar Dados"
    ''' <summary>
    ''' Carrega os Dados Principais do pedido
    ''' </summary>
    ''' <param name="somenteItensAindaNaoFinalizados"></param>
    ''' <param name="manterTaxaManual"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CarregaPedidoCliente(Optional somenteItensAindaNaoFinalizados As Boolean = True, Optional manterTaxaManual As Boolean = False) As Boolean
        ' Any exception is logged, and the function returns its default value, False.
        Try
            'Variavel local
            Dim DtTemp As New DataTable
            Dim servicoModulo As Decimal = 0
            Dim taxaCarregada As Boolean = False
            'Laço para carrega todos os itens do pedido
            While True
                'Limpa Datasource
                grdControlProdutos.DataSource = Nothing
                'Totais
                lblSubTotal.Text = "0,00"
                lblAcrescimo.Text = "0,00"
                lblDesconto.Text = "0,00"
                lblTaxa.Text = "0,00"
                lblTotal.Text = "0,00"
                'Verifica se existe pedido
                If vendasFuncoes.LancamentoDados.NumeroPedido <= 0 Then
                    Return True
                    Exit Function
                End If
                'Executa a operação
                Select Case vendasFuncoes.LancamentoDados.Modulo
                    Case ModuloSistema.Delivery
                        ' A delivery order with no customer returns False after the grid and
                        ' totals were cleared.
                        If vendasFuncoes.LancamentoDados.CodigoCliente <= 0 Then
                            Return False
                            Exit Function
                        End If
                End Select
                'Carrega os itens de acordo com as informações do pedido
                DtTemp = vendasFuncoes.CarregaVendaRealizadaListagem(False, False, OrdenacaoProdutosVendidos.NumeroItem, False, False, False, False, False, False, opcaoAgrupamentoProdutosVendidos.NaoAgrupar, False, False, True, OpcaoSmsProdutoVendidos.TODOS, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, somenteItensAindaNaoFinalizados, 0, True, True)
                'Dataset Grid
                grdControlProdutos.DataSource = DtTemp
                'Ajusta colunas da Grid
                grdViewProdutos.BestFitColumns()
                'Carrega Totais
                lblSubTotal.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.SubTotal, True, 2)
                lblAcrescimo.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.Acrescimo, True, 2)
                lblDesconto.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.Desconto, True, 2)
                lblTaxa.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.Servico, True, 2)
                lblTotal.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.TotalComServico, True, 2)
                'Escreve o numero do controle 
                If DtTemp.Rows.Count > 0 Then
                    ' The label is blank when the control number is zero. The stored value is
                    ' copied as it is, zero included.
                    lblNumeroControle.Text = IIf(DtTemp.Rows(0).Item("numero_controle_delivery") > 0, DtTemp.Rows(0).Item("numero_controle_delivery"), "")
                    vendasFuncoes.LancamentoDados.NumeroControleDelivery = DtTemp.Rows(0).Item("numero_controle_delivery")
                Else
                    lblNumeroControle.Text = ""
                    vendasFuncoes.LancamentoDados.NumeroControleDelivery = 0
                End If
                'Verifica se o pedido carregado já foi expedido
                If DtTemp.Rows.Count > 0 Then
                    ' Answering No leads either to a new customer at the same address (returns
                    ' True) or to a new sale (returns False). Answering Yes removes the delivery
                    ' record in the financial data, then cancels the receipt. A cancellation error
                    ' is only shown, and loading continues.
                    If DtTemp.Rows(0).Item("delivery_expedido") = 1 Then
                        If MessageBox.Show("Este pedido já foi expedido, você deseja reabri-lo novamente?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                            If MessageBox.Show("Você deseja cadastrar um novo cliente no mesmo endereço?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                                Call NovoClienteMesmoTelefone()
                                Return True
                                Exit Function
                            Else
                                'Já entregue - Inicia novo pedido
                                Call NovaVenda()
                                ' NovaVenda has already run on this path, so
                                ' CarregaDadosGeraisDoPedido returns False without calling it
                                ' again.
                                Return False
                                Exit Function
                            End If
                        Else
                            'Apaga o pedido de entrega no financeiro
                            Call vendasFuncoes.DeliveryExpedicao(0, False)
                            'cancela cupom fiscal
                            Try
                                Call CancelaCupomFiscal()
                            Catch ex As Exception
                                MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End Try
                        End If
                    End If
                End If
                'Regra para recarregar os dados após exclusão de item por taxa zerada
                If DtTemp.Rows.Count = 0 Then
                    Return True
                End If
                'Laço para somar os itens de serviço
                For index = 0 To DtTemp.Rows.Count - 1
                    servicoModulo += CDec(DtTemp.Rows(index).Item("servico"))
                Next
                'Validação para LOOP Após exclusão de itens de serviço/taxa
                If Not (servicoModulo = 0 And configuracao.Geral.DeliveryOpcaoTaxaConfig = DeliveryOpcaoTaxaConfig.Perguntar_Cobrar_Taxa_No_Pedido Or servicoModulo = 0 And configuracao.Geral.DeliveryOpcaoTaxaConfig = DeliveryOpcaoTaxaConfig.Sempre_Cobrar_Taxa_Entrega Or servicoModulo = 0 And configuracao.Geral.DeliveryOpcaoTaxaConfig = DeliveryOpcaoTaxaConfig.Sempre_Nao_Cobrar_Taxa_Entrega) Then
                    Exit While
                End If
                'Segurança contra loop não previsto
                If taxaCarregada Then
                    Exit While
                End If
                taxaCarregada = True
                'Verifica a exclusão do serviço pode ter sido PROPOSITAL ou PODER ser uma Taxa PREMIUM
                cadastro.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                cadastro.Cliente.CodigoCliente = vendasFuncoes.LancamentoDados.CodigoCliente
                If cadastro.Cliente.CarregaVariavelCliente(OpcaoPesquisaCliente.CODIGO) Then
                    servicoModulo = cadastro.Cliente.ValorTaxaEntrega
                    If servicoModulo > 0 Then
                        'Atualiza Taxa automaticamente após exclusão do item com taxa indevido
                        Call vendasFuncoes.DeliveryAlteraTaxaEntregaFixa(servicoModulo, "", True)
                    End If
                End If
                ' Reset so the next pass sums the service of the reloaded rows from zero.
                servicoModulo = 0
            End While
            'Altera taxa manual ao Re-carrega o pedido
            If manterTaxaManual Then
                ' Overrides the summed item service with the fee typed on screen. Non-numeric text
                ' makes CDbl throw, which is logged by the Catch, and the function returns False.
                servicoModulo = CDbl(txtTaxa.Text)
            End If
            'Carrega Taxa Premium de Acordo com as configurações
            Select Case configuracao.Geral.DeliveryOpcaoTaxaConfig
                Case DeliveryOpcaoTaxaConfig.Percentual_Valor_Pedido
                    ' In percentage mode the box shows the configured percentage, e.g. 10 becomes
                    ' "10 %". It is not a money value.
                    txtTaxa.Text = String.Concat(CStr(configuracao.Geral.DeliveryValorTaxa), " %")
                Case DeliveryOpcaoTaxaConfig.Perguntar_Cobrar_Taxa_No_Pedido
                    ' servicoModulo holds the service summed from the rows, or the typed fee when
                    ' manterTaxaManual is set.
                    txtTaxa.Text = utilitarios.FormataMoedaBrasil(servicoModulo, True, 2)
                Case DeliveryOpcaoTaxaConfig.Sempre_Cobrar_Taxa_Entrega
                    txtTaxa.Text = utilitarios.FormataMoedaBrasil(servicoModulo, True, 2)
                Case DeliveryOpcaoTaxaConfig.Sempre_Nao_Cobrar_Taxa_Entrega
                    txtTaxa.Text = utilitarios.FormataMoedaBrasil(servicoModulo, True, 2)
            End Select
            'Fim da Função
            Return True
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Function
    ''' <summary>
    ''' Cancela o cupom fiscal do pedido
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CancelaCupomFiscal() As Boolean
        Try
            'Variaveis Locais
            Dim campoRisco As Boolean = False
            'Verifica se exista pedido carregado
            If vendasFuncoes.LancamentoDados.NumeroPedido <= 0 Then
                Return False
                Exit Function
            End If
            'Verifica qual é o emissor ativo para cancelar o cupom fiscal
            If configuracao.Caixa.NaoUsarGerenciadorSat Then
                ' Any other emissor leaves campoRisco False, so the failure branch below runs.
                Select Case configuracao.Caixa.EmissorAtivo
                    Case ModeloEmissor.Sat_Fiscal
                        vendasFuncoes.fiscal.Sat.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                        vendasFuncoes.fiscal.Sat.NumeroPedido = vendasFuncoes.LancamentoDados.NumeroPedido
                        vendasFuncoes.fiscal.Sat.Modulo = ModuloVenda.Delivery
                        campoRisco = vendasFuncoes.fiscal.Sat.CancelamentoCupomFiscal(vendasFuncoes.LancamentoDados.NumeroPedido)
                    Case ModeloEmissor.NFe_NFCe
                        campoRisco = vendasFuncoes.fiscal.NFCe.CancelamentoNFCe(vendasFuncoes.LancamentoDados.NumeroPedido)
                End Select
            Else
                vendasFuncoes.fiscal.GerenciadorSat.NumeroPedido = vendasFuncoes.LancamentoDados.NumeroPedido
                vendasFuncoes.fiscal.GerenciadorSat.CodigoOperador = vendasFuncoes.Abertura.CodigoOperadorAbertura
                vendasFuncoes.fiscal.GerenciadorSat.NomeOperador = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura
                vendasFuncoes.fiscal.GerenciadorSat.ModuloVendaSelecao = ModuloVenda.Delivery
                Select Case configuracao.Caixa.EmissorAtivo
                    Case ModeloEmissor.Sat_Fiscal
                        campoRisco = vendasFuncoes.fiscal.GerenciadorSat.RealizaComunicacaoServidor(OpcaoSolicitacaoGerenciadorFiscalEnum.CancelarSAT)
                    Case ModeloEmissor.NFe_NFCe
                        campoRisco = vendasFuncoes.fiscal.GerenciadorSat.RealizaComunicacaoServidor(OpcaoSolicitacaoGerenciadorFiscalEnum.CancelarNFCE)
                End Select
            End If
            'Verifica o resultado do cancelamento do cupom e atualiza os dados financeiros
            If campoRisco Then
                ' Only a successful cancellation reloads the fiscal data as cancelled and prints
                ' the cancellation receipt, using the cancelled receipt number and the
                ' cancellation date.
                Call vendasFuncoes.fiscal.CarregaDadosFiscalCupom(licenca.Cliente(0).DadosFiscais.IdLoja, vendasFuncoes.LancamentoDados.NumeroPedido, StatusOperacao.Pedido_Cancelado, vendasFuncoes.fiscal.Sat.Modulo, vendasFuncoes.fiscal.Sat.MesaCartao)
                'Ajusta os dados do Fiscal para imprimir o comprovante de cancelamneto
                vendasFuncoes.fiscal.Sat.DadosCupomFiscal.NumeroCupom = vendasFuncoes.fiscal.DadosCupomFiscal.NumeroCupomCancelado
                vendasFuncoes.fiscal.Sat.DadosCupomFiscal.DataHoraEmissor = vendasFuncoes.fiscal.DadosCupomFiscal.DataCancelamento
                Call vendasFuncoes.ImprimeComprovanteCancelamentoCupomFiscal()
            Else
                If configuracao.Caixa.NaoUsarGerenciadorSat Then
                    MsgBox(vendasFuncoes.fiscal.Sat.Ocorrencia, vbCritical, "Cydarel")
                Else
                    ' If the manager gave no response, no message is shown.
                    If Not IsNothing(vendasFuncoes.fiscal.GerenciadorSat.Resposta) Then
                        MsgBox(vendasFuncoes.fiscal.GerenciadorSat.Resposta.MensangemGerenciador, vbCritical, "Cydarel")
                    End If
                End If
                'Continua o programa
                vendasFuncoes.fiscal.Sat.DadosCupomFiscal.NumeroCupom = ""
                vendasFuncoes.fiscal.Sat.DadosCupomFiscal.DataHoraEmissor = utilitarios.DataHoraServidor
            End If
            ' Returns True whether or not the cancellation succeeded. Only a missing order gives
            ' False.
            Return True
        Catch ex As Exception
            ' Callers receive only the message text of the original exception.
            Throw New Exception(ex.Message)
        End Try
    End Function
#End Region
#Region "Comandos/Ações/SQL/Incluir Dados"
    ''' <summary>
    ''' Grava o Produto no Lançamento
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GravaProduto() As Boolean
        Try
            'Variaveis Locais
            Dim quantidade As Double = 0
            'Verifica se o caixa pode 
            If configuracao.Caixa.TerminalLancamento And (vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.MesaCartao) Then
                MessageBox.Show("Estação configurada apenas para lançamento de MESA\CARTÃO ou DELIVERY,operação cancelada!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Call NovaVenda()
                Return False
                Exit Function
            End If
            'Carrega os dados do Lançamento
            Call funcoesLocais.LimpaVariaveisVenda(False)
            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case ModuloSistema.Delivery
                    'Verifica se o cliente está sendo carregado
                    If cadastro.Cliente.CodigoCliente <= 0 Then
                        MessageBox.Show("Necessário informar o cliente!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtTelefone.Focus()
                        Return (False)
                        Exit Function
                    End If
                    vendasFuncoes.LancamentoDados.CodigoCliente = cadastro.Cliente.CodigoCliente
                    ' Any non-numeric fee text is replaced by "0,00", including the "10 %" form
                    ' written in percentage mode.
                    If Not IsNumeric(txtTaxa.Text) Then
                        txtTaxa.Text = "0,00"
                    End If
                    'Executa a Alteração da Taxa
                    cadastro.Cliente.ValorTaxaEntrega = txtTaxa.Text
                    'Aplica a taxa do documento
                    vendasFuncoes.LancamentoDados.Servico = txtTaxa.Text
                    vendasFuncoes.cadastro.Cliente.ValorTaxaEntrega = txtTaxa.Text
                Case ModuloSistema.MesaCartao
                    vendasFuncoes.LancamentoDados.Servico = 0
                    vendasFuncoes.LancamentoDados.CodigoCliente = 0
            End Select

            'Carrega variaveis locais da tela
            'Campo Focado por traz altera o valor
            If Not IsNumeric(txtCodigo.Text) Then
                Return False
                Exit Function
            End If
            codigoProdutoSelecionado = CDbl(txtCodigo.Text)
            If codigoProdutoSelecionado <= 0 Then
                MsgBox("Código do produto inválido!", vbCritical, "Cydarel")
                txtCodigo.Focus()
                Return False
                Exit Function
            End If
            'Carrega a Quantidade da peça
            If Not IsNumeric(txtQtd.Text) Then
                ' An empty, non-numeric, zero or negative quantity becomes 1. For example, "0" or
                ' "-2" launches one unit.
                quantidade = 1
            Else
                quantidade = txtQtd.Text
                If quantidade <= 0 Then
                    quantidade = 1
                End If
            End If

            'Reinicia coleção de itens
            vendasFuncoes.LancamentoDados.ListagemLancamento = New List(Of cls_lancamento_itens)

            'Carrega um dados basicos
            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.DadosGerais.CodigoProduto = codigoProdutoSelecionado

            'Pesquisa os Dados do produto e carrega suas configurações
            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.DadosGerais.CodigoProduto = codigoProdutoSelecionado
            'Pesquisa o produto cadastrado
            If Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(TipoConexaoBancoDados.Padrao, True, True, False, False, IIf(vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.Delivery, lblTabelaPreco.Text, ""), False) Then
                'Produto não foi encontrado
                MessageBox.Show("Produto não encontrado no cadastro!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtCodigo.Focus()
                Return False
                Exit Function
            End If
            'Carrega os dados do Atendente para Vendas
            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case ModuloSistema.MesaCartao
                    'Atendente
                    vendasFuncoes.LancamentoDados.CodigoAtendente = vendasFuncoes.Abertura.CodigoOperadorAbertura
                    vendasFuncoes.LancamentoDados.NomeAtendente = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura
                Case ModuloSistema.Delivery
                    vendasFuncoes.LancamentoDados.CodigoAtendente = vendasFuncoes.Abertura.CodigoOperadorAbertura
                    vendasFuncoes.LancamentoDados.NomeAtendente = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura
                ' Modules other than mesa/cartão and delivery stop here, after the product search.
                Case Else
                    MessageBox.Show("Módulo não homologado!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
            End Select
            'ID do produto da Venda
            vendasFuncoes.LancamentoDados.IdProdutoLancamento = 0
            vendasFuncoes.LancamentoDados.CodigoProduto = codigoProdutoSelecionado
            vendasFuncoes.LancamentoDados.NumeroTerminalLancamento = licenca.Cliente(0).DadosFiscais.NumeroCaixa
            vendasFuncoes.LancamentoDados.ObservacaoPedido = utilitarios.RemoveAcentuacao(cboObservacao.Text, False, True, 499, True, True, True, True, True)
            vendasFuncoes.LancamentoDados.Quantidade = quantidade
            vendasFuncoes.LancamentoDados.SetorLancamentoPedido = SetorLancamento.Venda_Direta
            vendasFuncoes.LancamentoDados.TipoProduto = TipoProdutoVenda.Normal
            'Verifica se deve carregar a tela de produtos especiais
            If configuracao.Caixa.IgnorarProdutosEspeciais Then
                GoTo LancarProdutos
            Else
                'Produtos especiais
                If cadastro.Produtos.DadosGerais.Pizza Then
                    Call cadastro.Produtos.CarregaProdutosEspeciais(OpcaoProdutosEspeciais.Pizza)
                ElseIf cadastro.Produtos.DadosGerais.Combo Then
                    Call cadastro.Produtos.CarregaProdutosEspeciais(OpcaoProdutosEspeciais.Combo)
                ElseIf cadastro.Produtos.DadosGerais.Hamburguer Then
                    Call cadastro.Produtos.CarregaProdutosEspeciais(OpcaoProdutosEspeciais.Hamburguer)
                Else
                    'Carrega os itens vinculados
                    Call cadastro.Produtos.CarregaProdutosObrigatorios(OpcaoProdutosEspeciais.NaoFAZNADA)
                    Call cadastro.Produtos.CarregaProdutoAdicionais(OpcaoProdutosEspeciais.NaoFAZNADA)
                    'Atualiza o TAG que mostra que o produto tem itens adicionais ou obrigatórios, caso não tenham não há necessidade de carregar a tela de produtos especiais.
                    cadastro.Produtos.DadosGerais.PossuiItemVinculado = cadastro.Produtos.VerificaItemVinculadoProdutoEspecial()
                End If
                'Exibi a tela de produtos especiais
                If cadastro.Produtos.DadosGerais.Pizza And cadastro.Produtos.DadosGerais.PossuiItemVinculado Then
                    Call AbreFormularioPizza(False, 0)
                    GoTo FimFull
                ElseIf cadastro.Produtos.DadosGerais.Combo And cadastro.Produtos.DadosGerais.PossuiItemVinculado Then
                    Call AbreFormularioCombo(False, 0)
                    GoTo FimFull
                ElseIf cadastro.Produtos.DadosGerais.Hamburguer Then
                    Call AbreFormularioHamburguer(False, 0)
                    GoTo FimFull
                ElseIf cadastro.Produtos.DadosGerais.Rodizio Then
                    GoTo FimFull
                ElseIf cadastro.Produtos.DadosGerais.PossuiItemVinculado Then
                    Call AbreFormularioHamburguer(False, 0)
                    GoTo FimFull
                End If
            End If
LancarProdutos:
            'Produto com todas as informações, pronto para ser lançado.
            If Not vendasFuncoes.GravaProdutoVenda(SetorLancamento.Venda_Direta, False, False) Then
                MsgBox("Erro no lançamento do produto!", vbCritical, "Cydarel")
                Return False
                Exit Function
            End If
FimFull:
            'Atualiza taxa automaticamente após lancar itens
            If vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.Delivery Then
                ' txtTaxa was made numeric above for delivery, so the fee is reapplied after each
                ' launch.
                Call vendasFuncoes.DeliveryAlteraTaxaEntregaFixa(CDec(txtTaxa.Text), "", True)
            End If

            'Recarrega os dados do pedido para exibição
            Call CarregaPedidoCliente(True)
            'Limpa campos do lançamento
            Call LimpaCamposLancamentoProduto(True)
            'Fim da operação
            Return True
        Catch ex As Exception
            ' Errors are logged, and the launch fields are not cleared.
            Call funcoesLocais.GravaErroGeral(ex, True)
            Return False
        End Try
    End Function

#End Region
#Region "Comandos/Ações/SQL/Consultas"
    ''' <summary>
    ''' Consulta de Produtos a partir do codigo 
    ''' </summary>
    ''' <param name="codigoProdutoProcura"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ConsultaProduto(codigoProdutoProcura As Double) As Boolean
        Try
            ' A zero or negative code returns False without clearing the fields already shown.
            If codigoProdutoProcura <= 0 Then
                Return False
                Exit Function
            End If
            ' IdLoja is not set here, so the value left in cadastro.Produtos by an earlier search
            ' is used.
            cadastro.Produtos.DadosGerais.CodigoProduto = codigoProdutoProcura
            ' The price table label is used in every module, unlike GravaProduto, which uses it
            ' only for delivery.
            If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(TipoConexaoBancoDados.Padrao, True, True, False, False, lblTabelaPreco.Text, False) Then
                'Produto Encontrado
                lblDescricao.Text = cadastro.Produtos.DadosGerais.DescricaoProduto
                lblValorUnitario.Text = utilitarios.FormataMoedaBrasil((cadastro.Produtos.DadosGerais.PrecoVenda), True, 2)
                lblUnidade.Text = cadastro.Produtos.DadosGerais.UnidadeVenda
                Call CalculaSubTotalLancamentoProduto()
                'Verifica se o produto possui alguma descrição de observação e sugeriu a mesma para alteração.
                CarregaObservacaoProduto()
                'Produto o histórico para auxilio do lançamento
                PosicionaProdutoHistorico()
                Return True
                Exit Function
            Else
                'Produto não encontrado
                LimpaCamposLancamentoProduto(False)
                Return False
                Exit Function
            End If
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Function
    ''' <summary>
    ''' Carrega os dados Gerais do pedido
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CarregaDadosGeraisDoPedido() As Boolean
        Try
            'Instancia os dados do cliente
            If Not CarregaDadosCliente() Then
                Call NovaVenda()
                Return False
            End If
            'Carrega os Itens do pedido do cliente
            If Not SelecionaPedidosLancado() Then
                Call NovaVenda()
                Return False
            End If
            'Abre o pedido para ser exibido
            If Not CarregaPedidoCliente() Then
                Return False
            End If
            'Carrega o Histórico do Cliente
            CarregaHistoricoCliente()
            'Abre o Header para Informações
            OcultaCamposLancamento(False)
            'Informações do Cliente
            InformacoesCliente(DevExpress.XtraLayout.Utils.LayoutVisibility.Always)
            'Fim da Operação
            txtCodigo.Focus()
            Return True
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Function
    ''' <summary>
    ''' Seleciona o pedido do cliente para lançamento
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelecionaPedidosLancado() As Boolean
        Try
            'Variavel Local
            Dim quantidadePedidoSelecionar As Integer = 0
            'Verifica se o cliente foi carregado
            If vendasFuncoes.LancamentoDados.CodigoCliente <= 0 Then
                Return False
                Exit Function
            End If
            'Reinicia o numero do pedido.
            vendasFuncoes.LancamentoDados.NumeroPedido = 0
            'Verifica se o cliente já tem algum pedido pendente para entrega
            quantidadePedidoSelecionar = vendasFuncoes.DeliveryVerificaQuantosPedidosTemPendente()
            'Verifica ou carrega a quantidade de pedidos do cliente pendentes para entrega.
            If quantidadePedidoSelecionar = 1 Then
                ' With exactly one pending order it is chosen automatically. With more than one,
                ' the user picks it in the dialog.
                vendasFuncoes.LancamentoDados.NumeroPedido = vendasFuncoes.DeliveryObterNumeroPedidoPeloCodigoDoCliente(False)
            ElseIf quantidadePedidoSelecionar > 1 Then
                form_delivery_pedidos_realizados.ShowDialog()
            End If
            'Fim da Função
            Return True
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Function

#End Region
End Class
