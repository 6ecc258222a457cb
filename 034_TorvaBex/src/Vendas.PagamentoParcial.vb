' Records how the items and payments of the current table and order are split among named clients,
' and also wraps cash closing, printing and grouped-card lookups. Every query is scoped by the
' store id from licenca.Cliente(0), LancamentoDados.MesaCartao and LancamentoDados.NumeroPedido,
' and most writes stamp the operator and time from Abertura. Rows are never removed here: they are
' marked excluido=1, and reads only see excluido=0. MesaPagamentoParcialGrava replaces a client's
' product rows in gw_vendas_parcial and then calls MesaPagamentoParcialGravaFormaPagamento to
' replace that client's rows in gw_vendas_parcial_pagamento. MesaPagamentoParcialExcluiCliente
' undoes both, along with the gw_caixa_detalha rows linked to those payments. Most methods call
' Inicializar first, and those that skip ObterDadosLicenca rely on license data already being
' loaded.
Partial Public Class Vendas

#If DUPLICADO Then ' one copy is built: EscapaTextoSql(Object) in Vendas.DashboardBackup.vb
    ''' <summary>
    ''' Escapes a value for use inside a single-quoted SQL literal by doubling backslashes and then
    ''' single quotes, so "a'b\c" becomes "a''b\\c". DBNull gives an empty string, and other values
    ''' go through CStr.
    ''' </summary>
    Private Function EscapaTextoSql(valor As Object) As String
        If IsDBNull(valor) Then
            Return ""
        End If
        Return Replace(Replace(CStr(valor), "\", "\\"), "'", "''")
    End Function
#End If

    ''' <summary>
    ''' Replaces the named client's share of the current table and order in four stages. It checks
    ''' the inputs, soft-deletes the client's earlier product rows, writes one row per consumed
    ''' product, and then passes the summed item total to MesaPagamentoParcialGravaFormaPagamento.
    ''' Each step is its own statement, so a failure midway keeps the writes already made. Errors
    ''' are rethrown as a plain Exception carrying only the message.
    ''' </summary>
    Public Function MesaPagamentoParcialGrava(dtPagamento As DataTable, dtProdutos As DataTable, nomeCliente As String) As Boolean
        Try

            Inicializar()

            Dim dt As New DataTable
            Dim quantidadeConsumo As Decimal = 0
            Dim valorUnitarioTotalComServico As Decimal = 0
            Dim totalItemComSoma As Decimal = 0
            Dim totalPagamento As Decimal = 0

            ' ObterDadosLicenca must succeed before licenca.Cliente(0) is read for the store id
            ' used in every query below.
            If Not licenca.ObterDadosLicenca Then
                Throw New Exception("Não foi possível selecionar os dados da licença!")
            End If

            If LancamentoDados.MesaCartao <= 0 Then
                Throw New Exception("Mesa não informada!")
            End If

            If Trim(nomeCliente) = "" Then
                Throw New Exception("Necessário informar o nome do cliente!")
            End If

            If dtProdutos.Rows.Count <= 0 Then
                Throw New Exception("Nenhum produto informado!")
            End If

            If dtPagamento.Rows.Count <= 0 Then
                Throw New Exception("Nenhum pagamento informado!")
            End If

            ' The name is passed through the utilitarios helper with a limit of 99 and trimmed
            ' before any query, so rows are stored and matched under this form. The other lookup
            ' methods need the same form to find them.
            nomeCliente = Trim(utilitarios.TrataTextoSemAcentuacaoComLimitador(nomeCliente, 99))

            ' Soft-deletes every active row of this client on this store, table and order, so a
            ' repeated save replaces the client's items instead of adding to them.
            utilitarios.RealizaConecaoMysqlDataTable(
                    "update gw_vendas_parcial set " +
                        "excluido=1," +
                        "codigo_operador='" & EscapaTextoSql(Abertura.CodigoOperadorAbertura) & "'," +
                        "nome_operador='" & EscapaTextoSql(Abertura.NomeCompletoOperadorAbertura) & "'," +
                        "datahora='" & utilitarios.ObterDataHoraPadraoMysql & "' " +
                    "where " +
                        "excluido=0 and " +
                        "idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and " +
                        "mesa='" & LancamentoDados.MesaCartao & "' and " +
                        "numero_pedido='" & LancamentoDados.NumeroPedido & "' and " +
                        "nome='" & EscapaTextoSql(nomeCliente) & "'",
                        CytaRio.TipoConexaoBancoDados.MySQL, "", "evrafen"
                    )

            Dim c As Integer = 0
            ' Products whose qtdConsumo is DBNull or blank are skipped and add nothing to the rows
            ' or to totalPagamento.
            While c <= dtProdutos.Rows.Count - 1
                If IsDBNull(dtProdutos.Rows(c)("qtdConsumo")) Then
                Else
                    If Trim(dtProdutos.Rows(c)("qtdConsumo")) = "" Then
                    Else
                        ' Example: total_com_servico 30 and quantidade 3 give a unit value of 10,
                        ' and qtdConsumo "1/2" gives 3/2 = 1.5 units consumed, so the item total
                        ' is 15.
                        quantidadeConsumo = MesaPagamentoParcialTrataQtd(dtProdutos.Rows(c)("qtdConsumo"), dtProdutos.Rows(c)("quantidade"))
                        valorUnitarioTotalComServico = utilitarios.FormataMoedaBrasil(CDec(dtProdutos.Rows(c)("total_com_servico")) / CDec(dtProdutos.Rows(c)("quantidade")), True, 4)
                        totalItemComSoma = utilitarios.FormataMoedaBrasil(valorUnitarioTotalComServico * quantidadeConsumo, True, 2)

                        ' The row is created with only its key columns and then found again by the
                        ' newest id matching those keys. The descending order picks the row just
                        ' inserted when the same product id appears more than once for this
                        ' client.
                        utilitarios.RealizaConecaoMysqlDataTable("insert into gw_vendas_parcial (idloja,mesa,numero_pedido,nome,id_produto) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & LancamentoDados.MesaCartao & "','" & LancamentoDados.NumeroPedido & "','" & EscapaTextoSql(nomeCliente) & "','" & EscapaTextoSql(dtProdutos.Rows(c)("id")) & "')", CytaRio.TipoConexaoBancoDados.MySQL, "", "evrafen")
                        dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas_parcial where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and mesa='" & LancamentoDados.MesaCartao & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "' and nome='" & EscapaTextoSql(nomeCliente) & "' and id_produto='" & EscapaTextoSql(dtProdutos.Rows(c)("id")) & "' order by id desc limit 0,1", CytaRio.TipoConexaoBancoDados.MySQL, "", "evrafen")
                        ' Without the id of the inserted row, the update below would have no row
                        ' to target.
                        If dt.Rows.Count <= 0 Then
                            Throw New Exception("Não foi possível selecionar os dados de lançamento do produto!")
                        End If

                        ' valor_unitario holds the per-unit value including service and
                        ' qtd_vendida holds the full sold quantity. qtd_consumo holds the client's
                        ' share, and qtd_consumo_texto keeps the text as typed so the share can be
                        ' shown again as entered. The description is limited to its first 99
                        ' characters by Mid.
                        utilitarios.RealizaConecaoMysqlDataTable(
                            "update gw_vendas_parcial set " +
                                "codigo_operador='" & EscapaTextoSql(Abertura.CodigoOperadorAbertura) & "'," +
                                "nome_operador='" & EscapaTextoSql(Abertura.NomeCompletoOperadorAbertura) & "'," +
                                "datahora='" & utilitarios.ObterDataHoraPadraoMysql & "'," +
                                "data_base='" & utilitarios.FormataDataMysql(Abertura.DataBaseMovimento) & "'," +
                                "codigo_produto='" & EscapaTextoSql(dtProdutos.Rows(c)("codigo_produto")) & "'," +
                                "descricao='" & EscapaTextoSql(Mid(dtProdutos.Rows(c)("descricao_produto"), 1, 99)) & "'," +
                                "unidade='" & EscapaTextoSql(dtProdutos.Rows(c)("unidade_venda")) & "'," +
                                "valor_unitario='" & utilitarios.FormataMoedaMysql(valorUnitarioTotalComServico, 4, True) & "'," +
                                "qtd_vendida='" & utilitarios.FormataMoedaMysql(dtProdutos.Rows(c)("quantidade"), 4, True) & "'," +
                                "qtd_consumo='" & utilitarios.FormataMoedaMysql(quantidadeConsumo, 4, True) & "'," +
                                "qtd_consumo_texto='" & EscapaTextoSql(dtProdutos.Rows(c)("qtdConsumo")) & "'," +
                                "total='" & utilitarios.FormataMoedaMysql(totalItemComSoma, 2, True) & "' " +
                            "where " +
                                "id='" & dt.Rows(0)("id") & "'",
                                CytaRio.TipoConexaoBancoDados.MySQL, "", "evrafen"
                        )

                        ' The running total adds the per-item totals after formatting, so it
                        ' matches the sum of the stored total column.
                        totalPagamento = totalPagamento + totalItemComSoma

                    End If
                End If
                c = c + 1
            End While

            ' Payments are written only after all product rows, under the same normalized name.
            MesaPagamentoParcialGravaFormaPagamento(dtPagamento, totalPagamento, nomeCliente)

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True when the client has at least one active product row on the current table and
    ''' order. The name is escaped here but not normalized, so it must already be in the form
    ''' MesaPagamentoParcialGrava stores.
    ''' </summary>
    Public Function MesaPagamentoParcialVerificaClienteJaLancado(nomeCliente As String) As Boolean
        Try

            Inicializar()

            Dim dt As New DataTable

            If Not licenca.ObterDadosLicenca Then
                Throw New Exception("Não foi possível selecionar os dados da licença!")
            End If

            If LancamentoDados.MesaCartao <= 0 Then
                Throw New Exception("Mesa não informada!")
            End If

            dt = utilitarios.RealizaConecaoMysqlDataTable(
                    "select id from gw_vendas_parcial where " +
                    "excluido=0 and " +
                    "idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and " +
                    "mesa='" & LancamentoDados.MesaCartao & "' and " +
                    "numero_pedido='" & LancamentoDados.NumeroPedido & "' and " +
                    "nome='" & EscapaTextoSql(nomeCliente) & "'",
                    CytaRio.TipoConexaoBancoDados.MySQL, "", "evrafen"
                    )

            If dt.Rows.Count > 0 Then
                Return True
            End If

            Return False

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Undoes a client's share by soft-deleting the product rows, then the payment rows, then the
    ''' gw_caixa_detalha rows linked to those payments through id_pagamento_parcial. It returns True
    ''' whenever no error is raised, even if nothing matched.
    ''' </summary>
    Public Function MesaPagamentoParcialExcluiCliente(nomeCliente As String) As Boolean
        Try

            Inicializar()

            If Not licenca.ObterDadosLicenca Then
                Throw New Exception("Não foi possível selecionar os dados da licença!")
            End If

            If LancamentoDados.MesaCartao <= 0 Then
                Throw New Exception("Mesa não informada!")
            End If

            Dim dt As New DataTable

            utilitarios.RealizaConecaoMysqlDataTable(
                    "update gw_vendas_parcial set " +
                        "excluido=1," +
                        "codigo_operador='" & EscapaTextoSql(Abertura.CodigoOperadorAbertura) & "'," +
                        "nome_operador='" & EscapaTextoSql(Abertura.NomeCompletoOperadorAbertura) & "'," +
                        "datahora='" & utilitarios.ObterDataHoraPadraoMysql & "' " +
                    "where " +
                        "excluido=0 And " +
                        "idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and " +
                        "mesa='" & LancamentoDados.MesaCartao & "' and " +
                        "numero_pedido='" & LancamentoDados.NumeroPedido & "' and " +
                        "nome='" & EscapaTextoSql(nomeCliente) & "'",
                        CytaRio.TipoConexaoBancoDados.MySQL, "", "evrafen"
            )

            ' The active payment rows are read before they are soft-deleted. After the update
            ' below, the excluido=0 filter would find none, and the linked cash rows would be left
            ' untouched.
            dt = utilitarios.RealizaConecaoMysqlDataTable(
                    "Select * from gw_vendas_parcial_pagamento where " +
                    "excluido=0 And " +
                    "idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and " +
                    "mesa='" & LancamentoDados.MesaCartao & "' and " +
                    "numero_pedido='" & LancamentoDados.NumeroPedido & "' and " +
                    "nome='" & EscapaTextoSql(nomeCliente) & "'",
                    CytaRio.TipoConexaoBancoDados.MySQL, "", "evrafen"
            )

            utilitarios.RealizaConecaoMysqlDataTable(
                    "update gw_vendas_parcial_pagamento set excluido=1," +
                    "codigo_operador='" & EscapaTextoSql(Abertura.CodigoOperadorAbertura) & "'," +
                    "nome_operador='" & EscapaTextoSql(Abertura.NomeCompletoOperadorAbertura) & "'," +
                    "datahora='" & utilitarios.ObterDataHoraPadraoMysql & "' " +
                    "where " +
                    "excluido=0 And " +
                    "idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and " +
                        "mesa='" & LancamentoDados.MesaCartao & "' and " +
                        "numero_pedido='" & LancamentoDados.NumeroPedido & "' and " +
                        "nome='" & EscapaTextoSql(nomeCliente) & "'",
                        CytaRio.TipoConexaoBancoDados.MySQL, "", "evrafen"
            )

            ' Each payment id read earlier marks its gw_caixa_detalha rows as deleted, and with no
            ' active payments the loop does nothing.
            For Each dr As DataRow In dt.Rows
                utilitarios.RealizaConecaoMysqlDataTable("update gw_caixa_detalha set excluido=1 where id_pagamento_parcial=" & dr("id"), CytaRio.TipoConexaoBancoDados.MySQL, "", "evrafen")
            Next

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the product rows of the current table and order in the shape chosen by opcao. Only
    ''' SELECAO_NOME_CLIENTE filters by nomeCliente, and the other options ignore it. An opcao value
    ''' with no matching case ends at Return Nothing.
    ''' </summary>
    Public Function MesaPagamentoParcialCarregaListagemProdutos(opcao As OpcaoAgrupamentoPagamentoParceladoEnum, Optional nomeCliente As String = "") As DataTable
        Try

            Inicializar()

            If Not licenca.ObterDadosLicenca Then
                Throw New Exception("Não foi possível selecionar os dados da licença!")
            End If

            If LancamentoDados.MesaCartao <= 0 Then
                Throw New Exception("Mesa não informada!")
            End If

            ' Column list for the grouped options: qtd_vendida, qtd_consumo and total are summed
            ' per group. The other columns are not aggregated, so they carry one row's values from
            ' each group.
            Dim compoesqlAgrupado As String = "idloja,codigo_operador,nome_operador,datahora,data_base,mesa,numero_pedido,nome,id_produto,codigo_produto,descricao,unidade,valor_unitario,sum(qtd_vendida) as qtd_vendida,sum(qtd_consumo) as qtd_consumo,qtd_consumo_texto,sum(total) as total,excluido"

            Select Case opcao
                Case OpcaoAgrupamentoPagamentoParceladoEnum.SELECAO_NOME_CLIENTE
                    Return utilitarios.RealizaConecaoMysqlDataTable(
                        "select * from gw_vendas_parcial where " +
                        "excluido=0 and " +
                        "idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and " +
                        "mesa='" & LancamentoDados.MesaCartao & "' and " +
                        "numero_pedido='" & LancamentoDados.NumeroPedido & "' and " +
                        "nome='" & EscapaTextoSql(nomeCliente) & "' " +
                        "order by id asc",
                        CytaRio.TipoConexaoBancoDados.MySQL, "", "evrafen"
                    )

                ' One row per codigo_produto, with quantities and totals summed across all
                ' clients.
                Case OpcaoAgrupamentoPagamentoParceladoEnum.CODIGO_PRODUTO
                    Return utilitarios.RealizaConecaoMysqlDataTable(
                        "select " & compoesqlAgrupado & " from gw_vendas_parcial where " +
                        "excluido=0 and " +
                        "idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and " +
                        "mesa='" & LancamentoDados.MesaCartao & "' and " +
                        "numero_pedido='" & LancamentoDados.NumeroPedido & "' " +
                        "group by codigo_produto " +
                        "order by id asc",
                        CytaRio.TipoConexaoBancoDados.MySQL, "", "evrafen"
                    )

                ' Grouped by id_produto instead, so rows with the same code but different product
                ' ids stay apart.
                Case OpcaoAgrupamentoPagamentoParceladoEnum.ID_PRODUTO
                    Return utilitarios.RealizaConecaoMysqlDataTable(
                        "select " & compoesqlAgrupado & " from gw_vendas_parcial where " +
                        "excluido=0 and " +
                        "idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and " +
                        "mesa='" & LancamentoDados.MesaCartao & "' and " +
                        "numero_pedido='" & LancamentoDados.NumeroPedido & "' " +
                        "group by id_produto " +
                        "order by id asc",
                        CytaRio.TipoConexaoBancoDados.MySQL, "", "evrafen"
                    )

                ' Every active row of the table and order, for all clients, in insertion order.
                Case OpcaoAgrupamentoPagamentoParceladoEnum.LISTAGEM_PRODUTO
                    Return utilitarios.RealizaConecaoMysqlDataTable(
                        "select * from gw_vendas_parcial where " +
                        "excluido=0 and " +
                        "idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and " +
                        "mesa='" & LancamentoDados.MesaCartao & "' and " +
                        "numero_pedido='" & LancamentoDados.NumeroPedido & "' " +
                        "order by id asc",
                        CytaRio.TipoConexaoBancoDados.MySQL, "", "evrafen"
                    )

                ' One row per client, whose summed total is that client's share of the bill.
                Case OpcaoAgrupamentoPagamentoParceladoEnum.NOME_CLIENTE
                    Return utilitarios.RealizaConecaoMysqlDataTable(
                        "select " & compoesqlAgrupado & " from gw_vendas_parcial where " +
                        "excluido=0 and " +
                        "idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and " +
                        "mesa='" & LancamentoDados.MesaCartao & "' and " +
                        "numero_pedido='" & LancamentoDados.NumeroPedido & "' " +
                        "group by nome " +
                        "order by id asc",
                        CytaRio.TipoConexaoBancoDados.MySQL, "", "evrafen"
                    )

            End Select

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Replaces a client's payment rows by soft-deleting the active ones and then inserting one row
    ''' per dtPagamento entry whose valor is above zero. Zero or negative entries are skipped. It
    ''' does not call ObterDadosLicenca, so licenca must already be loaded, as
    ''' MesaPagamentoParcialGrava ensures before calling it.
    ''' </summary>
    Public Function MesaPagamentoParcialGravaFormaPagamento(dtPagamento As DataTable, valorTotalConsumo As Decimal, nomeCliente As String) As Boolean
        Try

            Inicializar()

            Dim valorMenosFormaPagamento As Decimal = 0
            Dim totalPagamentoParciais As Decimal = 0

            utilitarios.RealizaConecaoMysqlDataTable(
                    "update gw_vendas_parcial_pagamento set excluido=1," +
                    "codigo_operador='" & EscapaTextoSql(Abertura.CodigoOperadorAbertura) & "'," +
                    "nome_operador='" & EscapaTextoSql(Abertura.NomeCompletoOperadorAbertura) & "'," +
                    "datahora='" & utilitarios.ObterDataHoraPadraoMysql & "' " +
                    "where " +
                    "excluido=0 and " +
                    "idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and " +
                        "mesa='" & LancamentoDados.MesaCartao & "' and " +
                        "numero_pedido='" & LancamentoDados.NumeroPedido & "' and " +
                        "nome='" & EscapaTextoSql(nomeCliente) & "'",
                        CytaRio.TipoConexaoBancoDados.MySQL, "", "evrafen"
            )

            Dim c As Integer = 0
            While c <= dtPagamento.Rows.Count - 1

                ' CDec raises on a DBNull or non-numeric valor, which stops the loop while the
                ' inserts already made remain.
                If CDec(dtPagamento.Rows(c)("valor")) > 0 Then

                    utilitarios.RealizaConecaoMysqlDataTable(
                        "insert into gw_vendas_parcial_pagamento " +
                            "(" +
                                "idloja," +
                                "codigo_operador," +
                                "nome_operador," +
                                "datahora," +
                                "data_base," +
                                "mesa," +
                                "numero_pedido," +
                                "id_forma_pagamento," +
                                "descricao," +
                                "tipo," +
                                "valor," +
                                "nome" +
                            ") values (" +
                            "'" & licenca.Cliente(0).DadosFiscais.IdLoja & "'," +
                            "'" & EscapaTextoSql(Abertura.CodigoOperadorAbertura) & "'," +
                            "'" & EscapaTextoSql(Abertura.NomeCompletoOperadorAbertura) & "'," +
                            "'" & utilitarios.ObterDataHoraPadraoMysql & "'," +
                            "'" & utilitarios.FormataDataMysql(Abertura.DataBaseMovimento) & "'," +
                            "'" & LancamentoDados.MesaCartao & "'," +
                            "'" & LancamentoDados.NumeroPedido & "'," +
                            "'" & EscapaTextoSql(dtPagamento.Rows(c)("idForma")) & "'," +
                            "'" & EscapaTextoSql(dtPagamento.Rows(c)("descricao")) & "'," +
                            "'" & EscapaTextoSql(dtPagamento.Rows(c)("tipo")) & "'," +
                            "'" & utilitarios.FormataMoedaMysql(dtPagamento.Rows(c)("valor"), 2, True) & "'," +
                            "'" & EscapaTextoSql(nomeCliente) & "'" +
                            ")",
                            CytaRio.TipoConexaoBancoDados.MySQL, "", "evrafen"
                    )

                End If

                c = c + 1
            End While

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Turns the typed consumption into a quantity: a plain number is used as is, and "a/b" means a
    ''' parts of qtdVendida divided into b. For example, "2/4" with 1 sold gives 1/4 = 0.25, then
    ''' 0.25 × 2 = 0.5. Any other text yields 0, and errors are rethrown with only their message.
    ''' </summary>
    Private Function MesaPagamentoParcialTrataQtd(qtdInformada As String, qtdVendida As Decimal) As Decimal
        Try

            Inicializar()

            Dim x As String() = Nothing
            Dim qtdRetorno As Decimal = 0
            Dim qtdConsumoClienteCalculada As Decimal = 0

            If IsNumeric(qtdInformada) Then
                qtdRetorno = qtdInformada
            Else
                x = Split(qtdInformada, "/")
                ' Text without a slash, or with a non-numeric side, ends as 0, because the
                ' calculated share stays 0 and the multiplication below keeps it 0. Parts after
                ' the second are ignored, so "1/2/3" is read as "1/2".
                If x.Length <= 1 Then
                    qtdRetorno = 0
                ElseIf Not IsNumeric(x(0)) Then
                    qtdRetorno = 0
                ElseIf Not IsNumeric(x(1)) Then
                    qtdRetorno = 0
                ElseIf x(1) > 0 Then
                    ' The share per part goes through FormataMoedaBrasil with 3 decimal places
                    ' before multiplying, so "1/3" with 1 sold is based on a three-decimal value
                    ' rather than an exact third.
                    qtdConsumoClienteCalculada = utilitarios.FormataMoedaBrasil(qtdVendida / x(1), True, 3)
                Else
                    qtdConsumoClienteCalculada = qtdVendida
                End If

                If IsNumeric(x(0)) Then
                    qtdRetorno = qtdConsumoClienteCalculada * x(0)
                Else
                    qtdRetorno = qtdConsumoClienteCalculada
                End If
            End If

            Return qtdRetorno

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Closes a cash register and prints the non-fiscal closing report. The register number must be
    ''' above 9990 and the closing number above zero. It reads licenca.Cliente(0) without loading
    ''' the license first, so that data must already be present.
    ''' </summary>
    Public Function RealisaFechamentoCaixaPosPdv(numeroCaixa As Long, numeroFechamento As Long) As Boolean
        Try

            Dim cls As MireVel.cls_dados_consulta_impressora

            If numeroCaixa <= 9990 Then
                Throw New Exception("Nº de caixa inválido!")
            End If

            If numeroFechamento <= 0 Then
                Throw New Exception("Nº de fechamento inválido!")
            End If

            ' Failures from EditaSetorEstoqueVenda are swallowed, so the closing itself still
            ' runs.
            Try
                EditaSetorEstoqueVenda(numeroFechamento, 0)
            Catch ex As Exception

            End Try

            ' FechamentoCaixa receives the store id and closing number before
            ' RealizaFechamentoCaixa is called with the register number.
            FechamentoCaixa.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            FechamentoCaixa.NumeroFechamento = numeroFechamento
            FechamentoCaixa.RealizaFechamentoCaixa(numeroCaixa)

            cls = New MireVel.cls_dados_consulta_impressora

            cls.NumeroControle = numeroFechamento
            cls.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cls.OperacaoSolicitada = MireVel.OperacaoSolicitadaImpressaoEnum.fechamento
            cls.SetorOperacaoImpressao = MireVel.SetorOperacaoImpressaoEnum.impressao_nao_fiscal
            cls.SetorSolicitacao = MireVel.SetorSolicitacaoImpressaoEnum.nao_fiscal
            cls.ModuloVenda = CytaRio.ModuloVendaEnum.fechamento_posterior_pdv

            ' Printing goes through the synchronous wrapper, with the closing number as control
            ' number, terminal 0 and no service-free account.
            MesaAcionaImpressor(MireVel.SetorOperacaoImpressaoEnum.impressao_nao_fiscal, CytaRio.ModuloVendaEnum.fechamento_posterior_pdv, MireVel.OperacaoSolicitadaImpressaoEnum.fechamento, False, numeroFechamento, MireVel.SetorSolicitacaoImpressaoEnum.nao_fiscal, 0)

            Return True

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Blocks until MesaAcionaImpressorAsyncrona finishes and returns its result.
    ''' GetAwaiter.GetResult surfaces the task's own exception rather than an AggregateException,
    ''' which is then rethrown with only its message.
    ''' </summary>
    Public Function MesaAcionaImpressor(setorOperacaoImpressao As MireVel.SetorOperacaoImpressaoEnum, moduloVenda As CytaRio.ModuloVendaEnum, operacaoSolicitacao As MireVel.OperacaoSolicitadaImpressaoEnum, contaSemServico As Boolean, numeroControle As Integer, setorSolicitacao As MireVel.SetorSolicitacaoImpressaoEnum, numeroTerminal As Integer, Optional setorComanda As String = "", Optional posicaoMesa As Decimal = 0) As Boolean
        Try

            Inicializar()

            Return MesaAcionaImpressorAsyncrona(setorOperacaoImpressao, moduloVenda, operacaoSolicitacao, contaSemServico, numeroControle, setorSolicitacao, numeroTerminal, setorComanda, posicaoMesa).GetAwaiter.GetResult

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Blocks on MesaFinalizaPedidoAsyncrona and returns its result, passing acionarImpressor
    ''' through with a default of True. The caught exception object is rethrown as is.
    ''' </summary>
    Public Function MesaFinalizaPedido(Optional acionarImpressor As Boolean = True) As Boolean
        Try

            Inicializar()

            Return MesaFinalizaPedidoAsyncrona(acionarImpressor).GetAwaiter.GetResult

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns the grouping number recorded for a table or card in gw_cartaoagrupado for this
    ''' store, or 0 when it belongs to none. If several rows match, the first one returned is used.
    ''' </summary>
    Public Function MesaAgrupaVerificaAgrupamento(numeroMesaCartao As Integer) As Integer
        Try

            Inicializar()

            If Not licenca.ObterDadosLicenca Then
                Throw New Exception("Não foi possível selecionar os dados da licença!")
            End If

            Dim dt As New DataTable

            dt = utilitarios.RealizaConecaoMysqlDataTable("select numero from gw_cartaoagrupado where cartao='" & numeroMesaCartao & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.MySQL, "", "evrafen")

            If dt.Rows.Count > 0 Then
                Return dt.Rows(0)("numero")
            End If

            Return 0

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists every card in a grouping as comma-separated text, so cards 3 and 7 give "3,7", and no
    ''' rows give an empty string. It does not load the license, so licenca must already hold data.
    ''' Errors propagate unchanged through Throw.
    ''' </summary>
    Public Function MesaObterAgrupadasSeparadasPorVirgula(numeroAgrupamento As Long) As String
        Dim retorno As String = ""
        Try
            Dim dt As New DataTable
            dt = utilitarios.RealizaConecaoMysqlDataTable("select numero,cartao from gw_cartaoagrupado where numero='" & numeroAgrupamento & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.MySQL, "", "evrafen")
            For c = 0 To dt.Rows.Count - 1
                If c > 0 Then
                    retorno = retorno & ","
                End If
                retorno = retorno & dt.Rows(c)("cartao")
            Next
        Catch
            Throw
        End Try
        Return retorno
    End Function

End Class
