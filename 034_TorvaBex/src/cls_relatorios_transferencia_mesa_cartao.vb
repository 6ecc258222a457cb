' Lists rows of gw_trans_mesas for one store, either for a single closing number or for a date
' range. The caller sets IdLoja plus either NumeroFechamento or DataInicio/DataFim, then calls
' GerarTransferenciasRealizadas. That method picks the query from the enum and runs it through the
' shared Funcoes helper on the local MySQL connection. Errors are logged through GravaErroGeral
' rather than thrown to the caller.
Imports CytaRio

Public Class cls_relatorios_transferencia_mesa_cartao
    Dim utilitarios As Funcoes = New Funcoes
    Private _idloja As Integer
    Private _dataInicio As Date
    Private _dataFim As Date
    Private _numeroFechamento As Integer

    Public Property NumeroFechamento() As Integer
        Get
            Return _numeroFechamento
        End Get
        Set(ByVal value As Integer)
            _numeroFechamento = value
        End Set
    End Property

    Public Property DataFim() As Date
        Get
            Return _dataFim
        End Get
        Set(ByVal value As Date)
            _dataFim = value
        End Set
    End Property
    Public Property DataInicio() As Date
        Get
            Return _dataInicio
        End Get
        Set(ByVal value As Date)
            _dataInicio = value
        End Set
    End Property
    Public Property IdLoja() As Integer
        Get
            Return _idloja
        End Get
        Set(ByVal value As Integer)
            _idloja = value
        End Set
    End Property
    ''' <summary>
    ''' Only two enum values are handled; any other returns the empty DataTable created below. On
    ''' any exception, including the validation ones thrown here, the error is logged and the
    ''' function ends without a Return, so the caller receives Nothing.
    ''' </summary>
    Public Function GerarTransferenciasRealizadas(ByVal opcaoConsulta As OpcaoPesquisaTransferencias, Optional ByVal pelaDataHora As Boolean = False) As DataTable
        Try
            Dim tabela As New DataTable
            ' Used only by the listing mode. It prepends a transferencias column built as De
            ' origin Para destination, so origin 3 and destination 7 yield De 3 Para 7; the
            ' closing mode selects * and has no such column.
            Dim campos As String = " id, CAST(CONCAT('De ',mesa_origem,' Para ', mesa_destino) AS CHAR(255)) AS transferencias, idloja,numero_caixa,codigo_produto,descricao_produto,unitario,qtd,total,numero_pedido,numero_abertura,codigo_operador,nome_operador,datahora,data_base,periodo,impressa,finalizado,cod_gerente,nome_gerente,numero_trans,gravando,subtotal,acrescimo,desconto,servico,total_com_servico,fantasia,razao,principal_id,montagem_id,obrigatorio_id,adicionais_id,numero_terminal_lancamento,setor_lancamento"
            Select Case opcaoConsulta
                Case OpcaoPesquisaTransferencias.GERENTE_VIRTUAL_FECHAMENTO
                    ' A closing number of zero or less throws before any query runs.
                    If _numeroFechamento <= 0 Then Throw New Exception("Numero do fechamento inválido!")
                    tabela = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_trans_mesas WHERE idloja='" & _idloja & "' AND numero_abertura='" & _numeroFechamento & "' order by id asc", TipoConexaoBancoDados.Local, "", "evrafen")
                    ' Only this mode names the result table; listing results keep the default
                    ' empty TableName.
                    tabela.TableName = "gw_trans_mesas"
                Case OpcaoPesquisaTransferencias.LISTAGEM_TRANSFERENCIA
                    If _dataInicio > _dataFim Then Throw New Exception("Date de inicio superior a data final!")
                    ' pelaDataHora chooses the filter column: True filters on the datahora
                    ' timestamp with date-and-time formatting, and False filters on data_base with
                    ' date-only formatting. Both bounds are inclusive.
                    If pelaDataHora = True Then
                        tabela = utilitarios.RealizaConecaoMysqlDataTable("SELECT " & campos & " FROM gw_trans_mesas WHERE idloja='" & _idloja & "' AND datahora>='" & utilitarios.FormataDataHoraMysql(_dataInicio) & "' AND datahora<='" & utilitarios.FormataDataHoraMysql(_dataFim) & "'", TipoConexaoBancoDados.Local, "", "evrafen")
                    Else
                        tabela = utilitarios.RealizaConecaoMysqlDataTable("SELECT " & campos & " FROM gw_trans_mesas WHERE idloja='" & _idloja & "' AND data_base>='" & utilitarios.FormataDataMysql(_dataInicio) & "' AND data_base<='" & utilitarios.FormataDataMysql(_dataFim) & "'", TipoConexaoBancoDados.Local, "", "evrafen")
                    End If
            End Select
            Return tabela
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.EvraFen, True)
        End Try
    End Function
End Class
