' Delivery-order operations for the partial Vendas class: copying the customer's current address
' onto an order, finding a customer's open orders, loading and filtering order history, marking
' dispatch with a driver, printing the driver receipt and listing orders for a calendar. Most
' methods call Inicializar, read the store id from licenca.Cliente(0).DadosFiscais.IdLoja, take
' the customer and order from the shared LancamentoDados state, and build MySQL text that skips
' rows with excluido=0 not set. History is loaded in two steps:
' DeliveryCarregaHsitoricoDataAgrupada fills the _historicoPedidoDelivery field, and both
' DeliveryCarregaProdutosHistorico overloads only filter that cached table in memory, so they
' return empty tables until it has run. Most failures are rethrown as a new Exception that carries
' only the original message.
Imports GwCadastro
Imports MireVel
Imports GwEnum
Imports GwEnum.Enuns
Imports GwEstoque
Imports GwFiscal
Imports GwLicenca
Imports GwTef
Imports GwUtil
Imports CytaRio

Partial Public Class Vendas


    ''' <summary>
    ''' Prepares text for a single-quoted MySQL literal by doubling backslashes first and then
    ''' single quotes, so O'Neil becomes O''Neil and a\b becomes a\\b. Nothing becomes an empty
    ''' string. Backslashes must be done first, or the added quote escapes would be changed again.
    ''' </summary>
    Private Shared Function EscapaTextoSqlDelivery(valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Copies the customer's registered name and active address onto the order rows in gw_vendas.
    ''' It needs LancamentoDados.CodigoCliente and NumeroPedido to be set beforehand.
    ''' </summary>
    Public Function DeliveryAlteraDadosDoClienteProdutosLancados() As Boolean
        Try
            Inicializar()
            Dim dadosSql As New DataTable
            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            If LancamentoDados.CodigoCliente <= 0 Then Throw New Exception("Código do cliente não foi informado!")

            ' The customer lookup runs against the licensed store. If the code is not found, the
            ' method throws before any update is made.
            cadastro.Cliente.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            cadastro.Cliente.CodigoCliente = LancamentoDados.CodigoCliente
            If Not cadastro.Cliente.CarregaVariavelCliente(GwCadastro.OpcaoPesquisaCliente.CODIGO) Then Throw New Exception("Não foi possível localizar o cliente no cadastro ID: " & cadastro.Cliente.CodigoCliente)

            ' Each text value goes through EscapaTextoSqlDelivery. Latitude and longitude are
            ' turned into strings with CStr, and the distance is formatted to 4 decimals by
            ' FormataMoedaMysql. The WHERE clause matches store, order number and customer, but it
            ' does not check baixa, so rows that are already closed are updated too.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set " &
                                                    "nome_cliente='" & EscapaTextoSqlDelivery(cadastro.Cliente.Nome) & "'," &
                                                    "sobrenome_cliente='" & EscapaTextoSqlDelivery(cadastro.Cliente.Sobrenome) & "'," &
                                                    "nome_completo_cliente='" & EscapaTextoSqlDelivery(cadastro.Cliente.NomeCompleto) & "'," &
                                                    "endereco='" & EscapaTextoSqlDelivery(cadastro.Cliente.EnderecoAtivoEndereco) & "'," &
                                                    "endereco_numero='" & EscapaTextoSqlDelivery(cadastro.Cliente.EnderecoAtivoNumero) & "'," &
                                                    "bairro='" & EscapaTextoSqlDelivery(cadastro.Cliente.EnderecoAtivoBairro) & "'," &
                                                    "cidade='" & EscapaTextoSqlDelivery(cadastro.Cliente.EnderecoAtivoCidade) & "'," &
                                                    "cliente_latitude='" & EscapaTextoSqlDelivery(CStr(cadastro.Cliente.EnderecoAtivoLatitude)) & "'," &
                                                    "cliente_longitude='" & EscapaTextoSqlDelivery(CStr(cadastro.Cliente.EnderecoAtivoLongitude)) & "'," &
                                                    "cliente_distancia='" & utilitarios.FormataMoedaMysql(cadastro.Cliente.EnderecoAtivoDistancia, 4, True) & "'," &
                                                    "cep='" & EscapaTextoSqlDelivery(cadastro.Cliente.EnderecoAtivoCep) & "'," &
                                                    "uf='" & EscapaTextoSqlDelivery(cadastro.Cliente.EnderecoAtivoUf) & "'," &
                                                    "obs_endereco='" & EscapaTextoSqlDelivery(cadastro.Cliente.EnderecoAtivoComplemento) & "'," &
                                                    "complemento_endereco='" & EscapaTextoSqlDelivery(cadastro.Cliente.EnderecoAtivoComplemento) & "'" &
                                                    " where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "' and codigo_cliente='" & LancamentoDados.CodigoCliente & "'", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            ' Returns True even when the update matched no rows, because the affected-row count is
            ' never checked.
            Return True
        Catch ex As Exception
            ' Only the message survives; the original exception type and stack trace are dropped.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Re-enters the components of a special (assembled) item into the current order. It reads them
    ''' from gw_vendas_acumulado through CarregaItensMontagem and saves each one with
    ''' GravaProdutoVenda in the CAIXA sector.
    ''' </summary>
    Private Function GravaItemEspecialRepeticaoPedido(numeroPrincipalEspecial As Integer, opcaoSetorMontagem As SetorProdutoEspecial) As Boolean
        Try
            Inicializar()
            Dim itens As New DataTable

            itens = CarregaItensMontagem(numeroPrincipalEspecial, opcaoSetorMontagem, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS_ACUMULADO)
            ' Each pass overwrites the shared LancamentoDados product, quantity and note before
            ' saving. After the loop, those fields hold the values of the last row. A NULL
            ' observacao_pedido makes CStr throw, and that ends the loop partway through.
            For i = 0 To itens.Rows.Count - 1
                LancamentoDados.CodigoProduto = CDbl(itens.Rows(i)("codigo_produto"))
                LancamentoDados.Quantidade = CDbl(itens.Rows(i)("quantidade"))
                LancamentoDados.ObservacaoPedido = CStr(itens.Rows(i)("observacao_pedido"))
                GravaProdutoVenda(SetorLancamento.CAIXA, False, False)
            Next
            ' An empty component list still returns True, with nothing saved.
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Returns one row per (numero_pedido, data_base_abertura) pair for the customer, newest
    ''' opening date first. As a side effect, it loads every item row of those orders into
    ''' _historicoPedidoDelivery for the product-history overloads.
    ''' </summary>
    Public Function DeliveryCarregaHsitoricoDataAgrupada(Optional moduloHistorico As ModuloSistema = ModuloSistema.DELIVERY, Optional limitador As Integer = 10) As DataTable
        Try
            Inicializar()
            Dim consultaNumeroPedido As String = ""
            Dim consulta As String = ""
            Dim dados As New DataTable
            Dim limit As String = " limit 0," & limitador

            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            If LancamentoDados.CodigoCliente <= 0 Then Throw New Exception("Código do cliente não foi informado!")

            ' A module filter is added only for DELIVERY. Any other module value searches orders
            ' from all modules.
            Select Case moduloHistorico
                Case ModuloSistema.DELIVERY
                    consultaNumeroPedido = " and modulo='DELIVERY'"
            End Select

            If limitador <= 0 Then limit = ""

            ' The cache is reset before querying. If nothing is found, or a later step fails, the
            ' cache is left as an empty table, not as the previous customer's history.
            _historicoPedidoDelivery = Nothing
            _historicoPedidoDelivery = New DataTable
            dados = utilitarios.RealizaConecaoMysqlDataTable("select datahora_pedido,numero_pedido,data_base_abertura from gw_vendas_acumulado where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_cliente='" & LancamentoDados.CodigoCliente & "'" & consultaNumeroPedido & " group by numero_pedido, data_base_abertura order by data_base_abertura desc" & limit, CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")

            ' Builds one OR-joined condition per group. For orders 5 and 7 the result is
            ' "excluido=0 ... numero_pedido='5' and data_base_abertura='…' or (excluido=0 ...
            ' numero_pedido='7' ...)". The first clause needs no parentheses because AND binds
            ' tighter than OR in SQL.
            For i = 0 To dados.Rows.Count - 1
                If consulta = "" Then
                    consulta = "excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_cliente='" & LancamentoDados.CodigoCliente & "'" & consultaNumeroPedido & " and numero_pedido='" & dados.Rows(i)("numero_pedido") & "' and data_base_abertura='" & utilitarios.FormataDataMysql(CDate(dados.Rows(i)("data_base_abertura"))) & "'"
                Else
                    consulta += " or (excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_cliente='" & LancamentoDados.CodigoCliente & "'" & consultaNumeroPedido & " and numero_pedido='" & dados.Rows(i)("numero_pedido") & "' and data_base_abertura='" & utilitarios.FormataDataMysql(CDate(dados.Rows(i)("data_base_abertura"))) & "')"
                End If
            Next

            ' The detail query runs only when groups were found, because an empty consulta would
            ' leave "where" with nothing after it. Rows are ordered by id so they stay in entry
            ' order.
            If dados.Rows.Count > 0 Then
                _historicoPedidoDelivery = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas_acumulado where " & consulta & " order by id asc", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            End If

            Return dados
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Filters the cached history down to one order number, in entry order. When peloCodigoProduto
    ''' is True, the same argument is treated as a product code instead, and matches are returned
    ''' newest id first.
    ''' </summary>
    Public Function DeliveryCarregaProdutosHistorico(numeroPedidoDelivery As Integer, Optional peloCodigoProduto As Boolean = False) As DataTable
        Try
            Inicializar()
            Dim dado As DataRow()
            Dim dados As New DataTable
            Dim ordem As String = "id asc"
            Dim expressao As String = "numero_pedido='" & numeroPedidoDelivery & "'"

            ' A module other than DELIVERY, a cache that is Nothing, or an empty cache all return
            ' an empty DataTable with no columns, not an exception.
            If LancamentoDados.Modulo <> ModuloSistema.DELIVERY Then Return dados


            If peloCodigoProduto Then
                expressao = "codigo_produto='" & numeroPedidoDelivery & "'"
                ordem = "id desc"
            End If

            If IsNothing(_historicoPedidoDelivery) Then Return dados
            If _historicoPedidoDelivery.Rows.Count = 0 Then Return dados
            dado = _historicoPedidoDelivery.Select(expressao, ordem)

            ' CopyToDataTable throws on an empty sequence, so it is called only when rows matched.
            ' Otherwise the empty table is returned.
            If dado.Length > 0 Then dados = dado.CopyToDataTable

            Return dados
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same filter, but it also matches the opening date. The same order number can come back for
    ''' different openings, since the history is grouped by the (number, date) pair. The date goes
    ''' through FormataDataMysql, the same formatting used when the history was loaded.
    ''' </summary>
    Public Function DeliveryCarregaProdutosHistorico(numeroPedidoDelivery As Integer, dataBase As Date) As DataTable
        Try
            Inicializar()
            Dim dado As DataRow()
            Dim dados As New DataTable
            Dim ordem As String = "id asc"
            Dim expressao As String = "numero_pedido='" & numeroPedidoDelivery & "' and data_base_abertura='" & utilitarios.FormataDataMysql(dataBase) & "'"

            If LancamentoDados.Modulo <> ModuloSistema.DELIVERY Then Return dados

            If IsNothing(_historicoPedidoDelivery) Then Return dados
            If _historicoPedidoDelivery.Rows.Count = 0 Then Return dados
            dado = _historicoPedidoDelivery.Select(expressao, ordem)

            If dado.Length > 0 Then dados = dado.CopyToDataTable

            Return dados
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the number of an open (baixa=0) order for the customer, or 0 if there is none.
    ''' versaoAntiga reads gw_pedidodelivery_local instead of gw_vendas.
    ''' </summary>
    Public Function DeliveryObterNumeroPedidoPeloCodigoDoCliente(Optional versaoAntiga As Boolean = False) As Integer
        Try
            Inicializar()
            Dim dados As New DataTable

            ' The license is loaded only when no client entry is cached, and the result of that
            ' load is not checked.
            If Not licenca.Cliente.Count > 0 Then licenca.ObterDadosLicenca()
            If LancamentoDados.CodigoCliente <= 0 Then Throw New Exception("Código do cliente não foi informado!")

            If Not versaoAntiga Then
                dados = utilitarios.RealizaConecaoMysqlDataTable("select numero_pedido from gw_vendas where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_cliente='" & LancamentoDados.CodigoCliente & "'", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            Else
                dados = utilitarios.RealizaConecaoMysqlDataTable("select numero_pedido from gw_pedidodelivery_local where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_cliente='" & LancamentoDados.CodigoCliente & "'", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            End If

            ' No ORDER BY is applied, so when several open orders exist, the number returned is
            ' whichever row the database gives first.
            If dados.Rows.Count > 0 Then Return CInt(dados.Rows(0)("numero_pedido"))

            Return 0
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Like DeliveryObterNumeroPedidoPeloCodigoDoCliente, but returns the delivery control number,
    ''' or 0.
    ''' </summary>
    Public Function DeliveryObterNumeroControlePeloCodigoDoCliente(Optional versaoAntiga As Boolean = False) As Integer
        Try
            Inicializar()
            Dim dados As New DataTable

            If Not licenca.Cliente.Count > 0 Then licenca.ObterDadosLicenca()
            If LancamentoDados.CodigoCliente <= 0 Then Throw New Exception("Código do cliente não foi informado!")

            If Not versaoAntiga Then
                dados = utilitarios.RealizaConecaoMysqlDataTable("select numero_controle_delivery from gw_vendas where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_cliente='" & LancamentoDados.CodigoCliente & "'", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            Else
                dados = utilitarios.RealizaConecaoMysqlDataTable("select numero_controle as numero_controle_delivery from gw_pedidodelivery_local where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_cliente='" & LancamentoDados.CodigoCliente & "'", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            End If

            If dados.Rows.Count > 0 Then Return CInt(dados.Rows(0)("numero_controle_delivery"))

            Return 0
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Counts the customer's distinct open order numbers. Grouping by numero_pedido gives one row
    ''' per order, so three item rows spread over two orders returns 2. The count covers all
    ''' modules.
    ''' </summary>
    Public Function DeliveryVerificaQuantosPedidosTemPendente() As Integer
        Try
            Inicializar()

            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            If LancamentoDados.CodigoCliente <= 0 Then Throw New Exception("Código do cliente não foi informado!")

            Return utilitarios.RealizaConecaoMysqlDataTable("select id,numero_pedido from gw_vendas where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_cliente='" & LancamentoDados.CodigoCliente & "' group by numero_pedido", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen").Rows.Count
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns one summed row per open DELIVERY order of the customer, in ascending order number.
    ''' The column list comes from CamposGwVendas with CAMPOS_SOMADOS.
    ''' </summary>
    Public Function DeliveryCarregaPedidosDoClienteEspecifico() As DataTable
        Try
            Inicializar()

            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            If LancamentoDados.CodigoCliente <= 0 Then Throw New Exception("Código do cliente não foi informado!")

            Return utilitarios.RealizaConecaoMysqlDataTable("select " & CamposGwVendas(OpcaoCamposTabelaEnum.CAMPOS_SOMADOS) & " from gw_vendas where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_cliente='" & LancamentoDados.CodigoCliente & "' AND modulo='DELIVERY' group by numero_pedido order by numero_pedido asc", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Prints a non-fiscal driver receipt with the delivery fee. It exits silently outside the
    ''' DELIVERY module or when the receipt setting is off, and throws only for a missing order
    ''' number. idLoja comes from the caller, not from the license.
    ''' </summary>
    Public Sub DeliveryComprovanteMotoBoy(numeroPedido As Int64, idLoja As Integer, Optional isTbAcumulado As Boolean = False)
        Try
            Inicializar()
            If LancamentoDados.Modulo <> ModuloSistema.DELIVERY Then Exit Sub
            If Not configuracao.Geral.DeliveryImprimirComprovanteMotoboy Then Exit Sub
            If numeroPedido <= 0 Then Throw New Exception("Numero do pedido não foi informado!")

            utilitarios.ObterVersaoSistema()
            ' isTbAcumulado switches the query to the accumulated table for orders that are
            ' already closed. sum(servico) adds up the fee over all of the order's rows.
            Dim dados As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select numero_pedido,numero_controle_delivery,sum(servico) as servico,numero_caixa,delivery_nome_entregador,delivery_data_saida from " & IIf(isTbAcumulado, "gw_vendas_acumulado", "gw_vendas") & " where excluido=0 and idloja='" & idLoja & "' and numero_pedido='" & numeroPedido & "'", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")


            If Not dados.Rows.Count > 0 Then Exit Sub
            ' An aggregate query without GROUP BY returns one row even when nothing matches, with
            ' servico NULL. That NULL is the real "order not found" signal here.
            If IsDBNull(dados.Rows(0)("servico")) Then Exit Sub

            ' A fresh document is created on each call, so content from an earlier print is not
            ' carried over.
            Impressao = New cls_impressao_doc_nao_fiscal

            Impressao.Conteudo.Add(New cls_impressao("<e>ENTREGADOR</e>"))
            Impressao.Conteudo.Add(New cls_impressao("Nº Pedido: <e>" & dados.Rows(0)("numero_controle_delivery") & "</e>"))
            Impressao.Conteudo.Add(New cls_impressao("Nº Ctrl: <e>" & dados.Rows(0)("numero_pedido") & "</e>"))
            Impressao.Conteudo.Add(New cls_impressao("Dt: <e>" & dados.Rows(0)("delivery_data_saida") & "</e>"))
            Impressao.Conteudo.Add(New cls_impressao("Estacao: <e>" & dados.Rows(0)("numero_caixa") & "</e>"))
            Impressao.Conteudo.Add(New cls_impressao("Entregador: <e>" & dados.Rows(0)("delivery_nome_entregador") & "</e>"))
            ' The fee is converted with CDec and shown with 2 decimals in Brazilian currency
            ' format.
            Impressao.Conteudo.Add(New cls_impressao("Taxa R$ <e>" & utilitarios.FormataMoedaBrasil(CDec(dados.Rows(0)("servico")), True, 2) & "</e>"))
            Impressao.Conteudo.Add(New cls_impressao("========================================"))
            Impressao.Conteudo.Add(New cls_impressao(utilitarios.VersaoSistemaCompleto))

            Impressao.ImprimeDocumentoNaoFiscal(Nothing, VesaoSistemaEnum.NOVO, "", 0)
        Catch ex As Exception
            ' Throw ex rethrows the same exception object, with its stack trace restarted at this
            ' point.
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Writes the current opening number (Abertura.NumeroFechamento) onto the fee-history rows of
    ''' the current order. The values are numeric and are concatenated without quotes.
    ''' </summary>
    Private Sub GravarNumeroAberturaHistoricoTaxasApp()
        Try
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_vendas_taxas_historico SET numero_abertura=" & Abertura.NumeroFechamento & " Where numero_pedido_sistema=" & LancamentoDados.NumeroPedido, CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Marks the current order as dispatched with the given driver (ativar True), or clears the
    ''' dispatch (ativar False). It then records the event through GerenteVirtualGravar and updates
    ''' the fee history. Only open rows of the order (baixa=0) are changed.
    ''' </summary>
    Public Function DeliveryExpedicao(codigoEntregador As Integer, Optional ativar As Boolean = True) As Boolean
        Try
            Inicializar()

            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            If LancamentoDados.NumeroPedido <= 0 Then Throw New Exception("Numero do pedido não foi informado!")
            If LancamentoDados.CodigoCliente <= 0 Then Throw New Exception("Código do cliente não foi informado!")


            cadastro.Operadores.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            utilitarios.ObterDataHoraServidor(True)

            If ativar Then
                cadastro.Operadores.CodigoOperador = codigoEntregador
                ' The driver is loaded as an operator so that their full name can be stored on the
                ' order. An unknown code throws before any update is made.
                If Not cadastro.Operadores.CarregaDadosOperador(GwCadastro.OpcaoConsultaOPeradorEnum.CODIGO) Then Throw New Exception("Não foi possível carregar os dados do entregado!")
                utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set delivery_expedido=1,delivery_codigo_entregador='" & codigoEntregador & "',delivery_nome_entregador='" & EscapaTextoSqlDelivery(cadastro.Operadores.NomeCompleto) & "',delivery_data_saida='" & utilitarios.ObterDataHoraPadraoMysql() & "' where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_cliente='" & LancamentoDados.CodigoCliente & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "'", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            Else
                ' Undoing a dispatch only resets delivery_expedido. The driver code, name and
                ' departure time stay on the rows.
                utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set delivery_expedido=0 where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_cliente='" & LancamentoDados.CodigoCliente & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "'", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            End If


            ' Reloads cadastro.Operadores as the operator who opened the session, which replaces
            ' the driver loaded above. The log entry records the dispatch or its cancellation. Any
            ' failure here is swallowed, so the dispatch update stands either way.
            Try
                cadastro.Operadores.CodigoOperador = Abertura.CodigoOperadorAbertura
                If Not cadastro.Operadores.CarregaDadosOperador(GwCadastro.OpcaoConsultaOPeradorEnum.CODIGO) Then Throw New Exception("Não foi possível carregar os dados do entregado!")

                Dim itemGerente As New cls_gerente_virtual
                itemGerente.CodigoOperador = Abertura.CodigoOperadorAbertura
                itemGerente.DataBase = Abertura.DataBaseMovimento
                itemGerente.Mesa = 0
                itemGerente.Modulo = LancamentoDados.Modulo

                itemGerente.NomeOperador = Abertura.NomeCompletoOperadorAbertura
                itemGerente.NumeroControle = LancamentoDados.NumeroControleDelivery

                itemGerente.NumeroPedido = CInt(LancamentoDados.NumeroPedido)
                itemGerente.Status = CInt(IIf(ativar, StatusGerenteVirtualEnum.EXPEDICAO, StatusGerenteVirtualEnum.EXPEDICAO_CANCELADA))
                GerenteVirtualGravar(itemGerente, False)
            Catch
            End Try

            ' The fee-history update is also best-effort, and its errors are ignored.
            Try
                GravarNumeroAberturaHistoricoTaxasApp()
            Catch
            End Try

            ' Returns True whenever the dispatch update itself did not throw.
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists open DELIVERY orders whose previsao_entrega date falls between dataInicial and
    ''' dataFinal, both dates included. It reads licenca.Cliente(0) without loading the license
    ''' first, so the license data must already have been loaded by an earlier call.
    ''' </summary>
    Public Function DeliveryPedidosCalendario(agrupamentoCalandario As CalendarioDelivery, dataInicial As Date, dataFinal As Date) As DataTable
        Try
            Dim agrupador As String = ""
            Dim camposTabela As String = "*"
            Dim consultaStatus As String = ""

            Inicializar()

            Select Case agrupamentoCalandario
                Case CalendarioDelivery.POR_DIA
                    agrupador = "group by date(previsao_entrega)"
                    camposTabela = "count(id) as contador, previsao_entrega"
                Case CalendarioDelivery.TODOS
                    agrupador = "group by numero_pedido"
                    camposTabela = "*"
                Case CalendarioDelivery.ENTREGUES
                    consultaStatus = ""
            End Select
            Dim comando As String = "select " & camposTabela & " from gw_vendas where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and modulo='DELIVERY' and date(previsao_entrega)>='" & utilitarios.FormataDataMysql(dataInicial) & "' and date(previsao_entrega)<='" & utilitarios.FormataDataMysql(dataFinal) & "'" & consultaStatus & agrupador & " order by previsao_entrega asc"
            Dim dados As DataTable = utilitarios.RealizaConecaoMysqlDataTable(comando, CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")


            Return dados
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
