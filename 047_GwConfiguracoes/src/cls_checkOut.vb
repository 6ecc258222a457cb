''' <summary>
''' Holds one checkout terminal's settings and saves them to the MySQL tables gw_checkout_config and
''' gw_config_cx, always scoped to the store id of the first client in LicencaGw. Gravar is the main
''' path. It runs the IP conflict check in VerificaTerminalUso when needed, finds or creates the
''' terminal's row by store and terminal number, fills that row, and then writes the enable flag to
''' the given gw_config_cx row. CarregaListagemCheckOut reads that flag back into the instance
''' before it returns the active terminals. ExcluirTerminal soft-deletes rows. Each Try block
''' rethrows failures as a plain Exception that carries only the message.
''' </summary>
Public Class cls_checkOut

    Private _habilitar As Boolean
    Public Property Habilitar() As Boolean
        Get
            Return _habilitar
        End Get
        Set(value As Boolean)
            _habilitar = value
        End Set
    End Property

    Private _numeroTerminal As Integer
    Public Property NumeroTerminal() As Integer
        Get
            Return _numeroTerminal
        End Get
        Set(value As Integer)
            _numeroTerminal = value
        End Set
    End Property

    Private _estoque As String
    Public Property Estoque() As String
        Get
            Return _estoque
        End Get
        Set(value As String)
            _estoque = value
        End Set
    End Property

    Private _ip As String
    Public Property Ip() As String
        Get
            Return _ip
        End Get
        Set(value As String)
            _ip = value
        End Set
    End Property

    Private _porta As Integer
    Public Property Porta() As Integer
        Get
            Return _porta
        End Get
        Set(value As Integer)
            _porta = value
        End Set
    End Property

    Private _modelo As String
    Public Property Modelo() As String
        Get
            Return _modelo
        End Get
        Set(value As String)
            _modelo = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing becomes an empty string. Other text goes through MySqlHelper.EscapeString, so a
    ''' quote inside a name or model can't close the quoted SQL literal it is placed in.
    ''' </summary>
    Private Shared Function EscapaSql(valor As String) As String
        If valor Is Nothing Then Return ""
        Return Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(valor)
    End Function

    Public Sub ExcluirTerminal()
        Try
            ' This is a soft delete: excluido becomes 1 and the operator and time are recorded.
            ' The excluido=0 filter leaves rows that were already deleted unchanged. Every active
            ' row of this store with the same terminal number is marked.
            UtilitariosDll.RealizaConecaoMysqlDataTable("update gw_checkout_config set excluido=1,codigo_operador='" & Usuario.Codigo & "',nome_operador='" & EscapaSql(Usuario.NomeCompleto) & "',datahora='" & UtilitariosDll.ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & LicencaGw.Cliente.Item(0).DadosFiscais.IdLoja & "' and numero_terminal='" & _numeroTerminal & "'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
        Catch ex As Exception
            ' The original exception type and stack trace are lost here. Callers receive only the
            ' message text.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Public Sub VerificaTerminalUso()
        Try
            Dim dt As New DataTable
            ' This looks for another active terminal in the same store that uses the same IP. Rows
            ' with the current terminal number are excluded, so saving a terminal again with its
            ' own IP passes. For example, if terminal 3 is saved with an IP held by terminal 5,
            ' the exception names terminal 5.
            dt = UtilitariosDll.RealizaConecaoMysqlDataTable("select * from gw_checkout_config where excluido=0 And idloja='" & LicencaGw.Cliente.Item(0).DadosFiscais.IdLoja & "' and ip_terminal='" & EscapaSql(_ip) & "' and numero_terminal<>'" & _numeroTerminal & "'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
            If dt.Rows.Count > 0 Then
                ' The Catch below catches this and rethrows it with the same message.
                Throw New Exception("Este ip já está em uso pelo terminal: " & dt.Rows.Item(0).Item("numero_terminal"))
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Public Sub Gravar(idConfigCx As Integer)
        Try
            Dim id As Integer
            Dim dt As New DataTable

            ' The IP conflict check runs only while the flag is False. When it is True, a
            ' duplicate IP is saved without any complaint.
            If Not _habilitar Then
                VerificaTerminalUso()
            End If

            ' This is find-or-create. An existing active row is reused. Otherwise a bare row is
            ' inserted and selected again to get its id. If that second select still returns
            ' nothing, saving stops with an exception.
            dt = UtilitariosDll.RealizaConecaoMysqlDataTable("select id from gw_checkout_config where excluido=0 and idloja='" & LicencaGw.Cliente.Item(0).DadosFiscais.IdLoja & "' and numero_terminal='" & _numeroTerminal & "'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
            If dt.Rows.Count > 0 Then
                id = dt.Rows.Item(0).Item("id")
            Else
                UtilitariosDll.RealizaConecaoMysqlDataTable("insert into gw_checkout_config (idloja,numero_terminal) values ('" & LicencaGw.Cliente.Item(0).DadosFiscais.IdLoja & "','" & _numeroTerminal & "')", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
                dt = UtilitariosDll.RealizaConecaoMysqlDataTable("select id from gw_checkout_config where excluido=0 and idloja='" & LicencaGw.Cliente.Item(0).DadosFiscais.IdLoja & "' and numero_terminal='" & _numeroTerminal & "'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
                If dt.Rows.Count > 0 Then
                    id = dt.Rows.Item(0).Item("id")
                Else
                    Throw New Exception("Não foi possível selecionar o registro!")
                End If
            End If

            ' All descriptive columns of the found row are overwritten. The cashier number comes
            ' from the license and the operator from Usuario, so the row records whoever saved it
            ' last.
            UtilitariosDll.RealizaConecaoMysqlDataTable("update gw_checkout_config set numero_caixa='" & LicencaGw.Cliente.Item(0).DadosFiscais.NumeroCaixa & "',codigo_operador='" & Usuario.Codigo & "',nome_operador='" & EscapaSql(Usuario.NomeCompleto) & "',datahora='" & UtilitariosDll.ObterDataHoraPadraoMysql() & "',estoque='" & EscapaSql(_estoque) & "',ip_terminal='" & EscapaSql(_ip) & "',porta='" & _porta & "',modelo='" & EscapaSql(_modelo) & "' where id='" & id & "'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
            ' The Boolean is written into the SQL as True or False, which MySQL reads as boolean
            ' literals. The flag belongs to the gw_config_cx row idConfigCx, not to the terminal
            ' row.
            UtilitariosDll.RealizaConecaoMysqlDataTable("update gw_config_cx set checkout_manual=" & _habilitar & " where id='" & idConfigCx & "'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Public Function CarregaListagemCheckOut(idConfigCx As Integer) As DataTable
        Try
            Dim dt As New DataTable
            dt = UtilitariosDll.RealizaConecaoMysqlDataTable("select checkout_manual from gw_config_cx where id='" & idConfigCx & "'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
            If dt.Rows.Count > 0 Then
                ' This loads the flag into the instance so callers can read Habilitar after
                ' listing. If no row matches, the earlier value stays.
                _habilitar = dt.Rows.Item(0).Item("checkout_manual")
            End If
            Return UtilitariosDll.RealizaConecaoMysqlDataTable("select * from gw_checkout_config where excluido=0 And idloja='" & LicencaGw.Cliente.Item(0).DadosFiscais.IdLoja & "' order by numero_terminal asc", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function CarregaEstoque() As DataTable
        Try
            ' Only stock sectors of this store that are not deleted, not disabled and have
            ' evento=0 are returned, as descriptions in alphabetical order.
            Return UtilitariosDll.RealizaConecaoMysqlDataTable("select descricao from gw_setores_estoque where excluido=0 and idloja='" & LicencaGw.Cliente.Item(0).DadosFiscais.IdLoja & "' and desativado=0 and evento=0 order by descricao asc", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
