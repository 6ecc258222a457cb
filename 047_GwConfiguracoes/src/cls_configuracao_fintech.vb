''' <summary>
''' Keeps one token record for each store and fintech pair in the mirevel_fintech table, and can
''' list those records or soft-delete them. The caller sets Fintech and Token and then calls
''' GravarFintech, which finds or creates the row for the licensed store and writes the token to it.
''' The store comes from LicencaGw.Cliente(0), which is loaded on first use, and Usuario supplies
''' the operator recorded on each write.
''' </summary>
Public Class cls_configuracao_fintech
    Private _fintech As MireVel.FintechsEnum
    Private _token As String

    Public Property Token As String
        Get
            Return _token
        End Get
        Set(value As String)
            _token = value
        End Set
    End Property
    Public Property Fintech As MireVel.FintechsEnum
        Get
            Return _fintech
        End Get
        Set(value As MireVel.FintechsEnum)
            _fintech = value
        End Set
    End Property
    ''' <summary>
    ''' Prepares text for a single-quoted MySQL literal by doubling backslashes and single quotes,
    ''' so O'Brien becomes O''Brien; Nothing gives an empty string.
    ''' </summary>
    Private Function TrataTextoSql(valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function
    Public Sub GravarFintech()
        Try
            Dim _tabela As New DataTable
            Dim _regId As Long = 0

            ' In Visual Basic a Nothing string also equals "", so an unset token is rejected here
            ' before any database call.
            If _token = "" Then Throw New Exception("Token inválido!")

            ' License data is loaded only when the client list is empty, because every query below
            ' reads the store id from Cliente(0).
            If LicencaGw.Cliente.Count <= 0 Then LicencaGw.ObterDadosLicenca()

            ' The enum is stored by its member name through ToString, and only rows not marked
            ' excluido match, so a soft-deleted pair gets a new row.
            _tabela = UtilitariosDll.RealizaConecaoMysqlDataTable("select * from mirevel_fintech where excluido=0 and idloja='" & LicencaGw.Cliente(0).DadosFiscais.IdLoja & "' and fintech='" & _fintech.ToString & "'", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
            If _tabela.Rows.Count > 0 Then
                _regId = _tabela.Rows(0).Item("id")
            Else
                ' The insert gives back no id, so the row is read again with the same filter to
                ' get it.
                UtilitariosDll.RealizaConecaoMysqlDataTable("insert into mirevel_fintech (idloja,fintech) values ('" & LicencaGw.Cliente(0).DadosFiscais.IdLoja & "','" & _fintech.ToString & "')", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
                _tabela = UtilitariosDll.RealizaConecaoMysqlDataTable("select * from mirevel_fintech where excluido=0 and idloja='" & LicencaGw.Cliente(0).DadosFiscais.IdLoja & "' and fintech='" & _fintech.ToString & "'", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
                If _tabela.Rows.Count > 0 Then
                    _regId = _tabela.Rows(0).Item("id")
                Else
                    Throw New Exception("Não foi possível obter o registro!")
                End If
            End If

            ' Writes the token, operator, timestamp and the store's trade and legal names to the
            ' chosen row, whether it was found or just created.
            UtilitariosDll.RealizaConecaoMysqlDataTable("update mirevel_fintech set token='" & TrataTextoSql(_token) & "',codigo_operador='" & Usuario.Codigo & "',nome_operador='" & TrataTextoSql(Usuario.NomeCompleto) & "',datahora='" & UtilitariosDll.ObterDataHoraPadraoMysql & "',fantasia='" & TrataTextoSql(LicencaGw.Cliente(0).DadosFiscais.Fantasia) & "',razao='" & TrataTextoSql(LicencaGw.Cliente(0).DadosFiscais.RazaoSocial) & "' where id='" & _regId & "'", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Marks the row excluido=1 and records the operator and time, so listings and lookups skip it;
    ''' ids of zero or below are rejected before any query runs.
    ''' </summary>
    Public Sub ExcluiFintech(idRegistro As Long)
        Try
            If idRegistro <= 0 Then Throw New Exception("Registro inválido!")
            UtilitariosDll.RealizaConecaoMysqlDataTable("update mirevel_fintech set excluido=1,codigo_operador='" & Usuario.Codigo & "',nome_operador='" & TrataTextoSql(Usuario.NomeCompleto) & "',datahora='" & UtilitariosDll.ObterDataHoraPadraoMysql & "' where id='" & idRegistro & "'", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    Public Function CarregaListagemFintech() As DataTable
        Try
            If LicencaGw.Cliente.Count <= 0 Then LicencaGw.ObterDadosLicenca()
            Return UtilitariosDll.RealizaConecaoMysqlDataTable("select * from mirevel_fintech where excluido=0 and idloja='" & LicencaGw.Cliente(0).DadosFiscais.IdLoja & "' order by id asc", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
