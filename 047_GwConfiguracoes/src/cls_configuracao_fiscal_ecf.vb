' Keeps a cash register's serial-device settings and receipt options in memory, and moves them to
' and from the gw_config_cx table. CarregaConfiguracao fills the private fields from the row that
' matches the given id, the current register number and the current store. Gravar writes the
' fields back to the row with that id and stamps it with the logged-in operator and the current
' timestamp. The properties only read and write the fields, with no checks, so a caller can set
' values between loading and saving.
Imports MySql.Data.MySqlClient

Public Class cls_configuracao_fiscal_ecf
    Private _modeloEcf As String
    Private _portaEcf As String
    Private _gravaFormaRecebimento As Boolean
    Private _habilitaGuilhotinaManual As Boolean
    Private _serieEcf As String
    Private _bitPorSegundo As Integer
    Private _bitPorDados As Integer
    Private _paridade As String
    ''' <summary>
    ''' Kept as text because the loader normalises it to a dot decimal, such as "1.5", rather than
    ''' an integer.
    ''' </summary>
    Private _bitDeParada As String
    Private _controleFluxo As String
    Private _numeroSerieEcf As String
    Public Property NumeroSerieEcf() As String
        Get
            Return Me._numeroSerieEcf
        End Get
        Set(value As String)
            Me._numeroSerieEcf = value
        End Set
    End Property
    Public Property ControleFluxo() As String
        Get
            Return Me._controleFluxo
        End Get
        Set(value As String)
            Me._controleFluxo = value
        End Set
    End Property
    Public Property BitDeParada() As String
        Get
            Return Me._bitDeParada
        End Get
        Set(value As String)
            Me._bitDeParada = value
        End Set
    End Property
    Public Property Paridade() As String
        Get
            Return Me._paridade
        End Get
        Set(value As String)
            Me._paridade = value
        End Set
    End Property
    Public Property BitPorDados() As Integer
        Get
            Return Me._bitPorDados
        End Get
        Set(value As Integer)
            Me._bitPorDados = value
        End Set
    End Property
    Public Property BitPorSegundo() As Integer
        Get
            Return Me._bitPorSegundo
        End Get
        Set(value As Integer)
            Me._bitPorSegundo = value
        End Set
    End Property
    Public Property ModeloEcf() As String
        Get
            Return Me._modeloEcf
        End Get
        Set(value As String)
            Me._modeloEcf = value
        End Set
    End Property
    Public Property PortaEcf() As String
        Get
            Return Me._portaEcf
        End Get
        Set(value As String)
            Me._portaEcf = value
        End Set
    End Property
    Public Property GravaFormaRecebimento() As Boolean
        Get
            Return Me._gravaFormaRecebimento
        End Get
        Set(value As Boolean)
            Me._gravaFormaRecebimento = value
        End Set
    End Property

    Public Property HabilitaGuilhotinaManual() As Boolean
        Get
            Return Me._habilitaGuilhotinaManual
        End Get
        Set(value As Boolean)
            Me._habilitaGuilhotinaManual = value
        End Set
    End Property
    Public Property SerieEcf() As String
        Get
            Return Me._serieEcf
        End Get
        Set(value As String)
            Me._serieEcf = value
        End Set
    End Property
    ''' <summary>
    ''' Turns Nothing into an empty string before escaping, so unset text fields are stored as empty
    ''' values and embedded quotes cannot end the SQL literal early.
    ''' </summary>
    Private Shared Function EscapaSql(valor As String) As String
        Return MySqlHelper.EscapeString(If(valor, String.Empty))
    End Function
    Public Sub Gravar(idLancamento As Integer)
        Try
            ' Booleans are written as 1 or 0 through IIf, and the integer baud and data-bit fields
            ' are concatenated as plain numbers inside quotes. The row is matched on id alone,
            ' unlike the loader, which also filters by register and store. If numero_serie_ecf
            ' appears twice in the SET list, MySQL applies assignments in order, so the later
            ' value is the one stored.
            UtilitariosGlobal.RealizaConecaoMysqlDataTable("update gw_config_cx set modelo_ecf='" & EscapaSql(Me._modeloEcf) & "', porta_serial_ecf='" & EscapaSql(Me._portaEcf) & "', numero_serie_ecf='" & EscapaSql(Me._serieEcf) & "', corte_manual='" & IIf(_habilitaGuilhotinaManual = True, 1, 0) & "', grava_ecf='" & IIf(_gravaFormaRecebimento = True, 1, 0) & "', codigo_operador='" & Usuario.Codigo & "', nome_operador='" & EscapaSql(Usuario.NomeCompleto) & "', datahora='" & UtilitariosGlobal.ObterDataHoraPadraoMysql & "',ecf_bit_por_segundo='" & _bitPorSegundo & "',ecf_bit_por_dados='" & _bitPorDados & "',ecf_paridade='" & EscapaSql(_paridade) & "',ecf_bit_de_parada='" & EscapaSql(_bitDeParada) & "',ecf_controle_fluxo='" & EscapaSql(_controleFluxo) & "',numero_serie_ecf='" & EscapaSql(_numeroSerieEcf) & "' where id='" & idLancamento & "'")
        Catch ex As Exception
            ' Callers get a new Exception that carries only the original message, not the original
            ' exception type or inner exception.
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns False and leaves every field as it was when no row matches. It returns True after
    ''' copying the first matching row into the fields.
    ''' </summary>
    Public Function CarregaConfiguracao(ByVal idLancamento As Integer) As Boolean
        Try


            Dim tabela As DataTable = New DataTable()
            tabela = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from gw_config_cx where numero_caixa='" & DadosEmpresa.NumeroCaixa & "' and idloja='" & DadosEmpresa.IdLoja & "' and id='" & idLancamento & "'")
            If tabela.Rows.Count > 0 Then
                ' These assignments rely on implicit conversion of each column value. A DBNull in
                ' any column raises an error, which reaches the caller through the catch below.
                _gravaFormaRecebimento = tabela.Rows(0).Item("grava_ecf")
                _habilitaGuilhotinaManual = tabela.Rows(0).Item("corte_manual")
                _portaEcf = tabela.Rows(0).Item("porta_serial_ecf")

                _modeloEcf = tabela.Rows(0).Item("modelo_ecf")

                'BITPORSEGUNDO
                _bitPorSegundo = tabela.Rows(0).Item("ecf_bit_por_segundo")
                _bitPorDados = tabela.Rows(0).Item("ecf_bit_por_dados")
                _paridade = tabela.Rows(0).Item("ecf_paridade")
                _bitDeParada = tabela.Rows(0).Item("ecf_bit_de_parada")
                ' Replaces a comma decimal separator with a dot, so a stored "1,5" becomes "1.5",
                ' while "1" or "2" pass through unchanged.
                _bitDeParada = Replace(_bitDeParada, ",", ".")
                _controleFluxo = tabela.Rows(0).Item("ecf_controle_fluxo")

                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Database and conversion errors alike are rethrown as a plain Exception with the same
            ' message.
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
