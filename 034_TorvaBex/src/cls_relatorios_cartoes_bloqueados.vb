' Lists card-blocking records from gw_vendas_bloqueio for one store. CarregarHistoricoBloqueados
' picks one query per criterion. The two listings filter only on the bloqueio flag, while the date
' criteria add an inclusive window on the unblock time or the block time. IdLoja must be set;
' DataInicio and DataFinal are checked only by the date criteria.
Imports CytaRio
Imports ConexaoMysql

Public Class cls_relatorios_cartoes_bloqueados


    Private utilitarios As New CytaRio.Funcoes
    Private _idLoja As Integer
    Private _dataInicio As DateTime
    Private _dataFinal As DateTime


    Public Property Datafinal As DateTime
        Get
            Return _dataFinal
        End Get
        Set(value As DateTime)
            _dataFinal = value
        End Set
    End Property


    Public Property Datainicio As DateTime
        Get
            Return _dataInicio
        End Get
        Set(value As DateTime)
            _dataInicio = value
        End Set
    End Property


    Public Property IdLoja As Integer
        Get
            Return _idLoja
        End Get
        Set(value As Integer)
            _idLoja = value
        End Set
    End Property

    ''' <summary>
    ''' A value outside the four handled ones returns an empty table with no columns.
    ''' </summary>
    Public Enum OpcaoPesquisaBloqueioCartao
        LISTAGEM_DESBLOQUEADOS
        LISTAGEM_BLOQUEADOS
        DATA_DESBLOQUEADO
        DATA_BLOQUEADO

    End Enum


    Public Function CarregarHistoricoBloqueados(criterioPesquisa As OpcaoPesquisaBloqueioCartao) As DataTable


        Try

            Dim campos As String = ""
            Dim dtAux As New DataTable

            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")

            ' Starts with a space because it is appended straight after SELECT.
            campos = " id,idloja,numero_caixa,codigo_operador,nome_operador,datahora,data_base,numero_cartao,bloqueio,codigo_gerente,nome_gerente,datadesbloqueio,motivo_bloqueio,motivo_desbloqueio,total,servico,total_servico,numero_pedido"

            Select Case criterioPesquisa

                Case OpcaoPesquisaBloqueioCartao.LISTAGEM_DESBLOQUEADOS

                    dtAux = utilitarios.RealizaConecaoMysqlDataTable("SELECT" & campos & " FROM gw_vendas_bloqueio WHERE idloja='" & _idLoja & "' AND bloqueio=0", TipoConexaoBancoDados.Local, "", "evrafen")

                Case OpcaoPesquisaBloqueioCartao.LISTAGEM_BLOQUEADOS

                    dtAux = utilitarios.RealizaConecaoMysqlDataTable("SELECT" & campos & " FROM gw_vendas_bloqueio WHERE idloja='" & _idLoja & "' AND bloqueio=1", TipoConexaoBancoDados.Local, "", "evrafen")

                Case OpcaoPesquisaBloqueioCartao.DATA_DESBLOQUEADO

                    ' Equal dates pass, and both bounds are inclusive. Unblocked rows are matched
                    ' by datadesbloqueio.
                    If _dataInicio > _dataFinal Then Throw New Exception("Data inicial superior a data final!")

                    dtAux = utilitarios.RealizaConecaoMysqlDataTable("SELECT" & campos & " FROM gw_vendas_bloqueio WHERE idloja='" & _idLoja & "' AND bloqueio=0 AND datadesbloqueio>='" & utilitarios.FormataDataHoraMysql(_dataInicio) & "' AND datadesbloqueio<='" & utilitarios.FormataDataHoraMysql(_dataFinal) & "'", TipoConexaoBancoDados.Local, "", "evrafen")

                Case OpcaoPesquisaBloqueioCartao.DATA_BLOQUEADO

                    If _dataInicio > _dataFinal Then Throw New Exception("Data inicial superior a data final!")

                    ' Blocked rows are dated by datahora, not datadesbloqueio, so this window and
                    ' the one above compare different columns.
                    dtAux = utilitarios.RealizaConecaoMysqlDataTable("SELECT" & campos & " FROM gw_vendas_bloqueio WHERE idloja='" & _idLoja & "' AND bloqueio=1 AND datahora>='" & utilitarios.FormataDataHoraMysql(_dataInicio) & "' AND datahora<='" & utilitarios.FormataDataHoraMysql(_dataFinal) & "'", TipoConexaoBancoDados.Local, "", "evrafen")

            End Select

            Return dtAux

        Catch ex As Exception
            ' Only the message survives rewrapping; the original type and stack trace are dropped.
            Throw New Exception(ex.Message)
        End Try

    End Function

End Class
