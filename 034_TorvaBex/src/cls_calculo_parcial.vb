' Models one row of gw_vendas_parcial, which is one person's share of a product line in a table
' order, and holds the arithmetic that splits the line and the queries that read and write it. All
' database work goes through the one Funcoes instance: Gravar writes the current fields to the
' local MySQL connection, and the Obter… methods read non-excluded rows and convert them into
' lists of this class. DividirProduto and CalcularQuantidade fill _qtdConsumo and _qtdConsumoTexto
' (DividirProduto also fills _total) before a row is saved, and CalcularPorValorPago then limits
' _total to what was paid. ReCalculaPagamentoParcial rescales each person's saved rows and payment
' rows against the order total in gw_vendas.
Imports CytaRio
Imports GwOffice.Models

Public Class cls_calculo_parcial
    ''' <summary>
    ''' Each instance has its own Funcoes, and every query, date lookup and formatting call in the
    ''' class goes through it.
    ''' </summary>
    Dim utilitario As New Funcoes


    ''' <summary>
    ''' Only ReCalculaPagamentoParcial touches this list, where it is cleared.
    ''' </summary>
    Dim pagamentos As New List(Of cls_calculo_parcial)
    Dim _id As Long
    Public Property id As Long
        Get
            Return _id
        End Get
        Set(value As Long)
            _id = value
        End Set
    End Property

    Dim _idloja As Long
    Public Property idloja As Long
        Get
            Return _idloja
        End Get
        Set(value As Long)
            _idloja = value
        End Set
    End Property

    Dim _codigoOperador As Long
    Public Property codigo_operador As Long
        Get
            Return _codigoOperador
        End Get
        Set(value As Long)
            _codigoOperador = value
        End Set
    End Property

    Dim _nomeOperador As String
    Public Property nome_operador As String
        Get
            Return _nomeOperador
        End Get
        Set(value As String)
            _nomeOperador = value
        End Set
    End Property

    ''' <summary>
    ''' The setters of datahora and data_base are private. Gravar ignores both fields and stamps the
    ''' row with the server time.
    ''' </summary>
    Dim _dataHora As Date
    Public Property datahora As Date
        Get
            Return _dataHora
        End Get
        Private Set(value As Date)
            _dataHora = value
        End Set
    End Property

    Dim _dataBase As Date
    Public Property data_base As Date
        Get
            Return _dataBase
        End Get
        Private Set(value As Date)
            _dataBase = value
        End Set
    End Property

    Dim _mesa As Long

    Public Property mesa As Long
        Get
            Return _mesa
        End Get
        Set(value As Long)
            _mesa = value
        End Set
    End Property

    Dim _numeroPedido As Long
    Public Property numero_pedido As Long
        Get
            Return _numeroPedido
        End Get
        Set(value As Long)
            _numeroPedido = value
        End Set
    End Property

    Dim _nome As String
    Public Property nome As String
        Get
            Return _nome
        End Get
        Set(value As String)
            _nome = value
        End Set
    End Property

    Dim _idProduto As Long
    Public Property id_produto As Long
        Get
            Return _idProduto
        End Get
        Set(value As Long)
            _idProduto = value
        End Set
    End Property

    Dim _codigoProduto As Long
    Public Property codigo_produto As Long
        Get
            Return _codigoProduto
        End Get
        Set(value As Long)
            _codigoProduto = value
        End Set
    End Property

    Dim _descricao As String
    Public Property descricao As String
        Get
            Return _descricao
        End Get
        Set(value As String)
            _descricao = value
        End Set
    End Property

    Dim _unidade As String
    Public Property unidade As String
        Get
            Return _unidade
        End Get
        Set(value As String)
            _unidade = value
        End Set
    End Property

    Dim _valorUnitario As Decimal
    Public Property valor_unitario As Decimal
        Get
            Return _valorUnitario
        End Get
        Set(value As Decimal)
            _valorUnitario = value
        End Set
    End Property

    Dim _qtdVendida As Decimal
    Public Property qtd_vendida As Decimal
        Get
            Return _qtdVendida
        End Get
        Set(value As Decimal)
            _qtdVendida = value
        End Set
    End Property

    Dim _qtdConsumo As Decimal
    Public Property qtd_consumo As Decimal
        Get
            Return _qtdConsumo
        End Get
        Set(value As Decimal)
            _qtdConsumo = value
        End Set
    End Property

    Dim _qtdConsumoTexto As String
    Public Property qtd_consumo_texto As String
        Get
            Return _qtdConsumoTexto
        End Get
        Set(value As String)
            _qtdConsumoTexto = value
        End Set
    End Property

    ''' <summary>
    ''' The value is stored as Double while the property is Decimal, so it is converted on every get
    ''' and set.
    ''' </summary>
    Dim _total As Double
    Public Property total As Decimal
        Get
            Return _total
        End Get
        Set(value As Decimal)
            _total = value
        End Set
    End Property

    ''' <summary>
    ''' Every query here reads only rows with excluido=0. GravaFormaPagamento retires payment rows
    ''' by setting the flag to 1.
    ''' </summary>
    Dim _excluido As Integer
    Public Property excluido As Integer
        Get
            Return _excluido
        End Get
        Set(value As Integer)
            _excluido = value
        End Set
    End Property

    Dim _totalRestante As Double
    Public Property TotalRestante As Double
        Get
            Return _totalRestante
        End Get
        Set(value As Double)
            _totalRestante = value
        End Set
    End Property

    Dim _valorAntigo As Decimal
    Public Property ValorAntigo As Decimal
        Get
            Return _valorAntigo
        End Get
        Set(value As Decimal)
            _valorAntigo = value
        End Set
    End Property

    ''' <summary>
    ''' There is no rounding, so 12.50 × 0.334 leaves 4.175 in _total.
    ''' </summary>
    Sub CalcularTotal()
        Try
            _total = _valorUnitario * _qtdConsumo
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub Gravar()
        Try

            Dim conteudoCampos As New Dictionary(Of String, Object)
            Dim sql As String = ""

            ' datahora and data_base below both come from the same DataHoraServidor value, so the
            ' timestamp and the base date come from one reading taken after this call.
            utilitario.ObterDataHoraServidor(False)
            conteudoCampos.Add("idloja", _idloja)
            conteudoCampos.Add("codigo_operador", _codigoOperador)
            conteudoCampos.Add("nome_operador", _nomeOperador)
            conteudoCampos.Add("datahora", utilitario.FormataDataHoraMysql(utilitario.DataHoraServidor))
            conteudoCampos.Add("data_base", utilitario.FormataDataMysql(utilitario.DataHoraServidor))
            conteudoCampos.Add("mesa", _mesa)
            conteudoCampos.Add("numero_pedido", _numeroPedido)
            conteudoCampos.Add("nome", _nome)
            conteudoCampos.Add("id_produto", _idProduto)
            conteudoCampos.Add("codigo_produto", _codigoProduto)
            conteudoCampos.Add("descricao", _descricao)
            conteudoCampos.Add("unidade", _unidade)
            ' Going through Double with "R" and the invariant culture always writes a '.' decimal
            ' point in round-trip form, so 1.5 is sent as "1.5" and never as "1,5", whatever the
            ' machine culture.
            conteudoCampos.Add("valor_unitario", CDbl(_valorUnitario).ToString("R", System.Globalization.CultureInfo.InvariantCulture))
            conteudoCampos.Add("qtd_vendida", CDbl(_qtdVendida).ToString("R", System.Globalization.CultureInfo.InvariantCulture))
            conteudoCampos.Add("qtd_consumo", CDbl(_qtdConsumo).ToString("R", System.Globalization.CultureInfo.InvariantCulture))
            conteudoCampos.Add("qtd_consumo_texto", _qtdConsumoTexto)
            conteudoCampos.Add("total", utilitario.FormataMoedaMysql(_total, 2, True))
            conteudoCampos.Add("excluido", _excluido)
            ' The current _id is passed with the column dictionary. Each key is added only once,
            ' because Dictionary.Add throws on a duplicate key.
            sql = utilitario.MontaQueryModelGravacao(_id, conteudoCampos, "gw_vendas_parcial")

            utilitario.RealizaConecaoMysqlDataTable(sql, TipoConexaoBancoDados.LOCAL, "", "evrafen")

        Catch ex As Exception

            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Splits _qtdVendida into divisor parts of 3-decimal quantity and returns one new row per
    ''' part. The last part absorbs the rounding leftovers. This instance's _qtdConsumo and _total
    ''' are overwritten on each pass and end up holding the last part's values.
    ''' </summary>
    Public Function DividirProduto(divisor As Integer) As List(Of cls_calculo_parcial)
        Dim lista As New List(Of cls_calculo_parcial)

        Try
            ' The division is done in Decimal, so a divisor of 0 throws DivideByZeroException,
            ' which is rethrown. A negative divisor skips the loop and returns an empty list.
            Dim total As Double = (_qtdVendida / divisor)
            Dim qtd_c As Decimal = Math.Round((total), 3) * divisor
            Dim qtd_c_total As Decimal = (Math.Round((total), 3) * _valorUnitario)

            ' This is the quantity lost by rounding each part to 3 places. For 1 unit in 3 parts,
            ' each part is 0.333 and the leftover is 1 − 0.999 = 0.001.
            Dim qtd_c_restante As Decimal = Math.Round((_qtdVendida - (Math.Round((total), 3) * divisor)), 3)
            Dim valor_total As Double = Math.Round((qtd_c_total * divisor), 2)

            ' This is the money difference between the unrounded-per-part total and the per-part
            ' total rounded to cents. With a unit value of 10 and 3 parts, it is 9.99 − 3.33 × 3 =
            ' 0.
            Dim restante As Double = Math.Round(valor_total - (Math.Round(qtd_c_total, 2) * (divisor)), 2)

            For i As Integer = 0 To divisor - 1
                Select Case True
                    ' The last part gets the quantity leftover and starts from the money leftover.
                    ' In the 1-unit, 3-part, value 10 example it gets 0.334 and a total of 3.34,
                    ' while the others get 0.333 and 3.33, so the parts sum to 10.00.
                    Case i = divisor - 1
                        _qtdConsumo = Math.Round(total, 3) + qtd_c_restante
                        _total = restante

                    Case Else
                        _qtdConsumo = Math.Round(total, 3)
                        _total = 0

                End Select

                ' Each part's total is its own quantity times the unit value rounded to cents,
                ' added on top of the starting value set above.
                _total += Math.Round(_valorUnitario * _qtdConsumo, 2)
                ' The copy keeps the source _id, and the ._qtdConsumoTexto entry comes after
                ' .qtd_consumo_texto, so it wins. The text is "1/3" for divisor 3 and plain "1"
                ' for divisor 1.
                lista.Add(New cls_calculo_parcial With {.codigo_operador = _codigoOperador,
                                                        .codigo_produto = _codigoProduto,
                                                        .datahora = _dataHora,
                                                        .data_base = _dataBase,
                                                        .descricao = _descricao,
                                                        .idloja = _idloja,
                                                        .id_produto = _idProduto,
                                                        .mesa = _mesa,
                                                        .nome = _nome,
                                                        .nome_operador = _nomeOperador,
                                                        .numero_pedido = _numeroPedido,
                                                        .qtd_consumo = _qtdConsumo,
                                                        .qtd_consumo_texto = _qtdConsumoTexto,
                                                        .qtd_vendida = _qtdVendida,
                                                        .total = _total,
                                                        .unidade = unidade,
                                                        .valor_unitario = _valorUnitario,
                                                        .id = _id,
                                                        ._qtdConsumoTexto = IIf(divisor > 1, "1/" & divisor, divisor)
                                                        })

            Next
        Catch ex As Exception
            Throw
        End Try
        Return lista
    End Function
    ''' <summary>
    ''' Counts live rows in gw_vendas_parcial for this id_produto across all orders and stores.
    ''' COUNT always returns one row, so Rows(0) exists.
    ''' </summary>
    Function CountProdutoLancado() As Integer

        Try
            Dim counter As DataTable = utilitario.RealizaConecaoMysqlDataTable("SELECT COUNT(id) AS contador FROM gw_vendas_parcial WHERE id_produto=" & _idProduto & " AND excluido=0", TipoConexaoBancoDados.LOCAL, "", "evrafen")
            Return counter.Rows(0).Item("contador")
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Works out this person's quantity share of the product line and sets _qtdConsumo and the
    ''' fraction text "1/n". n is one more than the denominator found in the most recent fraction
    ''' group of earlier rows.
    ''' </summary>
    Function CalcularQuantidade(qtdPessoas As Integer) As cls_calculo_parcial
        Try
            Dim restoValor As Double = 0
            Dim restoQuantidade As Double = 0
            Dim valorDividido As Double = _valorUnitario - restoValor

            Dim quantidadeDividida As Double = (_qtdVendida) - restoQuantidade
            Dim totalExcluir As Integer = 0
            Dim qtdConsumoArray() As String = {}
            Dim ultimoUsuario As List(Of cls_calculo_parcial)
            ' With no head count, all rows of the order are considered. Otherwise rows of other
            ' people are considered, and the value and quantity are split into an even part plus a
            ' Mod remainder, so a value of 10 for 3 people gives 3 and a remainder of 1.
            If qtdPessoas <= 0 Then

                Dim listaTotal = ObterPagamentosLancadosPorNumeroPedidoELoja()
                ' GroupBy keeps keys in order of first appearance in id order, so LastOrDefault
                ' picks the fraction text that first appeared latest. It gives Nothing when there
                ' are no rows.
                ultimoUsuario = listaTotal.OrderBy(Function(l) l.id).GroupBy(Function(l) l.qtd_consumo_texto).Select(Function(grp) grp.ToList()).LastOrDefault()
            Else

                restoValor = _valorUnitario Mod qtdPessoas
                restoQuantidade = _qtdVendida Mod qtdPessoas
                valorDividido = (_valorUnitario - restoValor) / qtdPessoas
                quantidadeDividida = ((_qtdVendida) - restoQuantidade) / qtdPessoas
                Dim listaTotal = ObterPagamentosLancadosPorNumeroPedidoELoja.FindAll(Function(l) l.nome <> _nome)
                ultimoUsuario = listaTotal.OrderBy(Function(l) l.id).GroupBy(Function(l) l.qtd_consumo_texto).Select(Function(grp) grp.ToList()).LastOrDefault()
            End If

            If Not IsNothing(ultimoUsuario) Then
                qtdConsumoArray = ultimoUsuario.Select(Function(l) l.qtd_consumo_texto).ToArray()
            End If
            If qtdConsumoArray.Length > 0 Then
                For Each conteudo As String In qtdConsumoArray
                    If conteudo.Contains("/") Then
                        Dim arrayExplode() As String = conteudo.Split("/")
                        ' The text after "/" is converted implicitly to Integer, so "1/2" gives 2.
                        ' With no fraction text found, totalExcluir stays 0 and the result text
                        ' becomes "1/1".
                        totalExcluir = arrayExplode(1)
                        Exit For
                    End If
                Next
            End If
            ' ObterPagamentosLancadosPorMesaELoja throws ArgumentException when mesa is not above
            ' zero, so this method needs a table number in every case.
            Dim listaDefinida = (From l In ObterPagamentosLancadosPorMesaELoja() Where l.codigo_produto = _codigoProduto And l.numero_pedido = _numeroPedido).ToList()

            ' When rows for this product already exist in the order, _qtdConsumo takes the
            ' remaining quantity divided by qtdPessoas (when above zero) and the fraction text changes.
            If Not IsNothing(listaDefinida) AndAlso listaDefinida.Count > 0 Then
                restoValor = _valorUnitario - (listaDefinida.Sum(Function(p) p.total))
                restoQuantidade = _qtdVendida - (listaDefinida.Sum(Function(p) p.qtd_consumo))
                quantidadeDividida = Math.Round((restoQuantidade / qtdPessoas), 3)
                valorDividido = Math.Round((restoValor / qtdPessoas), 3)
                If qtdPessoas > 0 Then _qtdConsumo = quantidadeDividida
                ' "&" binds looser than "+", so totalExcluir 3 yields "1/4" and not "1/31".
                _qtdConsumoTexto = "1/" & totalExcluir + 1
                Return Me
            Else

                ' restoQuantidade and restoValor are non-zero here only on the head-count path,
                ' because with qtdPessoas ≤ 0 they stay 0 and _qtdConsumo becomes the whole
                ' _qtdVendida.
                If restoQuantidade > 0 Then
                    quantidadeDividida += (Math.Round((restoQuantidade / qtdPessoas), 3))
                    ' For 1 unit and 3 people, quantidadeDividida is 0 + 0.333, and teste is 1 −
                    ' 0.999 = 0.001. That 0.001 is added only when totalExcluir + 1 equals the
                    ' head count, so only the final person picks up the leftover.
                    Dim teste = (_qtdVendida) - (quantidadeDividida * qtdPessoas)
                    If totalExcluir + 1 = qtdPessoas Then
                        quantidadeDividida += teste
                    End If
                End If
                ' The value share valorDividido is adjusted the same way with the remainder and a
                ' correction against _valorUnitario. Only _qtdConsumo and _qtdConsumoTexto are
                ' written back to the instance.
                If restoValor > 0 Then
                    valorDividido += (Math.Round((restoValor / qtdPessoas), 3))

                    Dim teste = (valorDividido * qtdPessoas)
                    If totalExcluir + 1 = qtdPessoas Then
                        valorDividido += Math.Round(teste - _valorUnitario, 3)
                    Else

                        ' If the share times the head count goes over the unit value, the excess
                        ' is taken off the share. For example, a share of 3.334 for 3 people gives
                        ' 10.002 against 10, and the share becomes 3.332.
                        If teste > _valorUnitario Then
                            Dim dif = Math.Round(teste - _valorUnitario, 3)
                            valorDividido = Math.Round(valorDividido - dif, 3)
                        End If
                    End If
                End If
                _qtdConsumo = quantidadeDividida
                _qtdConsumoTexto = "1/" & totalExcluir + 1
                Return Me

            End If


        Catch ex As Exception
            Throw
        End Try
    End Function


    ''' <summary>
    ''' Limits _total to the amount paid and returns the part of the payment left over. With _total
    ''' 30, paying 50 returns 20 and leaves _total at 30. Paying 20 sets _total to 20 and returns 0.
    ''' Zero or negative payments zero _total.
    ''' </summary>
    Function CalcularPorValorPago(valorPago As Double) As Double
        Dim resto As Double
        Dim valorUnitario As Decimal
        Try
            If valorPago <= 0 Then
                _total = 0
                Return 0

            End If
            resto = valorPago
            valorUnitario = _valorUnitario * _qtdConsumo
            If valorPago > _total Then
                resto -= _total
            Else
                If valorPago <= 0 Then
                    _total = 0
                    Return 0

                End If
                _total = valorPago
                resto -= _total

            End If

            Return resto
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Despite the name, the filter is only the order number and store, and unlike the method below
    ''' there is no check that numero_pedido is set.
    ''' </summary>
    Function ObterPagamentosLancadosPorPessoaENumeroPedido() As List(Of cls_calculo_parcial)
        Dim lista As New List(Of cls_calculo_parcial)
        Try


            Dim tabela As DataTable = utilitario.RealizaConecaoMysqlDataTable("SELECT * FROM gw_vendas_parcial WHERE numero_pedido=" & _numeroPedido & " AND excluido=0 AND idloja=" & _idloja, TipoConexaoBancoDados.LOCAL, "", "evrafen")
            lista = utilitario.ConvertDataTableToListObject(Of cls_calculo_parcial)(tabela)
        Catch ex As Exception
            Throw
        End Try
        Return lista
    End Function
    ''' <summary>
    ''' Reads live rows for this table, store and order. mesa must be above zero, or
    ''' ArgumentException is thrown before any query runs.
    ''' </summary>
    Function ObterPagamentosLancadosPorMesaELoja() As List(Of cls_calculo_parcial)
        Dim lista As New List(Of cls_calculo_parcial)
        Try

            If Not _mesa > 0 Then Throw New ArgumentException("Informe um valor para a propriedade mesa!")
            Dim tabela As DataTable = utilitario.RealizaConecaoMysqlDataTable("SELECT * FROM gw_vendas_parcial WHERE mesa=" & _mesa & " AND excluido=0 AND idloja=" & _idloja & " AND numero_pedido=" & _numeroPedido, TipoConexaoBancoDados.LOCAL, "", "evrafen")
            lista = utilitario.ConvertDataTableToListObject(Of cls_calculo_parcial)(tabela)
        Catch ex As Exception
            Throw
        End Try
        Return lista
    End Function

    ''' <summary>
    ''' numero_pedido must be above zero. idloja is not checked here, so a zero store id is put in
    ''' the filter as it stands.
    ''' </summary>
    Function ObterPagamentosLancadosPorNumeroPedidoELoja() As List(Of cls_calculo_parcial)
        Dim lista As New List(Of cls_calculo_parcial)
        Try

            If Not _numeroPedido > 0 Then Throw New ArgumentException("Informe um valor para a propriedade numero_pedido!")
            Dim tabela As DataTable = utilitario.RealizaConecaoMysqlDataTable("SELECT * FROM gw_vendas_parcial WHERE numero_pedido=" & _numeroPedido & " AND excluido=0 AND idloja=" & _idloja, TipoConexaoBancoDados.LOCAL, "", "evrafen")
            lista = utilitario.ConvertDataTableToListObject(Of cls_calculo_parcial)(tabela)
        Catch ex As Exception
            Throw
        End Try
        Return lista
    End Function
    ''' <summary>
    ''' Compares each sold product line of the table with the split rows already saved for the order
    ''' and returns one row per product that still has value left. In each returned row,
    ''' valor_unitario holds the unpaid value and qtd_consumo holds the unsplit quantity.
    ''' </summary>
    Function ObterPagamentosPendentesPorNumeroPedidoELoja() As List(Of cls_calculo_parcial)
        Try
            Dim venda As New Vendas
            Dim lista As New List(Of cls_calculo_parcial)
            Dim listaPendentes As New List(Of cls_calculo_parcial)
            ' The sold lines are loaded by table number through Vendas in table mode, while the
            ' split rows come from numero_pedido, so both must belong to the same order for the
            ' totals to match.
            venda.LancamentoDados.Modulo = ModuloSistema.MESA
            venda.LancamentoDados.MesaCartao = _mesa
            Dim tabela As DataTable = venda.CarregaVendaRealizadaListagem(False, False, OrdenacaoProdutosVendidos.ID_DESC, False, False, True, False, False, False, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPAMENTO, False, False, True, OpcaoSmsProdutoVendidos.TODOS, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, 0, True, True)
            lista = ObterPagamentosLancadosPorNumeroPedidoELoja()
            For Each linha As DataRow In tabela.Rows
                ' Split rows are matched by codigo_produto only, so two sold lines with the same
                ' product code would share the same split rows.
                Dim pagamento = lista.FindAll(Function(p) p.codigo_produto = linha("codigo_produto"))

                ' Sums total of the split rows. A line of 30 with split rows
                ' of 10 and 10 leaves 10 pending.
                Dim totalComDesconto = (From p As cls_calculo_parcial In pagamento Select p.total).Sum
                Dim qtd As Decimal = (From p As cls_calculo_parcial In pagamento Select p.qtd_consumo).Sum
                Dim valorCalculado = CDbl(linha("valor_unitario")) - totalComDesconto
                Dim qtdCalculada = CDbl(linha("quantidade")) - qtd
                ' Lines fully covered by split rows (zero or negative remaining value) are left
                ' out, even if quantity is still unsplit.
                If valorCalculado > 0 Then
                    listaPendentes.Add(New cls_calculo_parcial With {
                                           .qtd_consumo = qtdCalculada,
                                           .valor_unitario = valorCalculado,
                                           .qtd_vendida = linha("quantidade"),
                                           .codigo_produto = linha("codigo_produto"),
                                           .descricao = linha("descricao_produto"),
                                           .unidade = linha("unidade_venda"),
                                           .mesa = linha("mesa"),
                                           .numero_pedido = linha("numero_pedido"),
                                           .idloja = _idloja
                                           })

                End If
            Next
            Return listaPendentes
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Doubles backslashes and single quotes so the value can sit inside a single-quoted MySQL
    ''' literal. For example, a'b becomes a''b. A null value becomes an empty string.
    ''' </summary>
    Private Function EscapaTextoSql(valor As Object) As String
        Return Convert.ToString(valor).Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Replaces one client's payment methods for this order. Earlier live payment rows are flagged
    ''' as excluded first, and then one row is inserted per entry of dtPagamento with a positive
    ''' valor.
    ''' </summary>
    Private Function GravaFormaPagamento(dtPagamento As DataTable, valorTotalConsumo As Decimal, nomeCliente As String) As Boolean
        Try
            If IsNothing(utilitario) Then
                utilitario = New Funcoes
            End If
            Dim total As Decimal = 0
            Dim totalPago As Decimal = 0

            ' The soft delete matches store, table, order and client name, so running the method
            ' twice leaves only the second set live.
            utilitario.RealizaConecaoMysqlDataTable("update gw_vendas_parcial_pagamento set excluido=1,codigo_operador='" & _codigoOperador & "',nome_operador='" & EscapaTextoSql(_nomeOperador) & "',datahora='" & utilitario.ObterDataHoraPadraoMysql & "' where excluido=0 and idloja='" & _idloja & "' and mesa='" & _mesa & "' and numero_pedido='" & _numeroPedido & "' and nome='" & EscapaTextoSql(nomeCliente) & "'", TipoConexaoBancoDados.LOCAL, "", "evrafen")
            ' dtPagamento must have the columns valor, idForma, descricao and tipo. Rows with zero
            ' or negative valor are skipped and not stored.
            For i = 0 To dtPagamento.Rows.Count - 1
                If CDec(dtPagamento.Rows(i).Item("valor")) > 0 Then
                    utilitario.RealizaConecaoMysqlDataTable("insert into gw_vendas_parcial_pagamento (idloja,codigo_operador,nome_operador,datahora,data_base,mesa,numero_pedido,id_forma_pagamento,descricao,tipo,valor,nome) values ('" & _idloja & "','" & _codigoOperador & "','" & EscapaTextoSql(_nomeOperador) & "','" & utilitario.ObterDataHoraPadraoMysql & "','" & utilitario.FormataDataMysql(_dataBase) & "','" & _mesa & "','" & _numeroPedido & "','" & EscapaTextoSql(dtPagamento.Rows(i).Item("idForma")) & "','" & EscapaTextoSql(dtPagamento.Rows(i).Item("descricao")) & "','" & EscapaTextoSql(dtPagamento.Rows(i).Item("tipo")) & "','" & utilitario.FormataMoedaMysql(dtPagamento.Rows(i).Item("valor"), 2, True) & "','" & EscapaTextoSql(nomeCliente) & "')", TipoConexaoBancoDados.LOCAL, "", "evrafen")
                End If
            Next
            Return True
        Catch ex As Exception
            ' Any failure is rethrown as a plain Exception that carries only the message, so the
            ' original exception type does not reach the caller.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Rescales every person's split rows and payment rows of an order so that their values follow
    ''' the order's current total in gw_vendas. It throws ArgumentException unless both the store id
    ''' and the order number are above zero. It does nothing when the order has no split rows.
    ''' </summary>
    Public Sub ReCalculaPagamentoParcial()
        Try
            If Not _idloja > 0 Then Throw New ArgumentException("Id da loja não informado!")
            If Not _numeroPedido > 0 Then Throw New ArgumentException("Número do pedido não informado!")
            Dim listaParcial As New List(Of cls_calculo_parcial)
            listaParcial = ObterPagamentosLancadosPorNumeroPedidoELoja()

            If listaParcial.Count > 0 Then
                If IsNothing(pagamentos) Then pagamentos = New List(Of cls_calculo_parcial)
                pagamentos.Clear()
                Dim resto As Double = 0
                ' The generic overload returns typed gw_vendas rows for the whole order.
                Dim lista = utilitario.RealizaConecaoMysqlDataTable(Of gw_vendas)("SELECT * FROM gw_vendas WHERE idloja=" & _idloja & " AND numero_pedido=" & _numeroPedido, TipoConexaoBancoDados.LOCAL, "")
                ' The order total counts total_com_servico for lines with sem_servico = 0 and
                ' plain total for lines with sem_servico = 1. Lines with any other flag are left
                ' out.
                Dim totalVenda As Double = (From p In lista Where p.sem_servico = 0 Select p.total_com_servico).Sum
                Dim totalSemServico As Double = (From p In lista Where p.sem_servico = 1 Select p.total).Sum
                Dim totalParaParcial As Double = totalVenda + totalSemServico
                Dim totalComDesconto As Decimal = Math.Round(listaParcial.Sum(Function(t) t.total), 2)
                Dim totalParcial As Double = Math.Round(totalParaParcial, 2)
                ' lista.Count is zero when gw_vendas has no rows for the order, and then
                ' totalParcialAtual is 0.
                Dim totalParcialAtual As Decimal = If(lista.Count > 0, Math.Round(totalComDesconto / (lista.Count), 2), 0D)
                Dim restoParcial As Decimal = Math.Round(totalComDesconto - (totalParcialAtual * (lista.Count)), 3)
                Dim desconto As Double = totalComDesconto - totalParcial
                ' Only the distinct client names are kept, in order of first appearance.
                Dim listaPessoasParcial = listaParcial.GroupBy(Function(c) c.nome, Function(c) c, Function(Key, a) New With {.Key = Key, .Group = a}).Select(Function(a) a.Key)

                Dim dadosParcial = utilitario.ConvertListObjectToDataTable(Of cls_calculo_parcial)(listaParcial)

                For Each pessoaNome In listaPessoasParcial
                    Dim listagem As List(Of cls_calculo_parcial)
                    listagem = listaParcial.Where(Function(c) c.nome = pessoaNome).ToList
                    ' Each payment row is paired by index with the same-position split row of that
                    ' person, so the person needs at least as many split rows as payment rows, or
                    ' listagem(i) throws ArgumentOutOfRangeException.
                    Dim formaPagamento As DataTable = utilitario.RealizaConecaoMysqlDataTable("SELECT * FROM gw_vendas_parcial_pagamento WHERE nome='" & EscapaTextoSql(pessoaNome) & "' AND numero_pedido=" & _numeroPedido & " AND excluido=0 AND idloja=" & _idloja, TipoConexaoBancoDados.LOCAL, "", "evrafen")

                    For i = 0 To formaPagamento.Rows.Count - 1
                        ' AchaPorcentagem is given the sum of all split totals and this payment's
                        ' value, and its result is used as a percentage of the order total below.
                        Dim porcentagem = utilitario.AchaPorcentagem(totalComDesconto, formaPagamento(i)("valor"), 2)
                        ' For a result of 25 and an order total of 80, the payment becomes 80 × 25
                        ' / 100 = 20.00.
                        Dim valorPagamento As Double = Math.Round(totalParaParcial * Convert.ToDouble(porcentagem) / 100, 2)
                        ' The paired split row gets the new amount, and the order total goes into
                        ' valor_unitario. It is saved through Gravar, which also re-stamps its
                        ' date with server time, before the payment row gets the same value.
                        listagem(i).total = valorPagamento
                        listagem(i).valor_unitario = totalParaParcial
                        listagem(i).Gravar()
                        utilitario.RealizaConecaoMysqlDataTable("UPDATE gw_vendas_parcial_pagamento SET valor='" & utilitario.FormataMoedaMysql(valorPagamento, 2, True) & "' WHERE id=" & formaPagamento(i)("id"), TipoConexaoBancoDados.LOCAL, "", "evrafen")

                    Next
                Next
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Sub


End Class
