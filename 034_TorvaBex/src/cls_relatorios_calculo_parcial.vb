' Builds a partial-payment report for one store over a date window. CarregaRelatorioCalculoParcial
' lists the orders found in gw_vendas_parcial_pagamento. For each row it stores the order and
' table numbers in _numeroPedido and _numeroMesa, which the two private loaders read to fetch that
' order's non-deleted product and payment rows. The merged results join the base table in a
' DataSet, linked by numero_pedido, and the returned base table reaches that DataSet through its
' DataSet property. IdLoja, DataInicio and DataFinal must be set first; the loop overwrites
' NumeroPedido and NumeroMesa.
Imports CytaRio
Imports ConexaoMysql

Public Class cls_relatorios_calculo_parcial

    Private utilitarios As New CytaRio.Funcoes
    Private camposConsulta As String = ""
    Private _idLoja As Integer
    Private _dataInicio As DateTime
    Private _dataFinal As DateTime
    Private _numeroPedido As Integer
    Private _numeroMesa As Integer


    Public Property NumeroMesa As Integer
        Get
            Return _numeroMesa
        End Get
        Set(value As Integer)
            _numeroMesa = value
        End Set
    End Property


    Public Property NumeroPedido As Integer
        Get
            Return _numeroPedido
        End Get
        Set(value As Integer)
            _numeroPedido = value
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


    Public Property DataFinal() As DateTime
        Get
            Return _dataFinal
        End Get
        Set(ByVal value As DateTime)
            _dataFinal = value
        End Set
    End Property


    Public Property DataInicio() As DateTime
        Get
            Return _dataInicio
        End Get
        Set(ByVal value As DateTime)
            _dataInicio = value
        End Set
    End Property


    Public Enum OpcaoPesquisaCalculoParcial

        Todos
        NumeroPeido
        NumeroMesa

    End Enum

    Public Function CarregaRelatorioCalculoParcial(OpcaoPesquisa As OpcaoPesquisaCalculoParcial) As DataTable
        Try
            Dim dtRetorno As New DataTable

            Dim dtProdutosVendidos As New DataTable
            Dim dtFormasRecebimentoVendido As New DataTable

            Dim ds As New DataSet

            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            ' Equal start and end pass, and both bounds are inclusive in the query, so a window of
            ' one exact instant still matches rows stamped at it.
            If _dataInicio > _dataFinal Then Throw New Exception("Data de início superior a data final!")

            Select Case OpcaoPesquisa

                Case OpcaoPesquisaCalculoParcial.Todos

                    ' GROUP BY numero_pedido gives one base row per order, which the relations
                    ' below need as a unique parent key. The other columns come from one of that
                    ' order's rows.
                    dtRetorno = utilitarios.RealizaConecaoMysqlDataTable("SELECT id,numero_pedido,mesa,datahora,nome_operador FROM gw_vendas_parcial_pagamento WHERE idloja='" & _idLoja & "' AND datahora>='" & utilitarios.FormataDataHoraMysql(_dataInicio) & "' AND datahora<='" & utilitarios.FormataDataHoraMysql(_dataFinal) & "' GROUP BY numero_pedido ", TipoConexaoBancoDados.Local, "", "evrafen")

            End Select

            If dtRetorno.Rows.Count > 0 Then

                For i = 0 To dtRetorno.Rows.Count() - 1

                    Dim dt_aux As New DataTable
                    ' These assignments must come before the two loader calls, because the loaders
                    ' read these fields instead of taking parameters.
                    _numeroPedido = dtRetorno.Rows(i).Item("numero_pedido")
                    _numeroMesa = dtRetorno.Rows(i).Item("mesa")

                    dt_aux = CarregaProdutoParcial()
                    dtProdutosVendidos.Merge(dt_aux)

                    dt_aux = CarregaFormasRecebimentoParcial()
                    dtFormasRecebimentoVendido.Merge(dt_aux)

                Next

                dtProdutosVendidos.TableName = "Produtos"
                dtFormasRecebimentoVendido.TableName = "Forma de Pagamento"
                dtRetorno.TableName = "Base"

                ' Adding the tables sets dtRetorno.DataSet to ds. That is how the caller reaches
                ' the Produtos and Forma de Pagamento child rows from the returned table.
                ds.Tables.AddRange(New DataTable() {dtRetorno, dtProdutosVendidos, dtFormasRecebimentoVendido})


                ' This constructor also creates a unique constraint on Base.numero_pedido and a
                ' foreign key on the child. It throws if the two columns differ in data type.
                Dim RelacaoProdutos As New DataRelation("Produtos", ds.Tables("Base").Columns("numero_pedido"), ds.Tables("Produtos").Columns("numero_pedido"))
                RelacaoProdutos.RelationName = "Produtos"
                ds.Relations.Add(RelacaoProdutos)

                Dim RelacaoFormaDePagamento As New DataRelation("Forma de Pagamento", ds.Tables("Base").Columns("numero_pedido"), ds.Tables("Forma de Pagamento").Columns("numero_pedido"))
                RelacaoFormaDePagamento.RelationName = "Forma de Pagamento"
                ds.Relations.Add(RelacaoFormaDePagamento)

            End If

            Return dtRetorno

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Private Function CarregaFormasRecebimentoParcial() As DataTable
        Return utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_vendas_parcial_pagamento WHERE idloja='" & _idLoja & "' AND numero_pedido='" & _numeroPedido & "' AND mesa='" & _numeroMesa & "' AND excluido=0", TipoConexaoBancoDados.Local, "", "evrafen")
    End Function

    Private Function CarregaProdutoParcial() As DataTable
        Try
            Return utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_vendas_parcial WHERE idloja='" & _idLoja & "' AND numero_pedido='" & _numeroPedido & "' AND mesa='" & _numeroMesa & "' AND excluido=0", TipoConexaoBancoDados.Local, "", "evrafen")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
