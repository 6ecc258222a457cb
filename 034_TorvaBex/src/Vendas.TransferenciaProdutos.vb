' Partial Vendas members that move sold items between tables and provide a few table-level lookups
' and updates. The transfer methods read gw_vendas rows through
' utilitarios.RealizaConecaoMysqlDataTable. They pass per-launch state (table, order number,
' quantity, row id) through the shared LancamentoDados object before calling GravaProdutoVenda,
' MesaEditaMesaDestinoTransferencia and MesaGravaProdutoTbTransferencia, so the order of
' assignments before each call matters. Each method calls Inicializar first, and most queries are
' limited to the store id held in licenca.Cliente(0).
Imports CytaRio
Imports MireVel
Imports GwLicenca
Imports GwCadastro
Imports GwEnum
Imports GwEstoque
Imports GwFiscal
Imports GwValetDLL
Imports GwMarmitaria
Imports Ionic.Zip
Imports RestSharp
Imports Newtonsoft.Json

Imports GwOffice.Controllers


Partial Public Class Vendas

    ''' <summary>
    ''' Transfere os produtos da mesa de origem para a mesa de destino, esta função serve para realizar transferências de um único produto ou para o comando do GestorWeb.
    ''' </summary>
    ''' <param name="produtoSemMontagem">Identifica se o produto que está sendo transferido não possui montagens especiais para fazer a trasferência de todos os produtos relacionados juntos.</param>
    ''' <param name="idProdutoTb">Identificação do produto a ser transferido.</param>
    ''' <param name="numeroTransferencia">Numero da transferência para controle em relatórios de transferências.</param>
    ''' <param name="mesaOrigem">Numero da mesa de origem</param>
    ''' <param name="mesaDestino">Numero da mesa de destino</param>
    ''' <param name="codigoProduto">Caódigo do produto a ser transferido</param>
    ''' <param name="qtdTransferencia">Quantidade de produtos por transferir, caso seja inteiro a transferência poderá ser do todo.</param>
    ''' <returns>Retorna um boleano positivo com a execução da movimentação de transferência</returns>
    Public Function MesaTrafereProduto(ByVal produtoSemMontagem As Boolean, ByVal idProdutoTb As Integer, ByVal numeroTransferencia As Integer, mesaOrigem As Integer, ByVal mesaDestino As Integer, ByVal codigoProduto As Long, ByVal qtdTransferencia As Decimal, codigoGerente As Integer, nomeGerente As String, Optional numeroComanda As Long = 0) As Boolean
        ' Has two paths. Plain whole-unit products are moved by quantity across the origin rows of
        ' that product code, splitting one row when needed. Fractional or assembled products are
        ' moved as the single row idProdutoTb, plus the rows linked to its principal_id.
        Try

            Inicializar()

            If (Not licenca.ObterDadosLicenca()) Then Throw New Exception("Dados da licença não encontrados!")
            If (mesaOrigem <= 0) Then Throw New Exception("Mesa de origem inválida!")
            If (mesaDestino <= 0) Then Throw New Exception("Mesa de destino inválida!")
            If (codigoProduto <= 0) Then Throw New Exception("Código do produto inválido!")

            Dim numeroPedidoDestino As Integer = 0
            Dim selecionaProduto As New DataTable
            Dim selecionaProdutoMontagem As New DataTable
            Dim numeroPedidoOrigem = 0 'numero do pedido original da transferencia

            ' Convert.ToInt32 on a Decimal rounds to the nearest integer with halves going to
            ' even, so 2.5 becomes 2 and 3.5 becomes 4; this integer is the quantity the
            ' destination receives in a split.
            Dim qtdTransferenciaInteiro As Integer = Convert.ToInt32(qtdTransferencia)

            ' MesaVerificaMesaCartaoFechada takes no argument, so the table to check is placed in
            ' LancamentoDados.MesaCartao before each call, origin first and then destination.
            LancamentoDados.MesaCartao = mesaOrigem
            If (MesaVerificaMesaCartaoFechada()) Then Throw New Exception("Mesa de origem está fechada!")
            LancamentoDados.MesaCartao = mesaDestino
            If (MesaVerificaMesaCartaoFechada()) Then Throw New Exception("Mesa de destino está fechada!")

            LancamentoDados.MesaCartao = mesaDestino
            ' An order already open on the destination table is reused; otherwise GeraNumeroPedido
            ' creates one and leaves it in LancamentoDados.NumeroPedido.
            numeroPedidoDestino = MesaVerificaMesaComItemLancado(mesaDestino)
            If (numeroPedidoDestino <= 0) Then

                GeraNumeroPedido()

                numeroPedidoDestino = LancamentoDados.NumeroPedido

            End If

            ' Also catches the case where generating a new order number still yielded zero.
            If (numeroPedidoDestino <= 0) Then Throw New Exception("Não foi possível obter o numero do pedido!")

            ' The product search must run before the fractional check below, because that flag is
            ' read from cadastro.Produtos.DadosGerais, which the search fills.
            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.DadosGerais.CodigoProduto = codigoProduto
            If (Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.Inicial, True, True, False, False, "", False)) Then Throw New Exception("Código " & codigoProduto & " não encontrado!")

            ' Products sold in fractional quantities never take the quantity-split path; they are
            ' moved as the single row given by idProdutoTb.
            If (cadastro.Produtos.DadosGerais.AceitaQuantidadeFracionadaUnidadeVenda) Then
                produtoSemMontagem = False
            End If

            'busca o produto original na tabela de vendas e baixa a quantidade segundo a transferência solicitada
            selecionaProduto = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where id='" & idProdutoTb & "'", CytaRio.TipoConexaoBancoDados.Inicial, "", "evrafen")

            ' A row that belongs to an assembled product (principal_id > 0) also forces the
            ' single-row path, so its whole group moves together instead of being split.
            If (selecionaProduto.Rows.Count <= 0) Then Throw New Exception("Nenhum produto encontrado para a transferência!")
            If (selecionaProduto.Rows(0)("principal_id") > 0) Then produtoSemMontagem = False

            If (produtoSemMontagem) Then 'se não for um produto sem montagem usa o comando padrão de transferência

                If (qtdTransferencia <= 0) Then Throw New Exception("Quantidade inválida para transferência!")

                ' Candidates are open, undeleted, plain rows of this product on the origin table,
                ' ordered by ascending quantity so that smaller rows are consumed whole before any
                ' row is split.
                selecionaProduto = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & mesaOrigem & "' and codigo_produto='" & codigoProduto & "' and principal_id=0 and montagem_id=0 and adicionais_id=0 order by quantidade asc", CytaRio.TipoConexaoBancoDados.Inicial, "", "evrafen")

                If (selecionaProduto.Rows.Count <= 0) Then Throw New Exception("Nenhum produto encontrado para a transferência!")

                ' The origin order number is taken from the first (smallest) row and is logged for
                ' every moved row.
                numeroPedidoOrigem = selecionaProduto.Rows(0)("numero_pedido")

                ' Example with a request of 5 and rows of 2 and 4: the row of 2 moves whole,
                ' leaving 3, then the row of 4 is split into 1 kept and 3 moved. If the request
                ' exceeds the sum of all rows, every row is moved and the loop ends with the
                ' excess unused and no error.
                For a As Integer = 0 To selecionaProduto.Rows.Count - 1

                    If (qtdTransferencia <= 0) Then Exit For

                    ' Split case: the row holds more than the remaining request, so part of it
                    ' stays on the origin and a new row is launched on the destination.
                    If (qtdTransferencia < selecionaProduto.Rows(a)("quantidade")) Then

                        ' Recomputed here because earlier whole rows may already have reduced
                        ' qtdTransferencia below the original request.
                        qtdTransferenciaInteiro = Convert.ToInt32(qtdTransferencia)

                        ' From here on qtdTransferencia holds the quantity left on the origin row,
                        ' not the amount being moved; with a row of 5 and a request of 2 it
                        ' becomes 3.
                        qtdTransferencia = selecionaProduto.Rows(a)("quantidade") - qtdTransferencia

                        ' The module is copied from the row so that the rewrite keeps MESA or
                        ' CARTAO; any other value falls back to MESA.
                        Select Case selecionaProduto.Rows(a)("modulo")
                            Case "MESA" : LancamentoDados.Modulo = ModuloSistema.MESA
                            Case "CARTAO" : LancamentoDados.Modulo = ModuloSistema.CARTAO
                            Case Else : LancamentoDados.Modulo = ModuloSistema.MESA
                        End Select

                        '*****REMOVE O PRODUTO DA MESA DE ORIGEM
                        LancamentoDados.NumeroIdPrincipal = 0
                        LancamentoDados.NumeroIdMontagem = 0
                        LancamentoDados.NumeroIdObrigatorio = 0
                        LancamentoDados.NumeroIdAdicional = 0
                        LancamentoDados.Quantidade = qtdTransferencia
                        LancamentoDados.QuantidadeTexto = qtdTransferencia
                        LancamentoDados.MesaCartao = mesaOrigem
                        ' The origin launch carries the existing row id, while the destination
                        ' launch below resets it to 0.
                        LancamentoDados.IdProdutoLancamento = selecionaProduto.Rows(a)("id")
                        LancamentoDados.CodigoAtendente = selecionaProduto.Rows(a)("codigo_atendente")
                        LancamentoDados.NomeAtendente = selecionaProduto.Rows(a)("nome_atendente")
                        LancamentoDados.CodigoProduto = codigoProduto
                        ' The terminal number is the comanda when one is given, otherwise the
                        ' store's cash-register number.
                        LancamentoDados.NumeroTerminalLancamento = IIf(numeroComanda <= 0, licenca.Cliente(0).DadosFiscais.NumeroCaixa, numeroComanda)
                        LancamentoDados.NumeroPedido = selecionaProduto.Rows(a)("numero_pedido")
                        LancamentoDados.CodigoCliente = selecionaProduto.Rows(a)("codigo_cliente")
                        LancamentoDados.PosicaoMesa = selecionaProduto.Rows(a)("posicao")
                        GravaProdutoVenda(SetorLancamento.CAIXA, False, False)

                        '*****LANÇA NOVAMENTE NA MESA DESTINO
                        LancamentoDados.NumeroPedido = numeroPedidoDestino
                        ' Only order, quantity, table and row id are changed for the destination
                        ' launch; attendant, client, position and module are carried over from the
                        ' origin launch.
                        LancamentoDados.Quantidade = qtdTransferenciaInteiro
                        LancamentoDados.QuantidadeTexto = qtdTransferenciaInteiro
                        LancamentoDados.MesaCartao = mesaDestino
                        LancamentoDados.IdProdutoLancamento = 0
                        GravaProdutoVenda(SetorLancamento.CAIXA, False, False)

                        '****FINALIZA O NOVO PEDIDO (CASO TENHA FECHADO A COMANDO ANTES)
                        MesaFinalizaPedido(False)

                        ' The newly launched destination row is located as the highest id of this
                        ' product on the destination table, because GravaProdutoVenda is not used
                        ' here to return an id.
                        selecionaProduto = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & mesaDestino & "' and codigo_produto='" & codigoProduto & "' order by id desc limit 0,1", CytaRio.TipoConexaoBancoDados.Inicial, "", "evrafen")

                        If (selecionaProduto.Rows.Count <= 0) Then Throw New Exception("Não foi possível editar o produto transferido!")

                        ' Marks the new row as already printed and records the transfer as the
                        ' reason in impressao_log.
                        utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set impressao=1,impressao_log='TRANSFERENCIA DE PRODUTO' where id='" & selecionaProduto.Rows(0)("id") & "'", CytaRio.TipoConexaoBancoDados.Inicial, "", "evrafen")

                        MesaEditaMesaDestinoTransferencia(mesaOrigem, mesaDestino, numeroPedidoDestino, numeroTransferencia, selecionaProduto.Rows(0)("id"))

                        ' Logs the transfer using the single new row and its quantity, which is
                        ' the moved integer amount.
                        MesaGravaProdutoTbTransferencia(produtoSemMontagem, numeroTransferencia, selecionaProduto, mesaOrigem, mesaDestino, selecionaProduto.Rows(0)("quantidade"), codigoGerente, nomeGerente, numeroPedidoOrigem)

                        Exit For

                    ElseIf (qtdTransferencia > selecionaProduto.Rows(a)("quantidade")) Then

                        MesaEditaMesaDestinoTransferencia(mesaOrigem, mesaDestino, numeroPedidoDestino, numeroTransferencia, selecionaProduto.Rows(a)("id"))

                        ' Re-read after the move so that the log receives the row as it stands on
                        ' the destination.
                        Dim produtoTransferidolista = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where id='" & selecionaProduto.Rows(a)("id") & "'", CytaRio.TipoConexaoBancoDados.Inicial, "", "evrafen")

                        MesaGravaProdutoTbTransferencia(produtoSemMontagem, numeroTransferencia, produtoTransferidolista, mesaOrigem, mesaDestino, selecionaProduto.Rows(a)("quantidade"), codigoGerente, nomeGerente, numeroPedidoOrigem)

                        ' With a request of 5 and a row of 2, three units remain for the following
                        ' rows.
                        qtdTransferencia -= selecionaProduto.Rows(a)("quantidade")

                    ElseIf (qtdTransferencia = selecionaProduto.Rows(a)("quantidade")) Then

                        MesaEditaMesaDestinoTransferencia(mesaOrigem, mesaDestino, numeroPedidoDestino, numeroTransferencia, selecionaProduto.Rows(a)("id"))

                        ' Replaces selecionaProduto with the single moved row, which is why the
                        ' loop must exit right after this branch.
                        selecionaProduto = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where id='" & selecionaProduto.Rows(a)("id") & "'", CytaRio.TipoConexaoBancoDados.Inicial, "", "evrafen")

                        MesaGravaProdutoTbTransferencia(produtoSemMontagem, numeroTransferencia, selecionaProduto, mesaOrigem, mesaDestino, selecionaProduto.Rows(0)("quantidade"), codigoGerente, nomeGerente, numeroPedidoOrigem)

                        Exit For

                    End If

                Next

            Else

                ' Single-row path: the row id is required, because this path moves exactly that
                ' row.
                If (idProdutoTb <= 0) Then Throw New Exception("Id do produto não informado!")

                ' selecionaProduto still holds the row fetched by idProdutoTb before the path was
                ' chosen.
                If (selecionaProduto.Rows.Count <= 0) Then Throw New Exception("Não foi possível selecionar os dados do produto na tabela de vendas!")

                numeroPedidoOrigem = selecionaProduto.Rows(0)("numero_pedido")

                MesaEditaMesaDestinoTransferencia(mesaOrigem, mesaDestino, numeroPedidoDestino, numeroTransferencia, idProdutoTb)

                ' The chosen row is logged on its own before any linked rows.
                MesaGravaProdutoTbTransferencia(produtoSemMontagem, numeroTransferencia, selecionaProduto, mesaOrigem, mesaDestino, selecionaProduto.Rows(0)("quantidade"), codigoGerente, nomeGerente, numeroPedidoOrigem)

                ' For an assembled product, every open row whose obrigatorio_id, adicionais_id or
                ' montagem_id equals the parent's principal_id is moved as well.
                If (Int(selecionaProduto.Rows(0)("principal_id")) > 0) Then

                    'lista todos os produtos relacionados ao pai
                    selecionaProduto = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and obrigatorio_id='" & selecionaProduto.Rows(0)("principal_id") & "' or (excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and adicionais_id='" & selecionaProduto.Rows(0)("principal_id") & "') or (excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and montagem_id='" & selecionaProduto.Rows(0)("principal_id") & "')", CytaRio.TipoConexaoBancoDados.Inicial, "", "evrafen")

                    ' Each linked row is moved individually, but the whole set is logged in one
                    ' call using the first row's quantity.
                    If (selecionaProduto.Rows.Count > 0) Then

                        For a As Integer = 0 To selecionaProduto.Rows.Count - 1

                            MesaEditaMesaDestinoTransferencia(mesaOrigem, mesaDestino, numeroPedidoDestino, numeroTransferencia, selecionaProduto.Rows(a)("id"))

                        Next

                        MesaGravaProdutoTbTransferencia(produtoSemMontagem, numeroTransferencia, selecionaProduto, mesaOrigem, mesaDestino, selecionaProduto.Rows(0)("quantidade"), codigoGerente, nomeGerente, numeroPedidoOrigem)

                    End If

                End If

            End If


            ' Failure is reported only by exception; the method never returns False.
            Return True

        Catch ex As Exception
            ' Only the message is rethrown, so callers see a plain Exception without the original
            ' type or stack trace.
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Sub CatracaGravacao(ByVal numeroMesaCartao As Integer)
        ' Decides the catraca status for a table or card from whether the sales listing for it
        ' returns any row.
        Try
            Inicializar()

            ' Does nothing when the catraca option is off in the general configuration.
            If (Not configuracao.Geral.Catraca) Then Exit Sub

            LancamentoDados.MesaCartao = numeroMesaCartao

            ' The listing reads the table or card number from LancamentoDados.MesaCartao, which is
            ' set just above.
            Dim consultaProdutosPedido As DataTable = CarregaVendaRealizadaListagem(False, False, OrdenacaoProdutosVendidos.ID_DESC, False, False, True, False, False, False, opcaoAgrupamentoProdutosVendidos.MESA, False, False, True, OpcaoSmsProdutoVendidos.TODOS, "", False)

            ' Any listed row gives LIBERADO; an empty listing gives BLOQUEADO.
            If (consultaProdutosPedido.Rows.Count > 0) Then
                utilitarios.CatracaGravacao(numeroMesaCartao, configuracao.Geral.CatracaModelo, configuracao.Geral.CatracaServidor, CatracaStatus.LIBERADO)
            Else
                utilitarios.CatracaGravacao(numeroMesaCartao, configuracao.Geral.CatracaModelo, configuracao.Geral.CatracaServidor, CatracaStatus.BLOQUEADO)
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Function CarregaProdutosVendidosPelaMesaUnicaPadraoTransferencia(ByVal somenteMesaInformada As Boolean) As DataTable

        ' Builds the transfer list of a table by combining three queries over finalized, open
        ' rows, then appends the parts of each assembled product to its description.
        Dim listaRetorno As DataTable
        Dim listaItensMontagem As New DataTable
        Dim listaItensGeral As New DataTable

        Try
            Inicializar()

            If (Not licenca.ObterDadosLicenca()) Then Throw New Exception("Não foi possível selecionar os dados da licença!")
            ' The caller must set LancamentoDados.MesaCartao before calling.
            If (LancamentoDados.MesaCartao <= 0) Then Throw New Exception("Mesa\Cartão não informado!")

            listaRetorno = New DataTable
            listaItensMontagem = New DataTable
            listaItensGeral = New DataTable

            ' Whole-unit plain items are grouped by product code, so quantities and money columns
            ' are summed; three rows of the same code with a quantity of 1 each appear as one row
            ' with a quantity of 3.
            listaRetorno = utilitarios.RealizaConecaoMysqlDataTable("select id,tipo_produto,codigo_produto,descricao_produto,valor_unitario,sum(quantidade) as quantidade,sum(subtotal) as subtotal,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(total) as total,sum(servico) as servico,sum(total_com_servico) as total_com_servico,quantidade_texto,obrigatorio_id,adicionais_id,montagem_id,principal_id from gw_vendas where excluido=0 and baixa=0 and pedido_finalizado=1 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & LancamentoDados.MesaCartao & "' and produto_fracionado=0 and obrigatorio_id=0 and adicionais_id=0 and montagem_id=0 and principal_id=0 group by codigo_produto", CytaRio.TipoConexaoBancoDados.Inicial, "", "evrafen")
            For a As Integer = 0 To listaRetorno.Rows.Count - 1
                ' quantidade_texto is replaced with the summed quantity so that the text matches
                ' the grouped total.
                listaRetorno.Rows(a).Item("quantidade_texto") = listaRetorno.Rows(a).Item("quantidade")
            Next

            ' Fractional plain items are appended one row each, without summing; Merge adds any
            ' columns that the grouped query did not select.
            listaRetorno.Merge(utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where excluido=0 and baixa=0 and pedido_finalizado=1 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & LancamentoDados.MesaCartao & "' and produto_fracionado=1 and obrigatorio_id=0 and adicionais_id=0 and montagem_id=0 and principal_id=0", CytaRio.TipoConexaoBancoDados.Inicial, "", "evrafen"))
            ' Rows belonging to assembled products (principal_id > 0) are appended last, also one
            ' row each.
            listaRetorno.Merge(utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where excluido=0 and baixa=0 and pedido_finalizado=1 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & LancamentoDados.MesaCartao & "' and principal_id>0", CytaRio.TipoConexaoBancoDados.Inicial, "", "evrafen"))

            For a As Integer = 0 To listaRetorno.Rows.Count - 1
                If (listaRetorno.Rows(a).Item("principal_id") > 0) Then

                    ' textoProdutoEspecial is a class field that CarregaItensMontagem works with,
                    ' so it is cleared for each parent to keep the text of one product from
                    ' leaking into the next.
                    textoProdutoEspecial = ""

                    ' The montagem, obrigatório and adicional parts are loaded in this order, and
                    ' that order is reflected in the appended text.
                    CarregaItensMontagem(listaRetorno.Rows(a).Item("principal_id"), SetorProdutoEspecial.MONTAGEM, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS)
                    CarregaItensMontagem(listaRetorno.Rows(a).Item("principal_id"), SetorProdutoEspecial.OBRIGATORIO, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS)
                    CarregaItensMontagem(listaRetorno.Rows(a).Item("principal_id"), SetorProdutoEspecial.ADICIONAL, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS)

                    ' The collected parts text is placed on a new line under the product
                    ' description.
                    listaRetorno.Rows(a).Item("descricao_produto") += "" & vbNewLine & textoProdutoEspecial

                End If
            Next

            Return listaRetorno

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

#Region "TRANSFERENCIA DE PRODUTOS"

    Public Function MesaTransferenciaAlteraOperadoGerente(ByVal numeroTransferenciaAlteracao As Long, ByVal codigoOperadorTransferencia As Long, ByVal codigoGerenteTransferencia As Long) As Boolean
        ' Reassigns the operator and the manager of an existing transfer number, in the transfer
        ' log and in the moved sales rows.
        Try
            Inicializar()

            ' The license is loaded only when no client data is present yet.
            If (licenca.Cliente.Count <= 0) Then licenca.ObterDadosLicenca()
            If (numeroTransferenciaAlteracao <= 0) Then Throw New Exception("Numero da transferencia inválida!")
            If (codigoGerenteTransferencia <= 0) Then Throw New Exception("Código do gerente inválido!")
            If (codigoOperadorTransferencia <= 0) Then Throw New Exception("Código do operador inválido!")
            ' cadastro and utilitarios are created on demand if still Nothing; utilitarios also
            ' loads its server configuration before use.
            If (IsNothing(cadastro)) Then cadastro = New GwCadastro.Operacoes
            If (IsNothing(utilitarios)) Then
                utilitarios = New CytaRio.Funcoes
                utilitarios.ObterConfigServidor()
            End If

            Dim nomeOperador As String

            cadastro.Operadores.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            '''''''''''''''''(CODIGO OPERADOR)'''''''''''''
            cadastro.Operadores.CodigoOperador = codigoOperadorTransferencia
            ' The same cadastro.Operadores object is reused for both lookups, so the operator name
            ' must be read before CodigoOperador is overwritten with the manager code.
            If (Not cadastro.Operadores.CarregaDadosOperador(OpcaoConsultaOPeradorEnum.CODIGO)) Then Throw New Exception("Operador não encontrado no cadastro!")
            nomeOperador = cadastro.Operadores.NomeCompleto
            '''''''''''''''''(CODIGO DO GERENTE)'''''''''
            cadastro.Operadores.CodigoOperador = codigoGerenteTransferencia
            If (Not cadastro.Operadores.CarregaDadosOperador(OpcaoConsultaOPeradorEnum.CODIGO)) Then Throw New Exception("Gerente não encontrado no cadastro!")
            Dim nomeGerente As String = cadastro.Operadores.NomeCompleto

            ' Backslashes and single quotes in the names are doubled so that they fit inside the
            ' MySQL string literals.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_trans_mesas set codigo_operador='" & codigoOperadorTransferencia & "',nome_operador='" & Replace(Replace(nomeOperador, "\", "\\"), "'", "''") & "',cod_gerente='" & codigoGerenteTransferencia & "',nome_gerente='" & Replace(Replace(nomeGerente, "\", "\\"), "'", "''") & "' where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_trans='" & numeroTransferenciaAlteracao & "'", CytaRio.TipoConexaoBancoDados.Inicial, "", "evrafen")
            ' Only the operator columns of the non-deleted sales rows with this transfer number
            ' are updated; the manager is stored only in gw_trans_mesas.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set produto_transferido_codigo_operador='" & codigoOperadorTransferencia & "',produto_transferido_nome_operador='" & Replace(Replace(nomeOperador, "\", "\\"), "'", "''") & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and produto_transferido_numero='" & numeroTransferenciaAlteracao & "'", CytaRio.TipoConexaoBancoDados.Inicial, "", "evrafen")

            ' Returns True even when no row matched the transfer number.
            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

#End Region

#Region "ALTERAÇÃO DE QUANTIDADES"

    Public Function AlteraQuantidadeProdutoIndividual(produtos As List(Of GwOffice.Models.gw_vendas), Optional motivo As String = "") As Boolean
        ' Opens the quantity-change form for the given sale rows and reports whether the user
        ' confirmed it.
        Try
            ' The list is validated before Inicializar, so an empty or missing list fails without
            ' touching shared state.
            If IsNothing(produtos) Then Throw New Exception("Lista de produtos não informada!")
            If produtos.Count <= 0 Then Throw New Exception("Nenhum produto na lista!")

            Inicializar()
            ' The form receives the list, the current LancamentoDados and the reason; Using
            ' disposes it once the modal dialog closes.
            Using AltQtd As New frm_alteracao_quantidade_inteiro(produtos, Me.LancamentoDados, motivo)
                AltQtd.ShowDialog()
                If AltQtd.Result = DialogResult.OK Then
                    Return True
                End If
            End Using
            Return False
        Catch ex As Exception
            ' A bare Throw rethrows the same exception with its stack trace kept.
            Throw
        End Try
    End Function

#End Region

#Region "MONTAGENS/MARMITAS"


    Public Function MontagemCarregaTtulosAgrupados(ByVal categoriaMontagem As String) As System.Data.DataTable

        ' Returns the gw_combo rows of a title, one per category (nome_categoria), ordered by
        ' ordenacao.
        Try
            Inicializar()
            ' A license object is created and loaded here if Inicializar left it as Nothing.
            If (IsNothing(licenca)) Then
                licenca = New GwLicenca.Gw.Licenca
                licenca.ObterDadosLicenca()
            End If

            ' The title is escaped by doubling backslashes and single quotes before being placed
            ' in the query.
            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_combo where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and titulo='" & Replace(Replace(categoriaMontagem, "\", "\\"), "'", "''") & "' group by nome_categoria order by ordenacao asc", CytaRio.TipoConexaoBancoDados.Inicial, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

#End Region

    Public Function CarregarClientePrincipal(ByVal idlojaCliente As Integer, ByVal numeroPedidoCliente As Integer) As DataTable

        ' Returns the client codes recorded on the settled (baixa=1), undeleted rows of an order,
        ' for the store passed in rather than the licensed one.
        Try
            Inicializar()

            ' One row is returned per matching sales row, so the same client code can appear
            ' several times.
            Return utilitarios.RealizaConecaoMysqlDataTable("select codigo_cliente from gw_vendas where idloja='" & idlojaCliente & "' and numero_pedido='" & numeroPedidoCliente & "' and excluido=0 and baixa=1", CytaRio.TipoConexaoBancoDados.Inicial, "", "evrafen")

        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
