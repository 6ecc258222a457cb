Imports GwOffice.Models

Partial Public Class Vendas

    ''' <summary>
    ''' Marks every item of one launch sequence as deleted: rows of this store, table and sequence
    ''' that are not yet deleted (excluido=0) and not yet closed (baixa=0). Items already closed
    ''' keep their state. Returns True or throws; if nothing matches, it still returns True.
    ''' </summary>
    Public Async Function ExcluiPedidoPelaSequencia(numeroMesaCartao As Integer, numeroSequenciaMesaCartao As Long, mensagemErro As String,
                                                                 Optional isBalcao As Boolean = False) As Task(Of Boolean)

        Try
            '=====================================================================
            'PROCEDIMENTO QUE REALIZA A EXCLUSAO DO PEIDIDO ATRAVES DA SEQUENCIA
            '======================================================================
            Inicializar()

            'SE ESTE DOCUMENTO NAO FOI CARREGADO OS DADOS DA LICENCA AINDA ENTAO OS CARREGA
            If licenca.Cliente.Count <= 0 Then licenca.ObterDadosLicencaAsync().GetAwaiter.GetResult()

            'SE NAO FOR BALCAO, CRITICA O NUMERO DA MESA\CARTÃO INFORMADA
            If isBalcao = False Then
                ' A counter sale (isBalcao) has no table, so table number 0 is accepted only in
                ' that case.
                If numeroMesaCartao <= 0 Then
                    Throw New Exception("Numero mesa\cartão inválido!")
                End If
            End If

            'CRITICA O NUMERO DA SEQUENCIA
            If numeroSequenciaMesaCartao <= 0 Then
                ' Zero or a negative sequence is rejected for every kind of sale.
                Throw New Exception("Numero da sequência inválida!")
            End If

            'REALIZA A EXCLUSAO DOS ITENS
            utilitarios.RealizaConecaoMysqlDataTableAsync("update gw_vendas set excluido=1,datahora_exclusao='" & utilitarios.ObterDataHoraPadraoMysql() & "',motivo_exclusao='" & EscapaAspasSql(UCase(Mid(utilitarios.RemoveAcentuacao(mensagemErro, False, True, 0, False, False, False, False, False), 1, 499))) & "',codigo_operador_exclusao='" & LancamentoDados.CodigoAtendente & "',nome_operador_exclusao='" & EscapaAspasSql(LancamentoDados.NomeAtendente) & "',codigo_gerente_exclusao='" & LancamentoDados.CodigoAtendente & "',nome_gerente_exclusao='" & EscapaAspasSql(LancamentoDados.NomeAtendente) & "',numero_terminal_exclusao='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & numeroMesaCartao & "' and sequencia='" & numeroSequenciaMesaCartao & "' and baixa=0", CytaRio.TipoConexaoBancoDados.MYSQL, "").GetAwaiter.GetResult

            'RETORNA E FINALIZA
            Return True
            '======================================================================
        Catch ex As Exception
            'exibe mensagem ao operador
            Throw New Exception(ex.Message)
        End Try


    End Function

    ''' <summary>
    ''' Returns Nothing for Nothing. Backslashes are doubled because MySQL reads a backslash inside
    ''' quotes as an escape. Single quotes are doubled so they stay inside the literal; for example
    ''' O'Brien\ becomes O''Brien\\.
    ''' </summary>
    Private Shared Function EscapaAspasSql(texto As String) As String
        'PROTEGE O TEXTO QUE VAI ENTRE ASPAS NO COMANDO SQL
        If texto Is Nothing Then Return texto
        Return texto.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Returns the numero_pedido of the first open, non-deleted item found for the table in this
    ''' store, or 0 when the table has none. A 0 result makes the caller generate a new order
    ''' number.
    ''' </summary>
    Public Async Function MesaVerificaMesaComItemLancadoAsyncrona(ByVal numeroMesaVerificacao As Integer) As Task(Of Integer)

        Try
            '==============================================================================================================
            'PROCEDIMENTO QUE VERIFICA SE A MESA A SER LCANCADO JÁ CONTOU COM ALGUM PRODUTO ANTERIOR ATRAVES DO NUMERO DO PEDIDO
            '===============================================================================================================

            Inicializar()

            'SE ESTE DOCUMENTO NAO FOI CARREGADO OS DADOS DA LICENCA ENTAO OS CARREGA
            If licenca.Cliente.Count <= 0 Then
                ' Cliente(0) is read by the query below, so a failed licence load must stop here.
                If Not licenca.ObterDadosLicencaAsync().GetAwaiter.GetResult Then
                    Throw New System.Exception("Não foi possível obter os dados da licença!")
                End If
            End If

            'CARREGA A ESTRUTURA DE DADOS
            Dim tabelaTransacaoPedidoMesa As New DataTable

            'REALIZA A PESQUISA
            tabelaTransacaoPedidoMesa = utilitarios.RealizaConecaoMysqlDataTableAsync("select numero_pedido from gw_vendas where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & numeroMesaVerificacao & "' limit 0,1", CytaRio.TipoConexaoBancoDados.MYSQL, "").GetAwaiter.GetResult

            'SE ENCONTROU REGISTRO
            If tabelaTransacaoPedidoMesa.Rows.Count > 0 Then
                'RETORNA O NUMERO DO PEDIDO ENCONTRADP
                Return tabelaTransacaoPedidoMesa.Rows(0).Item("numero_pedido")
            Else
                'NAO ENCONTROU, RETORNA ZERADO
                Return 0
            End If
            '==============================================================================================================
        Catch ex As Exception
            'lanca o erro
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Adds the product in LancamentoDados to the order. The steps run in this order: settings,
    ''' licence, cash opening, validation, operator, product, module rules, order number, sequence,
    ''' price and discount, write. Returns True or throws. JaValidado is set only after the write
    ''' succeeds.
    ''' </summary>
    Public Async Function GravaProdutoVendaAsyncrona(Optional ByVal setorLancamentoExterno As SetorLancamento = SetorLancamento.CAIXA, Optional valorUnitarioManual As Boolean = False, Optional ByVal isFastOFFline As Boolean = False) As Task(Of Boolean)

        Dim tabelaPreco As String
        Dim tabelaMovimentoD As DataTable
        Dim produtoBloqueadoErro As Boolean
        Dim setorOperadorLancamento As SetorLancamento

        Try
            '=====================================================
            'PROCEDIMENTO QUE REALIZA A INCLUSAO DO ITEM NO PEDIDO
            '=====================================================
            Inicializar()

            'INICIALIZA VARIAVEIS
            tabelaPreco = ""

            'CARREGA A TABELA QUE ARMAZENARA OS DADOS DO MOVIMENTO
            tabelaMovimentoD = New DataTable

            'VERIFICA SE PRODUTO BLOQUEADO
            produtoBloqueadoErro = False

            'CARREGA AS CONFIGURACOES
            If configuracao.ObterConfiguracaoAsync().GetAwaiter.GetResult = False Then
                ' Settings come first because the delivery price table, the table-position rule
                ' and the doorman lookup below all read configuracao.Geral.
                Throw New Exception("Não foi possível obter os dados das configurações")
            End If


            'SE ESTE DOCUMENTO NAO FOI CARREGADO OS DADOS DA LICENCA ENTAO OS CARREGA
            If licenca.Cliente.Count <= 0 Then
                If Not licenca.ObterDadosLicencaAsync().GetAwaiter.GetResult Then
                    Throw New Exception("Não foi possível obter os dados da licença!")
                End If
            End If

            'INICIALIZA O NOME ZONA DO MAPA
            LancamentoDados.NomeZonaMapaDelivery = ""

            'ATUALIZA O TERMINAL E OPERADOR NA LICENCA
            Select Case setorLancamentoExterno
                'SETOR DO CAIXA
                Case SetorLancamento.CAIXA
                    'SE O CAIXA ESTIVER FECHADO, ABRE.
                    If Abertura.VerificaCaixaAberto(0) = False Then

                        'ATUALIZA OS DADOS DA ABERTURA PARA VENDAS DO CADASTRO(LIBERACOES) DO GERENCIADOR PLUS
                        Abertura.CodigoOperadorAbertura = LancamentoDados.CodigoAtendente
                        ' This runs only when the till is closed: the current attendant becomes
                        ' the opening operator.
                        Abertura.NomeCompletoOperadorAbertura = LancamentoDados.NomeAtendente

                        'SE NAO HOUVER GERENTE CADASTRADO PARA O CAIXA ATULAMENTE, COLOCA O usuarioAtual ATUAL COMO GERENTE TAMBEM
                        If Abertura.CodigoGerente = 0 Then
                            ' An existing manager is kept. The attendant fills that role only when
                            ' none is set.
                            Abertura.CodigoGerente = LancamentoDados.CodigoAtendente
                            Abertura.NomeCompletoGerente = LancamentoDados.NomeAtendente
                        End If

                        'os outros dados dos caixa estao no procedimento de autenticacao de operador
                        'CARREGA OS DADOS BASICOS DA ABERTURA DO CAIXA
                        Abertura.DataBaseMovimento = Date.Now
                        ' The business date and the opening time are both taken from the local
                        ' clock at the moment of the first sale.
                        Abertura.DataHoraAbertura = Date.Now

                    End If

            End Select

            'SETOR DO NUCLEO DO LANCAMENTO( TABLET,BALANCA,TERMINAL)
            If setorLancamentoExterno = SetorLancamento.TABLET Or setorLancamentoExterno = SetorLancamento.BALANCA Or setorLancamentoExterno = SetorLancamento.TERMINAL Then

                'se o operador nao estiver cadastrador ainda na aberture de caixa, ele faz
                If Abertura.CodigoOperadorAbertura = 0 Then
                    'ATUALIZA OS DADOS DA ABERTURA PARA VENDAS DO CADASTRO(LIBERACOES) DO GERENCIADOR PLUS
                    Abertura.CodigoOperadorAbertura = LancamentoDados.CodigoAtendente
                    ' For tablet, scale and terminal sales this runs only when no opening operator
                    ' exists yet. Unlike the till branch, it always overwrites the manager.
                    Abertura.NomeCompletoOperadorAbertura = LancamentoDados.NomeAtendente
                    'COLOCA O usuarioAtual ATUAL COMO GERENTE TAMBEM
                    Abertura.CodigoGerente = LancamentoDados.CodigoAtendente
                    Abertura.NomeCompletoGerente = LancamentoDados.NomeAtendente

                    'os outros dados dos caixa estao no procedimento de autenticacao de operador
                    'CARREGA OS DADOS BASICOS DA ABERTURA DO CAIXA
                    Abertura.DataBaseMovimento = Date.Now
                    Abertura.DataHoraAbertura = Date.Now
                End If
            End If

            '====================================================================================
            'SE FOR NE CARTAO E SE FOR DELIVERY ENTAO VERIIFCA A MESMA VALIDACAO ATRAVES DA MESA
            'APROVEITA A MESMA VALIDACAO
            If LancamentoDados.JaValidado = False Then MesaValidaModuloLancamento()
            '====================================================================================

            'ZERA O SUBTOTAL CASO O MESMO ESTEJA COM VALOR(CASO SEJA UM COMBO)
            If LancamentoDados.TipoProduto = TipoProdutoVenda.COMBO Then
                ' TipoProduto here is the value already in LancamentoDados. The product's own type
                ' is mapped further down, after the product is loaded.
                LancamentoDados.SubTotal = 0
            End If

            'carrega o Operador
            cadastro.Operadores.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            ' The operator record is keyed by store and attendant code. It is reloaded only for
            ' till, APP_PRO and tablet sales; scale and terminal sales skip the load.
            cadastro.Operadores.CodigoOperador = LancamentoDados.CodigoAtendente
            setorOperadorLancamento = setorLancamentoExterno
            'verifica se eh tablet ou balança
            Select Case setorOperadorLancamento
                Case SetorLancamento.CAIXA, SetorLancamento.APP_PRO, SetorLancamento.TABLET
                    'sempre atualiza o operador na venda
                    If cadastro.Operadores.CarregaDadosOperadorAsyncrona(GwCadastro.OpcaoConsultaOPeradorEnum.CODIGO).GetAwaiter.GetResult = False Then
                        Throw New Exception("Não foi possível carregar os dados Do operador!")
                    End If
                    'não faz nada, pois balanca nao tem login de operador
            End Select


            'carregamento dos dados Do produto
            If LancamentoDados.CodigoProduto <= 0 Then Throw New Exception("Código Do produto inválido!")

            'SE EH PONTO FINAL O LANCEMENTO ENTAO BUSCA O CÓDIGO DE BARRAS
            'FAZ ASSIM PARA ATENDER ONDE O USUÁRIO NAO IRA INFORMAR O PRODUTO, SO O CODIGO DE BARRAS
            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            ' The product code was already required to be positive by the check just above.
            cadastro.Produtos.DadosGerais.CodigoProduto = LancamentoDados.CodigoProduto
            'VENDAS COM TABELA DE PRECO PARA DELIVERY
            tabelaPreco = ""
            ' The delivery price table is used only for delivery sales with the setting switched
            ' on. Otherwise tabelaPreco stays "".
            If LancamentoDados.Modulo = ModuloSistema.DELIVERY And configuracao.Geral.DeliveryTrabalharComTabelaPreco = True Then
                tabelaPreco = configuracao.Geral.DeliveryTabelaPreco
            End If

            'CARREGA OS DADOS DO PRODUTO
            If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProdutoAsyncronica(CytaRio.TipoConexaoBancoDados.MYSQL, True, False, False, False, tabelaPreco, False).GetAwaiter.GetResult = False Then
                Throw New Exception("Não foi possível selecionar os dados Do produto!")
            End If

            'NO INICIO DA VENDA (APÓS TER FEITO A PESQUISA), VERIFICA SE O PRODUTO ESTA BLOQUEADO PARA SER VENDIDO, E EXIBE A MENSAGEM CADASTRADA.
            If cadastro.Produtos.DadosGerais.Bloqueado = True And isFastOFFline = False Then
                ' A blocked product is refused with its stored reason, operator and date. Offline
                ' fast sales (isFastOFFline) bypass the block.
                Throw New Exception("Produto bloqueado para a venda!" & vbNewLine & "Motivo: " & cadastro.Produtos.DadosGerais.BloqueadoMotivo & vbNewLine & "Operador: " & cadastro.Produtos.DadosGerais.BloqueadoNomeOperador & vbNewLine & "Data: " & cadastro.Produtos.DadosGerais.BloqueadoData)
            End If

            'Verifica se o valor possui Número Fracionado Para Qtd.
            If utilitarios.VerificaSeOValorEFracionado(LancamentoDados.Quantidade) = True Then

                ' Only a quantity with a fractional part is reformatted to three decimals. Only
                ' such a quantity reaches the zero check and the fractional-unit check below.
                LancamentoDados.Quantidade = utilitarios.FormataMoedaBrasil(LancamentoDados.Quantidade, True, 3)

                'Caso a quantidade seja 0 ou menor que zero lança uma exceção
                If LancamentoDados.Quantidade <= 0 Then Throw New Exception("Quantidade inválida!")

                'Caso a unidade de medida não aceite Qtd com valor decimal lança uma exceção
                If Not cadastro.Produtos.DadosGerais.AceitaQuantidadeFracionadaUnidadeVenda Then Throw New System.Exception("Produto " & cadastro.Produtos.DadosGerais.DescricaoProduto & " não aceita quantidade fracionada!")

            End If

            'CRITICAS
            'VALIDA OS DADOS DE ACORDO COM O MODULO DE LANÇAMENTO
            Select Case LancamentoDados.Modulo

                'SISTEMA DE CARTAO (MESA)
                Case ModuloSistema.MESA,
                ModuloSistema.CARTAO

                    'CARTAO 
                    'CRITICA A MESA\CARTAO
                    If LancamentoDados.MesaCartao <= 0 Then Throw New Exception("Mesa\Cartão não informado!")
                    'SE A POSICAO DO LANÇAMENTO ESTIVER ZERADO
                    If LancamentoDados.PosicaoMesa < 0 Then Throw New Exception("Posição informada inválida!")
                    'CRITICA OS DADOS INFORTMADOS
                    'se for balanca.. nao faz noda..tem formato solto para identificar os itens
                    If setorLancamentoExterno <> SetorLancamento.BALANCA Then
                        'verifica se o sistema trabalha com mesa e posicao, se estiver vazio a posicao critica   
                        If configuracao.Geral.MesaPosicaoMesa = True And LancamentoDados.PosicaoMesa = 0 Then Throw New Exception("Necessário informar a posição da mesa!")
                    End If

                    'se o cartao nao estiver validado
                    If LancamentoDados.JaValidado = False Then MesaValidaMesaCartaoAsyncrona()

                    ' The client is looked up only when an order already exists and no client code
                    ' has been set.
                    If LancamentoDados.NumeroPedido > 0 And LancamentoDados.CodigoCliente = 0 Then LancamentoDados.CodigoCliente = DeliveryRetornaCodigoCliente(True)

                    'carrega os dados do cartao (Caso seja do módulo Portaria Garçom Web)
                    If LancamentoDados.Modulo = ModuloSistema.CARTAO And configuracao.Geral.HabilitarCadastroPortaria = True Then
                        ' For cards with the doorman register enabled, the client on the card
                        ' overrides any client code set above.
                        Dim tabelaDados As DataTable = PortariaProcuraCliente(LancamentoDados.MesaCartao, True, False, "", "")

                        ' A Nothing result or an empty table leaves CodigoCliente unchanged.
                        If Not IsNothing(tabelaDados) Then
                            If tabelaDados.Rows.Count > 0 Then
                                LancamentoDados.CodigoCliente = tabelaDados.Rows(0).Item("codigo_cliente")
                            End If

                        End If
                    End If

                    'se a mesa a ser agrupada estiver sendo utilizada para agrupamento de outras mesas 
                    If MesaAgrupaVerificaAgrupamento(LancamentoDados.MesaCartao) > 0 Then LancamentoDados.NumeroPedido = 0

                    'verifica se a mesa\CARTAO a ser lancada ja possui pedido aberto, se possuir, pega o primeiro numero para agrupar a venda
                    If LancamentoDados.NumeroPedido = 0 Then
                        ' A table that serves as the group for other tables had its order number
                        ' reset just above. It then takes the number of its open items, or 0 when
                        ' it has none.
                        LancamentoDados.NumeroPedido = MesaVerificaMesaComItemLancadoAsyncrona(LancamentoDados.MesaCartao).GetAwaiter.GetResult
                    End If

                    '31/10/2019
                    tabelaMovimentoD = utilitarios.RealizaConecaoMysqlDataTable("select numero_pedido from gw_vendas where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & LancamentoDados.MesaCartao & "' group by numero_pedido order by numero_pedido asc", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")

                    'se estivar mais de um pedidon aberto, pega o primeiro de todos
                    If tabelaMovimentoD.Rows.Count > 1 Then
                        ' When a table has several open orders, all of its open items move to the
                        ' lowest number. For example, open orders 98 and 105 both become 98. This
                        ' rewrites the rows only; LancamentoDados.NumeroPedido keeps the value
                        ' chosen above.
                        utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set numero_pedido='" & tabelaMovimentoD.Rows(0).Item("numero_pedido") & "' where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & LancamentoDados.MesaCartao & "'", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
                    End If

                    'lAMCA COMO SERVICO JA PAGO
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set sem_servico='0' where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & LancamentoDados.MesaCartao & "'", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")

                    'se quem estiver fazendo o lançamento é o Mk
                Case ModuloSistema.DELIVERY

                    'valida o lançamento
                    If LancamentoDados.NumeroControleDelivery <= 0 Then DeliveryGeraNumeroControleAsyncronica().GetAwaiter.GetResult()

                    'CARREGA O NOME ZONA BASEADO NO APP RATING
                    Try

                        ' A zone failure is logged and ignored, so a delivery can still be
                        ' launched without a zone. NomeZonaMapaDelivery then stays "", as set at
                        ' the start.
                        Dim areaNomeZonas As List(Of gw_config_delivery_area) = CarregaNomeZonas()

                        If areaNomeZonas.Count > 0 Then
                            ' The point is replaced with a comma before CDbl, because CDbl parses
                            ' with the current culture. That assumes a comma decimal separator,
                            ' for example "-23.55" becomes -23,55. The first zone containing the
                            ' address wins.
                            Dim nomeZona = areaNomeZonas.FirstOrDefault(Function(a) utilitarios.LocalizacaoDentroDaZonaDeEntrega(CDbl(cadastro.Cliente.EnderecoAtivoLatitude.Replace(".", ",")), CDbl(cadastro.Cliente.EnderecoAtivoLongitude.Replace(".", ",")), a.area))
                            If Not IsNothing(nomeZona) Then
                                LancamentoDados.NomeZonaMapaDelivery = nomeZona.mapa_zona
                            End If
                        End If
                    Catch ex As Exception
                        utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CARTAO, False)
                    End Try
            End Select

            'se o numero da venda estiver ainda zerado então ele traz o primeiro que odnm
            If LancamentoDados.NumeroPedido <= 0 Then
                ' A new order number is generated only when no module step supplied one: no open
                ' order on the table and none passed in.
                If GeraNumeroPedidoAsyncrona().GetAwaiter.GetResult = False Then
                    Throw New Exception("Não foi possível gerar o numero Do pedido, operação cancelada!")
                End If
            End If


            'SEQUENCIA DO LANCAMENTO
            If LancamentoDados.NumeroSequenciaPedido <= 0 Then
                'GERA A SEQUENECIA DA OPERACAO
                GeraNumeroSequenciaPedidoAsyncronina(setorLancamentoExterno).GetAwaiter.GetResult
            End If


            'GRAVA O VALOR SE O LANCAMENTO FOR MANUAL\TOTAL MANUAL
            If valorUnitarioManual = True Then
                ' A manual price replaces the catalogue price after the product load, so the load
                ' cannot overwrite it. It also skips the happy-hour discount below.
                cadastro.Produtos.DadosGerais.PrecoVenda = Convert.ToDouble(LancamentoDados.PrecoVenda)
            End If

            '****************************************************************************************************************************
            'AQUI SE REALIZA O TESTE SE O PRODUTO QUE ESTÁ SENDO LANÇADO ESTA INTEGRADO COM ALGUMA AVA.
            'SE O PRODUTO ESTIVER COM A HAPPY VOU VERIFICAR CONDIÇÕES E REALIZAR CALCULO DE DESCONTO.
            'A AVA HOJE NÃO PODE SER CADASTRADA COM O VALOR ZERADO POIS A MESMA TRABALHAVA O DESCONTO COM VALOR NEGATIVO DO PRODUTO.

            'Inicio
            If valorUnitarioManual = False And cadastro.Produtos.DadosGerais.HappyTitulo <> "" Then

                'AQUI SE INICIA ZERANDO O VALOR QUE SERÁ INFORMADO ANTES DO CALCULO DO DESCONTOS,
                'CASO ESTEJA COM A OPÇÃO HABILITADA NO CADASTRO DO PRODUTO O DESCONTO É APLICADO

                LancamentoDados.Desconto = 0
                ' The discount is cleared first, so that a value left from an earlier item cannot
                ' add to the one calculated here.
                HappyObterValorDesconto(cadastro.Produtos.DadosGerais.PrecoVenda, LancamentoDados.Quantidade, cadastro.Produtos.DadosGerais.HappyTitulo, LancamentoDados.Modulo)
            End If
            'Fim
            '****************************************************************************************************************************

            'GRAVA OS DADOS DA PRODUCAO DO PRODUTO NO DDADOS Do lancamento Do produto
            Select Case cadastro.Produtos.DadosGerais.TipoProduto
                ' Only these four special types are mapped. Any other product type leaves
                ' LancamentoDados.TipoProduto as it was.
                Case GwCadastro.OpcaoProdutosEspeciais.COMBO
                    LancamentoDados.TipoProduto = TipoProdutoVenda.COMBO
                Case GwCadastro.OpcaoProdutosEspeciais.HAMBURGUER
                    LancamentoDados.TipoProduto = TipoProdutoVenda.HAMBURGUER
                Case GwCadastro.OpcaoProdutosEspeciais.PIZZA
                    LancamentoDados.TipoProduto = TipoProdutoVenda.PIZZA
                Case GwCadastro.OpcaoProdutosEspeciais.INTEIRO
                    LancamentoDados.TipoProduto = TipoProdutoVenda.INTEIRO
                Case Else
            End Select

            '=========================================
            'LANCAMENTO DOS DADOS PRINCIIPAIS DA VENDA
            'SE A VENDA NAO TIVER SIDO GERADA
            If LancamentoDados.NumeroPedido <= 0 Then
                ' This check is the last guard before the log and the write.
                ' GeraNumeroPedidoAsyncrona may return True without setting a number.
                Throw New Exception("Numero do pedido não foi gerado,operação cancelada!")
            End If

            'LOG DE LIBERAO
            'GRAVA LOG DA VENDA DO PRODUTO
            cadastro.Operadores.GravaLogSistemaSyncrona("REALIZANDO A VENDA DO PRODUTO Código: " & CStr(cadastro.Produtos.DadosGerais.CodigoProduto) & " Descrição: " & cadastro.Produtos.DadosGerais.DescricaoProduto & " Quantidade: " & CStr(LancamentoDados.Quantidade) & " Nº Pedido: " & CStr(LancamentoDados.NumeroPedido), GwCadastro.OperacoesFormularioEnum.VENDAS, GwCadastro.SetorOperacaoLogEnum.KDS, 0, 0)

            'VERIFICA SE A QUANTIDADE TEXTO EH DIFERENTE DE ZERO
            If LancamentoDados.QuantidadeTexto = "" Then
                ' A QuantidadeTexto already set by the caller is kept. Units that accept fractions
                ' get the three-decimal format instead of the plain number.
                LancamentoDados.QuantidadeTexto = CStr(LancamentoDados.Quantidade)
                'SE A UNIDADE ACEITAR QUANTIDADES FRACIONADAS
                If cadastro.Produtos.DadosGerais.AceitaQuantidadeFracionadaUnidadeVenda Then LancamentoDados.QuantidadeTexto = utilitarios.FormataMoedaBrasil(CDec(LancamentoDados.Quantidade), True, 3)
            End If

            'LANCAMENTO TERADICONAL---------------------------------------------------------------------------------------------------------------------
            If Await GravaProduto(setorLancamentoExterno) = False Then
                'Não atualiza a tela de venda, para operador caso não tenha sido gravado o produto
                Throw New Exception("Não foi possível gravar o produto na tabela de vendas")
            End If
            'LANCAMENTO TERADICONAL-----------------------------------------------------------------------------------------------------------

            '========================================================================================================================================


            'ATUALIZA SE A VENDA JA ESTA VALIDADA
            LancamentoDados.JaValidado = True

            ' This point is reached only after GravaProduto succeeds. JaValidado lets later items
            ' of the same launch skip the table and card validations.
            Return True
        Catch ex As Exception
            ' Only the message is passed on. Callers lose the original exception type and stack.
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Gets a new sequence number. It inserts a row tagged with a fresh GUID, reads back the id
    ''' that row received, deletes the row and keeps the id. The GUID lets concurrent terminals each
    ''' find their own row. The number is placed in LancamentoDados.NumeroSequenciaPedido, not
    ''' returned.
    ''' </summary>
    Public Async Function GeraNumeroSequenciaPedidoAsyncronina(Optional setorLancamentoExterno As SetorLancamento = SetorLancamento.CAIXA) As Task(Of Boolean)

        Dim tabelaGeraNumeroSequenciaPEdido As DataTable
        Dim guidSequenciaPEdido As String

        Try
            '=====================================================
            'PROCEDDIMENTO QUE GERA O NUMERO DA SEQUENCIA DO PEDIDO
            '======================================================

            Inicializar()

            'EFETUA A INCLUSAO DO PEDIDO
            tabelaGeraNumeroSequenciaPEdido = New DataTable

            'GERA UM GUID UNICO PARA PARA BUSCAR O NUEMRO DA SEQUENCIA GERADO
            guidSequenciaPEdido = utilitarios.GetGuid

            'SE ESTE DOCUMENTO NAO FOI CARREGADO OS DADOS DA LICENCA ENTAO OS CARREGA
            If licenca.Cliente.Count <= 0 Then
                ' Cliente(0) supplies the store id for the insert and the lookup, so a failed
                ' licence load must stop here.
                If Not licenca.ObterDadosLicencaAsync().GetAwaiter.GetResult Then
                    Throw New Exception("Não foi possível obter os dados da licença!")
                End If
            End If

            'INSERE NOVO NUMERO
            utilitarios.RealizaConecaoMysqlDataTableAsync("insert into gw_sequencia_pedido (guid,idloja) values ('" & guidSequenciaPEdido & "','" & licenca.Cliente(0).DadosFiscais.IdLoja & "')", CytaRio.TipoConexaoBancoDados.MYSQL, "").GetAwaiter.GetResult

            'BUSCA O NUMERO GERADO
            tabelaGeraNumeroSequenciaPEdido = utilitarios.RealizaConecaoMysqlDataTableAsync("select id from gw_sequencia_pedido where guid='" & guidSequenciaPEdido & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' order by id desc limit 0,1", CytaRio.TipoConexaoBancoDados.MYSQL, "").GetAwaiter.GetResult

            'EXCLUI A SEQUENCIA GERADA
            If tabelaGeraNumeroSequenciaPEdido.Rows.Count > 0 Then
                'EXCLUI A SEQUENCIA GERAD
                utilitarios.RealizaConecaoMysqlDataTableAsync("delete from gw_sequencia_pedido where id='" & tabelaGeraNumeroSequenciaPEdido.Rows(0).Item("id") & "'", CytaRio.TipoConexaoBancoDados.MYSQL, "").GetAwaiter.GetResult
                'ATUALIZA A SEQUENCIA GERA
                LancamentoDados.NumeroSequenciaPedido = tabelaGeraNumeroSequenciaPEdido.Rows(0).Item("id")
            Else
                ' No row means the insert did not land. The sale must not go on without a sequence
                ' number.
                Throw New Exception("Não foi possível obter o numero da sequencia do pedido!")
            End If

            ' The result is always True; any failure surfaces as an exception.
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

End Class
