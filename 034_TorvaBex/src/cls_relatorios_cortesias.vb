''' <summary>
''' Reads gw_cortesia rows for one or more stores and returns them as a table named gw_cortesia.
''' Callers first set the store list and either a date and hour range or a closing number through
''' the properties. CarregaCortesias then builds a filter, repeats it for each store and sorts by
''' id. GetTotal uses only its arguments and sums valor_cortesia for one store and date range.
''' </summary>
Public Class cls_relatorios_cortesias
    Dim utilitarios As New CytaRio.Funcoes
    ''' <summary>
    ''' add or (idloja="" and numero="")
    ''' </summary>
    Dim _idLoja As String


    Dim _numeroFechamento As Integer

    Dim _dataInicial As Date
    Dim _dataFinal As Date

    Dim _horaInicial As TimeSpan
    Dim _horaFinal As TimeSpan


    ''' <summary>
    ''' Sums valor_cortesia of non-deleted rows for one store with data_base between both dates,
    ''' inclusive. A NULL from SUM over no rows, or an empty result, returns 0.
    ''' </summary>
    Public Function GetTotal(idLoja As Integer, dataInicial As Date, dataFinal As Date) As Decimal
        Try
            Dim dtTotal As DataTable = Me.utilitarios.RealizaConecaoMysqlDataTable("select sum(valor_cortesia) as valor_cortesia from gw_cortesia where excluido=0 and idloja='" _
                                                         & idLoja & "' and data_base>='" & Me.utilitarios.FormataDataMysql(dataInicial) & "' and data_base<='" & Me.utilitarios.FormataDataMysql(dataFinal) & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
            If dtTotal.Rows.Count = 0 Then Return 0
            If Not IsDBNull(dtTotal.Rows(0).Item("valor_cortesia")) Then
                Return CDec(dtTotal.Rows(0).Item("valor_cortesia"))
            Else
                Return 0
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    Public Function CarregaCortesias(campoConsulta As OpcaoConsultaRelatorioVendas, campoAgrupamento As OpcaoAgrupamentoReccebimentosEnum, Optional somenteExcluidos As Boolean = False) As DataTable
        Try
            Dim dt_cortesias As DataTable


            Dim ordemsql_vendas As String = ""

            Dim orderSql_cortesias As String = " order by id asc"

            Dim sqlPrincipal_cortesias As String = ""

            Dim dataRef As String = ""

            Dim somenteExcluidosSQL As String = ""

            ' nomeClienteCodigo joins the code with name and surname; code 12, name A and surname
            ' B give "12 (A B)".
            Dim campos_gw_vendas As String = "id,idloja,numero_caixa,numero_pedido,numero_cupom,numero_fechamento,codigo_operador,nome_operador,codigo_gerente,nome_gerente,datahora,data_base,mesa,modulo,periodo,subtotal,servico,desconto,total,valor_cortesia,excluido,codigo_cliente,nome,sobrenome,identificacao,CAST(concat(codigo_cliente,' (',nome,' ',sobrenome,')') as char) as nomeClienteCodigo"


            ' Nothing equals "" in VB string comparison, so an unset IdLoja is rejected here.
            If _idLoja = "" Then Throw New Exception("Id da empresa não foi informado!")


            Dim arr_idloja() As String = Split(_idLoja, "|")
            If arr_idloja.Length <= 0 Then Throw New Exception("Nenhum empresa informada!")

            If somenteExcluidos Then
                somenteExcluidosSQL = " and excluido=1"
            Else
                somenteExcluidosSQL = " and excluido=0"
            End If

            ' A campoConsulta outside these four cases leaves dataRef empty, so only idloja
            ' filters and deleted rows are included.
            Select Case campoConsulta
                Case OpcaoConsultaRelatorioVendas.GERENCIADOR_WEB_NUMERO_FECHAMENTO

                    If _numeroFechamento <= 0 Then Throw New Exception("Numero Do fechamento não foi informado!")

                    ' In this table the closing number is matched against numero_fechamento.
                    dataRef = " and numero_fechamento='" & _numeroFechamento & "'" & somenteExcluidosSQL

                Case OpcaoConsultaRelatorioVendas.DATA_PEDIDO
                    ' Joins each date with its TimeSpan text and converts the result back to a
                    ' Date, so the check below also compares hours. The fields keep the combined
                    ' value after the call.
                    _dataInicial = _dataInicial.Date & " " & _horaInicial.ToString
                    _dataFinal = _dataFinal.Date & " " & _horaFinal.ToString

                    If _dataInicial > _dataFinal Then Throw New Exception("Data inicial superior a data final!")

                    dataRef = " And datahora>='" & Me.utilitarios.FormataDataMysql(_dataInicial.Date) & " " & _horaInicial.ToString & "' and datahora<='" & Me.utilitarios.FormataDataMysql(_dataFinal.Date) & " " & _horaFinal.ToString & "'" & somenteExcluidosSQL

                Case OpcaoConsultaRelatorioVendas.DATA_SISTEMA

                    If _dataInicial > _dataFinal Then Throw New Exception("Data inicial superior a data final!")

                    dataRef = " and data_base>='" & Me.utilitarios.FormataDataMysql(_dataInicial) & "' and data_base<='" & Me.utilitarios.FormataDataMysql(_dataFinal) & "'" & somenteExcluidosSQL


                Case OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO_PENDURA_SALDO_ALTERADO

                    If _numeroFechamento <= 0 Then Throw New Exception("Numero Do fechamento não foi informado!")

                    ' Adds tipo_operacao='ACERTO' to the closing-number match.
                    dataRef = " and numero_fechamento='" & _numeroFechamento & "' and tipo_operacao='ACERTO'" & somenteExcluidosSQL
            End Select

            ' Builds one OR branch per store, and ids are not trimmed here, so "3| 7" matches
            ' idloja=' 7'.
            For f As Integer = 0 To arr_idloja.Length - 1
                If sqlPrincipal_cortesias = "" Then
                    sqlPrincipal_cortesias = " idloja='" & EscapaValorSql(arr_idloja(f)) & "'" & dataRef
                Else
                    sqlPrincipal_cortesias = sqlPrincipal_cortesias & " or (idloja='" & EscapaValorSql(arr_idloja(f)) & "'" & dataRef & ")"
                End If
            Next
            dt_cortesias = Me.utilitarios.RealizaConecaoMysqlDataTable("Select " & campos_gw_vendas & " from gw_cortesia where " & sqlPrincipal_cortesias & ordemsql_vendas & orderSql_cortesias, CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
            dt_cortesias.TableName = "gw_cortesia"

            Return dt_cortesias
        Catch ex As Exception
            ' Callers receive a plain Exception with only the original message.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Doubles backslashes and single quotes for a quoted MySQL literal; Nothing becomes an empty
    ''' string.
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
    ''' An order-date load overwrites this with the date joined to HoraInicial.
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



    Public Property IdLoja As String
        Get
            Return _idLoja
        End Get
        Set(value As String)
            _idLoja = value
        End Set
    End Property

End Class
