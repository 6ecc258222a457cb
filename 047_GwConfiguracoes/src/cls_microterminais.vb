' Holds one micro terminal's settings and saves them to, and loads them from, MySQL.
' GravaConfiguracao and CarregaConfiguracao work on a gw_terminal_config row keyed by the current
' store (DadosEmpresa.IdLoja) and the terminal number, and CarregaGridListagem lists every such
' row for that store. GravaIp writes MtIp, MtProtocolo and a port to a separate gw_config_cx row
' keyed by the licence's store and cash-register number. Both save methods follow the same steps:
' select, insert a bare row if none exists, select again to get its id, then update by id. Every
' method rethrows failures as a plain Exception that carries only the message.
Imports MySql.Data.MySqlClient
Public Class cls_microterminais

#Region "Atributos"

    ''' <summary>
    ''' Together with the store id, this number identifies the gw_terminal_config row;
    ''' CarregaConfiguracao overwrites it with the stored value.
    ''' </summary>
    Private _numeroTerminal As Integer
    Private _modulo As String
    Private _enderecoIp As String
    Private _balanca As Boolean
    Private _modeloBalanca As String
    Private _portaSerial As Integer
    Private _solicitarObservacao As Boolean
    Private _solicitarAtendente As Boolean
    Private _solicitarEntregarNaMesa As Boolean
    Private _gerarNumeroAutomatico As Boolean
    Private _terminalValidacaoComanda As Boolean
    Private _pedirSenha As Boolean
    Private _imprimirResumoGeralVenda As Boolean
    Private _imprimirResumoItensLancados As Boolean
    Private _modeloTerminal As String
    ''' <summary>
    ''' Saved only by GravaIp, into gw_config_cx, and checked there for being non-empty before
    ''' anything is written.
    ''' </summary>
    Private _mtIp As String
    Private _consulta_tempo_exibir As Integer
    Private _consulta_linha1 As String
    Private _consulta_linha2 As String
    ''' <summary>
    ''' GravaIp stores this as the enum member's name (ToString), not as its numeric value.
    ''' </summary>
    Private _mtProtocolo As GwEnum.Enuns.MicroTerminalProtocolo

#End Region

#Region "Propriedades"

    Public Property MtProtocolo As GwEnum.Enuns.MicroTerminalProtocolo
        Get
            Return _mtProtocolo
        End Get
        Set(value As GwEnum.Enuns.MicroTerminalProtocolo)
            _mtProtocolo = value
        End Set
    End Property

    Public Property ConsultaLinha2 As String
        Get
            Return _consulta_linha2
        End Get
        Set(value As String)
            _consulta_linha2 = value
        End Set
    End Property

    Public Property ConsultaLinha1 As String
        Get
            Return _consulta_linha1
        End Get
        Set(value As String)
            _consulta_linha1 = value
        End Set
    End Property

    Public Property ConsultaTempoExibir As Integer
        Get
            Return _consulta_tempo_exibir
        End Get
        Set(value As Integer)
            _consulta_tempo_exibir = value
        End Set
    End Property

    Public Property MtIp As String
        Get
            Return _mtIp
        End Get
        Set(value As String)
            _mtIp = value
        End Set
    End Property

    Public Property ImprimirResumoItensLancados As Boolean
        Get
            Return _imprimirResumoItensLancados
        End Get
        Set(value As Boolean)
            _imprimirResumoItensLancados = value
        End Set
    End Property

    Public Property ImprimirResumoGeralVenda As Boolean
        Get
            Return _imprimirResumoGeralVenda
        End Get
        Set(value As Boolean)
            _imprimirResumoGeralVenda = value
        End Set
    End Property

    Public Property PedirSenha As Boolean
        Get
            Return _pedirSenha
        End Get
        Set(value As Boolean)
            _pedirSenha = value
        End Set
    End Property

    Public Property TerminalValidacaoComanda As Boolean
        Get
            Return _terminalValidacaoComanda
        End Get
        Set(value As Boolean)
            _terminalValidacaoComanda = value
        End Set
    End Property

    Public Property GerarNumeroAutomatico As Boolean
        Get
            Return _gerarNumeroAutomatico
        End Get
        Set(value As Boolean)
            _gerarNumeroAutomatico = value
        End Set
    End Property

    Public Property SolicitarEntregarNaMesa As Boolean
        Get
            Return _solicitarEntregarNaMesa
        End Get
        Set(value As Boolean)
            _solicitarEntregarNaMesa = value
        End Set
    End Property

    Public Property SolicitarAtendente As Boolean
        Get
            Return _solicitarAtendente
        End Get
        Set(value As Boolean)
            _solicitarAtendente = value
        End Set
    End Property

    Public Property SolicitarObservacao As Boolean
        Get
            Return _solicitarObservacao
        End Get
        Set(value As Boolean)
            _solicitarObservacao = value
        End Set
    End Property

    Public Property PortaSerial As Integer
        Get
            Return _portaSerial
        End Get
        Set(value As Integer)
            _portaSerial = value
        End Set
    End Property

    Public Property ModeloBalanca As String
        Get
            Return _modeloBalanca
        End Get
        Set(value As String)
            _modeloBalanca = value
        End Set
    End Property

    Public Property Balanca As Boolean
        Get
            Return _balanca
        End Get
        Set(value As Boolean)
            _balanca = value
        End Set
    End Property

    Public Property EnderecoIp As String
        Get
            Return _enderecoIp
        End Get
        Set(value As String)
            _enderecoIp = value
        End Set
    End Property

    Public Property Modulo As String
        Get
            Return _modulo
        End Get
        Set(value As String)
            _modulo = value
        End Set
    End Property

    Public Property NumeroTerminal As Integer
        Get
            Return _numeroTerminal
        End Get
        Set(value As Integer)
            _numeroTerminal = value
        End Set
    End Property

    Public Property ModeloTerminal As String
        Get
            Return _modeloTerminal
        End Get
        Set(value As String)
            _modeloTerminal = value
        End Set
    End Property


#End Region

#Region "Metódos"

    ''' <summary>
    ''' Values are placed inside single-quoted SQL literals, so text fields go through
    ''' MySqlHelper.EscapeString first; Nothing is returned unchanged instead of being passed to it.
    ''' Numeric values and ids are concatenated directly.
    ''' </summary>
    Private Shared Function EscapaSql(ByVal valor As String) As String
        If valor Is Nothing Then Return valor
        Return MySqlHelper.EscapeString(valor)
    End Function

    ''' <summary>
    ''' Precondition: MtIp must be set, or this throws before touching the licence or the database.
    ''' portaMt is written straight to mt_porta and is not kept in any field of this class.
    ''' </summary>
    Public Sub GravaIp(ByVal portaMt As Integer)
        Try
            Dim tb1 As New DataTable
            If String.IsNullOrEmpty(_mtIp) Then
                Throw New Exception("Necessário informar o ip da estação!")
            End If
            ' Creates the shared licence object only if it is missing and loads its data only when
            ' it has no clients. Every later query uses the first client, Cliente(0).
            If IsNothing(LicencaGw) Then
                LicencaGw = New GwLicenca.Gw.Licenca
            End If
            If LicencaGw.Cliente.Count <= 0 Then
                LicencaGw.ObterDadosLicenca()
            End If
            ' Unlike the other methods, GravaIp goes through UtilitariosDll with explicit
            ' connection arguments rather than UtilitariosGlobal.
            tb1 = UtilitariosDll.RealizaConecaoMysqlDataTable("select id from gw_config_cx where idloja='" & LicencaGw.Cliente(0).DadosFiscais.IdLoja & "' and numero_caixa='" & LicencaGw.Cliente(0).DadosFiscais.NumeroCaixa & "'", CytaRio.TipoConexaoBancoDados.MySQL, "", "evrafen")
            If tb1.Rows.Count <= 0 Then
                ' The insert sets only the key columns; the row is then selected again, because
                ' its id is needed for the update below. If it still cannot be found, the method
                ' stops with an error.
                UtilitariosDll.RealizaConecaoMysqlDataTable("insert into gw_config_cx (idloja,numero_caixa) values ('" & LicencaGw.Cliente(0).DadosFiscais.IdLoja & "','" & LicencaGw.Cliente(0).DadosFiscais.NumeroCaixa & "')", CytaRio.TipoConexaoBancoDados.MySQL, "", "evrafen")
                tb1 = UtilitariosDll.RealizaConecaoMysqlDataTable("select id from gw_config_cx where idloja='" & LicencaGw.Cliente(0).DadosFiscais.IdLoja & "' and numero_caixa='" & LicencaGw.Cliente(0).DadosFiscais.NumeroCaixa & "'", CytaRio.TipoConexaoBancoDados.MySQL, "", "evrafen")
                If tb1.Rows.Count <= 0 Then Throw New Exception("Não foi possível selecionar os dados da gravação desta estação!")
            End If
            ' Example: with portaMt 9100 the statement sets mt_porta='9100', and mt_protocolo gets
            ' the name of the MtProtocolo member. Only the first row's id is used if several rows
            ' match.
            UtilitariosDll.RealizaConecaoMysqlDataTable("update gw_config_cx set mt_ip='" & EscapaSql(_mtIp) & "',mt_porta='" & portaMt & "',mt_protocolo='" & MtProtocolo.ToString() & "' where id='" & tb1.Rows(0).Item("id") & "'", CytaRio.TipoConexaoBancoDados.MySQL, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Order matters: trim the IP, reject it if another terminal uses it, make sure a row exists,
    ''' fetch its id, then overwrite every column. The trimmed IP is also kept in _enderecoIp.
    ''' </summary>
    Public Sub GravaConfiguracao()
        Try
            Dim tb1 As New DataTable
            _enderecoIp = Trim(_enderecoIp)
            ' numero_terminal<> leaves out this terminal's own row, so saving again with an
            ' unchanged IP passes. Example: saving terminal 3 with the IP already stored for
            ' terminal 5 throws an error naming Mt Nº 5.
            tb1 = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from gw_terminal_config where idloja='" & DadosEmpresa.IdLoja & "' and ip='" & EscapaSql(_enderecoIp) & "' and numero_terminal<>'" & _numeroTerminal & "'")
            If tb1.Rows.Count > 0 Then
                Throw New Exception("Já existe um micro terminal com o ip informado!" & vbCrLf & "Mt Nº: " & tb1.Rows(0)("numero_terminal"))
            End If
            tb1 = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from gw_terminal_config where idloja='" & DadosEmpresa.IdLoja & "' and numero_terminal='" & _numeroTerminal & "'")
            ' A new terminal gets a minimal row here; all its other columns are filled by the
            ' update below.
            If tb1.Rows.Count = 0 Then
                UtilitariosGlobal.RealizaConecaoMysqlDataTable("insert into gw_terminal_config (idloja,numero_terminal) values ('" & DadosEmpresa.IdLoja & "','" & _numeroTerminal & "')")
            End If
            ' Read again after any insert so the id exists in both the new-row and the
            ' existing-row case.
            tb1 = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select id,idloja from gw_terminal_config where idloja='" & DadosEmpresa.IdLoja & "' and numero_terminal='" & _numeroTerminal & "'")
            If tb1.Rows.Count <= 0 Then
                Throw New Exception("Não foi possível selecionar o registro!")
            End If
            ' Booleans are written as 1/0 through IIf; for example, Balanca = True gives
            ' balanca='1'. Each save also stamps the current user's code and name and the date and
            ' time from ObterDataHoraPadraoMysql. The two consulta lines pass through
            ' RemoveAcentuacao before escaping, so what is stored can differ from what was set.
            UtilitariosGlobal.RealizaConecaoMysqlDataTable("update gw_terminal_config set modulo_terminal='" & EscapaSql(_modulo) & "',ip='" & EscapaSql(_enderecoIp) & "',balanca='" & IIf(_balanca, 1, 0) & "',modelo_balanca='" & EscapaSql(_modeloBalanca) & "',porta_serial='" & _portaSerial & "',solicitar_atendente='" & IIf(_solicitarAtendente, 1, 0) & "',solicitar_entregarmesa='" & IIf(_solicitarEntregarNaMesa, 1, 0) & "',solicitar_observacao='" & IIf(_solicitarObservacao, 1, 0) & "',pedir_senha='" & IIf(_pedirSenha, 1, 0) & "',gerar_numero_automatico='" & IIf(_gerarNumeroAutomatico, 1, 0) & "',imprimir_resumo_venda='" & IIf(_imprimirResumoGeralVenda, 1, 0) & "',terminal_validacao='" & IIf(_terminalValidacaoComanda, 1, 0) & "',imprimir_itens_lancados='" & IIf(_imprimirResumoItensLancados, 1, 0) & "',codigo_operador='" & Usuario.Codigo & "',nome_operador='" & EscapaSql(Usuario.NomeCompleto) & "',datahora='" & UtilitariosGlobal.ObterDataHoraPadraoMysql() & "',modelo_terminal='" & EscapaSql(_modeloTerminal) & "',consulta_tempo_exibir='" & _consulta_tempo_exibir & "', consulta_linha1='" & EscapaSql(UtilitariosDll.RemoveAcentuacao(_consulta_linha1, False, True, 0L, True, False, False, False, False)) & "', consulta_linha2='" & EscapaSql(UtilitariosDll.RemoveAcentuacao(_consulta_linha2, False, True, 0L, True, False, False, False, False)) & "' where id='" & tb1.Rows(0).Item("id") & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns all terminals of the current store ordered by number. balanca comes back as the text
    ''' 'SIM'/'NÃO' for display, while the other flags stay as raw stored values. The mt_* columns
    ''' are not included.
    ''' </summary>
    Public Function CarregaGridListagem() As DataTable
        Try
            Return UtilitariosGlobal.RealizaConecaoMysqlDataTable("select solicitar_atendente,solicitar_entregarmesa,solicitar_observacao,pedir_senha,gerar_numero_automatico,imprimir_resumo_venda,terminal_validacao,imprimir_itens_lancados,If(balanca = 1,'SIM','NÃO') As balanca,numero_terminal, modulo_terminal, ip, modelo_balanca, porta_serial, datahora, nome_operador,modelo_terminal, consulta_tempo_exibir, consulta_linha1, consulta_linha2 from gw_terminal_config Where idloja ='" & DadosEmpresa.IdLoja & "' order by numero_terminal asc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns False and leaves every field untouched when the store has no such terminal. MtIp
    ''' and MtProtocolo (kept in gw_config_cx) are not read here and keep their current values.
    ''' </summary>
    Public Function CarregaConfiguracao(ByVal numeroTerminal As Integer) As Boolean
        Try
            Dim tb1 As New DataTable
            ' Only the first matching row is read; the number passed in replaces _numeroTerminal
            ' only when a row is found.
            tb1 = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from gw_terminal_config where idloja='" & DadosEmpresa.IdLoja & "' and numero_terminal='" & numeroTerminal & "'")
            If tb1.Rows.Count > 0 Then
                ' These assignments convert the column Objects implicitly. A DBNull in any of
                ' these columns throws and is rethrown below, so fields read before that column
                ' keep their new values.
                _modeloTerminal = tb1.Rows(0)("modelo_terminal")
                _numeroTerminal = tb1.Rows(0)("numero_terminal")
                _modulo = tb1.Rows(0)("modulo_terminal")
                _enderecoIp = tb1.Rows(0)("ip")
                ' Stored as 1/0; a nonzero value becomes True.
                _balanca = tb1.Rows(0)("balanca")
                _modeloBalanca = tb1.Rows(0)("modelo_balanca")
                _portaSerial = tb1.Rows(0)("porta_serial")
                _solicitarAtendente = tb1.Rows(0)("solicitar_atendente")
                _solicitarEntregarNaMesa = tb1.Rows(0)("solicitar_entregarmesa")
                _solicitarObservacao = tb1.Rows(0)("solicitar_observacao")
                _pedirSenha = tb1.Rows(0)("pedir_senha")
                _gerarNumeroAutomatico = tb1.Rows(0)("gerar_numero_automatico")
                _imprimirResumoGeralVenda = tb1.Rows(0)("imprimir_resumo_venda")
                _terminalValidacaoComanda = tb1.Rows(0)("terminal_validacao")
                _imprimirResumoItensLancados = tb1.Rows(0)("imprimir_itens_lancados")
                _consulta_tempo_exibir = tb1.Rows(0)("consulta_tempo_exibir")
                ' ToString turns a DBNull in the consulta columns into empty text instead of
                ' failing, unlike the columns above.
                _consulta_linha1 = tb1.Rows(0)("consulta_linha1").ToString
                _consulta_linha2 = tb1.Rows(0)("consulta_linha2").ToString
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' As in the other methods, only the message survives; a cast failure on a column
            ' reaches callers as a plain Exception.
            Throw New Exception(ex.Message)
        End Try
    End Function

#End Region

End Class
