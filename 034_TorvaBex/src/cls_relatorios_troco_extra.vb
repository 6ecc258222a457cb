' Loads rows of gw_troco_extra for one or more stores, filtered by order timestamp, by data_base
' period or by closing number. Callers set IdLoja, the needed dates, hours or closing number, then
' call CarregaTrocoExtra. That method builds a WHERE clause with one condition group per store and
' runs it through the shared Funcoes helper on the local MySQL connection.
Imports CytaRio
Imports GwLicenca.Gw

Public Class cls_relatorios_troco_extra

    Dim utilitarios As Funcoes = New Funcoes
    Dim licenca As New Licenca

    ''' <summary>
    ''' Holds one or more store ids separated by |, such as 1|2, and each id becomes its own
    ''' condition group in the WHERE clause.
    ''' </summary>
    Private _idLoja As String
    Private _numeroFechamento As Integer
    Private _dataInicial As Date
    Private _dataFinal As Date
    'Filtro Horário
    Private _horaInicial As TimeSpan
    ''' <summary>
    ''' Only the DATA_PEDIDO mode reads the hour fields, appending them to the date part of each
    ''' bound.
    ''' </summary>
    Private _horaFinal As TimeSpan

    Public Property HoraFinal() As TimeSpan
        Get
            Return _horaFinal
        End Get
        Set(ByVal value As TimeSpan)
            _horaFinal = value
        End Set
    End Property
    Public Property HoraInicial() As TimeSpan
        Get
            Return _horaInicial
        End Get
        Set(ByVal value As TimeSpan)
            _horaInicial = value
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

    Public Property NumeroFechamento() As Integer
        Get
            Return _numeroFechamento
        End Get
        Set(ByVal value As Integer)
            _numeroFechamento = value
        End Set
    End Property
    Public Property IdLoja() As String
        Get
            Return _idLoja
        End Get
        Set(ByVal value As String)
            _idLoja = value
        End Set
    End Property
    ''' <summary>
    ''' <para>Carrega relatório</para>
    ''' <para>Observações:</para>
    ''' OpcaoConsultaRelatorioVendas.DATA_PEDIDO = Usar DataInicial e DataFinal  | Consulta por período data_pedido
    ''' OpcaoConsultaRelatorioVendas.DATA_SISTEMA = Usar DataInicial e DataFinal | Consulta por período data_base | data_base é um campo criado para resolver o problema da hora do hopedeiro onde o sistema grava a baixa no caixa do garçom consagrando a data da baixa para o caixa do garçom mais recente.
    ''' OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO = Usar numeroFechamento | Consulta por número do fechamento
    ''' OpcaoAgrupamentoReccebimentosEnum.LISTAGEM_SEM_AGRUPAMENTO = Lista todos os registros sem nenhum agrupamento
    ''' </summary>
    ''' <param name="campoConsulta">As opções de filtro de dados.</param>
    ''' <param name="campoAgrupamento">As opções de agrupamento de dados.</param>
    ''' <param name="somenteExcluidos">Informar false para trazer somente válidos, passar true para trazer o excluídos pelo garçom.</param>
    Public Function CarregaTrocoExtra(ByVal campoConsulta As OpcaoConsultaRelatorioVendas, ByVal campoAgrupamento As OpcaoAgrupamentoReccebimentosEnum, Optional ByVal somenteExcluidos As Boolean = False) As DataTable
        ' Every filter mode appends the excluido condition inside comp_sql_data. An unlisted
        ' campoConsulta value therefore drops the excluido filter as well and returns every row of
        ' the listed stores.
        Try
            ' In Visual Basic, comparing Nothing with an empty string gives True, so an unset
            ' IdLoja also throws here.
            If _idLoja = "" Then Throw New Exception("Id da empresa não foi informado!")
            Dim tabela As New DataTable
            Dim comp_agrupar As String = ""
            Dim comp_order As String = ""
            Dim comp_where As String = ""
            Dim comp_sql_data As String = ""
            Dim comp_sql_excluido As String = ""
            Dim campos As String = "*"
            Dim array_idlojas As String() = Split(_idLoja, "|")
            If array_idlojas.Length <= 0 Then Throw New Exception("Nenhum empresa informada!")
            If somenteExcluidos = True Then
                comp_sql_excluido = " and excluido=1"
            Else
                comp_sql_excluido = " and excluido=0"
            End If
            Select Case campoConsulta
                Case OpcaoConsultaRelatorioVendas.DATA_PEDIDO
                    ' Joins the date part with the hour text and converts the result back to Date,
                    ' overwriting the stored property. For example, DataInicial at any time plus
                    ' HoraInicial 08:00:00 becomes that day at 08:00:00, and DataInicial returns
                    ' that value after the call. Because .Date is taken first, repeating the call
                    ' gives the same result.
                    _dataInicial = _dataInicial.Date & " " & _horaInicial.ToString
                    _dataFinal = _dataFinal.Date & " " & _horaFinal.ToString
                    ' The comparison includes the hours, so the same day with a start hour later
                    ' than the end hour is rejected.
                    If _dataInicial > _dataFinal Then Throw New Exception("Data inicial superior a data final!")
                    ' Both bounds are inclusive against datahora and are written as the formatted
                    ' date followed by the TimeSpan text.
                    comp_sql_data = " And datahora>='" & utilitarios.FormataDataMysql(_dataInicial.Date) & " " & _horaInicial.ToString & "' and datahora<='" & utilitarios.FormataDataMysql(_dataFinal.Date) & " " & _horaFinal.ToString & "'" & comp_sql_excluido
                Case OpcaoConsultaRelatorioVendas.DATA_SISTEMA
                    If _dataInicial > _dataFinal Then Throw New Exception("Data inicial superior a data final!")
                    comp_sql_data = " and data_base>='" & utilitarios.FormataDataMysql(_dataInicial) & "' and data_base<='" & utilitarios.FormataDataMysql(_dataFinal) & "'" & comp_sql_excluido
                Case OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO
                    ' A zero or negative closing number throws before any SQL is built.
                    If _numeroFechamento <= 0 Then Throw New Exception("Numero Do fechamento não foi informado!")
                    comp_sql_data = " and numero_abertura='" + CStr(_numeroFechamento) & "'" & comp_sql_excluido
            End Select
            ' Only the unaggregated listing sets an order. Other values leave the query without
            ' ORDER BY, and comp_agrupar stays empty in all cases.
            Select Case campoAgrupamento
                Case OpcaoAgrupamentoReccebimentosEnum.LISTAGEM_SEM_AGRUPAMENTO
                    comp_order = " order by id asc"
            End Select
            For i As Integer = 0 To array_idlojas.Length - 1
                ' Doubles backslashes and single quotes in each id before it goes inside the
                ' quoted literal, so an id containing a quote stays within the string.
                Dim id_loja As String = Replace(Replace(array_idlojas(i), "\", "\\"), "'", "''")
                ' With IdLoja 1|2 and closing number 10, the clause becomes idloja='1' and
                ' numero_abertura='10' and excluido=0 or (idloja='2' and numero_abertura='10' and
                ' excluido=0). SQL binds AND before OR, so each store keeps its full filter even
                ' though the first group has no parentheses.
                If comp_where = "" Then
                    comp_where = " idloja='" & id_loja & "'" + comp_sql_data
                Else
                    comp_where = comp_where + " or (idloja='" & id_loja & "'" + comp_sql_data & ")"
                End If
            Next
            tabela = utilitarios.RealizaConecaoMysqlDataTable("Select " & campos & " from gw_troco_extra where " & comp_where & comp_agrupar & comp_order, TipoConexaoBancoDados.Local, "", "evrafen")
            ' Only the closing-number mode names the table; other modes return it with an empty
            ' TableName.
            If campoConsulta = OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO Then
                tabela.TableName = "gw_troco_extra"
            End If
            Return tabela
        Catch ex As Exception
            ' Rethrows with the message only, so callers get a plain Exception without the
            ' original type or stack trace.
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
