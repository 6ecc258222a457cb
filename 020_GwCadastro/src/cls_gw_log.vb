' Records and reads audit entries in the gw_log table for one store. Callers set the properties
' (store, reference code, sector, action, description, operator) and then call GravaLogSistema.
' They may pass a number from GerarCodigoTransacao so that several entries share one id_transacao.
' GerarLog reads entries back for the current store, reference and sector, walking the transaction
' ids that ObterCodigoDeTransacao returns. Each of the four methods rethrows any failure as a
' plain Exception that carries only the original message.
Imports GwEnum
Public Class cls_gw_log
    Dim utilitarios As New CytaRio.Funcoes()
    ''' <summary>
    ''' Only GerarCodigoTransacao loads this license data, and it reads the store id and register
    ''' number from the first client entry.
    ''' </summary>
    Private licenca As New GwLicenca.Gw.Licenca
    Private _descricaoOperacao As String
    Private _acao As OperacoesFormularioEnum
    Private _setorOperacao As SetorOperacaoLogEnum
    Private _codigoReferencia As Long
    Private _idLoja As Integer
    Private _codigoOperador As Integer
    Private _nomeOperador As String

    Public Property CodigoReferencia As Long
        Get
            Return _codigoReferencia
        End Get
        Set
            _codigoReferencia = Value
        End Set
    End Property
    Public Property SetorOperacao As SetorOperacaoLogEnum
        Get
            Return _setorOperacao
        End Get
        Set
            _setorOperacao = Value
        End Set
    End Property

    Public Property Acao As OperacoesFormularioEnum
        Get
            Return _acao
        End Get
        Set(value As OperacoesFormularioEnum)
            _acao = value
        End Set
    End Property

    Public Property DescricaoOperacao As String
        Get
            Return _descricaoOperacao
        End Get
        Set(value As String)
            _descricaoOperacao = value
        End Set
    End Property

    Public Property NomeOperador As String
        Get
            Return _nomeOperador
        End Get
        Set(value As String)
            _nomeOperador = value
        End Set
    End Property

    Public Property CodigoOperador As Integer
        Get
            Return _codigoOperador
        End Get
        Set(value As Integer)
            _codigoOperador = value
        End Set
    End Property
    Public Property Idloja As Integer
        Get
            Return _idLoja
        End Get
        Set(value As Integer)
            _idLoja = value
        End Set
    End Property
    ''' <summary>
    ''' Inserts one row from the current property values, with the timestamp taken from the server's
    ''' NOW(). Sector and action are stored as enum names through ToString. codigoTransacao defaults
    ''' to 0, and GerarLog only reads rows with id_transacao above 0, so entries written without a
    ''' transaction number never appear there.
    ''' </summary>
    Public Sub GravaLogSistema(Optional ByVal codigoTransacao As Integer = 0)
        Try
            utilitarios.ExecutaConsulta("INSERT INTO gw_log (idloja,id_transacao,codigo_referencia,setor_operacao,acao,log,codigo_operador,nome_operador,datahora) " &
                                        "VALUES (@idloja,@transacao,@referencia,@setor,@acao,@log,@codigo,@nome,NOW())",
                                        {New MySql.Data.MySqlClient.MySqlParameter("@idloja", _idLoja), New MySql.Data.MySqlClient.MySqlParameter("@transacao", codigoTransacao), New MySql.Data.MySqlClient.MySqlParameter("@referencia", _codigoReferencia),
                                         New MySql.Data.MySqlClient.MySqlParameter("@setor", _setorOperacao.ToString), New MySql.Data.MySqlClient.MySqlParameter("@acao", _acao.ToString), New MySql.Data.MySqlClient.MySqlParameter("@log", _descricaoOperacao),
                                         New MySql.Data.MySqlClient.MySqlParameter("@codigo", _codigoOperador), New MySql.Data.MySqlClient.MySqlParameter("@nome", _nomeOperador)}, "", "evrafen")
        Catch ex As Exception
            ' Only the message survives, so callers see a plain Exception with a new stack trace.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a new transaction number from gw_log_numero. It throws if the license data can't be
    ''' loaded, and otherwise inserts a row for this store and register. It then reads back the
    ''' highest id for that pair and returns it.
    ''' </summary>
    Public Function GerarCodigoTransacao() As Integer
        Try
            Dim dt As New DataTable
            If Not licenca.ObterDadosLicenca() Then Throw New Exception("Não foi possivel obter dados da loja selecionada!")
            utilitarios.RealizaConecaoMysqlDataTable("INSERT INTO gw_log_numero(idloja,numero_caixa)VALUES('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "')", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_log_numero WHERE idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' ORDER BY id DESC LIMIT 0,1", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
            ' This delete has no store or register filter, so every row below the new id goes. For
            ' example, if the new id is 57, rows 1 to 56 of all stores are removed and the table
            ' keeps only the newest numbers.
            utilitarios.RealizaConecaoMysqlDataTable("DELETE FROM gw_log_numero WHERE id < '" & dt.Rows(0).Item("id") & "'", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
            Return dt.Rows(0).Item("id")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Needs a store id and reference code above zero. For each transaction id of this store and
    ''' reference, it queries gw_log rows of the current sector and merges them into one table. When
    ''' FiltrarPorAcao is set, rows must match the current action as well.
    ''' </summary>
    Public Function GerarLog(Optional ByVal FiltrarPorAcao As Boolean = False, Optional ByVal AgruparPorIdTransacao As Boolean = False) As DataTable
        Try
            Dim dtTemp As New DataTable
            Dim dtAcoes As New DataTable
            Dim dtTransacao As New DataTable
            Dim agrupamento As String = ""
            Dim filtraAcao As String = ""

            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If IsNothing(_setorOperacao) Then Throw New Exception("Setor de operação não informado!")
            If _codigoReferencia <= 0 Then Throw New Exception("Id de referência não informado!")

            ' With grouping, each transaction's query returns one row, since the query is already
            ' limited to a single id_transacao.
            If AgruparPorIdTransacao Then agrupamento = " GROUP BY id_transacao"
            If FiltrarPorAcao Then filtraAcao = " AND acao='" & _acao.ToString & "'"
            dtTransacao = ObterCodigoDeTransacao()

            ' The extra column is added before merging so each merged row has it. It is filled
            ' below as "Id: <id_transacao> Data: <data_base>".
            dtAcoes.Columns.Add("transacao", GetType(String))
            For i As Integer = 0 To dtTransacao.Rows.Count - 1
                ' LIMIT 0,100 applies per transaction, so a single transaction adds at most 100
                ' rows, while the merged table may hold more in total.
                dtTemp = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_log WHERE idloja='" & _idLoja & "' AND id_transacao='" & ObterCodigoDeTransacao.Rows(i).Item("id_transacao") & "' AND id_transacao > 0 AND setor_operacao='" & _setorOperacao.ToString & "'" & filtraAcao & "" & agrupamento & " LIMIT 0,100", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
                dtAcoes.Merge(dtTemp)
            Next

            For i As Integer = 0 To dtAcoes.Rows.Count - 1
                dtAcoes.Rows(i).Item("transacao") = "Id: " & dtAcoes.Rows(i).Item("id_transacao") & " Data: " & dtAcoes.Rows(i).Item("data_base")
            Next
            Return dtAcoes
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the distinct transaction ids logged for this store and reference code across all
    ''' sectors. GerarLog applies the sector filter afterwards.
    ''' </summary>
    Public Function ObterCodigoDeTransacao() As DataTable
        Try
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If _codigoReferencia <= 0 Then Throw New Exception("Id de referencia não informado!")
            Return utilitarios.RealizaConecaoMysqlDataTable("SELECT id_transacao FROM gw_log WHERE idloja='" & _idLoja & "' AND codigo_referencia='" & _codigoReferencia & "' GROUP BY id_transacao", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
