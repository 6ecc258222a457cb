''' <summary>
''' Builds reports from gw_penduras for one or more stores. Callers first set the store list, a date
''' and hour range or a closing number through the properties, then call CarregaPenduras.
''' CarregaPenduras turns those fields and its option arguments into one WHERE clause and runs it.
''' It can also load products from gw_vendas_acumulado and payment rows from gw_caixa_detalha and
''' attach them as related child tables. GetTotal ignores the fields and sums valor_pendura for the
''' store and date range it is given. CarregaPenduras reads the fields directly and, in order-date
''' mode, rewrites both date fields.
''' </summary>
Public Class cls_relatorio_penduras
    ''' <summary>
    ''' Every query in this class goes through this helper's RealizaConecaoMysqlDataTable with the
    ''' LOCAL connection type, and its FormataDataMysql formats the date literals.
    ''' </summary>
    Dim utilitarios As New CytaRio.Funcoes
    Dim licenca As New GwLicenca.Gw.Licenca

    ''' <summary>
    ''' add or (idloja="" and numero="")
    ''' </summary>
    Dim _idLoja As String


    ''' <summary>
    ''' Matched against numero_abertura by the two closing-number modes, which reject zero or
    ''' negative values, so the default 0 must be replaced before those modes are used.
    ''' </summary>
    Dim _numeroFechamento As Integer

    ''' <summary>
    ''' In system-date mode these bound data_base inclusively; in order-date mode CarregaPenduras
    ''' overwrites them with the date joined to the hour fields.
    ''' </summary>
    Dim _dataInicial As Date
    Dim _dataFinal As Date

    ''' <summary>
    ''' Read only in DATA_PEDIDO mode; the other modes ignore them.
    ''' </summary>
    Dim _horaInicial As TimeSpan
    Dim _horaFinal As TimeSpan

    ''' <summary>
    ''' Sums valor_pendura of non-deleted rows for one store with data_base between both dates,
    ''' inclusive. SUM over no matching rows returns a single NULL, which becomes 0, and an empty
    ''' result also returns 0.
    ''' </summary>
    Public Function GetTotal(idLoja As Integer, dataInicial As Date, dataFinal As Date) As Decimal
        Try
            Dim dtTotal As DataTable = Me.utilitarios.RealizaConecaoMysqlDataTable("select sum(valor_pendura) as valor_pendura from gw_penduras where excluido=0 and idloja='" _
                                                         & idLoja & "' and data_base>='" & Me.utilitarios.FormataDataMysql(dataInicial) & "' and data_base<='" & Me.utilitarios.FormataDataMysql(dataFinal) & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
            If dtTotal.Rows.Count = 0 Then Return 0
            If Not IsDBNull(dtTotal.Rows(0).Item("valor_pendura")) Then
                Return CDec(dtTotal.Rows(0).Item("valor_pendura"))
            Else
                Return 0
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' campoConsulta picks the base filter. campoAgrupamento then appends to or replaces it and
    ''' sets the field list and order, and the flags choose deleted rows and child tables. Except in
    ''' GERENCIADOR_WEB_FECHAMENTO, the returned table stays inside its DataSet, so its Produtos and
    ''' Formas Recebimento relations remain usable through GetChildRows.
    ''' </summary>
    Public Function CarregaPenduras(campoConsulta As OpcaoConsultaRelatorioVendas, campoAgrupamento As OpcaoAgrupamentoReccebimentosEnum, Optional somenteExcluidos As Boolean = False, Optional incluirProdutos As Boolean = False, Optional incluirPagamento As Boolean = False) As DataTable
        Try
            ' In VB string comparison Nothing equals "", so an IdLoja that was never set also
            ' fails here before any SQL is built.
            If _idLoja = "" Then Throw New Exception("Id da empresa não foi informado!")

            Dim ds As New DataSet
            Dim dr As DataRelation
            Dim dt_penduras As New DataTable
            Dim dt_pendurasAcumulado As New DataTable
            Dim dt_caixa_detalha As New DataTable


            Dim groupsql_vendas As String = ""
            Dim orderSql_vendas As String = ""
            Dim dataRef_vendas As String = ""
            Dim sqlPrincipal_vendas As String = ""
            Dim somenteExcluidosSQL As String = ""


            ' The two CONV columns read idloja and numero_pedido as base-16 text and cast them to
            ' unsigned integers, giving matching column types on both sides of the Produtos
            ' relation.
            Dim campos_gw_penduras As String = "id,idloja,cod_cliente,nome_cliente,telefone,datahora,data_base,codigo_operador,nome_operador,numero_caixa,periodo,modulo,numero_abertura,cupom,total_produto,servico,desconto,liquido,pago,numero_pedido,valor_pendura,fechado,valor_pago,liquido_pendura,datahora_pag,database_pag,id_empresa_convenio,razao_empresa_convenio,modo_selecao,numero_abertura_pag,saldo,tipo_operacao,motivo,excluido,excluido_codigo_operador,excluido_nome_operador,excluido_datahora,saldo_anterior,CAST(concat(cod_cliente,' (',nome_cliente,')') as char) as nomeClienteCodigo,CAST(CONV(idloja,16,10) AS UNSIGNED integer) as idloja_convert,CAST(CONV(numero_pedido,16,10) AS UNSIGNED integer) as numero_pedido_convert"
            Dim campos_gw_penduras_Agrupamento As String = "id,idloja,numero_caixa,codigo_operador,nome_operador,numero_fechamento,sum(valor) as valor,datahora,data_base,descricao,tipo,excluido,numero_pedido,modulo,fechado,codigo_forma,codigo_cliente,telefone,tef,tef_CodigoAutorizacaoTransacao,tef_CodigoRedeAutorizada,tef_DataHoraTransacaoComprovante,tef_DataHoraTransacaoHost,tef_DataHoraTransacaoLocal,tef_Debito,tef_Desconto,tef_DocumentoVinculado,tef_Finalizacao,tef_NomeAdministradora,tef_NSU,tef_Rede,nome_cliente,baixa,plano1,plano2,plano3,plano4,periodo,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(valor_bruto) as valor_bruto,nome_empresa,sat_numero_serie,sat_numero_cupom,sum(saldo) as saldo,numero_pedido_base,gravando,numero_cupom_promocao,sum(troco_diferenca) as troco_diferenca,sum(subtotal_venda) as subtotal_venda,sum(desconto_venda) as desconto_venda,sum(acrescimo_venda) as acrescimo_venda,sum(total_venda) as total_venda,sum(servico_bruto) as servico_bruto,sum(servico_liquido) as servico_liquido,sum(servico_diferenca) as servico_diferenca,sum(total_com_servico) as total_com_servico,emissor,emissor_cupom_serie,emissor_cupom,emissor_serie_equipamento,sum(repique_automatico) as repique_automatico,sum(repique_manual) as repique_manual,sum(repique_total) as repique_total,sum(numero_pessoas) as numero_pessoas,cpf,emissor_cancelado,emissor_cancelado_cupom,emissor_cancelado_serie,emissor_cancelado_motivo,emissor_cancelado_datahora,emissor_cancelado_codigo_operador,emissor_cancelado_nome_operador,CONVERT(CONCAT(ELT(MONTH(data_base), 'Jan', 'Fev', 'Mar', 'Abr', 'Mai', 'Jun', 'Jul', 'Ago', 'Set', 'Out', 'Nov', 'Dez'), '/', YEAR(data_base)),CHAR) as mesTextoAno,CONVERT((CASE WEEKDAY(data_base) when 0 then 'Seg' when 1 then 'Ter' when 2 then 'Qua' when 3 then 'Qui' when 4 then 'Sex' when 5 then 'Sáb' when 6 then 'Dom' END),CHAR) AS DiaSimples,CONVERT(concat((CASE WEEKDAY(data_base) when 0 then 'Seg' when 1 then 'Ter' when 2 then 'Qua' when 3 then 'Qui' when 4 then 'Sex' when 5 then 'Sáb' when 6 then 'Dom' END),'(',day(data_base),')'),CHAR) AS DiaSimplesMes,year(data_base) as anoSistema,month(data_base) as mesSistema,day(data_base) as diaSistema,mesa,mesa_agrupamento,mesa_agrupamento_numero_pedido,emissor_chave"

            Dim pedidos As String = ""

            ' Store ids are separated by "|", and each becomes its own OR branch below; for
            ' example "3|7" gives two branches.
            Dim arr_idloja() As String = Split(_idLoja, "|")
            If arr_idloja.Length <= 0 Then Throw New Exception("Nenhum empresa informada!")

            ' The deleted flag is appended inside each campoConsulta branch, so a mode not listed
            ' there filters by idloja only and returns deleted rows too.
            If somenteExcluidos Then
                somenteExcluidosSQL = " and excluido=1"
            Else
                somenteExcluidosSQL = " and excluido=0"
            End If

            Select Case campoConsulta

                Case OpcaoConsultaRelatorioVendas.DATA_PEDIDO
                    ' Concatenating the Date, a space and the TimeSpan text makes a string that is
                    ' converted back to a Date holding that day at the chosen hour. .Date drops
                    ' any earlier time first, so repeating the load gives the same value. The
                    ' check below therefore compares hours too: 18:00 to 02:00 on the same day is
                    ' rejected.
                    _dataInicial = _dataInicial.Date & " " & _horaInicial.ToString
                    _dataFinal = _dataFinal.Date & " " & _horaFinal.ToString

                    If _dataInicial > _dataFinal Then Throw New Exception("Data inicial superior a data final!")

                    ' Both bounds are inclusive and compare datahora, not data_base.
                    dataRef_vendas = " And datahora>='" & Me.utilitarios.FormataDataMysql(_dataInicial.Date) & " " & _horaInicial.ToString & "' and datahora<='" & Me.utilitarios.FormataDataMysql(_dataFinal.Date) & " " & _horaFinal.ToString & "'" & somenteExcluidosSQL

                Case OpcaoConsultaRelatorioVendas.DATA_SISTEMA

                    If _dataInicial > _dataFinal Then Throw New Exception("Data inicial superior a data final!")

                    ' Compares data_base with the dates only; the hour fields play no part.
                    dataRef_vendas = " and data_base>='" & Me.utilitarios.FormataDataMysql(_dataInicial) & "' and data_base<='" & Me.utilitarios.FormataDataMysql(_dataFinal) & "'" & somenteExcluidosSQL


                Case OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO_PENDURA_SALDO_ALTERADO

                    If _numeroFechamento <= 0 Then Throw New Exception("Numero Do fechamento não foi informado!")

                    ' Keeps only ACERTO operations of the given numero_abertura.
                    dataRef_vendas = " and numero_abertura='" & _numeroFechamento & "' and tipo_operacao='ACERTO'" & somenteExcluidosSQL

                Case OpcaoConsultaRelatorioVendas.GERENCIADOR_WEB_NUMERO_FECHAMENTO
                    If _numeroFechamento <= 0 Then Throw New Exception("Numero Do fechamento não foi informado!")

                    dataRef_vendas = " and numero_abertura='" & _numeroFechamento & "'" & somenteExcluidosSQL

            End Select

            ' No branch sets a GROUP BY, because groupsql_vendas stays empty. The options only
            ' change the filter, the field list and the order.
            Select Case campoAgrupamento
                Case OpcaoAgrupamentoReccebimentosEnum.GERENCIADOR_WEB_FECHAMENTO

                    ' The converted keys are added only for the products relation, so the table sent
                    ' to the web manager keeps the columns of gw_penduras.
                    campos_gw_penduras = IIf(incluirProdutos, " *,CAST(CONV(idloja,16,10) AS UNSIGNED integer) as idloja_convert,CAST(CONV(numero_pedido,16,10) AS UNSIGNED integer) as numero_pedido_convert ", " * ")

                    orderSql_vendas = " order by id asc"

                Case OpcaoAgrupamentoReccebimentosEnum.PENDURA_ACERTO

                    ' This condition is appended once to the shared filter text, so it applies
                    ' inside every store branch.
                    dataRef_vendas = dataRef_vendas & " and tipo_operacao='ACERTO'"
                    orderSql_vendas = " order by id asc"
                Case OpcaoAgrupamentoReccebimentosEnum.PENDURA_DEBITOS
                    dataRef_vendas = dataRef_vendas & " and tipo_operacao='DEBITO'"
                    orderSql_vendas = " order by id asc"

                Case OpcaoAgrupamentoReccebimentosEnum.PENDURA_CREDITOS
                    dataRef_vendas = dataRef_vendas & " and tipo_operacao='CREDITO'"
                    orderSql_vendas = " order by id asc"

                Case OpcaoAgrupamentoReccebimentosEnum.PENDURA_EXTRATO
                    ' With the filter cleared, only idloja is tested, so every row of the chosen
                    ' stores is returned, across all dates and deleted or not. somenteExcluidos
                    ' then has no effect.
                    dataRef_vendas = ""
                    orderSql_vendas = " order by id asc"

                Case OpcaoAgrupamentoReccebimentosEnum.PENDURA_SALDO_DEVEDOR

                    ' The subquery takes the highest id per cod_cliente among non-deleted rows of
                    ' the whole table, which is each client's latest row, before the outer idloja
                    ' test applies. If a client has rows 5 and 9, only row 9 is checked, and it
                    ' must have saldo below zero. This replaces the date or closing filter.
                    dataRef_vendas = " and saldo<0 and excluido=0 and id in (select max(id) from gw_penduras where excluido=0 group by cod_cliente)"
                    orderSql_vendas = " order by id desc"
                    groupsql_vendas = ""

                Case OpcaoAgrupamentoReccebimentosEnum.PENDURA_SALDO_CREDITO
                    orderSql_vendas = " order by id desc"
                    ' Same latest-row selection as above, keeping clients whose latest saldo is
                    ' above zero.
                    dataRef_vendas = " and saldo>0 and excluido=0 and id in (select max(id) from gw_penduras where excluido=0 group by cod_cliente)"
                    groupsql_vendas = ""

                Case OpcaoAgrupamentoReccebimentosEnum.CODIGO_CLIENTE_AGRUPADO
                    orderSql_vendas = " order by id asc"
            End Select


            ' With "3|7" the clause becomes " idloja='3'<filter> or (idloja='7'<filter>)". AND
            ' binds tighter than OR, so the first branch needs no parentheses. Ids are trimmed and
            ' escaped, and an empty segment, as in "3|", matches idloja=''.
            For f As Integer = 0 To arr_idloja.Length - 1
                If sqlPrincipal_vendas = "" Then
                    sqlPrincipal_vendas = " idloja='" & EscapaValorSql(Trim(arr_idloja(f))) & "'" & dataRef_vendas
                Else
                    sqlPrincipal_vendas = sqlPrincipal_vendas & " or (idloja='" & EscapaValorSql(Trim(arr_idloja(f))) & "'" & dataRef_vendas & ")"
                End If
            Next

            dt_penduras = Me.utilitarios.RealizaConecaoMysqlDataTable("Select " & campos_gw_penduras & " from gw_penduras where" & sqlPrincipal_vendas & groupsql_vendas & orderSql_vendas, CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
            dt_penduras.TableName = "gw_penduras"
            ds.Tables.Add(dt_penduras)
            ' The child queries run only when rows exist, since an empty pedidos list would
            ' produce "IN ()", which MySQL rejects.
            If dt_penduras.Rows.Count > 0 Then
                If incluirPagamento = True Or incluirProdutos = True Then

                    ' Comma-joined numero_pedido of every returned row. For example, orders 10 and
                    ' 11 give "'10','11'". It is built only when products or payments are requested,
                    ' and both child queries reuse it.
                    For f As Integer = 0 To dt_penduras.Rows.Count - 1
                        If f <> 0 Then
                            pedidos = pedidos & ",'" & EscapaValorSql(dt_penduras.Rows(f).Item("numero_pedido").ToString) & "'"
                        Else
                            pedidos = pedidos & "'" & EscapaValorSql(dt_penduras.Rows(f).Item("numero_pedido").ToString) & "'"
                        End If
                    Next

                End If
                If incluirProdutos = True Then
                    ' Loads the products of the listed orders, adding the same converted columns
                    ' so the relation keys match the parent's types.
                    dt_pendurasAcumulado = Me.utilitarios.RealizaConecaoMysqlDataTable("SELECT *,CAST(CONV(idloja,16,10) AS UNSIGNED integer) as idloja_convert,CAST(CONV(numero_pedido,16,10) AS UNSIGNED integer) as numero_pedido_convert FROM gw_vendas_acumulado WHERE excluido=0 and numero_pedido IN (" & pedidos & ")", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
                End If
                If incluirPagamento = True Then
                    ' Grouping by numero_pedido returns one payment row per order.
                    dt_caixa_detalha = Me.utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_caixa_detalha WHERE numero_pedido IN (" & pedidos & ") group by numero_pedido", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
                End If
                ' Both child tables start as empty instances, so a disabled flag or an empty
                ' result adds neither a table nor a relation.
                If dt_pendurasAcumulado.Rows.Count > 0 Then
                    dt_pendurasAcumulado.TableName = "Produtos"
                    ds.Tables.Add(dt_pendurasAcumulado)

                    ' Links order and store through the converted integers. With createConstraints
                    ' False, no unique constraint is placed on the parent columns, so several
                    ' parent rows may share an order.
                    dr = New DataRelation("Produtos", New DataColumn() {ds.Tables("gw_penduras").Columns("numero_pedido_convert"), ds.Tables("gw_penduras").Columns("idloja_convert")}, New DataColumn() {ds.Tables("Produtos").Columns("numero_pedido_convert"), ds.Tables("Produtos").Columns("idloja_convert")}, False)

                    ds.Relations.Add(dr)
                End If

                If dt_caixa_detalha.Rows.Count > 0 Then
                    dt_caixa_detalha.TableName = "Formas Recebimento"
                    ds.Tables.Add(dt_caixa_detalha)

                    ' Payments are linked on the raw numero_pedido only, without the store.
                    dr = New DataRelation("Formas Recebimento", New DataColumn() {ds.Tables("gw_penduras").Columns("numero_pedido")}, New DataColumn() {ds.Tables("Formas Recebimento").Columns("numero_pedido")}, False)

                    ds.Relations.Add(dr)
                End If


            End If
            If campoAgrupamento = OpcaoAgrupamentoReccebimentosEnum.GERENCIADOR_WEB_FECHAMENTO Then
                dt_penduras.TableName = "gw_penduras"
                ' A DataSet will not remove a table that takes part in a relation, so the
                ' relations are cleared first. Removing the table then hands the caller a
                ' standalone table without the child tables.
                ds.Relations.Clear()
                ds.Tables.Remove(dt_penduras)
                Return dt_penduras
            Else
                Return ds.Tables("gw_penduras")
            End If


        Catch ex As Exception
            ' Callers receive a plain Exception that carries only the message of the original
            ' error.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Prepares a value for a single-quoted MySQL literal. Backslashes are doubled because MySQL
    ''' treats them as escapes by default, and quotes are doubled, so a'b becomes a''b. Nothing
    ''' becomes an empty string.
    ''' </summary>
    Private Shared Function EscapaValorSql(valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    Public Property HoraFinal As TimeSpan
        Get
            Return _horaFinal
        End Get
        Set(value As TimeSpan)
            _horaFinal = value
        End Set
    End Property

    Public Property HoraInicial As TimeSpan
        Get
            Return _horaInicial
        End Get
        Set(value As TimeSpan)
            _horaInicial = value
        End Set
    End Property

    Public Property DataFinal As Date
        Get
            Return _dataFinal
        End Get
        Set(value As Date)
            _dataFinal = value
        End Set
    End Property

    ''' <summary>
    ''' After an order-date load this returns the date joined to HoraInicial, because
    ''' CarregaPenduras writes the field.
    ''' </summary>
    Public Property DataInicial As Date
        Get
            Return _dataInicial
        End Get
        Set(value As Date)
            _dataInicial = value
        End Set
    End Property

    Public Property NumeroFechamento As Integer
        Get
            Return _numeroFechamento
        End Get
        Set(value As Integer)
            _numeroFechamento = value
        End Set
    End Property



    ''' <summary>
    ''' Pipe-separated store ids read by CarregaPenduras; GetTotal takes its own id argument.
    ''' </summary>
    Public Property IdLoja As String
        Get
            Return _idLoja
        End Get
        Set(value As String)
            _idLoja = value
        End Set
    End Property


End Class
