' Builds MySQL report queries over sales, discount, input-usage and pending-movement tables and
' returns each result as a DataTable, or a list of two tables for sector commissions. Filter
' values live in private fields that callers set through the properties before calling a query
' method. ComissaoPorSetor, InsumosVendidos and ProdutosVendidos also write some of those fields,
' so a later call on the same instance sees the new values. ProdutosVendidos is the central
' builder: a selection option picks the date, closing or order condition, a grouping option picks
' GROUP BY, ORDER BY and extra filters, and one clause per store id is joined with OR.
' ComissaoPorSetor runs ProdutosVendidos for per-attendant service totals and spreads them over
' the sectors read from gw_comissao_setor. Every query is sent as plain SQL text through
' utilitarios.RealizaConecaoMysqlDataTable, and string values are first passed through TextoSql.
Imports CytaRio
Imports GwEnum.Enuns

'RETORNA OS PRODUTOS VENDIDOS
Public Class cls_relatorios_produtos_vendidos
    ''' <summary>
    ''' Helper instance used for every query: RealizaConecaoMysqlDataTable runs the SQL text on the
    ''' LOCAL connection type and returns a DataTable, and FormataDataMysql and CalculaPorcentagem
    ''' are also taken from it.
    ''' </summary>
    Private utilitarios As New Funcoes

    ''' <summary>
    ''' Holds one store id or several joined by "|" (for example "3|5"). The report methods split it
    ''' and build one WHERE clause per id, while CarregaMovimentoPendente and CarregaTitulosEspera
    ''' use it whole. GetTotal takes its own store id argument instead.
    ''' </summary>
    Private _idLoja As String
    ''' <summary>
    ''' Closing number, compared with numero_abertura_caixa in ProdutosVendidos, numero_fechamento
    ''' in InsumosVendidos and pending movements, and numero_abertura in DescontosRealizadosManual.
    ''' The methods that require it reject zero or negative values before querying.
    ''' </summary>
    Private _numeroFechamento As Integer
    ''' <summary>
    ''' Read only by the GRUPO_SELECAO and GRUPO_E_SUBGRUPO_SELECAO groupings of ProdutosVendidos,
    ''' after TextoSql escaping.
    ''' </summary>
    Private _grupo As String
    ''' <summary>
    ''' Read only by the SUBGRUPO_SELECAO and GRUPO_E_SUBGRUPO_SELECAO groupings of
    ''' ProdutosVendidos.
    ''' </summary>
    Private _subGrupo As String
    ''' <summary>
    ''' Matched against the modulo column only by the MODULO_SELECAO grouping.
    ''' </summary>
    Private _modulo As String
    ''' <summary>
    ''' Matched against the periodo column only by the PERIODO_SELECAO grouping.
    ''' </summary>
    Private _periodo As String
    ''' <summary>
    ''' Compared with MySQL hour(datahora_pedido) by HORA_PEDIDO_SELECAO, so it should hold an hour
    ''' number such as "14". MySQL converts the quoted text to a number for that comparison.
    ''' </summary>
    Private _hora As String
    ''' <summary>
    ''' Matches codigo_atendente for ATENDENTE_SELECAO and COMISSAO_ATENDENTE_VENDAS_INDIVIDUAL. It
    ''' matches delivery_codigo_entregador for DELIVERY_TAXAS_CODIGO_ENTREGADOR_INDIVIDUAL, so the
    ''' same value acts as attendant or courier code depending on the grouping.
    ''' </summary>
    Private _codigoAtendente As Integer
    ''' <summary>
    ''' In InsumosVendidos it matches codigo_produto for CODIGO_PRODUTO_INSUMO_SELECAO and
    ''' codigo_produto_principal for CODIGO_PRODUTO_VENDA_SELECAO.
    ''' </summary>
    Private _codigoProduto As Integer
    ''' <summary>
    ''' Used only by the FORNECEDOR_SELECAO grouping of InsumosVendidos.
    ''' </summary>
    Private _codigoFornecedor As Integer
    ''' <summary>
    ''' Start of the date range. With the DATA_PEDIDO selection, InsumosVendidos and
    ''' ProdutosVendidos overwrite it with the date plus _horaInicial, so after such a call it
    ''' carries a time of day.
    ''' </summary>
    Private _dataInicial As Date
    Private _dataFinal As Date
    ''' <summary>
    ''' Time-of-day bounds, joined to the dates only by the DATA_PEDIDO selection. TimeSpan.ToString
    ''' yields text such as "08:00:00", which goes into the SQL as is.
    ''' </summary>
    Private _horaInicial As TimeSpan
    Private _horaFinal As TimeSpan
    ''' <summary>
    ''' Order number used by the DIVISAO_CONTA and NUMERO_PEDIDO_SELECAO selections of
    ''' ProdutosVendidos.
    ''' </summary>
    Private _numeroPedido As Long

    ''' <summary>
    ''' Must be set before calling ProdutosVendidos with an order-based selection, since that method
    ''' reads the field and takes no order argument for it.
    ''' </summary>
    Public Property NumeroPedido As Long
        Get
            Return _numeroPedido
        End Get
        Set(value As Long)
            _numeroPedido = value
        End Set
    End Property

    ''' <summary>
    ''' Together with HoraInicial, only takes effect for the DATA_PEDIDO selection; other selections
    ''' ignore the hours.
    ''' </summary>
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

    Public Property DataInicial As Date
        Get
            Return _dataInicial
        End Get
        Set(value As Date)
            _dataInicial = value
        End Set
    End Property

    Public Property CodigoFornecedor As Integer
        Get
            Return _codigoFornecedor
        End Get
        Set(value As Integer)
            _codigoFornecedor = value
        End Set
    End Property

    Public Property CodigoProduto As Integer
        Get
            Return _codigoProduto
        End Get
        Set(value As Integer)
            _codigoProduto = value
        End Set
    End Property

    Public Property CodigoAtendente As Integer
        Get
            Return _codigoAtendente
        End Get
        Set(value As Integer)
            _codigoAtendente = value
        End Set
    End Property

    Public Property Hora As String
        Get
            Return _hora
        End Get
        Set(value As String)
            _hora = value
        End Set
    End Property

    Public Property Periodo As String
        Get
            Return _periodo
        End Get
        Set(value As String)
            _periodo = value
        End Set
    End Property

    Public Property Modulo As String
        Get
            Return _modulo
        End Get
        Set(value As String)
            _modulo = value
        End Set
    End Property

    Public Property SubGrupo As String
        Get
            Return _subGrupo
        End Get
        Set(value As String)
            _subGrupo = value
        End Set
    End Property

    Public Property Grupo As String
        Get
            Return _grupo
        End Get
        Set(value As String)
            _grupo = value
        End Set
    End Property

    ''' <summary>
    ''' Needed by CarregaMovimentoPendente and by the NUMERO_FECHAMENTO selections, which throw when
    ''' it is zero or less.
    ''' </summary>
    Public Property NumeroFechamento As Integer
        Get
            Return _numeroFechamento
        End Get
        Set(value As Integer)
            _numeroFechamento = value
        End Set
    End Property

    ''' <summary>
    ''' Accepts the "|"-separated list described on the field. ComissaoPorSetor replaces whatever
    ''' was set here with its own store argument.
    ''' </summary>
    Public Property IdLoja As String
        Get
            Return _idLoja
        End Get
        Set(value As String)
            _idLoja = value
        End Set
    End Property

    ''' <summary>
    ''' Doubles each backslash and single quote so the value stays inside a quoted MySQL literal.
    ''' For example, O'Neil becomes O''Neil and a\b becomes a\\b. Nothing and empty strings come
    ''' back unchanged, and Nothing then joins the SQL text as an empty value.
    ''' </summary>
    Private Shared Function TextoSql(ByVal valor As String) As String
        If String.IsNullOrEmpty(valor) Then Return valor
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Returns two tables: the commission per registered sector on the total service, and the
    ''' commission per attendant for flagged sectors. The store id and dates are written into the
    ''' instance fields first because ProdutosVendidos reads only the fields. Hours for a
    ''' DATA_PEDIDO option must already have been set through the properties.
    ''' </summary>
    Public Function ComissaoPorSetor(ByVal idlojaRel As Long, OpcaoConsulta As OpcaoConsultaRelatorioVendas, ByVal dataInicialRel As Date, ByVal dataFinalRel As Date) As List(Of DataTable)
        Try
            Dim tabelaDados As New DataTable
            Dim tabelaComissao As New DataTable
            Dim tabelaComissaoAtendente As New DataTable
            Dim tabelaSetoresCadastro As New DataTable
            Dim token As New List(Of DataTable)
            Dim tabela As DataTable

            ' The result is passed as ProdutosVendidos' tabelaAcumulada argument.
            ' RESUMO_GERAL_CAIXA gives False and reads gw_vendas; every other option gives True
            ' and reads gw_vendas_acumulado.
            Dim opcaoResumoGeral As Boolean = IIf(OpcaoConsulta = OpcaoConsultaRelatorioVendas.RESUMO_GERAL_CAIXA, False, True)

            ' Accumulates the servico of every attendant row; each sector row then uses this same
            ' base amount.
            Dim totalServico As Decimal = 0
            tabelaDados.Columns.Add("setor", GetType(String))
            tabelaDados.TableName = "Base"
            tabelaDados.Rows.Add("Comissões por Setor")

            tabelaComissao = New DataTable
            tabelaComissaoAtendente = New DataTable

            tabelaComissao.Columns.Add("setor", GetType(String))
            tabelaComissao.Columns.Add("setorComissao", GetType(String))
            tabelaComissao.Columns.Add("servico", GetType(Decimal))
            tabelaComissao.Columns.Add("comissao_porcentagem", GetType(Decimal))
            tabelaComissao.Columns.Add("liquido", GetType(Decimal))

            tabelaDados.Rows.Add("Comissões por Setor Atendente")
            tabelaComissaoAtendente.Columns.Add("setor", GetType(String))
            tabelaComissaoAtendente.Columns.Add("nome_atendente", GetType(String))
            tabelaComissaoAtendente.Columns.Add("total", GetType(Decimal))
            tabelaComissaoAtendente.Columns.Add("servico", GetType(Decimal))
            tabelaComissaoAtendente.Columns.Add("comissao_porcentagem", GetType(Decimal))
            tabelaComissaoAtendente.Columns.Add("liquido", GetType(Decimal))
            tabelaComissaoAtendente.Columns.Add("codigo_atendente", GetType(Long))

            ' The Long argument is stored as text in _idLoja, so after this call the instance is
            ' bound to this single store for any later query.
            _idLoja = idlojaRel
            _dataInicial = dataInicialRel
            _dataFinal = dataFinalRel

            ' Grouping by codigo_atendente, with servico>0 and modulo other than DELIVERY, yields
            ' one row per attendant, where servico is that attendant's summed service. The call
            ' also turns off deleted items and observation items and uses no closing or order
            ' filter.
            tabela = ProdutosVendidos(OpcaoConsulta, opcaoAgrupamentoProdutosVendidos.COMISSAO_ATENDENTE_VENDAS, False, False, opcaoResumoGeral, True, "", 0, "")

            tabela.Columns.Add("setor", GetType(String))
            ' Example: two attendants with servico 30 and 20 give totalServico 50, which every
            ' sector row below shares.
            For i As Integer = 0 To tabela.Rows.Count - 1
                tabela.Rows(i).Item("setor") = "Comissões"
                totalServico += CDec(tabela.Rows(i).Item("servico"))
            Next
            tabela.TableName = "Comissões"

            ' Loads the store's active commission sectors, lowest valor first, and this order
            ' fixes the row order of both result tables. valor is read as a percentage in whole
            ' units.
            tabelaSetoresCadastro = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_comissao_setor where excluido=0 and idloja='" & TextoSql(IdLoja) & "' order by valor asc", TipoConexaoBancoDados.LOCAL, "", "evrafen")

            ' With no sectors, both result tables are still returned with their columns and no
            ' rows.
            If tabelaSetoresCadastro.Rows.Count > 0 Then
                For i As Long = 0 To tabelaSetoresCadastro.Rows.Count - 1
                    ' comissao_porcentagem is valor/100, so valor 10 gives 0.10. liquido is
                    ' utilitarios.CalculaPorcentagem of totalServico and the raw valor. The first
                    ' column is a constant section label, and setorComissao carries the sector
                    ' description.
                    tabelaComissao.Rows.Add("Comissões por Setor", tabelaSetoresCadastro.Rows(i).Item("descricao"), totalServico, tabelaSetoresCadastro.Rows(i).Item("valor") / 100, utilitarios.CalculaPorcentagem(totalServico, tabelaSetoresCadastro.Rows(i).Item("valor")))

                    'Caso seja a comissão independente pelo setor do garçom será repetido o drecord para todos os produtos vendido
                    If tabelaSetoresCadastro.Rows(i).Item("setor_belnonex") = 1 Then
                        ' For each sector flagged with setor_belnonex=1, every attendant row is
                        ' copied with that sector's rate, so two flagged sectors and three
                        ' attendants give six rows. Here the rate and liquido use each attendant's
                        ' own servico, not totalServico.
                        For j As Integer = 0 To tabela.Rows.Count - 1
                            tabelaComissaoAtendente.Rows.Add("Comissões por Setor Atendente", tabela.Rows(j).Item("nome_atendente"), tabela.Rows(j).Item("total"), tabela.Rows(j).Item("servico"), tabelaSetoresCadastro.Rows(i).Item("valor") / 100, utilitarios.CalculaPorcentagem(tabela.Rows(j).Item("servico"), tabelaSetoresCadastro.Rows(i).Item("valor")), tabela.Rows(j).Item("codigo_atendente"))
                        Next
                    End If

                Next
            End If

            tabelaComissaoAtendente.TableName = "Comissões por Setor Atendente"
            tabelaComissao.TableName = "Comissões por Setor"

            ' In the returned list, index 0 is the sector table and index 1 is the attendant
            ' table.
            token.Add(tabelaComissao)
            token.Add(tabelaComissaoAtendente)

            Return token

        Catch ex As Exception
            ' Rethrows the original exception with its type and stack trace intact, unlike the
            ' other methods here, which wrap only the message.
            Throw

        End Try

    End Function

    ''' <summary>
    ''' Reads the pending movement rows of one store for one closing. Both keys are checked before
    ''' any query runs. _idLoja must convert through CDbl to a number above zero, so a multi-store
    ''' value such as "3|5" fails the conversion and reaches the caller as an exception message.
    ''' </summary>
    Public Function CarregaMovimentoPendente() As DataTable
        Try
            Dim tabela As DataTable

            If CDbl(_idLoja) <= 0 Then
                Throw New Exception("Id da loja não foi informado!")
            ElseIf _numeroFechamento <= 0 Then
                Throw New Exception("Numero do fechamento não foi informado!")
            End If

            ' The store id is escaped, while the closing number is an Integer and is joined as
            ' digits inside quotes.
            tabela = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas_movimento_pendente where idloja='" & TextoSql(_idLoja) & "' and numero_fechamento='" & _numeroFechamento & "'", TipoConexaoBancoDados.LOCAL, "", "evrafen")

            Return tabela

        Catch ex As Exception
            ' Any failure, including a failed CDbl conversion or a database error, reaches the
            ' caller as a new plain Exception that carries only the original message. The inner
            ' exception and its stack trace are dropped.
            Throw New Exception(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Lists held orders of the store that are not settled (excluido=1, espera=1, baixa=0), one row
    ''' per numero_pedido with total_com_servico summed, oldest hold time first. _idLoja is neither
    ''' validated nor split here, so a "|"-separated value is compared whole.
    ''' </summary>
    Public Function CarregaTitulosEspera() As DataTable
        Try
            Return utilitarios.RealizaConecaoMysqlDataTable("select espera_identificacao,espera_datahora,sum(total_com_servico) as total_com_servico,numero_pedido,codigo_operador,nome_operador from gw_vendas where excluido=1 and espera=1 and baixa=0 And idloja='" & TextoSql(_idLoja) & "' group by numero_pedido order by espera_datahora asc", TipoConexaoBancoDados.LOCAL, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists manual discount records from gw_desconto_produto for the stores in _idLoja. Only
    ''' CODIGO_PRODUTO_INSUMO_SELECAO adds conditions: one row per id, ordered by order number, and
    ''' restricted to the current closing and to rows not excluded. Any other grouping value leaves
    ''' only the store filter, with no grouping or ordering.
    ''' </summary>
    Public Function DescontosRealizadosManual(ByVal campoSelecaoTb As OpcaoConsultaRelatorioVendas, opcaoAgrupamento As OpcaoInsumosVendidosAgrupadoEnum) As DataTable
        Try
            Dim condicao As String = ""
            Dim ordem As String = ""
            Dim arquivoAcesso() As String
            Dim wherePadrao As String = ""
            Dim tabela As DataTable
            Dim filtro As String = ""
            ' Rows are grouped by id, so sum(valor) covers a single row and equals that row's
            ' valor.
            Dim camposNaoAgrupados As String = "id,idloja,numero_pedido,codigo_cliente,tipo,digitado,sum(valor) as valor,datahora,excluido,codigo_operador,nome_operador,numero_caixa,numero_abertura,periodo,modulo,mesa,data_base,cod_gerente,nome_gerente,fechado,iddesconto_cadastro,descricaodesconto_cadastro,desconto_acrescimo,gravando"

            ' In VB a Nothing string compares equal to "", so an IdLoja that was never set is
            ' rejected here too.
            If _idLoja = "" Then Throw New Exception("Necessário informar a empresa!")

            arquivoAcesso = Split(_idLoja, "|", , CompareMethod.Binary)

            If arquivoAcesso.Length <= 0 Then
                Throw New Exception("Nenhum empresa informada!")
            End If

            ' Only the NUMERO_FECHAMENTO selection checks the closing number. For other
            ' selections, wherePadrao below still uses _numeroFechamento as it stands, which is 0
            ' when never set.
            Select Case campoSelecaoTb
                Case OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO
                    If _numeroFechamento <= 0 Then Throw New Exception("Numero Do fechamento não foi informado!")
            End Select

            Select Case opcaoAgrupamento

                Case OpcaoInsumosVendidosAgrupadoEnum.CODIGO_PRODUTO_INSUMO_SELECAO
                    condicao = " group by id"
                    ordem = " order by numero_pedido asc"
                    wherePadrao = " and numero_abertura='" & _numeroFechamento & "' and excluido=0"

            End Select

            ' Example with _idLoja "1|2" and closing 5: " idloja='1' and numero_abertura='5' and
            ' excluido=0 or(idloja='2' and numero_abertura='5' and excluido=0)". In SQL, AND binds
            ' tighter than OR, so the first store's conditions stay together without brackets.
            For I As Integer = 0 To arquivoAcesso.Length - 1
                If filtro = "" Then
                    filtro = " idloja='" & TextoSql(arquivoAcesso(I)) & "'" & wherePadrao
                Else
                    filtro = filtro & " or(idloja='" & TextoSql(arquivoAcesso(I)) & "'" & wherePadrao & ")"
                End If
            Next

            tabela = utilitarios.RealizaConecaoMysqlDataTable("Select " & camposNaoAgrupados & " from gw_desconto_produto where" & filtro & condicao & ordem, TipoConexaoBancoDados.LOCAL, "", "evrafen")

            Return tabela

        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Reports input usage from gw_produto_mov_insumos. The selection option picks an
    ''' order-datetime, system-date or closing condition. The grouping option picks GROUP BY,
    ''' descending order by total, and an optional product or supplier filter.
    ''' </summary>
    Public Function InsumosVendidos(ByVal campoSelecaoTb As OpcaoConsultaRelatorioVendas, opcaoAgrupamento As OpcaoInsumosVendidosAgrupadoEnum) As DataTable
        Try
            Dim condicao As String = ""
            Dim ordem As String = ""
            Dim opcaoParametros As String = ""
            Dim arquivoAcesso() As String
            Dim wherePadrao As String = ""
            Dim tabela As DataTable
            Dim filtro As String = ""
            ' ((total / total_principal) * 100) / 100 reduces to total / total_principal; for
            ' example, total 2 over total_principal 8 gives 0.25. qtd, total, qtd_principal and
            ' total_principal are summed per group.
            Dim camposNaoAgrupados As String = "idloja,fantasia_empresa,razao_empresa,codigo_operador,nome_operador,codigo_atendente,nome_atendente,datahora,data_base,numero_caixa,numero_fechamento,codigo_produto,nome_produto,sum(qtd) as qtd,und,grupo,subgrupo,periodo,modulo,plano1,plano2,plano3,plano4,valor_compra,sum(total) as total,fantasia_fornecedor,razao_fornecedor,cnpj_fornecedor,data_ultima_compra,numero_controle_compra,codigo_fornecedor,codigo_produto_principal,nome_produto_principal,sum(qtd_principal) as qtd_principal,und_principal,sum(total_principal) as total_principal,numero_pedido,((total / total_principal) * 100) / 100 as porcentagemCusto"

            If _idLoja = "" Then Throw New Exception("Necessário informar a empresa!")

            arquivoAcesso = Split(_idLoja, "|", , CompareMethod.Binary)

            If arquivoAcesso.Length <= 0 Then
                Throw New Exception("Nenhum empresa informada!")
            End If

            Select Case campoSelecaoTb
                Case OpcaoConsultaRelatorioVendas.DATA_PEDIDO
                    ' The date part is joined with the time text and converted back to Date, so a
                    ' start time of 08:00:00 makes _dataInicial that day at 08:00. .Date drops any
                    ' earlier time first, so repeating the call gives the same value, and the
                    ' change stays in the field after the method returns.
                    _dataInicial = _dataInicial.Date & " " & _horaInicial.ToString
                    _dataFinal = _dataFinal.Date & " " & _horaFinal.ToString

                    ' The comparison runs after the times are joined, so a same-day range from
                    ' 18:00:00 to 02:00:00 is rejected even though the dates are equal.
                    If _dataInicial > _dataFinal Then
                        Throw New Exception("Data inicial superior a data final!")
                    End If
                    ' Both bounds are inclusive. The time text is appended to FormataDataMysql of
                    ' the date part only, so the time comes from the TimeSpan fields rather than
                    ' from the Date.
                    opcaoParametros = " And datahora>='" & utilitarios.FormataDataMysql(_dataInicial.Date) & " " & _horaInicial.ToString & "' and datahora<='" & utilitarios.FormataDataMysql(_dataFinal.Date) & " " & _horaFinal.ToString & "'"

                Case OpcaoConsultaRelatorioVendas.DATA_SISTEMA
                    If _dataInicial > _dataFinal Then
                        Throw New Exception("Data inicial superior a data final!")
                    End If
                    ' Uses the full field values, which may already carry a time from an earlier
                    ' DATA_PEDIDO call on this instance, because that case writes the time into
                    ' the fields.
                    opcaoParametros = " and data_base>='" & utilitarios.FormataDataMysql(_dataInicial) & "' and data_base<='" & utilitarios.FormataDataMysql(_dataFinal) & "'"

                Case OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO
                    If _numeroFechamento <= 0 Then Throw New Exception("Numero Do fechamento não foi informado!")
                    opcaoParametros = " and numero_fechamento='" & _numeroFechamento & "'"

            End Select

            ' SELECAO options also filter by _codigoProduto or _codigoFornecedor, while LISTAGEM
            ' and AGRUPADO options change only the grouping columns. A value matched by no case
            ' leaves condicao and ordem empty, so the sum() columns collapse the result into a
            ' single row.
            Select Case opcaoAgrupamento

                Case OpcaoInsumosVendidosAgrupadoEnum.CODIGO_PRODUTO_INSUMO_SELECAO
                    condicao = " group by codigo_produto"
                    ordem = " order by total desc"
                    wherePadrao = " and codigo_produto='" & _codigoProduto & "'"

                Case OpcaoInsumosVendidosAgrupadoEnum.CODIGO_PRODUTO_VENDA_SELECAO
                    condicao = " group by codigo_produto_principal"
                    ordem = " order by total desc"
                    wherePadrao = " and codigo_produto_principal='" & _codigoProduto & "'"

                Case OpcaoInsumosVendidosAgrupadoEnum.FORNECEDOR_SELECAO
                    condicao = " group by codigo_produto"
                    ordem = " order by total desc"
                    wherePadrao = " and codigo_fornecedor='" & _codigoFornecedor & "'"

                Case OpcaoInsumosVendidosAgrupadoEnum.CODIGO_PRODUTO_INSUMO_LISTAGEM
                    condicao = " group by codigo_produto_principal"
                    ordem = " order by total desc"

                Case OpcaoInsumosVendidosAgrupadoEnum.CODIGO_PRODUTO_VENDA_AGRUPADO
                    condicao = " group by codigo_produto_principal"
                    ordem = " order by total desc"

                Case OpcaoInsumosVendidosAgrupadoEnum.CODIGO_PRODUTO_VENDA_LISTAGEM
                    condicao = " group by codigo_produto_principal,codigo_produto"
                    ordem = " order by total desc"

                Case OpcaoInsumosVendidosAgrupadoEnum.CODIGO_PRODUTO_INSUMO_AGRUPADO
                    condicao = " group by codigo_produto"
                    ordem = " order by total desc"

                Case OpcaoInsumosVendidosAgrupadoEnum.FORNECEDOR_AGRUPADO
                    condicao = " group by codigo_fornecedor"
                    ordem = " order by total desc"

                Case OpcaoInsumosVendidosAgrupadoEnum.FORNECEDOR_LISTAGEM
                    condicao = " group by codigo_fornecedor,codigo_produto"
                    ordem = " order by total desc"

            End Select

            ' The WHERE text is assembled here in this order: store id, then the grouping filter,
            ' then the date or closing condition.
            For I As Integer = 0 To arquivoAcesso.Length - 1
                If filtro = "" Then
                    filtro = " where idloja='" & TextoSql(arquivoAcesso(I)) & "'" & wherePadrao & opcaoParametros
                End If
            Next

            ' The final query is "Select <columns> from gw_produto_mov_insumos where ... group by
            ' ... order by total desc".
            tabela = utilitarios.RealizaConecaoMysqlDataTable("Select " & camposNaoAgrupados & " from gw_produto_mov_insumos " & filtro & condicao & ordem, TipoConexaoBancoDados.LOCAL, "", "evrafen")

            Return tabela

        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Sums one chosen measure over settled, not-deleted rows of gw_vendas_acumulado for one store,
    ''' with data_base_abertura between the two dates inclusive. It takes the store id as an
    ''' argument instead of reading _idLoja, so it neither reads nor changes the instance fields.
    ''' </summary>
    Public Function GetTotal(ByVal campoCalculo As GwEnum.Enuns.CampoCalculo, ByVal idLoja As Integer, ByVal dataInicial As Date, ByVal dataFinal As Date) As Decimal
        Try
            Dim campoTotal As String = ""
            Dim tabela As DataTable
            Dim filtroAdicional As String = ""

            ' The _LIQUIDA options subtract discount: subtotal 100, acrescimo 10 and desconto 5
            ' give 110 for the plain option and 105 for the liquid one. Product options require
            ' produto_servico='1'; the others require produto_servico='0' plus ecf_iptt 'T' or
            ' 'P'.
            Select Case campoCalculo
                Case GwEnum.Enuns.CampoCalculo.OPCAO_CUPOM_PRODUTO_SOMA_OPERACAO
                    campoTotal = "sum(subtotal + acrescimo) as total"
                    filtroAdicional = " and produto_servico ='1'"
                Case GwEnum.Enuns.CampoCalculo.OPCAO_CUPOM_PRODUTO_SOMA_OPERACAO_LIQUIDA
                    campoTotal = "sum(subtotal + acrescimo) - sum(desconto) as total"
                    filtroAdicional = " and produto_servico ='1'"

                Case GwEnum.Enuns.CampoCalculo.OPCAO_CUPOM_NAO_FISCAL_TOTAL_SOMA_OPERACAO
                    campoTotal = "sum(subtotal + acrescimo) as total"
                    filtroAdicional = " and ecf_iptt ='T' and produto_servico ='0'"
                Case GwEnum.Enuns.CampoCalculo.OPCAO_CUPOM_NAO_FISCAL_TOTAL_SOMA_OPERACAO_LIQUIDA
                    campoTotal = "sum(subtotal + acrescimo) - sum(desconto) as total"
                    filtroAdicional = " and ecf_iptt ='T' and produto_servico ='0'"

                Case GwEnum.Enuns.CampoCalculo.OPCAO_CUPOM_NAO_FISCAL_PARCIAL_SOMA_OPERACAO
                    campoTotal = "sum(subtotal + acrescimo) as total"
                    filtroAdicional = " and ecf_iptt ='P' and produto_servico ='0'"

                ' Unlike the other _LIQUIDA options, this one sums the stored total column instead
                ' of computing subtotal + acrescimo - desconto.
                Case GwEnum.Enuns.CampoCalculo.OPCAO_CUPOM_NAO_FISCAL_PARCIAL_SOMA_OPERACAO_LIQUIDA
                    campoTotal = "sum(total) as total"
                    filtroAdicional = " and ecf_iptt ='P' and produto_servico ='0'"

                ' Adds servico on top of subtotal and acrescimo, with no modulo or produto_servico
                ' filter.
                Case GwEnum.Enuns.CampoCalculo.SERVICO_COM_PRODUTO
                    campoTotal = "sum(subtotal + acrescimo + servico) as total"

                Case GwEnum.Enuns.CampoCalculo.SUBTOTAL
                    campoTotal = "sum(subtotal) as total"

                Case GwEnum.Enuns.CampoCalculo.ACRESCIMO
                    campoTotal = "sum(acrescimo) as total"

                Case GwEnum.Enuns.CampoCalculo.DESCONTO
                    campoTotal = "sum(desconto) as total"

                Case GwEnum.Enuns.CampoCalculo.TOTAL
                    campoTotal = "sum(total) as total"

                ' SERVICO and SERVICO_DELIVERY use opposite modulo tests, so together they split
                ' the service amount between non-delivery and delivery rows.
                Case GwEnum.Enuns.CampoCalculo.SERVICO
                    campoTotal = "sum(servico) as total"
                    filtroAdicional = " and modulo<>'DELIVERY'"

                Case GwEnum.Enuns.CampoCalculo.SERVICO_DELIVERY
                    campoTotal = "sum(servico) as total"
                    filtroAdicional = " and modulo='DELIVERY'"

                ' TOTAL_COM_SERVICO reads a stored column, while TOTAL and TOTAL_SEM_SERVICO both
                ' build the same sum(total).
                Case GwEnum.Enuns.CampoCalculo.TOTAL_COM_SERVICO
                    campoTotal = "sum(total_com_servico) as total"

                Case GwEnum.Enuns.CampoCalculo.TOTAL_SEM_SERVICO
                    campoTotal = "sum(total) as total"

            End Select

            tabela = utilitarios.RealizaConecaoMysqlDataTable("select " & campoTotal & " from gw_vendas_acumulado where baixa=1 and excluido=0 And idloja='" & idLoja & "' and data_base_abertura>='" & utilitarios.FormataDataMysql(dataInicial) & "' and data_base_abertura<='" & utilitarios.FormataDataMysql(dataFinal) & "'" & filtroAdicional, TipoConexaoBancoDados.LOCAL, "", "evrafen")

            ' A SUM without GROUP BY returns one row even when nothing matches, with total set to
            ' NULL; that DBNull is turned into 0. A non-null value is converted to Decimal
            ' implicitly on return.
            If tabela.Rows.Count = 0 Then
                Return 0
            ElseIf IsDBNull(tabela.Rows(0).Item("total")) = False Then
                Return tabela.Rows(0).Item("total")
            Else
                Return 0
            End If

        Catch ex As Exception
            ' Throw ex rethrows the same exception object, but .NET restarts its stack trace at
            ' this line.
            Throw ex

        End Try

    End Function

    ''' <summary>
    ''' Reads gw_vendas_acumulado, or gw_vendas when tabelaAcumulada is False. campoSelecaoTb picks
    ''' the base condition, and opcaoAgrupamento picks grouping, ordering and extra filters.
    ''' produtoExcluidos switches to deleted items. exibirSomenteVendaVinculadaComCliente matters
    ''' only for client groupings, numeroFechamentoFiltro only for the cash-summary selections, and
    ''' codigoAtendente only for ATENDENTE_NUMERO_PEDIDO. numeroPedidoSelecao is a "|" list of
    ''' orders.
    ''' </summary>
    Public Function ProdutosVendidos(ByVal campoSelecaoTb As OpcaoConsultaRelatorioVendas, ByVal opcaoAgrupamento As opcaoAgrupamentoProdutosVendidos, Optional produtoExcluidos As Boolean = False, Optional exibirSomenteVendaVinculadaComCliente As Boolean = False, Optional ByVal tabelaAcumulada As Boolean = True, Optional ByVal naoExibirProdutoObservacao As Boolean = True, Optional ByVal numeroFechamentoFiltro As String = "", Optional ByVal codigoAtendente As Long = 0, Optional ByVal numeroPedidoSelecao As String = "") As DataTable

        Try
            Dim tabela As New DataTable
            Dim condicao As String = ""
            Dim ordem As String = ""
            Dim opcaoParametros As String = ""
            Dim arquivoAcesso() As String
            Dim wherePadrao As String = ""
            Dim filtro As String = ""
            Dim opcaoExcluido As String = ""
            Dim selectDuplicarSemAgrupamento As String = ""
            ' The " where " is part of this string, so the filter text is appended directly, and
            ' the porcentagem subquery reuses the same text.
            Dim tabeladestino As String = "gw_vendas_acumulado where "
            ' Numeric columns wrapped in sum() are totalled per group; other columns come from a
            ' row of the group. Examples: atendenteComCodigo gives "<name> id: 7", horaCompleta
            ' gives "14:00 as 14:59", DiaSimples maps WEEKDAY 0 to 'Seg' through 6 to 'Dom', and
            ' couvert is 120 over 4 people, giving 30. fechada_datahora_vazia holds a formatted
            ' time only when fechada_operador is not empty.
            Dim camposAgrupados As String = "idloja,fantasia,razao,codigo_operador,nome_operador,codigo_atendente,nome_atendente,CAST(concat(nome_atendente,' id: ',codigo_atendente) as char) as atendenteComCodigo,codigo_gerente,nome_gerente,setor_lancamento,modulo,periodo,baixa,pedido_finalizado,numero_caixa,numero_pedido,numero_abertura_caixa,numero_cupom_baixa,numero_item,numero_terminal_lancamento,excluido,numero_mesa,senha_pedido,datahora_pedido,datahora_base_abertura,data_base_abertura,datahora_exclusao,motivo_exclusao,codigo_produto,descricao_produto,observacao_pedido,grupo,subgrupo,unidade_venda,unidade_compra,plano1,plano2,plano3,plano4,plano1_compra,plano2_compra,plano3_compra,plano4_compra,local_impressao,ecf_tributo,ecf_aliquota,ecf_iat,ecf_iptt,grupo_fiscal,cfop,origem_mercadoria,codigo_ncm,codigo_cest,texto_fiscal,emissor_fiscal,emissor_numero_doc,emissor_datahora,emissor_data_base,valor_unitario,sum(quantidade) as quantidade,sum(subtotal) as subtotal,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(total) as total,sum(desconto_automatico) as desconto_automatico,sum(acrescimo_automatico) as acrescimo_automatico,sum(servico) as servico,sum(total_com_servico) as total_com_servico,tipo_produto,principal_id,montagem_id,obrigatorio_id,adicionais_id,quantidade_texto,titulo_especial,sum(numero_pessoas) as numero_pessoas,espera,espera_identificacao,espera_datahora,espera_codigo_operador,espera_nome_operador,codigo_cliente,nome_cliente,sobrenome_cliente,nome_completo_cliente,endereco,endereco_numero,bairro,cidade,obs_endereco,ddd,telefone,cpf_cnpj,mesa,posicao,sum(custo) as custo,sum(lucro_prejuizo) as lucro_prejuizo,setor_impressao,impressao,impressao_log,servico_percentual,impressao_qtd,year(datahora_pedido) as anoPedido,month(datahora_pedido) as mesPedido,day(datahora_pedido) as diaPedido,hour(datahora_pedido) as horaPedido,CAST(concat(hour(datahora_pedido),':00') as char) as horaInicial,CAST(concat(hour(datahora_pedido),':59') as char) as horaFinal,CAST(concat(hour(datahora_pedido),':00',' as ',hour(datahora_pedido),':59') as char) as horaCompleta, (sum(desconto) - sum(desconto_automatico)) as desconto_manual_calculo,CAST(concat(nome_completo_cliente,' id: ',codigo_cliente) as char) as nomeClienteComCodigo,((lucro_prejuizo / custo) * 100) / 100 as porcentagemCmv,sum(desconto_manual) as desconto_manual,desconto_tipo,(desconto_valor_digitado / 100) as desconto_valor_digitado,desconto_codigo_operador,desconto_nome_operador,desconto_codigo_gerente,desconto_id_cadastro,desconto_acrescimo,desconto_nome_gerente,desconto_grupo,desconto_motivo,desconto_data_base,desconto_datahora,(sum(total) / sum(numero_pessoas)) as couvert,CAST(concat(year(datahora_pedido),'-',month(datahora_pedido),'-',day(datahora_pedido) ) as char) as dataPedido,year(data_base_abertura) as anoSistema,month(data_base_abertura) as mesSistema,concat(Upper(substr(MONTHNAME(data_base_abertura), 1,1)), lower(substr(MONTHNAME(data_base_abertura), 2,length(MONTHNAME(data_base_abertura))))) as mesTextoSistema,day(data_base_abertura) as diaSistema,CAST(concat(day(data_base_abertura),'/',month(data_base_abertura),'/',year(data_base_abertura) ) as char) as dataSistemaTexto,delivery_codigo_entregador,delivery_nome_entregador,CONVERT(CONCAT(ELT(MONTH(data_base_abertura), 'Jan', 'Fev', 'Mar', 'Abr', 'Mai', 'Jun', 'Jul', 'Ago', 'Set', 'Out', 'Nov', 'Dez'), '/', YEAR(data_base_abertura)),CHAR) as mesTextoAno,CONVERT((CASE WEEKDAY(data_base_abertura) when 0 then 'Seg' when 1 then 'Ter' when 2 then 'Qua' when 3 then 'Qui' when 4 then 'Sex' when 5 then 'Sáb' when 6 then 'Dom' END),CHAR) AS DiaSimples,CONVERT(concat((CASE WEEKDAY(data_base_abertura) when 0 then 'Seg' when 1 then 'Ter' when 2 then 'Qua' when 3 then 'Qui' when 4 then 'Sex' when 5 then 'Sáb' when 6 then 'Dom' END),'(',day(data_base_abertura),')'),CHAR) AS DiaSimplesMes,sum(subtotal) / sum(quantidade) as valor_unitario_media,mesa_agrupamento_numero_pedido,mesa_agrupamento,id,codigo_barras,fechada,fechada_datahora,fechada_operador,convert(if(fechada_operador<>'',date_format(fechada_datahora,'%d/%m/%Y %H:%i:%s'),''),char) as fechada_datahora_vazia,local_pedido"

            ' A Nothing IdLoja also compares equal to "" and is rejected.
            If _idLoja = "" Then Throw New Exception("Id da empresa não foi informado!")

            arquivoAcesso = Split(_idLoja, "|", , CompareMethod.Binary)

            If arquivoAcesso.Length <= 0 Then
                Throw New Exception("Nenhum empresa informada!")
            End If

            ' Switches from the accumulated table to the live sales table, keeping the trailing "
            ' where ".
            If tabelaAcumulada = False Then
                tabeladestino = "gw_vendas where "
            End If

            ' Without the flag, only live settled rows count (excluido=0 and baixa=1). With it,
            ' the query takes deleted rows except those removed while the item was being entered.
            ' Several selection and grouping cases below overwrite this value.
            If produtoExcluidos Then
                opcaoExcluido = "excluido=1 and motivo_exclusao<>'EXCLUSÃO NO LANÇAMENTO DO PRODUTO'"
            Else
                opcaoExcluido = "excluido=0 And baixa=1"
            End If

            ' NUMERO_PEDIDO_CODIGO_PRODUTO adds nothing here. DIVISAO_CONTA also drops items with
            ' zero or negative total.
            Select Case campoSelecaoTb
                Case OpcaoConsultaRelatorioVendas.NUMERO_PEDIDO_CODIGO_PRODUTO
                Case OpcaoConsultaRelatorioVendas.DIVISAO_CONTA
                    wherePadrao = " and numero_pedido='" & _numeroPedido & "' and total>0"
                Case OpcaoConsultaRelatorioVendas.NUMERO_PEDIDO_SELECAO
                    wherePadrao = " and numero_pedido='" & _numeroPedido & "'"
                ' opcaoExcluido becomes excluido=0 alone, so settled and unsettled rows both
                ' count. For numeroFechamentoFiltro, "12" restricts to closing 12, while "", "abc"
                ' or "0" leave the closing open.
                Case OpcaoConsultaRelatorioVendas.RESUMO_GERAL_CAIXA_TODAS
                    'Estas seriam as vendas ja baixadas existentes e também os titulos pendentes
                    wherePadrao = ""

                    If String.IsNullOrEmpty(numeroFechamentoFiltro) = False Then
                        If IsNumeric(numeroFechamentoFiltro) Then
                            If CInt(numeroFechamentoFiltro) > 0 Then
                                wherePadrao = " and numero_abertura_caixa='" & numeroFechamentoFiltro & "'"
                            End If
                        End If
                    End If

                    opcaoExcluido = "excluido=0"

                Case OpcaoConsultaRelatorioVendas.RESUMO_GERAL_CAIXA_PENDENTE
                    'Estas seriam as vendas ja baixadas existentes e também os titulos pendentes
                    wherePadrao = ""

                    If String.IsNullOrEmpty(numeroFechamentoFiltro) = False Then
                        If IsNumeric(numeroFechamentoFiltro) Then
                            If CInt(numeroFechamentoFiltro) > 0 Then
                                wherePadrao = " and numero_abertura_caixa='" & numeroFechamentoFiltro & "'"
                            End If
                        End If
                    End If
                    ' Keeps only unsettled rows. A grouping case below that assigns
                    ' opcaoParametros replaces this " and baixa=0", while cases that set only
                    ' condicao and ordem keep it.
                    opcaoParametros = " and baixa=0"
                    opcaoExcluido = "excluido=0"

                ' Unlike the two cases above, this one leaves opcaoExcluido as chosen from
                ' produtoExcluidos, so by default only settled rows count.
                Case OpcaoConsultaRelatorioVendas.RESUMO_GERAL_CAIXA
                    'Estas seriam as vendas ja baixadas existentes e também os titulos pendentes
                    wherePadrao = ""

                    If String.IsNullOrEmpty(numeroFechamentoFiltro) = False Then
                        If IsNumeric(numeroFechamentoFiltro) Then
                            If CInt(numeroFechamentoFiltro) > 0 Then
                                wherePadrao = " and numero_abertura_caixa='" & numeroFechamentoFiltro & "'"
                            End If
                        End If
                    End If


                ' Same joining of date and time as in InsumosVendidos, and the joined values
                ' likewise stay in the fields after the call.
                Case OpcaoConsultaRelatorioVendas.DATA_PEDIDO
                    _dataInicial = _dataInicial.Date & " " & _horaInicial.ToString
                    _dataFinal = _dataFinal.Date & " " & _horaFinal.ToString

                    If _dataInicial > _dataFinal Then
                        Throw New Exception("Data inicial superior a data final!")
                    End If
                    wherePadrao = " And datahora_pedido>='" & utilitarios.FormataDataMysql(_dataInicial.Date) & " " & _horaInicial.ToString & "' and datahora_pedido<='" & utilitarios.FormataDataMysql(_dataFinal.Date) & " " & _horaFinal.ToString & "'"

                Case OpcaoConsultaRelatorioVendas.DATA_SISTEMA
                    If _dataInicial > _dataFinal Then
                        Throw New Exception("Data inicial superior a data final!")
                    End If
                    ' Whole-day range on the system date, with both ends inclusive.
                    wherePadrao = " and data_base_abertura>='" & utilitarios.FormataDataMysql(_dataInicial) & "' and data_base_abertura<='" & utilitarios.FormataDataMysql(_dataFinal) & "'"

                Case OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO
                    If _numeroFechamento <= 0 Then Throw New Exception("Numero Do fechamento não foi informado!")
                    wherePadrao = " and numero_abertura_caixa='" & _numeroFechamento & "'"
            End Select

            ' Each case sets condicao (GROUP BY) and ordem. Some also assign opcaoParametros,
            ' replacing any value set by the selection above. The exclusion-report cases force
            ' opcaoExcluido to excluido=1 whatever produtoExcluidos says. A value matched by no
            ' case leaves both empty, so the sums collapse the result into one row.
            Select Case opcaoAgrupamento

                Case opcaoAgrupamentoProdutosVendidos.NUMERO_PEDIDO_CODIGO_PRODUTO
                    condicao = " group by codigo_produto"
                    ordem = " order by total asc"

                Case opcaoAgrupamentoProdutosVendidos.PORTARIA_LISTAGEM_AGRUPADA
                    condicao = " group by codigo_cliente"
                    ordem = " order by total asc"
                    ' Restricts to the CARTAO module and gives one row per client code.
                    opcaoParametros = " and modulo = 'CARTAO'"

                Case opcaoAgrupamentoProdutosVendidos.SEM_AGRUPAMENTO
                    'Este modelo esta apenas duplicação a produção dos produtos vendidos no formato anterior a ALTERAÇÃO PARA NÃO RISCO NO FATURAMENTO
                    condicao = " group by id"
                    ordem = " order by total asc"

                Case opcaoAgrupamentoProdutosVendidos.EMPRESA_LISTAGEM
                    'Este modelo esta apenas duplicação a produção dos produtos vendidos no formato anterior a ALTERAÇÃO PARA NÃO RISCO NO FATURAMENTO
                    condicao = " group by idloja,codigo_produto"
                    ordem = " order by total asc"

                Case opcaoAgrupamentoProdutosVendidos.EMPRESA_AGRUPADO
                    'Este modelo esta apenas duplicação a produção dos produtos vendidos no formato anterior a ALTERAÇÃO PARA NÃO RISCO NO FATURAMENTO
                    condicao = " group by idloja"
                    ordem = " order by total asc"

                Case opcaoAgrupamentoProdutosVendidos.EMPRESA_LISTAGEM_ANO_MES
                    'Este modelo esta apenas duplicação a produção dos produtos vendidos no formato anterior a ALTERAÇÃO PARA NÃO RISCO NO FATURAMENTO
                    condicao = " group by anoPedido,mesPedido,idloja,codigo_produto"
                    ordem = " order by anoPedido asc, mesPedido asc"

                Case opcaoAgrupamentoProdutosVendidos.EMPRESA_AGRUPADO_ANO_MES
                    'Este modelo esta apenas duplicação a produção dos produtos vendidos no formato anterior a ALTERAÇÃO PARA NÃO RISCO NO FATURAMENTO
                    condicao = " group by anoPedido,mesPedido,idloja"
                    ordem = " order by anoPedido asc, mesPedido asc"

                Case opcaoAgrupamentoProdutosVendidos.PLANO_CONTA_AGRUPADO
                    'Este modelo esta apenas duplicação a produção dos produtos vendidos no formato anterior a ALTERAÇÃO PARA NÃO RISCO NO FATURAMENTO
                    condicao = " group by plano1,plano2,plano3,plano4"
                    ordem = " order by plano1 asc"

                Case opcaoAgrupamentoProdutosVendidos.PLANO_CONTA_LISTAGEM
                    'Este modelo esta apenas duplicação a produção dos produtos vendidos no formato anterior a ALTERAÇÃO PARA NÃO RISCO NO FATURAMENTO
                    condicao = " group by plano1,plano2,plano3,plano4,codigo_produto"
                    ordem = " order by plano1 asc"

                Case opcaoAgrupamentoProdutosVendidos.SETOR_LANCAMENTO_AGRUPADO
                    'Este modelo esta apenas duplicação a produção dos produtos vendidos no formato anterior a ALTERAÇÃO PARA NÃO RISCO NO FATURAMENTO
                    condicao = " group by setor_lancamento"
                    ordem = " order by total asc"

                Case opcaoAgrupamentoProdutosVendidos.SETOR_LANCAMENTO_LISTAGEM
                    'Este modelo esta apenas duplicação a produção dos produtos vendidos no formato anterior a ALTERAÇÃO PARA NÃO RISCO NO FATURAMENTO
                    condicao = " group by setor_lancamento,codigo_produto"
                    ordem = " order by setor_lancamento asc"

                Case opcaoAgrupamentoProdutosVendidos.NUMERO_FECHAMENTO_AGRUPADO
                    'Este modelo esta apenas duplicação a produção dos produtos vendidos no formato anterior a ALTERAÇÃO PARA NÃO RISCO NO FATURAMENTO
                    condicao = " group by numero_abertura_caixa"
                    ordem = " order by numero_abertura_caixa asc"

                Case opcaoAgrupamentoProdutosVendidos.NUMERO_FECHAMENTO_LISTAGEM
                    'Este modelo esta apenas duplicação a produção dos produtos vendidos no formato anterior a ALTERAÇÃO PARA NÃO RISCO NO FATURAMENTO
                    condicao = " group by numero_abertura_caixa,codigo_produto"
                    ordem = " order by numero_abertura_caixa asc"

                Case opcaoAgrupamentoProdutosVendidos.NUMERO_CAIXA_AGRUPADO
                    condicao = " group by numero_caixa"
                    ordem = " order by numero_caixa asc"

                Case opcaoAgrupamentoProdutosVendidos.NUMERO_CAIXA_LISTAGEM
                    condicao = " group by numero_caixa,codigo_produto"
                    ordem = " order by numero_caixa asc"

                Case opcaoAgrupamentoProdutosVendidos.ATENDENTE_NUMERO_PEDIDO

                    condicao = " group by numero_pedido"
                    ordem = " order by numero_pedido asc"
                    ' Reads the codigoAtendente parameter, not the CodigoAtendente property. Only
                    ' orders with service outside delivery count, one row per order.
                    opcaoParametros = " and codigo_atendente='" & codigoAtendente & "' and servico>0 and modulo<>'DELIVERY'"

                Case opcaoAgrupamentoProdutosVendidos.NUMERO_PEDIDO

                    condicao = " group by numero_pedido"
                    ordem = " order by numero_pedido asc"

                Case opcaoAgrupamentoProdutosVendidos.VENDAS_POR_LOCAL_PEDIDO
                    'Este modelo apresenta os lugares onde foram lancados os pedido,garçom,balcão,pdv,mesa....
                    condicao = " group by local_pedido,codigo_produto"
                    ordem = " order by local_pedido asc"

                Case opcaoAgrupamentoProdutosVendidos.DELIVERY_TAXAS_CODIGO_ENTREGADOR_AGRUPADO

                    condicao = " group by delivery_codigo_entregador"
                    ordem = " order by servico desc"
                    opcaoParametros = " and modulo = 'DELIVERY'"

                Case opcaoAgrupamentoProdutosVendidos.DELIVERY_TAXAS_CODIGO_ENTREGADOR_INDIVIDUAL

                    condicao = " group by delivery_codigo_entregador,numero_pedido"
                    ordem = " order by servico desc"
                    ' Here _codigoAtendente is compared with delivery_codigo_entregador, giving
                    ' one row per order delivered by that courier with a service fee.
                    opcaoParametros = " and servico > 0 and modulo = 'DELIVERY' and delivery_codigo_entregador='" & _codigoAtendente & "'"

                Case opcaoAgrupamentoProdutosVendidos.DELIVERY_TAXAS_CODIGO_ENTREGADOR_TODOS

                    condicao = " group by delivery_codigo_entregador,numero_pedido"
                    ordem = " order by servico desc"
                    opcaoParametros = " and modulo = 'DELIVERY'"
                    ' Replacing opcaoExcluido drops baixa=1, so unsettled delivery orders count as
                    ' well.
                    opcaoExcluido = "excluido=0"

                Case opcaoAgrupamentoProdutosVendidos.DELIVERY_TAXAS_CODIGO_ENTREGADOR

                    condicao = " group by delivery_codigo_entregador,numero_pedido"
                    ordem = " order by servico desc"
                    opcaoParametros = " and modulo = 'DELIVERY'"

                ' Returns raw rows: all columns, no grouping, ordered by id. With opcaoExcluido
                ' empty, the filter has no excluido or baixa condition, and the porcentagem column
                ' is not appended for this option.
                Case opcaoAgrupamentoProdutosVendidos.ENVIO_FECHAMENTO_CAIXA
                    camposAgrupados = " * "
                    opcaoExcluido = ""
                    ordem = " order by id asc"
                    condicao = ""

                Case opcaoAgrupamentoProdutosVendidos.COMISSAO_ATENDENTE_VENDAS_INDIVIDUAL

                    condicao = " group by codigo_atendente"
                    ordem = " order by servico desc"
                    opcaoParametros = " and servico > 0 and modulo <> 'DELIVERY' and codigo_atendente='" & _codigoAtendente & "'"

                Case opcaoAgrupamentoProdutosVendidos.COMISSAO_ATENDENTE_VENDAS

                    condicao = " group by codigo_atendente"
                    ordem = " order by servico desc"
                    opcaoParametros = " and servico > 0 and modulo <> 'DELIVERY'"

                Case opcaoAgrupamentoProdutosVendidos.DATA_SISTEMA_LISTAGEM
                    condicao = " group by data_base_abertura,codigo_produto"
                    ordem = " order by data_base_abertura asc"

                Case opcaoAgrupamentoProdutosVendidos.DATA_SISTEMA_AGRUPADO
                    condicao = " group by data_base_abertura"
                    ordem = " order by data_base_abertura asc"

                Case opcaoAgrupamentoProdutosVendidos.DATA_PEDIDO_LISTAGEM
                    condicao = " group by dataPedido,codigo_produto"
                    ordem = " order by datahora_pedido asc"

                Case opcaoAgrupamentoProdutosVendidos.DATA_PEDIDO_AGRUPADO
                    condicao = " group by dataPedido"
                    ordem = " order by datahora_pedido asc"

                Case opcaoAgrupamentoProdutosVendidos.ANO_LISTAGEM
                    condicao = " group by anoPedido,codigo_produto"
                    ordem = " order by anoPedido asc"

                Case opcaoAgrupamentoProdutosVendidos.ANO_MES_LISTAGEM
                    condicao = " group by anoPedido,mesPedido,codigo_produto"
                    ordem = " order by anoPedido asc"

                Case opcaoAgrupamentoProdutosVendidos.ANO_MES_AGRUPADO
                    condicao = " group by anoSistema,mesSistema"
                    ordem = " order by anoSistema,mesSistema asc"

                Case opcaoAgrupamentoProdutosVendidos.ANO_AGRUPADO
                    condicao = " group by anoPedido"
                    ordem = " order by anoPedido asc"

                Case opcaoAgrupamentoProdutosVendidos.MES_LISTAGEM
                    condicao = " group by mesPedido,codigo_produto"
                    ordem = " order by mesPedido asc"

                Case opcaoAgrupamentoProdutosVendidos.MES_AGRUPADO
                    condicao = " group by mesPedido"
                    ordem = " order by mesPedido asc"

                Case opcaoAgrupamentoProdutosVendidos.DIA_AGRUPADO
                    condicao = " group by diaSistema"
                    ordem = " order by diaSistema asc"

                Case opcaoAgrupamentoProdutosVendidos.DESCONTOS_GRUPO_SUBGRUPO_AGRUPADO

                    condicao = " group by grupo,subgrupo"
                    ordem = " order by total desc"
                    opcaoParametros = " and desconto_manual>0"

                Case opcaoAgrupamentoProdutosVendidos.DESCONTOS_AGRUPADO_GRUPO_DESCONTO_AGRUPADO

                    condicao = " group by desconto_grupo"
                    ordem = " order by total desc"
                    opcaoParametros = " and desconto_manual>0"

                Case opcaoAgrupamentoProdutosVendidos.DESCONTOS_AGRUPADO_GRUPO_DESCONTO_LISTAGEM

                    condicao = " group by codigo_produto,desconto_grupo"
                    ordem = " order by total desc"
                    opcaoParametros = " and desconto_manual>0"

                Case opcaoAgrupamentoProdutosVendidos.DESCONTOS_AGRUPADO_CODIGO_PRODUTO

                    condicao = " group by codigo_produto"
                    ordem = " order by total desc"
                    opcaoParametros = " and desconto_manual>0"

                Case opcaoAgrupamentoProdutosVendidos.DESCONTOS_LISTAGEM

                    condicao = " group by id"
                    ordem = " order by total desc"
                    opcaoParametros = " and desconto_manual>0"

                Case opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_GRUPO_SUBGRUPO_AGRUPADO_SOMENTE_EXCLUSAO_DESISTENCIA
                    condicao = " group by grupo,subgrupo"
                    ordem = " order by grupo desc"
                    ' The exclusion reports split deleted rows by motivo_exclusao. DESISTENCIA
                    ' options take rows removed while being entered, and MANUAL options take every
                    ' other reason.
                    opcaoParametros = " and motivo_exclusao='EXCLUSÃO NO LANÇAMENTO DO PRODUTO'"
                    opcaoExcluido = "excluido=1"

                Case opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_LISTAGEM_SOMENTE_EXCLUSAO_DESISTENCIA
                    condicao = " group by id"
                    ordem = " order by quantidade desc"
                    opcaoParametros = " and motivo_exclusao='EXCLUSÃO NO LANÇAMENTO DO PRODUTO'"
                    opcaoExcluido = "excluido=1"

                Case opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPADO_SOMENTE_EXCLUSAO_DESISTENCIA
                    condicao = " group by codigo_produto"
                    ordem = " order by quantidade desc"
                    opcaoParametros = " and motivo_exclusao='EXCLUSÃO NO LANÇAMENTO DO PRODUTO'"
                    opcaoExcluido = "excluido=1"

                Case opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_PERIODO_AGRUPADO_SOMENTE_EXCLUSAO_MANUAL
                    condicao = " group by periodo"
                    ordem = " order by periodo desc"
                    opcaoParametros = " and motivo_exclusao<>'EXCLUSÃO NO LANÇAMENTO DO PRODUTO'"
                    opcaoExcluido = "excluido=1"

                Case opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_MODULO_AGRUPADO_SOMENTE_EXCLUSAO_MANUAL
                    condicao = " group by modulo"
                    ordem = " order by modulo desc"
                    opcaoParametros = " and motivo_exclusao<>'EXCLUSÃO NO LANÇAMENTO DO PRODUTO'"
                    opcaoExcluido = "excluido=1"

                Case opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_GRUPO_SUBGRUPO_SOMENTE_EXCLUSAO_MANUAL
                    condicao = " group by grupo,subgrupo"
                    ordem = " order by grupo desc"
                    opcaoParametros = " and motivo_exclusao<>'EXCLUSÃO NO LANÇAMENTO DO PRODUTO'"
                    opcaoExcluido = "excluido=1"

                Case opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_LISTAGEM_SOMENTE_EXCLUSAO_MANUAL
                    condicao = " group by id"
                    ordem = " order by quantidade desc"
                    opcaoParametros = " and motivo_exclusao<>'EXCLUSÃO NO LANÇAMENTO DO PRODUTO'"
                    opcaoExcluido = "excluido=1"

                Case opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPADO_SOMENTE_EXCLUSAO_MANUAL
                    condicao = " group by codigo_produto"
                    ordem = " order by quantidade desc"
                    opcaoParametros = " and motivo_exclusao<>'EXCLUSÃO NO LANÇAMENTO DO PRODUTO'"
                    opcaoExcluido = "excluido=1"

                Case opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_VENDA_AGRUPADO_FRACIONADO
                    condicao = " group by codigo_produto"
                    ordem = " order by contador desc"
                    ' Appends count(codigo_produto), the number of fractioned rows per product,
                    ' which also drives the ordering.
                    camposAgrupados &= ",count(codigo_produto) as contador"
                    opcaoParametros = " and produto_fracionado=1"

                Case opcaoAgrupamentoProdutosVendidos.PERIODO_SELECAO
                    condicao = " group by codigo_produto"
                    ordem = " order by quantidade desc"
                    opcaoParametros = " and periodo='" & TextoSql(_periodo) & "'"

                Case opcaoAgrupamentoProdutosVendidos.GRUPO_SUBGRUPO_AGRUPADO
                    condicao = " group by grupo,subgrupo"
                    ordem = " order by grupo asc"

                Case opcaoAgrupamentoProdutosVendidos.HORA_PEDIDO_SELECAO
                    condicao = " group by codigo_produto"
                    ordem = " order by quantidade desc"
                    ' Compares the numeric hour with the quoted _hora text; for example, _hora
                    ' "14" selects orders placed from 14:00 to 14:59.
                    opcaoParametros = " and hour(datahora_pedido)='" & TextoSql(_hora) & "'"

                Case opcaoAgrupamentoProdutosVendidos.ATENDENTE_AGRUPAMENTO

                    condicao = " group by atendenteComCodigo"
                    ordem = " order by total asc"

                Case opcaoAgrupamentoProdutosVendidos.ATENDENTE_LISTAGEM

                    condicao = " group by codigo_atendente,codigo_produto"
                    ordem = " order by total desc"

                Case opcaoAgrupamentoProdutosVendidos.ATENDENTE_SELECAO
                    condicao = " group by codigo_produto"
                    ordem = " order by quantidade desc"
                    opcaoParametros = " and codigo_atendente='" & _codigoAtendente & "'"

                Case opcaoAgrupamentoProdutosVendidos.MODULO_SELECAO
                    condicao = " group by codigo_produto"
                    ordem = " order by quantidade desc"
                    opcaoParametros = " and modulo='" & TextoSql(_modulo) & "'"

                Case opcaoAgrupamentoProdutosVendidos.SUBGRUPO_SELECAO
                    condicao = " group by codigo_produto"
                    ordem = " order by quantidade desc"
                    opcaoParametros = " and subgrupo='" & TextoSql(_subGrupo) & "'"

                Case opcaoAgrupamentoProdutosVendidos.GRUPO_E_SUBGRUPO_SELECAO
                    condicao = " group by codigo_produto"
                    ordem = " order by quantidade desc"
                    opcaoParametros = " and grupo='" & TextoSql(_grupo) & "' and subgrupo='" & TextoSql(_subGrupo) & "'"

                Case opcaoAgrupamentoProdutosVendidos.GRUPO_SELECAO
                    condicao = " group by codigo_produto"
                    ordem = " order by quantidade desc"
                    opcaoParametros = " and grupo='" & TextoSql(_grupo) & "'"

                Case opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_NUMERO_PEDIDO
                    condicao = " group by codigo_produto,numero_pedido"
                    ordem = " order by numero_pedido asc"

                Case opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPAMENTO_CFOP
                    condicao = " group by codigo_produto,cfop"
                    ordem = " order by total desc"

                Case opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPAMENTO
                    condicao = " group by codigo_produto"
                    ordem = " order by total desc"

                Case opcaoAgrupamentoProdutosVendidos.GRUPO_AGRUPAMENTO
                    condicao = " group by grupo"
                    ordem = " order by grupo asc"

                Case opcaoAgrupamentoProdutosVendidos.SUBGRPO_AGRUPAMENTO
                    condicao = " group by subgrupo"
                    ordem = " order by subgrupo asc"

                Case opcaoAgrupamentoProdutosVendidos.MODULO_AGRUPAMENTO
                    condicao = " group by modulo"
                    ordem = " order by total asc"

                Case opcaoAgrupamentoProdutosVendidos.PERIODO_MODULO_LISTAGEM
                    condicao = " group by modulo,periodo,codigo_produto"
                    ordem = " order by modulo asc"

                Case opcaoAgrupamentoProdutosVendidos.MODULO_LISTAGEM
                    condicao = " group by modulo,codigo_produto"
                    ordem = " order by modulo asc"

                Case opcaoAgrupamentoProdutosVendidos.PERIODO_AGRUPAMENTO
                    condicao = " group by periodo"
                    ordem = " order by periodo asc"

                Case opcaoAgrupamentoProdutosVendidos.PERIODO_LISTAGEM
                    condicao = " group by periodo,codigo_produto"
                    ordem = " order by periodo asc"

                Case opcaoAgrupamentoProdutosVendidos.HORA_PEDIDO_AGRUPAMENTO
                    condicao = " group by horaPedido"
                    ordem = " order by horaPedido asc"

                Case opcaoAgrupamentoProdutosVendidos.HORA_PEDIDO_LISTAGEM
                    condicao = " group by horaPedido,codigo_produto"
                    ordem = " order by horaPedido asc"

                Case opcaoAgrupamentoProdutosVendidos.CLIENTE_AGRUPADO
                    condicao = " group by codigo_cliente"
                    ordem = " order by total desc"
                    ' Without the flag, rows with no client, such as code 0, form a group of their
                    ' own.
                    If exibirSomenteVendaVinculadaComCliente Then
                        opcaoParametros = " and codigo_cliente>0"
                    End If

                Case opcaoAgrupamentoProdutosVendidos.CLIENTE_LISTAGEM
                    condicao = " group by codigo_cliente,codigo_produto"
                    ordem = " order by total desc"
                    If exibirSomenteVendaVinculadaComCliente Then
                        opcaoParametros = " and codigo_cliente>0"
                    End If

                Case opcaoAgrupamentoProdutosVendidos.NUMERO_PEDIDO_SELECAO
                    condicao = " group by codigo_produto"
                    ordem = " order by total desc"
                Case opcaoAgrupamentoProdutosVendidos.DATA_MODULO_PERIODO
                    condicao = " group by data_base_abertura, modulo, periodo"
                    ordem = " order by data_base_abertura, modulo, periodo asc"
            End Select

            If naoExibirProdutoObservacao = True Then
                opcaoParametros &= " and observacao=0"
            End If

            ' Each store adds opcaoExcluido, observacao=0, idloja, wherePadrao and
            ' opcaoParametros. With "3|5" and the defaults, the result is "excluido=0 And baixa=1
            ' and observacao=0 And idloja='3'... or (excluido=0 And baixa=1 ... idloja='5'...)".
            ' When opcaoExcluido is empty, that part is left out of every clause.
            For I As Integer = 0 To arquivoAcesso.Length - 1
                If String.IsNullOrEmpty(numeroPedidoSelecao) Then
                    If filtro = "" Then
                        If opcaoExcluido <> "" Then
                            filtro = opcaoExcluido & " and observacao=0 And idloja='" & TextoSql(arquivoAcesso(I)) & "'" & wherePadrao & opcaoParametros
                        Else
                            filtro = "observacao=0 and idloja='" & TextoSql(arquivoAcesso(I)) & "'" & wherePadrao & opcaoParametros
                        End If
                    Else
                        If opcaoExcluido <> "" Then
                            filtro = filtro & " or (" & opcaoExcluido & " and observacao=0 And idloja='" & TextoSql(arquivoAcesso(I)) & "'" & wherePadrao & opcaoParametros & ")"
                        Else
                            filtro = filtro & " or (observacao=0 and idloja='" & TextoSql(arquivoAcesso(I)) & "'" & wherePadrao & opcaoParametros & ")"
                        End If
                    End If
                Else
                    ' Each store gets one clause per listed order, with total>0 added.
                    ' opcaoParametros is reassigned to the order filter on each pass, so filters
                    ' held in it earlier, such as grouping extras, baixa=0 or the observacao flag,
                    ' are not part of these clauses. Stores "1|2" with orders "10|11" give four
                    ' OR-joined clauses.
                    Dim arquivoAcessoNumeroPedido() As String = Split(numeroPedidoSelecao, "|", , CompareMethod.Binary)
                    For Each pedido As String In arquivoAcessoNumeroPedido
                        opcaoParametros = " and numero_pedido='" & TextoSql(pedido) & "'"
                        If filtro = "" Then
                            If opcaoExcluido <> "" Then
                                filtro = opcaoExcluido & " and total>0 and observacao=0 And idloja='" & TextoSql(arquivoAcesso(I)) & "'" & wherePadrao & opcaoParametros
                            Else
                                filtro = "observacao=0 and total>0 and idloja='" & TextoSql(arquivoAcesso(I)) & "'" & wherePadrao & opcaoParametros
                            End If
                        Else
                            If opcaoExcluido <> "" Then
                                filtro = filtro & " or (" & opcaoExcluido & " and total>0 and observacao=0 And idloja='" & TextoSql(arquivoAcesso(I)) & "'" & wherePadrao & opcaoParametros & ")"
                            Else
                                filtro = filtro & " or (observacao=0 and total>0 and idloja='" & TextoSql(arquivoAcesso(I)) & "'" & wherePadrao & opcaoParametros & ")"
                            End If
                        End If
                    Next
                End If
            Next

            selectDuplicarSemAgrupamento = filtro

            ' porcentagem is the group's share of the grand total over the same table and filter,
            ' rounded as a percent and divided by 100. For example, a group total of 25 out of 200
            ' gives round(12.5,2)/100 = 0.125. Both ENVIO options skip this column.
            If opcaoAgrupamento <> opcaoAgrupamentoProdutosVendidos.ENVIO_FECHAMENTO_CAIXA Then
                If opcaoAgrupamento <> opcaoAgrupamentoProdutosVendidos.ENVIO_FECHAMENTO_CAIXA_DASHBOARD Then
                    camposAgrupados &= ",round(( sum(total)/(select sum(total) from " & tabeladestino & filtro & ") * 100 ),2) / 100 As porcentagem"
                End If
            End If

            ' Sets MySQL lc_time_names to pt_BR, which makes MONTHNAME in mesTextoSistema return
            ' Portuguese month names for the session it applies to. It is sent as a separate
            ' statement before the report query.
            utilitarios.RealizaConecaoMysqlDataTable("Set lc_time_names = 'pt_BR'", TipoConexaoBancoDados.LOCAL, "", "evrafen")

            tabela = utilitarios.RealizaConecaoMysqlDataTable("Select " & camposAgrupados & " from " & tabeladestino & filtro & condicao & ordem, TipoConexaoBancoDados.LOCAL, "", "evrafen")

            ' The table name tells the caller which source table was read.
            tabela.TableName = IIf(tabelaAcumulada, "gw_vendas_acumulado", "gw_vendas")

            Return tabela

        Catch ex As Exception
            ' The caller receives a plain Exception that carries only the original message,
            ' including for the validation errors thrown above.
            Throw New Exception(ex.Message)

        End Try

    End Function

End Class
