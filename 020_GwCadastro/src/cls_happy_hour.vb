' Stores a time-windowed discount rule per store and title in gw_produto_happy. The rule holds a
' discount, four channel flags (balcao, mesa, cartao, delivery) and, for each weekday, an on/off
' flag with a start and end time. Gravar inserts or updates the rule, and Excluir soft-deletes it
' unless a live gw_produto row still names the title. Consulta loads a rule and sets Ativo if the
' rule applies at the current server time, and CarregaListagem returns every live rule of a store.
' Each public method first calls Inicializar, which builds the shared license and utility objects
' that all queries use, and every query filters on excluido=0, so soft-deleted rows are ignored.
Option Compare Text
Imports CytaRio
Imports GwLicenca
Public Class cls_happy_hour
    ''' <summary>
    ''' Created once by Inicializar. Gravar, the update in Excluir and Consulta take their store
    ''' filter from its Cliente(0).DadosFiscais.IdLoja, not from _idLoja.
    ''' </summary>
    Private _licenca As Gw.Licenca
    ''' <summary>
    ''' Runs every query and supplies the server clock. Consulta refreshes DataHoraServidor, and
    ''' ValidaHorarioAtendimento then reads that same value.
    ''' </summary>
    Private _utilitarios As Funcoes
    ''' <summary>
    ''' The operator code and name are written only into the audit columns by Gravar and Excluir.
    ''' Consulta does not load them, so callers set them before saving or deleting.
    ''' </summary>
    Private _codigo_operador As String
    Private _nome_operador As String

    Private _titulo As String
    Private _tipo_desconto As String
    ''' <summary>
    ''' Saved through FormataMoedaMysql with 2 as its second argument. Tipo_desconto is stored as
    ''' given and is not checked here.
    ''' </summary>
    Private _desconto As Double

    ''' <summary>
    ''' Each weekday uses three fields: a flag, a start time and an end time. Only the triple for
    ''' today's name is tested, and a window whose end is earlier than its start never matches.
    ''' </summary>
    Private _domingo As Boolean
    Private _domingo_hora_inicio As TimeSpan
    Private _domingo_hora_final As TimeSpan
    Private _segunda As Boolean
    Private _segunda_hora_inicio As TimeSpan
    Private _segunda_hora_final As TimeSpan
    Private _terca As Boolean
    Private _terca_hora_inicio As TimeSpan
    Private _terca_hora_final As TimeSpan
    Private _quarta As Boolean
    Private _quarta_hora_inicio As TimeSpan
    Private _quarta_hora_final As TimeSpan
    Private _quinta As Boolean
    Private _quinta_hora_inicio As TimeSpan
    Private _quinta_hora_final As TimeSpan
    Private _sexta As Boolean
    Private _sexta_hora_inicio As TimeSpan
    Private _sexta_hora_final As TimeSpan
    Private _sabado As Boolean
    Private _sabado_hora_inicio As TimeSpan
    Private _sabado_hora_final As TimeSpan
    ''' <summary>
    ''' Gravar does not save Ativo. Consulta clears it and then recomputes it from the server clock
    ''' each time it runs.
    ''' </summary>
    Private _ativo As Boolean
    Private _balcao As Boolean
    Private _mesa As Boolean
    Private _cartao As Boolean
    Private _delivery As Boolean

    ''' <summary>
    ''' Set by the constructor. Inicializar uses it for the first AlteraDadosEmpresa call, and
    ''' Excluir uses it for its usage check.
    ''' </summary>
    Private _idLoja As Long
    Public Property IdLoja As Long
        Get
            Return _idLoja
        End Get
        Set(value As Long)
            _idLoja = value
        End Set
    End Property
    Public Property Delivery As Boolean
        Get
            Return _delivery
        End Get
        Set(value As Boolean)
            _delivery = value
        End Set
    End Property
    Public Property Cartao As Boolean
        Get
            Return _cartao
        End Get
        Set(value As Boolean)
            _cartao = value
        End Set
    End Property
    Public Property Mesa As Boolean
        Get
            Return _mesa
        End Get
        Set(value As Boolean)
            _mesa = value
        End Set
    End Property
    Public Property Balcao As Boolean
        Get
            Return _balcao
        End Get
        Set(value As Boolean)
            _balcao = value
        End Set
    End Property
    Public Property Ativo As Boolean
        Get
            Return _ativo
        End Get
        Set(value As Boolean)
            _ativo = value
        End Set
    End Property
    ''' <summary>
    ''' These property pairs only wrap their fields. Consulta overwrites every one of them except
    ''' IdLoja and the two operator fields.
    ''' </summary>
    Public Property Sabado_hora_final As TimeSpan
        Get
            Return _sabado_hora_final
        End Get
        Set(value As TimeSpan)
            _sabado_hora_final = value
        End Set
    End Property
    Public Property Sabado_hora_inicio As TimeSpan
        Get
            Return _sabado_hora_inicio
        End Get
        Set(value As TimeSpan)
            _sabado_hora_inicio = value
        End Set
    End Property
    Public Property Sabado As Boolean
        Get
            Return _sabado
        End Get
        Set(value As Boolean)
            _sabado = value
        End Set
    End Property
    Public Property Sexta_hora_final As TimeSpan
        Get
            Return _sexta_hora_final
        End Get
        Set(value As TimeSpan)
            _sexta_hora_final = value
        End Set
    End Property
    Public Property Sexta_hora_inicio As TimeSpan
        Get
            Return _sexta_hora_inicio
        End Get
        Set(value As TimeSpan)
            _sexta_hora_inicio = value
        End Set
    End Property
    Public Property Sexta As Boolean
        Get
            Return _sexta
        End Get
        Set(value As Boolean)
            _sexta = value
        End Set
    End Property
    Public Property Quinta_hora_final As TimeSpan
        Get
            Return _quinta_hora_final
        End Get
        Set(value As TimeSpan)
            _quinta_hora_final = value
        End Set
    End Property
    Public Property Quinta_hora_inicio As TimeSpan
        Get
            Return _quinta_hora_inicio
        End Get
        Set(value As TimeSpan)
            _quinta_hora_inicio = value
        End Set
    End Property
    Public Property Quinta As Boolean
        Get
            Return _quinta
        End Get
        Set(value As Boolean)
            _quinta = value
        End Set
    End Property
    Public Property Quarta_hora_final As TimeSpan
        Get
            Return _quarta_hora_final
        End Get
        Set(value As TimeSpan)
            _quarta_hora_final = value
        End Set
    End Property
    Public Property Quarta_hora_inicio As TimeSpan
        Get
            Return _quarta_hora_inicio
        End Get
        Set(value As TimeSpan)
            _quarta_hora_inicio = value
        End Set
    End Property
    Public Property Quarta As Boolean
        Get
            Return _quarta
        End Get
        Set(value As Boolean)
            _quarta = value
        End Set
    End Property
    Public Property Terca_hora_final As TimeSpan
        Get
            Return _terca_hora_final
        End Get
        Set(value As TimeSpan)
            _terca_hora_final = value
        End Set
    End Property
    Public Property Terca_hora_inicio As TimeSpan
        Get
            Return _terca_hora_inicio
        End Get
        Set(value As TimeSpan)
            _terca_hora_inicio = value
        End Set
    End Property
    Public Property Terca As Boolean
        Get
            Return _terca
        End Get
        Set(value As Boolean)
            _terca = value
        End Set
    End Property
    Public Property Segunda_hora_final As TimeSpan
        Get
            Return _segunda_hora_final
        End Get
        Set(value As TimeSpan)
            _segunda_hora_final = value
        End Set
    End Property
    Public Property Segunda_hora_inicio As TimeSpan
        Get
            Return _segunda_hora_inicio
        End Get
        Set(value As TimeSpan)
            _segunda_hora_inicio = value
        End Set
    End Property
    Public Property Segunda As Boolean
        Get
            Return _segunda
        End Get
        Set(value As Boolean)
            _segunda = value
        End Set
    End Property
    Public Property Domingo_hora_final As TimeSpan
        Get
            Return _domingo_hora_final
        End Get
        Set(value As TimeSpan)
            _domingo_hora_final = value
        End Set
    End Property
    Public Property Domingo_hora_inicio As TimeSpan
        Get
            Return _domingo_hora_inicio
        End Get
        Set(value As TimeSpan)
            _domingo_hora_inicio = value
        End Set
    End Property
    Public Property Domingo As Boolean
        Get
            Return _domingo
        End Get
        Set(value As Boolean)
            _domingo = value
        End Set
    End Property
    Public Property Desconto As Double
        Get
            Return _desconto
        End Get
        Set(value As Double)
            _desconto = value
        End Set
    End Property
    Public Property Tipo_desconto As String
        Get
            Return _tipo_desconto
        End Get
        Set(value As String)
            _tipo_desconto = value
        End Set
    End Property
    Public Property Titulo As String
        Get
            Return _titulo
        End Get
        Set(value As String)
            _titulo = value
        End Set
    End Property
    Public Property Nome_operador As String
        Get
            Return _nome_operador
        End Get
        Set(value As String)
            _nome_operador = value
        End Set
    End Property
    Public Property Codigo_operador As String
        Get
            Return _codigo_operador
        End Get
        Set(value As String)
            _codigo_operador = value
        End Set
    End Property
    ''' <summary>
    ''' Only stores the store id. No license or database work happens until the first method calls
    ''' Inicializar.
    ''' </summary>
    Sub New(idloja As Long)
        _idLoja = idloja
    End Sub
    ''' <summary>
    ''' Safe to call repeatedly: each object is built and loaded only while its field is still
    ''' Nothing. Later calls therefore do not repeat AlteraDadosEmpresa(_idLoja), and the store
    ''' switch made by the two-argument overloads stays in effect.
    ''' </summary>
    Public Sub Inicializar()
        Try
            ' The license is loaded first, and then its company data is pointed at the store given
            ' to the constructor.
            If IsNothing(_licenca) Then
                _licenca = New Gw.Licenca()
                _licenca.ObterDadosLicenca()
                _licenca.AlteraDadosEmpresa(_idLoja)
            End If
            ' Loads the server settings once, before any query on this instance can run.
            If IsNothing(_utilitarios) Then
                _utilitarios = New Funcoes()
                _utilitarios.ObterConfigServidor()
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    ''' <summary>
    ''' Makes a value fit inside a single-quoted SQL literal. Nothing becomes an empty string, each
    ''' backslash is doubled and each quote is doubled, so O'Bar becomes O''Bar and a\b becomes
    ''' a\\b.
    ''' </summary>
    Private Function EscapaSql(valor As String) As String
        Return If(valor, "").Replace("\", "\\").Replace("'", "''")
    End Function
#Region "Gravação de dados"
    ''' <summary>
    ''' Points the license at idLojaAlteracao so the inner Excluir filters on that store, then
    ''' points it back at idLojaLogada. The switch back runs only when the inner call returns
    ''' normally.
    ''' </summary>
    Public Sub Excluir(tituloExclusao As String, idLojaAlteracao As Long, idLojaLogada As Long)
        Try
            Inicializar()
            _licenca.AlteraDadosEmpresa(idLojaAlteracao)
            Excluir(tituloExclusao)
            _licenca.AlteraDadosEmpresa(idLojaLogada)
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    Public Sub Excluir(tituloExclusao As String)
        Try
            Inicializar()
            ' A null or empty title is rejected before any query is sent.
            If String.IsNullOrEmpty(tituloExclusao) Then
                Throw New Exception("Necessário informar o título do grupo!")
            End If
            ' Blocks the delete while any non-deleted gw_produto row of this store has this title
            ' in its happy_hour column. One row is enough, hence limit 1.
            Dim dtG As DataTable = _utilitarios.RealizaConecaoMysqlDataTable("select codigo from gw_produto where excluido=0 and idloja='" & _idLoja & "' and happy_hour='" & EscapaSql(tituloExclusao) & "' limit 1", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If (dtG.Rows.Count > 0) Then
                Throw New Exception("Título em uso, não é possível excluir!")
            End If

            ' A soft delete: the row stays in the table with excluido=1 and the operator and
            ' server timestamp recorded. If no live row matches, nothing changes and no error is
            ' raised.
            _utilitarios.RealizaConecaoMysqlDataTable("update gw_produto_happy set excluido=1,codigo_operador='" & EscapaSql(_codigo_operador) & "',nome_operador='" & EscapaSql(_nome_operador) & "',datahora='" & _utilitarios.ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & _licenca.Cliente(0).DadosFiscais.IdLoja & "' and titulo='" & EscapaSql(tituloExclusao) & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Same store switch as the Excluir overload: save under idlojaAlteracao, then return the
    ''' license to idLojaLogada.
    ''' </summary>
    Public Sub Gravar(idlojaAlteracao As Long, idLojaLogada As Long)
        Try
            Inicializar()
            _licenca.AlteraDadosEmpresa(idlojaAlteracao)
            Gravar()
            _licenca.AlteraDadosEmpresa(idLojaLogada)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' An upsert keyed on store id plus title. Find the row, insert a bare row if it is missing,
    ''' and then update every column through its id.
    ''' </summary>
    Public Sub Gravar()
        Try
            Inicializar()
            ' Only the id is needed here. The final update targets dt.Rows(0), so if several live
            ' rows share the title, only the first one returned is written.
            Dim dt As DataTable = _utilitarios.RealizaConecaoMysqlDataTable("select id from gw_produto_happy where excluido=0 and idloja='" & _licenca.Cliente(0).DadosFiscais.IdLoja & "' and titulo='" & EscapaSql(_titulo) & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            ' Zero rows means a new title. The insert sets only idloja and titulo, and the update
            ' below fills in the rest.
            If dt.Rows.Count <= 0 Then
                _utilitarios.RealizaConecaoMysqlDataTable("insert into gw_produto_happy (idloja,titulo) values ('" & _licenca.Cliente(0).DadosFiscais.IdLoja & "','" & EscapaSql(_titulo) & "')", TipoConexaoBancoDados.MYSQL, "", "evrafen")
                ' The row is read again to get the id of the row just inserted. If it still cannot
                ' be found, the save stops with an error before the update runs.
                dt = _utilitarios.RealizaConecaoMysqlDataTable("select id from gw_produto_happy where excluido=0 and idloja='" & _licenca.Cliente(0).DadosFiscais.IdLoja & "' and titulo='" & EscapaSql(_titulo) & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
                If dt.Rows.Count <= 0 Then
                    Throw New Exception("Erro ao grava o grupo!")
                End If
            End If
            ' Booleans are joined as True or False, which MySQL reads as boolean literals. Each
            ' time is built from Hours, Minutes and Seconds without padding, so 18:05 becomes
            ' '18:5:0'. The Days part of a TimeSpan is dropped, so a value of exactly one day is
            ' written as '0:0:0'.
            _utilitarios.RealizaConecaoMysqlDataTable("update gw_produto_happy set fantasia='" & EscapaSql(_licenca.Cliente(0).DadosFiscais.Fantasia) & "',razao='" & EscapaSql(_licenca.Cliente(0).DadosFiscais.RazaoSocial) & "',datahora='" & _utilitarios.ObterDataHoraPadraoMysql() & "',codigo_operador='" & EscapaSql(_codigo_operador) & "',nome_operador='" & EscapaSql(_nome_operador) & "',tipo_desconto='" & EscapaSql(_tipo_desconto) & "',desconto='" & _utilitarios.FormataMoedaMysql(_desconto, 2, True) & "',domingo=" & _domingo & ",domingo_hora_inicio='" & _domingo_hora_inicio.Hours & ":" & _domingo_hora_inicio.Minutes & ":" & _domingo_hora_inicio.Seconds & "',domingo_hora_final='" & _domingo_hora_final.Hours & ":" & _domingo_hora_final.Minutes & ":" & _domingo_hora_final.Seconds & "',segunda=" & _segunda & ",segunda_hora_inicio='" & _segunda_hora_inicio.Hours & ":" & _segunda_hora_inicio.Minutes & ":" & _segunda_hora_inicio.Seconds & "',segunda_hora_final='" & _segunda_hora_final.Hours & ":" & _segunda_hora_final.Minutes & ":" & _segunda_hora_final.Seconds & "',terca=" & _terca & ",terca_hora_inicio='" & _terca_hora_inicio.Hours & ":" & _terca_hora_inicio.Minutes & ":" & _terca_hora_inicio.Seconds & "',terca_hora_final='" & _terca_hora_final.Hours & ":" & _terca_hora_final.Minutes & ":" & _terca_hora_final.Seconds & "',quarta=" & _quarta & ",quarta_hora_inicio='" & _quarta_hora_inicio.Hours & ":" & _quarta_hora_inicio.Minutes & ":" & _quarta_hora_inicio.Seconds & "',quarta_hora_final='" & _quarta_hora_final.Hours & ":" & _quarta_hora_final.Minutes & ":" & _quarta_hora_final.Seconds & "',quinta=" & _quinta & ",quinta_hora_inicio='" & _quinta_hora_inicio.Hours & ":" & _quinta_hora_inicio.Minutes & ":" & _quinta_hora_inicio.Seconds & "',quinta_hora_final='" & _quinta_hora_final.Hours & ":" & _quinta_hora_final.Minutes & ":" & _quinta_hora_final.Seconds & "',sexta=" & _sexta & ",sexta_hora_inicio='" & _sexta_hora_inicio.Hours & ":" & _sexta_hora_inicio.Minutes & ":" & _sexta_hora_inicio.Seconds & "',sexta_hora_final='" & _sexta_hora_final.Hours & ":" & _sexta_hora_final.Minutes & ":" & _sexta_hora_final.Seconds & "',sabado=" & _sabado & ",sabado_hora_inicio='" & _sabado_hora_inicio.Hours & ":" & _sabado_hora_inicio.Minutes & ":" & _sabado_hora_inicio.Seconds & "',sabado_hora_final='" & _sabado_hora_final.Hours & ":" & _sabado_hora_final.Minutes & ":" & _sabado_hora_final.Seconds & "',balcao=" & _balcao & ",mesa=" & _mesa & ",cartao=" & _cartao & ",delivery=" & _delivery & " where id='" & dt.Rows(0).Item("id") & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
        Catch ex As Exception
            ' Callers get a plain Exception that keeps only the original message.
            Throw New Exception(ex.Message)
        End Try
    End Sub
#End Region
#Region "Validação happy hour"
    ''' <summary>
    ''' Returns True whenever a live row with this title exists for the license's store, even if the
    ''' rule is not active now. Whether it applies at this moment is reported through Ativo.
    ''' </summary>
    Public Function Consulta(tituloHappy As String) As Boolean
        Try
            Inicializar()
            ' Cleared first so that a missing row, an unmatched day name or a disabled day all
            ' leave Ativo at False.
            _ativo = False
            If String.IsNullOrEmpty(tituloHappy) Then
                Throw New Exception("Titulo não foi informado!")
            End If
            Dim dt As DataTable = _utilitarios.RealizaConecaoMysqlDataTable("select * from gw_produto_happy where excluido=0 and idloja='" & _licenca.Cliente(0).DadosFiscais.IdLoja & "' and titulo='" & EscapaSql(tituloHappy) & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            ' When the title is not found, the fields keep whatever values they held before.
            If (dt.Rows.Count = 0) Then
                Return False
            End If
            ' Column values are assigned to the typed fields by implicit conversion, so each
            ' column must convert to its field's type. A database NULL here makes the conversion
            ' fail and the method throw.
            _balcao = dt.Rows(0).Item("balcao")
            _mesa = dt.Rows(0).Item("mesa")
            _cartao = dt.Rows(0).Item("cartao")
            _delivery = dt.Rows(0).Item("delivery")
            _titulo = dt.Rows(0).Item("titulo")
            _tipo_desconto = dt.Rows(0).Item("tipo_desconto")
            _desconto = dt.Rows(0).Item("desconto")
            _domingo = dt.Rows(0).Item("domingo")
            _domingo_hora_inicio = dt.Rows(0).Item("domingo_hora_inicio")
            _domingo_hora_final = dt.Rows(0).Item("domingo_hora_final")
            _segunda = dt.Rows(0).Item("segunda")
            _segunda_hora_inicio = dt.Rows(0).Item("segunda_hora_inicio")
            _segunda_hora_final = dt.Rows(0).Item("segunda_hora_final")
            _terca = dt.Rows(0).Item("terca")
            _terca_hora_inicio = dt.Rows(0).Item("terca_hora_inicio")
            _terca_hora_final = dt.Rows(0).Item("terca_hora_final")
            _quarta = dt.Rows(0).Item("quarta")
            _quarta_hora_inicio = dt.Rows(0).Item("quarta_hora_inicio")
            _quarta_hora_final = dt.Rows(0).Item("quarta_hora_final")
            _quinta = dt.Rows(0).Item("quinta")
            _quinta_hora_inicio = dt.Rows(0).Item("quinta_hora_inicio")
            _quinta_hora_final = dt.Rows(0).Item("quinta_hora_final")
            _sexta = dt.Rows(0).Item("sexta")
            _sexta_hora_inicio = dt.Rows(0).Item("sexta_hora_inicio")
            _sexta_hora_final = dt.Rows(0).Item("sexta_hora_final")
            _sabado = dt.Rows(0).Item("sabado")
            _sabado_hora_inicio = dt.Rows(0).Item("sabado_hora_inicio")
            _sabado_hora_final = dt.Rows(0).Item("sabado_hora_final")

            ' Refreshes DataHoraServidor. Both the weekday choice below and the window check read
            ' this single value, so they agree on the moment being tested.
            _utilitarios.ObterDataHoraServidor(True)
            ' Option Compare Text makes these string cases ignore letter case. A name outside
            ' these seven leaves Ativo False.
            Select Case _utilitarios.ObterDiaSemana(_utilitarios.DataHoraServidor)
                Case "Domingo"
                    If _domingo Then
                        _ativo = ValidaHorarioAtendimento(_domingo_hora_inicio, _domingo_hora_final)
                    End If
                Case "Segunda"
                    If _segunda Then
                        _ativo = ValidaHorarioAtendimento(_segunda_hora_inicio, _segunda_hora_final)
                    End If
                Case "Terca"
                    If _terca Then
                        _ativo = ValidaHorarioAtendimento(_terca_hora_inicio, _terca_hora_final)
                    End If
                Case "Quarta"
                    If _quarta Then
                        _ativo = ValidaHorarioAtendimento(_quarta_hora_inicio, _quarta_hora_final)
                    End If
                Case "Quinta"
                    If _quinta Then
                        _ativo = ValidaHorarioAtendimento(_quinta_hora_inicio, _quinta_hora_final)
                    End If
                Case "Sexta"
                    If _sexta Then
                        _ativo = ValidaHorarioAtendimento(_sexta_hora_inicio, _sexta_hora_final)
                    End If
                Case "Sabado"
                    If _sabado Then
                        _ativo = ValidaHorarioAtendimento(_sabado_hora_inicio, _sabado_hora_final)
                    End If
            End Select
            ' The rule was found. With the Monday flag set, a 18:00 to 20:00 window and a server
            ' time of Monday 19:30, Ativo ends up True. At 20:30 it is False, but the method still
            ' returns True.
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Reports whether the refreshed server time falls between the two times on the server's own
    ''' date. Both ends count as inside, so a window of 18:00 to 20:00 matches at exactly 20:00:00.
    ''' </summary>
    Private Function ValidaHorarioAtendimento(hInicial As TimeSpan, hFinal As TimeSpan) As Boolean
        Inicializar()
        ' Both bounds are built as text with the day first, then month, year and H:M:S, and then
        ' converted to Date. Only the time parts come from the rule, and the date always comes
        ' from the server clock.
        Dim horaInicial As Date = _utilitarios.DataHoraServidor.Day & "/" & _utilitarios.DataHoraServidor.Month & "/" & _utilitarios.DataHoraServidor.Year & " " & hInicial.Hours & ":" & hInicial.Minutes & ":" & hInicial.Seconds
        Dim horaFinal As Date = _utilitarios.DataHoraServidor.Day & "/" & _utilitarios.DataHoraServidor.Month & "/" & _utilitarios.DataHoraServidor.Year & " " & hFinal.Hours & ":" & hFinal.Minutes & ":" & hFinal.Seconds
        ' Both limits fall on the same date, so a window that runs past midnight, such as 22:00 to
        ' 02:00, can never be true.
        If (_utilitarios.DataHoraServidor >= horaInicial And _utilitarios.DataHoraServidor <= horaFinal) Then
            Return True
        Else
            Return False
        End If
    End Function
#End Region
    ''' <summary>
    ''' The store filter is the given idLojaLogado, not the license store or _idLoja. Deleted rows
    ''' are left out, and the result is sorted by title.
    ''' </summary>
    Public Function CarregaListagem(idLojaLogado As Long) As DataTable
        Try
            Inicializar()
            Dim dt As DataTable = _utilitarios.RealizaConecaoMysqlDataTable("select * from gw_produto_happy where excluido=0 and idloja='" & idLojaLogado & "' order by titulo asc", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            ' Gives the returned table the same name as the database table it was read from.
            dt.TableName = "gw_produto_happy"
            Return dt
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
End Class
