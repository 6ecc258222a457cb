' Handles removing items from an open sale and related order operations, all working through the
' shared LancamentoDados, Abertura and licenca state. ExcluiProdutoLancamento marks a product line
' and its linked sub-items as excluded in gw_vendas, then logs the removal, records a
' virtual-manager event and notifies the kitchen display. RepetirPedido rebuilds a past delivery
' order as a new list of launches with its assembly, mandatory and additional sub-items, checks
' the product codes, and hands the list to TratamentoProdutos. TratamentoProdutosEdicao regroups
' an edited item list the same way. Most methods index licenca.Cliente.Item(0), so license data
' must be loaded first.
Imports GwCadastro
Imports MireVel
Imports System.Data.SqlClient
Imports GwEstoque
Imports SapoIntegracao
Imports GwFiscal

Partial Public Class Vendas

#Region "API EVRAFEN GWGESTAO"
    ''' <summary>
    ''' Links this store's marketplace order row to the current closing number and to
    ''' LancamentoDados.NumeroPedido. The result of the update is not checked, so True only means no
    ''' exception was raised.
    ''' </summary>
    Public Function ExcluisaoMarketPlace(ByVal numeroPedidoIfood As Integer) As Boolean
        Try
            ' Loads license data on demand, because Cliente.Item(0) is read below and an empty
            ' list would fail there.
            If licenca.Cliente.Count <= 0 Then
                licenca.ObterDadosLicenca()
            End If

            Dim ComandoExecucao As String
            ' Rows are matched by both store id and marketplace order number, so the same
            ' marketplace number in another store is left untouched.
            ComandoExecucao = "UPDATE gw_vendas_ifood SET " &
              "numero_fechamento='" & Abertura.NumeroFechamento & "', " &
              "numero_pedido='" & LancamentoDados.NumeroPedido & "' " &
              "WHERE idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' AND " _
              & "numero_pedido_ifood='" & numeroPedidoIfood & "'"

            utilitarios.RealizaConecaoMysqlDataTable(ComandoExecucao, CytaRio.TipoConexaoBancoDados.EVRAFEN, "", "evrafen")
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Doubles backslashes, then single quotes, so the text can sit inside a quoted MySQL literal.
    ''' For example, "D'AVILA" becomes "D''AVILA" and "A\B" becomes "A\\B". Nothing becomes an empty
    ''' string.
    ''' </summary>
    Private Function EscaparTextoSqlExclusao(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Excludes the sale line whose id is in LancamentoDados.IdProdutoLancamento. At the end it
    ''' resets that id to 0, so each call needs a freshly set id.
    ''' </summary>
    Public Function ExcluiProdutoLancamento() As Boolean
        Try
            Me.Inicializar()
            Dim DadosProduto As New DataTable
            ' Read from the row only when a manager code was supplied. Otherwise it stays True,
            ' which makes the virtual-manager status below EXCLUSAO.
            Dim pedidoFinalizado As Boolean = True

            If licenca.Cliente.Count <= 0 Then
                licenca.ObterDadosLicenca()
            End If

            ' The row read here feeds every later step: the app removal, the order number, the
            ' child-item update, the log text and the payment removal.
            DadosProduto = utilitarios.RealizaConecaoMysqlDataTable("select tipo_app,setor_lancamento,integracao_id,id,numero_pedido,codigo_produto,descricao_produto,quantidade,principal_id,pedido_finalizado,servico from gw_vendas where id='" & LancamentoDados.IdProdutoLancamento & "'", CytaRio.TipoConexaoBancoDados.EVRAFEN, "", "evrafen")

            If DadosProduto.Rows.Count <= 0 Then
                Throw New Exception("Não foi possível selecionar os dados do produto!")
            End If

            ' Club-app lines launched from the EVRAFEN sector are first removed on the app side
            ' through their integracao_id.
            If DadosProduto.Rows(0).Item("setor_lancamento") = "EVRAFEN" And DadosProduto.Rows(0).Item("tipo_app") = "CLUBE" Then
                EvraFenAppExcluiProduto(CLng(DadosProduto.Rows(0).Item("integracao_id")))
            End If

            ' With no authorizing manager, the operator who opened the register is recorded as the
            ' manager.
            If LancamentoDados.CodigoGerente = 0 Then
                LancamentoDados.CodigoGerente = Abertura.CodigoOperadorAbertura
                LancamentoDados.NomeGerente = Abertura.NomeOperadorAbertura
            Else
                pedidoFinalizado = DadosProduto.Rows(0).Item("pedido_finalizado")
            End If

            ' Takes the order number from the row when none is set, so the virtual-manager record
            ' below gets a valid order.
            If LancamentoDados.NumeroPedido <= 0 Then
                LancamentoDados.NumeroPedido = DadosProduto.Rows(0).Item("numero_pedido")
            End If


            ' Strips accents and limits the reason to 499 characters, then cuts it again with Mid
            ' (1-based) and uppercases it before it is stored and logged.
            LancamentoDados.MotivoExclusao = UCase(Mid(utilitarios.TrataTextoSemAcentuacaoComLimitador(LancamentoDados.MotivoExclusao, 499), 1, 499))

            Dim ComandoExecucao, ComandoExecucao2 As String


            ' The baixa=0 condition means an already settled line is not changed, but the method
            ' still goes on to log and notify. The terminal is stored as "CAIXA(n)" using the
            ' license's register number.
            ComandoExecucao = "update gw_vendas set numero_abertura_caixa='" & Abertura.NumeroFechamento & "',excluido=1,datahora_exclusao='" & utilitarios.ObterDataHoraPadraoMysql & "',motivo_exclusao='" & EscaparTextoSqlExclusao(LancamentoDados.MotivoExclusao) & "',codigo_operador_exclusao='" & Abertura.CodigoOperadorAbertura & "',nome_operador_exclusao='" & EscaparTextoSqlExclusao(Abertura.NomeCompletoOperadorAbertura) & "',codigo_gerente_exclusao='" & LancamentoDados.CodigoGerente & "',nome_gerente_exclusao='" & EscaparTextoSqlExclusao(LancamentoDados.NomeGerente) & "',imprimir_cancelamento=1," _
                & "numero_terminal_exclusao='CAIXA(" & licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa & ")'," _
                & "codigo_gerente='" & LancamentoDados.CodigoGerente & "',nome_gerente='" & EscaparTextoSqlExclusao(LancamentoDados.NomeGerente) & "' " _
                & "where id='" & LancamentoDados.IdProdutoLancamento & "' and baixa=0"

            utilitarios.RealizaConecaoMysqlDataTable(ComandoExecucao, CytaRio.TipoConexaoBancoDados.EVRAFEN, "", "evrafen")

            ' A positive principal_id means other rows may point to this line as their parent, and
            ' those are excluded with the same audit data.
            If DadosProduto.Rows(0).Item("principal_id") > 0 Then

                ' AND binds tighter than OR, so each of the three parent-id branches keeps its own
                ' baixa=0 filter.
                ComandoExecucao2 = "update gw_vendas set numero_abertura_caixa='" & Abertura.NumeroFechamento & "',excluido=1,datahora_exclusao='" & utilitarios.ObterDataHoraPadraoMysql & "',motivo_exclusao='" & EscaparTextoSqlExclusao(LancamentoDados.MotivoExclusao) & "',codigo_operador_exclusao='" & Abertura.CodigoOperadorAbertura & "',nome_operador_exclusao='" & EscaparTextoSqlExclusao(Abertura.NomeCompletoOperadorAbertura) & "',codigo_gerente_exclusao='" & LancamentoDados.CodigoGerente & "',nome_gerente_exclusao='" & EscaparTextoSqlExclusao(LancamentoDados.NomeGerente) & "',imprimir_cancelamento=1," _
                & "numero_terminal_exclusao='CAIXA(" & licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa & ")'," _
                    & "codigo_gerente='" & LancamentoDados.CodigoGerente & "',nome_gerente='" & EscaparTextoSqlExclusao(LancamentoDados.NomeGerente) & "' " _
                    & "where obrigatorio_id='" & DadosProduto.Rows(0).Item("principal_id") & "' and baixa=0" _
                    & " or ( adicionais_id='" & DadosProduto.Rows(0).Item("principal_id") & "' and baixa=0)" _
                    & "or ( montagem_id='" & DadosProduto.Rows(0).Item("principal_id") & "' and baixa=0)"

                utilitarios.RealizaConecaoMysqlDataTable(ComandoExecucao2, CytaRio.TipoConexaoBancoDados.EVRAFEN, "", "evrafen")
            End If

            ' The operator is loaded by code into the shared cadastro object so the log entry can
            ' be written under that operator.
            cadastro.Operadores.IdLoja = licenca.Cliente.Item(0).DadosFiscais.IdLoja
            cadastro.Operadores.CodigoOperador = Abertura.CodigoOperadorAbertura

            If cadastro.Operadores.CarregaDadosOperador(GwCadastro.OpcaoConsultaOPeradorEnum.CODIGO) Then
                ' The log entry is written only when the operator record loads.
                cadastro.Operadores.GravaLogSistema("EXCLUSÃO DE PRODUTO Código: " & DadosProduto.Rows(0).Item("codigo_produto") & " Descrição: " & DadosProduto.Rows(0).Item("descricao_produto") & " Quantidade: " & DadosProduto.Rows(0).Item("quantidade") & " Código Operador: " & Abertura.CodigoOperadorAbertura & " Nome Operador: " & Abertura.NomeCompletoOperadorAbertura & " Código Gerente: " & LancamentoDados.CodigoGerente & " Nome Gerente: " & LancamentoDados.NomeGerente & " Motivo: " & LancamentoDados.MotivoExclusao & " Nº Pedido: " & DadosProduto.Rows(0).Item("numero_pedido"), OperacoesFormularioEnum.VENDAS, SetorOperacaoLogEnum.VENDAS, 0, 0)
            End If

            ' A failure while removing the order's payment entries is swallowed, so the
            ' virtual-manager record and the kitchen notice still happen.
            Try
                ExcluiFormaPagamentoSemFinalizarBaixa(CLng(DadosProduto.Rows(0).Item("numero_pedido")), 0)
            Catch ex As Exception

            End Try

            Dim gerenteVirtual As New cls_gerente_virtual
            gerenteVirtual.CodigoOperador = Abertura.CodigoOperadorAbertura
            gerenteVirtual.DataBase = Abertura.DataBaseMovimento
            gerenteVirtual.Mesa = LancamentoDados.MesaCartao
            gerenteVirtual.Modulo = LancamentoDados.Modulo
            gerenteVirtual.NomeOperador = Abertura.NomeCompletoOperadorAbertura
            gerenteVirtual.NumeroControle = LancamentoDados.NumeroControleDelivery
            gerenteVirtual.NumeroPedido = LancamentoDados.NumeroPedido
            ' A finalized order, or any call without a manager code, is recorded as EXCLUSAO. An
            ' unfinished order authorized by a manager is recorded as CANCELAMENTO_NO_LANCAMENTO.
            gerenteVirtual.Status = IIf(pedidoFinalizado, StatusGerenteVirtualEnum.EXCLUSAO, StatusGerenteVirtualEnum.CANCELAMENTO_NO_LANCAMENTO)

            GerenteVirtualGravar(gerenteVirtual, False)

            Dim kds As New GwKdsDll.cls_venda
            ' Uses the line id before it is reset to 0 below, so this call must stay above that
            ' reset.
            kds.ExcluirItemPedido(LancamentoDados.IdProdutoLancamento, Abertura.CodigoOperadorAbertura, Abertura.NomeOperadorAbertura)

            LancamentoDados.IdProdutoLancamento = 0
            Return True
        Catch ex As Exception
            ' Callers receive a plain Exception that carries only the original message.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True when at least one non-excluded, unsettled, unfinished line exists for the
    ''' current order or table. Unlike the other methods, this one always reloads the license and
    ''' throws if that fails.
    ''' </summary>
    Public Function MesaVerificaMesaComLancamentoPendente() As Boolean
        Try
            Me.Inicializar()

            If Not licenca.ObterDadosLicenca() Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If
            Dim Dados As New DataTable

            Select Case LancamentoDados.Modulo
                ' Delivery needs both a client and an order number. Counter sales need only the
                ' order number.
                Case ModuloSistema.DELIVERY
                    If LancamentoDados.CodigoCliente <= 0 Then
                        Throw New Exception("Código do cliente não foi informado!")
                    End If
                    If LancamentoDados.NumeroPedido <= 0 Then
                        Throw New Exception("Numero do pedido não foi informado!")
                    End If
                    Dados = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas where excluido=0 and baixa=0 and idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and pedido_finalizado=0 and codigo_cliente='" & LancamentoDados.CodigoCliente & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "' limit 0,1", CytaRio.TipoConexaoBancoDados.EVRAFEN, "", "evrafen")
                Case ModuloSistema.BALCAO
                    If LancamentoDados.NumeroPedido <= 0 Then
                        Throw New Exception("Numero do pedido não foi informado!")
                    End If
                    Dados = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas where excluido=0 and baixa=0 and idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and pedido_finalizado=0 and numero_pedido='" & LancamentoDados.NumeroPedido & "' limit 0,1", CytaRio.TipoConexaoBancoDados.EVRAFEN, "", "evrafen")
                ' Card and table filters come from MesaMontaSqlMesaCartao. Any module not listed
                ' leaves Dados empty, so the result is False.
                Case ModuloSistema.CARTAO, ModuloSistema.MESA
                    Dados = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas where " & MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.VENDAS_PENDENTE, False, True, False, "", 0L), CytaRio.TipoConexaoBancoDados.EVRAFEN, "", "evrafen")
            End Select

            If Dados.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Runs the asynchronous check to completion by blocking the calling thread on GetResult, then
    ''' returns its integer as is.
    ''' </summary>
    Public Function MesaVerificaMesaComItemLancado(ByVal numeroMesaVerificacao As Integer) As Integer
        Try
            Me.Inicializar()

            Dim VerricaMesaTask As Task(Of Integer)
            VerricaMesaTask = MesaVerificaMesaComItemLancadoAsyncrona(numeroMesaVerificacao)
            Dim ret As Integer = VerricaMesaTask.GetAwaiter.GetResult()

            Return ret
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Maps the stored type text to the enum by exact match. Any other text, including an empty
    ''' string, throws "Tipo produto não homologado!".
    ''' </summary>
    Public Function ObterTipoProdutoPelaDescricao(ByVal tipoProduto As String) As TipoProdutoVenda
        Try
            Select Case tipoProduto
                Case "INTEIRO"
                    Return TipoProdutoVenda.INTEIRO
                Case "COMBO"
                    Return TipoProdutoVenda.COMBO
                Case "PIZZA"
                    Return TipoProdutoVenda.PIZZA
                Case "HAMBURGUER"
                    Return TipoProdutoVenda.HAMBURGUER
                Case "RODIZIO"
                    Return TipoProdutoVenda.RODIZIO
                Case Else
                    Throw New Exception("Tipo produto não homologado!")
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Looks the product up by code through a separate GwCadastro.Operacoes instance, so the shared
    ''' cadastro object is not disturbed. A product that is not found is treated as INTEIRO.
    ''' </summary>
    Public Function ObterTipoProdutoPorCodigo(ByVal codigoProduto As Integer) As TipoProdutoVenda
        Try
            Dim produtos As New GwCadastro.Operacoes

            produtos.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            produtos.Produtos.DadosGerais.CodigoProduto = codigoProduto

            If produtos.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.EVRAFEN, True, True, False, False, "", False) Then
                ' Flags are checked in the order pizza, combo, hamburger, so a product flagged as
                ' both pizza and combo yields PIZZA.
                If produtos.Produtos.DadosGerais.Pizza Then
                    Return TipoProdutoVenda.PIZZA
                End If
                If produtos.Produtos.DadosGerais.Combo Then
                    Return TipoProdutoVenda.COMBO
                End If
                If produtos.Produtos.DadosGerais.Hamburguer Then
                    Return TipoProdutoVenda.HAMBURGUER
                End If
            Else
                Return TipoProdutoVenda.INTEIRO
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Copies the items of a past delivery order into new launches for numeroPedidoAtual. It
    ''' returns False without error when the history table is missing or empty, and throws when
    ''' numeroPedido is not positive.
    ''' </summary>
    Public Function RepetirPedido(ByVal numeroPedido As Long, ByVal numeroPedidoAtual As Long, dataBase As Date) As Boolean
        Try
            Me.Inicializar()

            Dim dadosGrid As New DataTable
            Dim listaLancamento As New List(Of cls_dados_lancamento)
            Dim cliente As cls_dados_lancamento

            If licenca.Cliente.Count <= 0 Then
                licenca.ObterDadosLicenca()
            End If

            If IsNothing(_historicoPedidoDelivery) Then
                Return False
            End If

            If _historicoPedidoDelivery.Rows.Count <= 0 Then
                Return False
            End If

            If numeroPedido <= 0 Then
                Throw New Exception("Numero do pedido inválido!")
            End If

            ' Collects one line per missing product code, so all missing codes are reported
            ' together in a single exception.
            _ocorrencia = ""

            ' Resets the shared sub-item lists so nothing left from an earlier launch is carried
            ' into the repeated order.
            LancamentoDados.MontagemProduto = New List(Of cls_lancamento_itens)
            LancamentoDados.AdicionaisProduto = New List(Of cls_lancamento_itens)
            LancamentoDados.ObrigatorioProduto = New List(Of cls_lancamento_itens)

            ' The old order number is set only while the history is loaded. It is replaced by
            ' numeroPedidoAtual before the new launches are built.
            LancamentoDados.NumeroPedido = numeroPedido

            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            dadosGrid = DeliveryCarregaProdutosHistorico(numeroPedido, dataBase)

            ' Keeps only top-level lines, which have no montagem, obrigatorio or adicionais
            ' parent. When no row matches, the full table is kept.
            Dim result = dadosGrid.Select("montagem_id=0 and obrigatorio_id=0 and adicionais_id=0")

            If result.Length > 0 Then
                dadosGrid = New DataTable
                dadosGrid = result.CopyToDataTable

            End If

            LancamentoDados.NumeroPedido = numeroPedidoAtual

            For i As Integer = 0 To dadosGrid.Rows.Count - 1
                cliente = New cls_dados_lancamento
                cliente.Modulo = LancamentoDados.Modulo
                cliente.Anotacao = LancamentoDados.Anotacao
                cliente.NomeAtendente = LancamentoDados.NomeAtendente
                ' Order, control and sequence numbers start at 0 instead of being copied from the
                ' old order.
                cliente.NumeroPedido = 0
                cliente.NumeroControleDelivery = 0
                cliente.NumeroSequenciaPedido = 0
                cliente.NumeroTerminalLancamento = LancamentoDados.NumeroTerminalLancamento
                cliente.CodigoAtendente = LancamentoDados.CodigoAtendente
                cliente.CodigoCliente = LancamentoDados.CodigoCliente
                cliente.Servico = LancamentoDados.Servico
                cliente.CodigoProduto = dadosGrid.Rows(i).Item("codigo_produto")
                cliente.Quantidade = dadosGrid.Rows(i).Item("quantidade")
                cliente.ObservacaoPedido = dadosGrid.Rows(i).Item("observacao_pedido")

                ' When the stored type is null or empty, the type is worked out from the product
                ' record. Otherwise the text is mapped, and unknown text makes the whole repeat
                ' fail.
                If IsDBNull(dadosGrid.Rows(i).Item("tipo_produto")) OrElse String.IsNullOrEmpty(dadosGrid.Rows(i).Item("tipo_produto")) Then
                    cliente.TipoProduto = Me.ObterTipoProdutoPorCodigo(dadosGrid.Rows(i).Item("codigo_produto"))
                Else
                    cliente.TipoProduto = Me.ObterTipoProdutoPelaDescricao(dadosGrid.Rows(i).Item("tipo_produto"))
                End If

                listaLancamento.Add(cliente)

                With listaLancamento
                    ' Fills the sub-item lists of the entry just added, using rows linked to that
                    ' line's principal_id. A principal_id of 0 leaves the lists empty.
                    GravaListagemProdutoEspecial(dadosGrid.Rows(i).Item("principal_id"), SetorProdutoEspecial.MONTAGEM, listaLancamento.Item(listaLancamento.Count - 1))
                    GravaListagemProdutoEspecial(dadosGrid.Rows(i).Item("principal_id"), SetorProdutoEspecial.ADICIONAL, listaLancamento.Item(listaLancamento.Count - 1))
                    GravaListagemProdutoEspecial(dadosGrid.Rows(i).Item("principal_id"), SetorProdutoEspecial.OBRIGATORIO, listaLancamento.Item(listaLancamento.Count - 1))
                End With
            Next

            'validação de produtos
            For i As Long = 0 To listaLancamento.Count - 1
                ' Each main item and each of its sub-items is searched through the shared
                ' cadastro.Produtos. For example, if codes 10 and 25 no longer exist, the
                ' exception below lists both.
                cadastro.Produtos.DadosGerais.CodigoProduto = listaLancamento.Item(i).CodigoProduto
                If Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.EVRAFEN, True, True, False, False, "", False) Then
                    _ocorrencia = _ocorrencia & "Código " & listaLancamento.Item(i).CodigoProduto & " não encontrado!" & vbCrLf
                End If

                For m As Long = 0 To listaLancamento.Item(i).MontagemProduto.Count - 1
                    cadastro.Produtos.DadosGerais.CodigoProduto = listaLancamento.Item(i).MontagemProduto.Item(m).CodigoProduto
                    If Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.EVRAFEN, True, True, False, False, "", False) Then
                        _ocorrencia = _ocorrencia & "Código " & listaLancamento.Item(i).MontagemProduto.Item(m).CodigoProduto & " não encontrado!" & vbCrLf
                    End If
                Next

                For o As Long = 0 To listaLancamento.Item(i).ObrigatorioProduto.Count - 1
                    cadastro.Produtos.DadosGerais.CodigoProduto = listaLancamento.Item(i).ObrigatorioProduto.Item(o).CodigoProduto
                    If Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.EVRAFEN, True, True, False, False, "", False) Then
                        _ocorrencia = _ocorrencia & "Código " & listaLancamento.Item(i).ObrigatorioProduto.Item(o).CodigoProduto & " não encontrado!" & vbCrLf
                    End If
                Next

                For a As Long = 0 To listaLancamento.Item(i).AdicionaisProduto.Count - 1
                    cadastro.Produtos.DadosGerais.CodigoProduto = listaLancamento.Item(i).AdicionaisProduto.Item(a).CodigoProduto
                    If Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.EVRAFEN, True, True, False, False, "", False) Then
                        _ocorrencia = _ocorrencia & "Código " & listaLancamento.Item(i).AdicionaisProduto.Item(a).CodigoProduto & " não encontrado!" & vbCrLf
                    End If
                Next
            Next

            If Not String.IsNullOrEmpty(_ocorrencia) Then
                Throw New Exception(_ocorrencia)
            End If

            ' Only reached when every code was found, so a partial repeat is never launched.
            TratamentoProdutos(listaLancamento, True, False)
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Appends to the right sub-list of listagem the rows from the accumulated sales table that
    ''' belong to principalId and setor. All three lists are created first, even when principalId is
    ''' not positive, so callers can loop over Count safely.
    ''' </summary>
    Private Function GravaListagemProdutoEspecial(ByVal principalId As Long, setor As SetorProdutoEspecial, listagem As cls_dados_lancamento) As Boolean
        Try
            Me.Inicializar()

            Dim tableGridSecundaria As New DataTable

            If IsNothing(listagem.MontagemProduto) Then listagem.MontagemProduto = New List(Of cls_lancamento_itens)
            If IsNothing(listagem.AdicionaisProduto) Then listagem.AdicionaisProduto = New List(Of cls_lancamento_itens)
            If IsNothing(listagem.ObrigatorioProduto) Then listagem.ObrigatorioProduto = New List(Of cls_lancamento_itens)
            ' A missing parent id returns False, leaving the lists empty but not Nothing.
            If principalId <= 0 Then
                Return False
            End If

            tableGridSecundaria = CarregaItensMontagem(principalId, setor, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS_ACUMULADO)

            Dim produtoEspecial As cls_lancamento_itens

            For i As Integer = 0 To tableGridSecundaria.Rows.Count - 1
                produtoEspecial = New cls_lancamento_itens
                With produtoEspecial
                    .CodigoProduto = tableGridSecundaria.Rows(i).Item("codigo_produto")
                    .Quantidade = tableGridSecundaria.Rows(i).Item("quantidade")
                    .Observacao = tableGridSecundaria.Rows(i).Item("observacao_pedido")
                End With

                ' The setor argument decides the target list. It must match the setor passed to
                ' CarregaItensMontagem, or items land in the wrong list.
                Select Case setor
                    Case SetorProdutoEspecial.MONTAGEM
                        listagem.MontagemProduto.Add(produtoEspecial)
                    Case SetorProdutoEspecial.OBRIGATORIO
                        listagem.ObrigatorioProduto.Add(produtoEspecial)
                    Case SetorProdutoEspecial.ADICIONAL
                        listagem.AdicionaisProduto.Add(produtoEspecial)
                End Select
            Next


            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Turns LancamentoDados.ListagemLancamento into one launch: the first MONTAGEM or BASE entry
    ''' becomes the main item, and the rest are spread into the sub-lists. For example, BASE,
    ''' MONTAGEM, ADICIONAL gives a main item from BASE plus one assembly item and one additional
    ''' item.
    ''' </summary>
    Public Function TratamentoProdutosEdicao(ByVal tipoProduto As TipoProdutoVenda) As Boolean
        Try
            Me.Inicializar()

            Dim listinha As New List(Of cls_dados_lancamento)
            Dim baseBool As Boolean = False

            listinha.Add(LancamentoDados)

            ' Defaults the attendant to the register operator when none is set.
            If LancamentoDados.CodigoAtendente = 0 Then
                LancamentoDados.CodigoAtendente = Abertura.CodigoOperadorAbertura
            End If

            listinha.Item(0) = LancamentoDados

            ' Starts the three sub-lists empty so repeated edits do not pile up entries from
            ' earlier calls.
            listinha.Item(0).MontagemProduto = New List(Of cls_lancamento_itens)
            listinha.Item(0).AdicionaisProduto = New List(Of cls_lancamento_itens)
            listinha.Item(0).ObrigatorioProduto = New List(Of cls_lancamento_itens)

            For i As Int64 = 0 To LancamentoDados.ListagemLancamento.Count - 1
                Select Case LancamentoDados.ListagemLancamento.Item(i).SetorLancamento
                    ' baseBool marks that the main item is already taken, so later MONTAGEM or
                    ' BASE entries are treated as assembly parts. Sectors not listed are ignored.
                    Case "MONTAGEM", "BASE" 'salva como base - item montagem
                        If baseBool = False Then
                            listinha.Item(0).CodigoProduto = LancamentoDados.ListagemLancamento.Item(i).CodigoProduto
                            listinha.Item(0).Quantidade = LancamentoDados.ListagemLancamento.Item(i).Quantidade
                            listinha.Item(0).PrecoVenda = LancamentoDados.ListagemLancamento.Item(i).PrecoVenda
                            listinha.Item(0).ObservacaoPedido = LancamentoDados.ListagemLancamento.Item(i).Observacao
                            listinha.Item(0).TipoProduto = tipoProduto
                            baseBool = True
                        Else
                            listinha.Item(0).MontagemProduto.Add(LancamentoDados.ListagemLancamento.Item(i))
                        End If
                    Case "OBRIGATORIO"
                        listinha.Item(0).ObrigatorioProduto.Add(LancamentoDados.ListagemLancamento.Item(i))
                    Case "ADICIONAL"
                        listinha.Item(0).AdicionaisProduto.Add(LancamentoDados.ListagemLancamento.Item(i))
                End Select
            Next

            ' Returns whatever TratamentoProdutos reports for the single regrouped launch.
            Return TratamentoProdutos(listinha, True, False)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
