' Reports card-grouping history from gw_cartaoagrupado_historico for one store in two passes.
' CarregaCartoesAgrupados turns the search criterion into the filter condicao, and
' CarregaPrePesquisa uses that filter to find the matching group numbers. For each number, the
' method stores it in _numeroAgrupamento, and CarregaCartoesAgrupadosPorNumeroDeAgrupamento loads
' that group's rows with the columns in camposConsulta and the GROUP BY chosen by the grouping
' option; every result is merged into one table. The three query pieces live in fields shared
' between the public method and the private loaders, so the public method must set them before the
' loaders run.
Imports CytaRio
Imports ConexaoMysql

Public Class cls_relatorios_cartoes_agrupados

    Private utilitarios As New CytaRio.Funcoes
    Private sqlString As String = ""
    ''' <summary>
    ''' Reset to the full column list at the start of each call, so the narrower list chosen for
    ''' DATA_AGRUPADO does not carry into the next call.
    ''' </summary>
    Private camposConsulta As String = ""
    ''' <summary>
    ''' Only assigned inside criterion branches, so it keeps its last value between calls.
    ''' </summary>
    Private condicao As String = ""
    Private agruparPor As String = ""
    Private _idLoja As Integer
    Private _numeroCartao As Integer
    Private _numeroAgrupamento As Integer
    Private _dataInicio As DateTime
    Private _dataFinal As DateTime
    Private _numeroFechamento As Integer


    Public Property NumeroFechamento As Integer
        Get
            Return _numeroFechamento
        End Get
        Set(value As Integer)
            _numeroFechamento = value
        End Set
    End Property


    Public Property DataFinal As DateTime
        Get
            Return _dataFinal
        End Get
        Set(value As DateTime)
            _dataFinal = value
        End Set
    End Property


    Public Property DataInicio As DateTime
        Get
            Return _dataInicio
        End Get
        Set(value As DateTime)
            _dataInicio = value
        End Set
    End Property


    Public Property NumeroAgrupamento As Integer
        Get
            Return _numeroAgrupamento
        End Get
        Set(value As Integer)
            _numeroAgrupamento = value
        End Set
    End Property

    Public Property NumeroCartao As Integer
        Get
            Return _numeroCartao
        End Get
        Set(value As Integer)
            _numeroCartao = value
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


    Public Enum OpcaoPesquisaCartoesAgrupados
        NUMERO_AGRUPAMENTO
        TODOS
        DATA_AGRUPADO
        DATA_DESAGRUPADO
        NUMERO_CARTAO
        NUMERO_FECHAMENTO
        DATA_AGRUPADO_E_NUMERO_CARTAO
        DATA_DESAGRUPADO_E_NUMERO_CARTAO

    End Enum

    Public Enum OpcaoAgrupamentoCartoesAgrupados

        NUMERO_AGRUPAMENTO
        NUMERO_PEDIDO

    End Enum

    Public Function CarregaCartoesAgrupados(criterioPesquisa As OpcaoPesquisaCartoesAgrupados, opcaoAgrupamento As OpcaoAgrupamentoCartoesAgrupados) As DataTable
        Try

            Dim dtAux As New DataTable
            Dim dtRetorno As New DataTable
            agruparPor = ""

            camposConsulta = " id,numero,cartao,datahora,nome_operador,datahora_desagrupado,codigo_operador,codigo_operador_desagrupado,nome_operador_desagrupado,numero_fechamento,numero_pedido,data_base,idloja"

            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")


            ' Controls how many rows each group yields. For a group 7 holding three rows on orders
            ' 55, 55 and 56, GROUP BY numero returns one row and GROUP BY numero_pedido returns
            ' two.
            Select Case opcaoAgrupamento

                Case OpcaoAgrupamentoCartoesAgrupados.NUMERO_AGRUPAMENTO

                    agruparPor = " GROUP BY numero"

                Case OpcaoAgrupamentoCartoesAgrupados.NUMERO_PEDIDO

                    agruparPor = " GROUP BY numero_pedido"

            End Select

            Select Case criterioPesquisa

                Case OpcaoPesquisaCartoesAgrupados.NUMERO_AGRUPAMENTO

                    dtAux = CarregaCartoesAgrupadosPorNumeroDeAgrupamento(agruparPor)

                Case OpcaoPesquisaCartoesAgrupados.DATA_AGRUPADO

                    If _dataInicio > _dataFinal Then Throw New Exception("Data de inicio superior a data final!")

                    camposConsulta = " id,numero,cartao,datahora,nome_operador,codigo_operador,numero_fechamento,numero_pedido,data_base,idloja"
                    ' Each filter ends in GROUP BY numero so the pre-search returns each matching
                    ' group number once. For example, three matching rows of group 7 lead to a
                    ' single load of group 7.
                    condicao = " AND datahora>='" & utilitarios.FormataDataHoraMysql(_dataInicio) & "' AND datahora<='" & utilitarios.FormataDataHoraMysql(_dataFinal) & "'" & " GROUP BY numero"


                Case OpcaoPesquisaCartoesAgrupados.DATA_DESAGRUPADO

                    If _dataInicio > _dataFinal Then Throw New Exception("Data de inicio superior a data final!")


                    ' Filters on the ungrouping time instead of the grouping time. A start equal
                    ' to the end passes, and both bounds are inclusive.
                    condicao = " AND datahora_desagrupado>='" & utilitarios.FormataDataHoraMysql(_dataInicio) & "' AND datahora_desagrupado<='" & utilitarios.FormataDataHoraMysql(_dataFinal) & "' GROUP BY numero"

                Case OpcaoPesquisaCartoesAgrupados.NUMERO_CARTAO

                    If _numeroCartao <= 0 Then Throw New Exception("Número do cartão não informado!")

                    condicao = " AND cartao='" & _numeroCartao & "'" & " GROUP BY numero"

                Case OpcaoPesquisaCartoesAgrupados.NUMERO_FECHAMENTO

                    If _numeroFechamento <= 0 Then Throw New Exception("Número de fechamento não informado!")

                    condicao = " AND numero_fechamento='" & _numeroFechamento & "' GROUP BY numero"
                Case OpcaoPesquisaCartoesAgrupados.TODOS

                    ' Returns straight away, skipping the pre-search and the per-group loop, with
                    ' the full column list and the chosen GROUP BY over the whole store.
                    Return utilitarios.RealizaConecaoMysqlDataTable("SELECT " & camposConsulta & " FROM gw_cartaoagrupado_historico WHERE idloja='" & _idLoja & "'" & agruparPor, TipoConexaoBancoDados.Local, "", "evrafen")

                Case OpcaoPesquisaCartoesAgrupados.DATA_AGRUPADO_E_NUMERO_CARTAO

                    If _numeroCartao <= 0 Then Throw New Exception("Número do cartão não informado!")
                    If _dataInicio > _dataFinal Then Throw New Exception("Data inicial superior a data final!")

                    condicao = " AND cartao='" & _numeroCartao & "' AND datahora>='" & utilitarios.FormataDataHoraMysql(_dataInicio) & "' AND datahora<='" & utilitarios.FormataDataHoraMysql(_dataFinal) & "' GROUP BY numero"

                Case OpcaoPesquisaCartoesAgrupados.DATA_DESAGRUPADO_E_NUMERO_CARTAO

                    If _numeroCartao <= 0 Then Throw New Exception("Número do cartão não informado!")
                    If _dataInicio > _dataFinal Then Throw New Exception("Data inicial superior a data final!")

                    condicao = " AND cartao='" & _numeroCartao & "' AND datahora_desagrupado>='" & utilitarios.FormataDataHoraMysql(_dataInicio) & "' AND datahora_desagrupado<='" & utilitarios.FormataDataHoraMysql(_dataFinal) & "' GROUP BY numero"

            End Select

            dtAux = CarregaPrePesquisa()

            For i = 0 To dtAux.Rows.Count() - 1

                Dim dt_aux As New DataTable

                ' Overwrites the NumeroAgrupamento property. A pre-search row with numero 0 or
                ' below makes the loader throw and ends the whole report.
                _numeroAgrupamento = dtAux.Rows(i).Item("numero")
                dt_aux = CarregaCartoesAgrupadosPorNumeroDeAgrupamento(agruparPor)
                ' The first Merge gives the empty dtRetorno the loaded schema; later merges add
                ' rows to it.
                dtRetorno.Merge(dt_aux)

            Next

            Return dtRetorno

        Catch ex As Exception
            ' Rewrapping keeps only the message; the original exception type and stack trace are
            ' lost.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reads _idLoja, _numeroAgrupamento and camposConsulta from the instance, so it relies on
    ''' CarregaCartoesAgrupados having set them.
    ''' </summary>
    Private Function CarregaCartoesAgrupadosPorNumeroDeAgrupamento(AgruparPor As String) As DataTable


        Try

            If _numeroAgrupamento <= 0 Then Throw New Exception("Número do agrupamento não informado!")

            Return utilitarios.RealizaConecaoMysqlDataTable("SELECT " & camposConsulta & " FROM gw_cartaoagrupado_historico WHERE idloja='" & _idLoja & "' AND numero='" & _numeroAgrupamento & "'" & AgruparPor, TipoConexaoBancoDados.Local, "", "evrafen")


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Filters only by store plus whatever condicao holds, and returns just the numero column that
    ''' drives the loop.
    ''' </summary>
    Private Function CarregaPrePesquisa() As DataTable
        Try
            Return utilitarios.RealizaConecaoMysqlDataTable("SELECT numero FROM gw_cartaoagrupado_historico WHERE idloja='" & _idLoja & "'" & condicao, TipoConexaoBancoDados.Local, "", "evrafen")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
