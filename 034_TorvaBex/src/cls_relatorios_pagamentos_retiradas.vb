''' <summary>
''' Lists every column of gw_pagamento_caixa for one or more stores and returns it as a table named
''' gw_pagamento_caixa. Results can be limited to setor PAGAMENTO or RETIRADA. Callers set the store
''' list and either a date and hour range or a closing number through the properties.
''' CarregaPagamentosRetiradas then combines the setor, deleted flag and range into one filter and
''' repeats it for each store.
''' </summary>
Public Class cls_relatorios_pagamentos_retiradas
    Dim utilitarios As New CytaRio.Funcoes
    Dim licenca As New GwLicenca.Gw.Licenca

    ''' <summary>
    ''' add or (idloja="" and numero="")
    ''' </summary>
    Dim _idLoja As String


    Dim _numeroFechamento As Integer

    Dim _dataInicial As Date
    Dim _dataFinal As Date

    Dim _horaInicial As TimeSpan
    Dim _horaFinal As TimeSpan


    Public Function CarregaPagamentosRetiradas(pagamentoOuRetirada As PagamentoRetiradaOpcao, campoConsulta As OpcaoConsultaRelatorioVendas, campoAgrupamento As OpcaoAgrupamentoPagamentoRetiradaEnum, Optional somenteExcluidos As Boolean = False) As DataTable
        Try


            Dim orderSql_pagamento As String = ""

            Dim somenteExcluidosSql As String = ""
            Dim dataRef As String = ""

            Dim sqlPrincipal As String = ""

            Dim campos_gw_pagamentos As String = "*"

            Dim dt_vendas_agrupamentoSoma As New DataTable

            Dim vendaRetirada As String = ""

            If _idLoja = "" Then Throw New Exception("Id da empresa não foi informado!")

            Dim arr_idloja() As String = Split(_idLoja, "|")
            If arr_idloja.Length <= 0 Then Throw New Exception("Nenhum empresa informada!")


            Select Case pagamentoOuRetirada
                Case PagamentoRetiradaOpcao.PAGAMENTO
                    vendaRetirada = " and setor='PAGAMENTO'"
                Case PagamentoRetiradaOpcao.RETIRADA
                    vendaRetirada = " and setor='RETIRADA'"
                Case PagamentoRetiradaOpcao.TODOS

                Case Else

            End Select

            If somenteExcluidos Then
                somenteExcluidosSql = " and excluido=1"
            Else
                somenteExcluidosSql = " and excluido=0"
            End If


            ' The setor and deleted conditions are appended only inside these branches, so a mode
            ' not listed here filters by idloja alone.
            Select Case campoConsulta

                Case OpcaoConsultaRelatorioVendas.DATA_PEDIDO
                    ' Joins each date with its TimeSpan text and converts the result back to a
                    ' Date, so the check below compares hours and the fields keep the combined
                    ' value.
                    _dataInicial = _dataInicial.Date & " " & _horaInicial.ToString
                    _dataFinal = _dataFinal.Date & " " & _horaFinal.ToString

                    If _dataInicial > _dataFinal Then Throw New Exception("Data inicial superior a data final!")

                    dataRef = " And datahora>='" & Me.utilitarios.FormataDataMysql(_dataInicial.Date) & " " & _horaInicial.ToString & "' and datahora<='" & Me.utilitarios.FormataDataMysql(_dataFinal.Date) & " " & _horaFinal.ToString & "'" & somenteExcluidosSql & vendaRetirada

                Case OpcaoConsultaRelatorioVendas.DATA_SISTEMA

                    If _dataInicial > _dataFinal Then Throw New Exception("Data inicial superior a data final!")

                    dataRef = " and data_base>='" & Me.utilitarios.FormataDataMysql(_dataInicial) & "' and data_base<='" & Me.utilitarios.FormataDataMysql(_dataFinal) & "'" & somenteExcluidosSql & vendaRetirada

                Case OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO

                    If _numeroFechamento <= 0 Then Throw New Exception("Numero Do fechamento não foi informado!")

                    ' The closing number is matched against numero_abertura.
                    dataRef = " and numero_abertura='" & _numeroFechamento & "'" & somenteExcluidosSql & vendaRetirada

            End Select


            ' Both listing options sort by id ascending; any other option adds no ORDER BY.
            Select Case campoAgrupamento
                Case OpcaoAgrupamentoPagamentoRetiradaEnum.PAGAMENTO_LISTAGEM
                    orderSql_pagamento = " order by id asc"
                Case OpcaoAgrupamentoPagamentoRetiradaEnum.RETIRADA_LISTAGEM
                    orderSql_pagamento = " order by id asc"

            End Select


            ' Builds one OR branch per store, each carrying the full filter; ids are escaped but
            ' not trimmed.
            For f As Integer = 0 To arr_idloja.Length - 1
                If sqlPrincipal = "" Then
                    sqlPrincipal = " idloja='" & EscapaValorSql(arr_idloja(f)) & "'" & dataRef
                Else
                    sqlPrincipal = sqlPrincipal & " or (idloja='" & EscapaValorSql(arr_idloja(f)) & "'" & dataRef & ")"
                End If
            Next
            dt_vendas_agrupamentoSoma = Me.utilitarios.RealizaConecaoMysqlDataTable("Select " & campos_gw_pagamentos & " from gw_pagamento_caixa where " & sqlPrincipal & orderSql_pagamento, CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
            dt_vendas_agrupamentoSoma.TableName = "gw_pagamento_caixa"

            Return dt_vendas_agrupamentoSoma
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
