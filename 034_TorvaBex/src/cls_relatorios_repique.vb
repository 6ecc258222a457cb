' Builds reports from the gw_controle_repique table through the shared Funcoes helper, which runs
' each query on the local MySQL connection and returns a DataTable. Callers set the filter
' properties (store, period, closing number, attendant) and then call CarregaRepiques. That method
' assembles its SQL from string fragments chosen by two enum switches: the first picks the row
' filter and the second picks ordering and grouping. GetTotal works apart from the properties,
' taking store and period as arguments and returning one summed amount. Both methods issue only
' SELECT statements.
Imports CytaRio

Public Class cls_relatorios_repique

    ''' <summary>
    ''' Shared helper instance, used both to run queries and to format every date filter value for
    ''' MySQL.
    ''' </summary>
    Dim utilitarios As Funcoes = New Funcoes

    ''' <summary>
    ''' Read by CarregaRepiques, which rejects zero or negative values; GetTotal ignores it and uses
    ''' its own argument instead.
    ''' </summary>
    Private _idLoja As Integer
    Private _dataInicial As Date
    Private _dataFinal As Date
    Private _numeroPedido As Integer
    Private _numeroFechamento As Integer
    Private _codigoAtendente As Long

    Public Property CodigoAtendente() As Long
        Get
            Return _codigoAtendente
        End Get
        Set(ByVal value As Long)
            _codigoAtendente = value
        End Set
    End Property
    Public Property NumeroFechamento() As Integer
        Get
            Return _numeroFechamento
        End Get
        Set(ByVal value As Integer)
            _numeroFechamento = value
        End Set
    End Property
    Public Property NumeroPedido() As Integer
        Get
            Return _numeroPedido
        End Get
        Set(ByVal value As Integer)
            _numeroPedido = value
        End Set
    End Property
    Public Property DataFinal() As Date
        Get
            Return _dataFinal
        End Get
        Set(ByVal value As Date)
            _dataFinal = value
        End Set
    End Property
    Public Property DataInicial() As Date
        Get
            Return _dataInicial
        End Get
        Set(ByVal value As Date)
            _dataInicial = value
        End Set
    End Property
    Public Property IdLoja() As Integer
        Get
            Return _idLoja
        End Get
        Set(ByVal value As Integer)
            _idLoja = value
        End Set
    End Property

    ''' <summary>
    ''' Sums valor over non-deleted rows of one store whose data_base falls inside the inclusive
    ''' range, using the arguments rather than the class properties. SUM yields NULL when no row
    ''' matches, so the DBNull branch returns 0; for example, a store with no rows in the range
    ''' gives 0, not an error.
    ''' </summary>
    Public Function GetTotal(ByVal idLoja As Integer, ByVal dataInicial As Date, ByVal dataFinal As Date) As Decimal
        Try

            Dim campos As String = "sum(valor) as valor"
            Dim dados = utilitarios.RealizaConecaoMysqlDataTable("select " & campos & " from gw_controle_repique where  excluido=0 And idloja='" + CStr(idLoja) + "' and data_base>='" + utilitarios.FormataDataMysql(dataInicial) + "' and data_base<='" + utilitarios.FormataDataMysql(dataFinal) + "'" + "", TipoConexaoBancoDados.Local, "", "evrafen")
            If dados.Rows.Count = 0 Then Return 0
            If IsDBNull(dados.Rows(0)("valor")) = False Then
                Return CDec(dados.Rows(0)("valor"))
            Else
                Return 0
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' <para>Carrega relatório</para>
    ''' <para>Observações:</para>
    ''' OpcaoConsultaRelatorioVendas.GERENCIADOR_WEB_NUMERO_FECHAMENTO = Usar numeroFechamento | Consulta por número do fechamento
    ''' OpcaoConsultaRelatorioVendas.DATA_SISTEMA = Usar DataInicial e DataFinal | Consulta por período data_base | data_base é um campo criado para resolver o problema da hora do hopedeiro onde o sistema grava a baixa no caixa do garçom consagrando a data da baixa para o caixa do garçom mais recente.
    ''' </summary>
    ''' <param name="campoConsulta">As opções de filtro de dados.</param>
    ''' <param name="modoAgrupamento">As opções de agrupamento de dados.</param>
    ''' <param name="somenteExcluidos">Informar false para trazer somente válidos, passar true para trazer o excluídos pelo garçom.</param>
    ''' <param name="caixaFechado">Passar true para trazer os fechados.</param>
    Public Function CarregaRepiques(ByVal campoConsulta As OpcaoConsultaRelatorioVendas, ByVal modoAgrupamento As OpcaoAgrupamentoRepique, Optional ByVal somenteExcluidos As Boolean = False, Optional ByVal caixaFechado As Boolean = False) As DataTable
        Try

            ' Checked before any SQL is built, so a missing store id fails with this message and
            ' no query runs.
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            Dim tabela As New DataTable
            Dim comp_agrupar As String = ""
            Dim comp_order As String = ""
            Dim comp_where As String = ""
            Dim comp_sql_pedido As String = ""
            Dim comp_sql_excluido As String = ""
            Dim comp_sql_caixa_fechado As String = ""
            Dim tabela_repique As String = "gw_controle_repique"
            Dim campos As String = "id,numero_caixa,idloja,numero_abertura,pago,impresso,excluido,fechado,codigo_operador,nome_operador,datahora,data_base,codigo_atendente,nome_atendente,valor,cheque,numero_pedido,manual,periodo,fantasia,razao"
            ' Since _idLoja is an Integer, the split always yields exactly one element holding its
            ' text, so the loop below builds a single idloja condition.
            Dim array_idlojas As String() = Split(_idLoja, "|")
            If array_idlojas.Length <= 0 Then Throw New Exception("Nenhuma empresa informada!")
            ' Exactly one of excluido=1 or excluido=0 is always appended, so deleted and valid
            ' rows never come back together.
            If somenteExcluidos = True Then
                comp_sql_excluido = " AND excluido=1"
            Else
                comp_sql_excluido = " AND excluido=0"
            End If
            ' When caixaFechado is False no fechado filter is added here, so open and closed rows
            ' both return unless the chosen consulta adds its own.
            If caixaFechado = True Then
                comp_sql_caixa_fechado = " AND fechado=1"
            Else
            End If
            ' Any enum value not listed leaves comp_sql_pedido empty, so only the store and
            ' excluido filters apply.
            Select Case campoConsulta
                Case OpcaoConsultaRelatorioVendas.GERENCIADOR_WEB_NUMERO_FECHAMENTO
                    comp_sql_pedido = " and numero_abertura='" + CStr(NumeroFechamento) + "'"
                Case OpcaoConsultaRelatorioVendas.RESUMO_GERAL_CAIXA
                    comp_sql_pedido = " and fechado=0"
                Case OpcaoConsultaRelatorioVendas.DATA_SISTEMA
                    ' Only this mode validates the period. Both ends are inclusive and are
                    ' compared against data_base.
                    If _dataInicial > _dataFinal Then Throw New Exception("Data inicial superior a data final!")
                    comp_sql_pedido = " AND data_base>='" + utilitarios.FormataDataHoraMysql(_dataInicial.ToString) + "' AND data_base<='" + utilitarios.FormataDataHoraMysql(_dataFinal.ToString) + "'"
            End Select
            ' Runs after the filter switch because the individual-attendant mode appends to
            ' comp_sql_pedido rather than replacing it. Values not listed leave the query
            ' ungrouped and unordered.
            Select Case modoAgrupamento
                Case OpcaoAgrupamentoRepique.GERENCIADOR_WEB_FECHAMENTO
                    comp_order = " order by id asc"
                Case OpcaoAgrupamentoRepique.CODIGO_ATENDENTE_INDIVIDUAL
                    comp_agrupar = " group by codigo_atendente"
                    comp_order = " order by numero_pedido desc"
                    ' Replaces every occurrence of the text valor in the field list. Only the
                    ' valor column contains it now, so any added column whose name contains valor
                    ' would also be rewritten into a sum.
                    campos = Replace(campos, "valor", "sum(valor) as valor")
                    ' Reads _codigoAtendente, so CodigoAtendente must be set before calling with
                    ' this mode.
                    comp_sql_pedido += " and codigo_atendente='" & _codigoAtendente & "'"
                Case OpcaoAgrupamentoRepique.CODIGO_ATENDENTE
                    comp_agrupar = " group by codigo_atendente"
                    comp_order = " order by numero_pedido desc"
                    campos = Replace(campos, "valor", "sum(valor) as valor")
            End Select
            ' For store 5 in DATA_SISTEMA mode, comp_where becomes idloja='5', followed by the
            ' data_base range and then AND excluido=0.
            For i As Integer = 0 To array_idlojas.Length - 1
                If comp_where = "" Then
                    comp_where = "idloja='" & array_idlojas(i) & "'" + comp_sql_pedido + comp_sql_caixa_fechado + comp_sql_excluido
                Else
                    comp_where = comp_where & "idloja='" & array_idlojas(i) & "'" + comp_sql_pedido + comp_sql_caixa_fechado + comp_sql_excluido
                End If
            Next
            Dim str_sql As String = "SELECT " & campos & " FROM " & tabela_repique & " WHERE " & comp_where & comp_agrupar & comp_order
            tabela = utilitarios.RealizaConecaoMysqlDataTable("SELECT " & campos & " FROM " & tabela_repique & " WHERE " & comp_where & comp_agrupar & comp_order, TipoConexaoBancoDados.Local, "", "evrafen")
            ' The returned table carries the source table's name in every mode.
            tabela.TableName = tabela_repique
            Return tabela
        Catch ex As Exception
            ' Rewraps only the message, so callers receive a plain Exception without the original
            ' type or inner exception.
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
