''' <summary>
''' Lists gw_vendas_mapa rows for one store within a date and time range. Callers set IdLoja,
''' DataInicio and DataFinal, and CarregaRelatorioMapaConfig validates them. It then calls one of
''' two private loaders that differ only in the excluido value they match.
''' </summary>
Public Class cls_relatorios_mapa_mesa_cartao
    Dim utilitarios As New CytaRio.Funcoes

    Private _idLoja As Integer
    Private _dataInicio As Date
    Private _dataFinal As Date


    Public Property DataFinal As Date
        Get
            Return _dataFinal
        End Get
        Set(value As Date)
            _dataFinal = value
        End Set
    End Property

    Public Property DataInicio As Date
        Get
            Return _dataInicio
        End Get
        Set(value As Date)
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
    ''' An option outside the two cases returns the empty new DataTable instead of failing.
    ''' </summary>
    Public Function CarregaRelatorioMapaConfig(OpcaoPesquisa As OpcaoPesquisaMapaSalaoConfig) As DataTable

        Try
            Dim dt As New DataTable


            ' 0 is the unset default, so IdLoja must be set first; the date order is checked once
            ' here for both loaders.
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")

            If _dataInicio > _dataFinal Then Throw New Exception("Data inicial superior a data final!")


            Select Case OpcaoPesquisa

                Case OpcaoPesquisaMapaSalaoConfig.MAPA_LISTAGEM
                    dt = Me.CarregaMapasEmUso()
                Case OpcaoPesquisaMapaSalaoConfig.MAPA_EXCLUIDOS_LISTAGEM
                    dt = Me.CarregaMapasExcluidos()

            End Select


            Return dt
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    Private Function CarregaMapasEmUso() As DataTable

        Try
            Dim dt As New DataTable

            ' Both bounds are inclusive and keep the time of day, so a DataFinal at midnight
            ' leaves out the rest of that day.
            Dim sql As String = "SELECT * FROM gw_vendas_mapa WHERE idloja='" _
                & Me._idLoja & "' AND datahora>='" _
                & Me.utilitarios.FormataDataHoraMysql(Me._dataInicio) & "' AND datahora<='" _
                & Me.utilitarios.FormataDataHoraMysql(Me._dataFinal) & "' AND excluido=0"

            dt = Me.utilitarios.RealizaConecaoMysqlDataTable(sql, CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")

            Return dt
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    Private Function CarregaMapasExcluidos() As DataTable

        Try
            Dim dt As New DataTable

            ' Same query as CarregaMapasEmUso, but it matches excluido=1.
            Dim sql As String = "SELECT * FROM gw_vendas_mapa WHERE idloja='" _
                & Me._idLoja & "' AND datahora>='" _
                & Me.utilitarios.FormataDataHoraMysql(Me._dataInicio) & "' AND datahora<='" _
                & Me.utilitarios.FormataDataHoraMysql(Me._dataFinal) & "' AND excluido=1"

            dt = Me.utilitarios.RealizaConecaoMysqlDataTable(sql, CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")

            Return dt
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
