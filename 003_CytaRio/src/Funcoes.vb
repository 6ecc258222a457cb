Imports System.IO
Imports System.Reflection
Imports MySql.Data.MySqlClient

''' <summary>
''' The helper class that every part calls (usually through a variable named utilitarios): database access
''' to the MySQL/MariaDB server of Gwconfig.ini [SERVIDOR], INI files, formatting, error log, grids, web
''' calls and machine data. This file holds the configuration and the database access.
''' </summary>
Partial Public Class Funcoes

    ''' <summary>The program folder; under Mono each of these paths is one file name in the working folder.</summary>
    Public Const PastaSistema As String = "C:\EvraFen\"
    Public Const BancoPadrao As String = "evrafen"

    Private Shared _servidor As String = ""
    Private Shared _porta As String = "3306"
    Private Shared _portaWamp As String = "80"
    Private Shared _engineBd As String = "MyISAM"
    Private Shared _bancoProcedures As String = BancoPadrao

    Private _ocorrencia As String = ""
    Private _versaoSistema As String = ""
    Private _biometria As cls_biometria

    Public Sub New()
    End Sub

#Region "Configuração do servidor"

    ''' <summary>Reads SERVER, PORTA and PORTAWAMP of [SERVIDOR] in Gwconfig.ini.</summary>
    Public Sub ObterConfigServidor()
        _servidor = LeArquivoINI("", "SERVIDOR", "SERVER", "").Trim()
        _porta = LeArquivoINI("", "SERVIDOR", "PORTA", "3306").Trim()
        If _porta = "" Then _porta = "3306"
        _portaWamp = LeArquivoINI("", "SERVIDOR", "PORTAWAMP", "80").Trim()
        If _portaWamp = "" Then _portaWamp = "80"
        If LeArquivoINI("", "SERVIDOR", "PROVEDOR", "") = "PROVEDOR" Then _engineBd = "INNODB"
    End Sub

    Public ReadOnly Property NomeServidor As String
        Get
            If _servidor = "" Then ObterConfigServidor()
            Return _servidor
        End Get
    End Property

    Public ReadOnly Property PortaServidor As String
        Get
            If _servidor = "" Then ObterConfigServidor()
            Return _porta
        End Get
    End Property

    Public ReadOnly Property UsuarioMysql As String
        Get
            Return "root"
        End Get
    End Property

    Public ReadOnly Property SenhaMysql As String
        Get
            Return "<senha_do_banco>"
        End Get
    End Property

    ''' <summary>Storage engine of the tables that CriaQueryProcedure creates (MyISAM, or INNODB for PROVEDOR).</summary>
    Public Property EngineBD As String
        Get
            Return _engineBd
        End Get
        Set(value As String)
            _engineBd = value
        End Set
    End Property

    ''' <summary>The server's web root (WAMP): http://SERVER:PORTAWAMP, to which callers add a path from the root (/GwFuncoes/..., /GwApiPdv/...).</summary>
    Public ReadOnly Property CaminhoCompletoServidorWamp As String
        Get
            If NomeServidor = "" Then Return ""
            Return "http://" & NomeServidor & ":" & _portaWamp
        End Get
    End Property

    ''' <summary>The text of the last error that GravaErroGeral recorded.</summary>
    Public Property Ocorrencia As String
        Get
            Return _ocorrencia
        End Get
        Set(value As String)
            _ocorrencia = value
        End Set
    End Property

    ''' <summary>True when this machine is the database server of Gwconfig.ini.</summary>
    Public Function IsServer() As Boolean
        Dim servidor As String = NomeServidor.ToLowerInvariant()
        If servidor = "" OrElse servidor = "localhost" OrElse servidor = "127.0.0.1" OrElse servidor = "." Then Return True
        If servidor = Environment.MachineName.ToLowerInvariant() Then Return True
        Try
            For Each ip In Net.Dns.GetHostAddresses(Net.Dns.GetHostName())
                If ip.ToString() = servidor Then Return True
            Next
        Catch
        End Try
        Return False
    End Function

#End Region

#Region "Conexão"

    ''' <summary>The database that a call names: the given one (evrafen when empty) followed by the store id.</summary>
    Private Function NomeBanco(idLoja As String, banco As String) As String
        If String.IsNullOrEmpty(banco) Then banco = BancoPadrao
        Return banco & If(idLoja, "")
    End Function

    Private Function TextoConexao(Optional banco As String = "") As String
        Dim b As New MySqlConnectionStringBuilder()
        b.Server = If(NomeServidor = "", "localhost", NomeServidor)
        Dim porta As UInteger = 3306
        UInteger.TryParse(PortaServidor, porta)
        b.Port = porta
        b.UserID = UsuarioMysql
        b.Password = SenhaMysql
        If banco <> "" Then b.Database = banco
        b.SslMode = MySqlSslMode.None
        b.AllowPublicKeyRetrieval = True
        b.AllowUserVariables = True
        b.ConvertZeroDateTime = True
        b.CharacterSet = "utf8mb4"
        b.DefaultCommandTimeout = 300
        Return b.ConnectionString
    End Function

    ''' <summary>
    ''' Opens a connection to the server. A database that the server does not hold (a name the caller
    ''' passes that was never created) falls back to evrafen.
    ''' </summary>
    Public Function AbreConexao(Optional idLoja As String = "", Optional banco As String = BancoPadrao) As MySqlConnection
        Dim nome As String = NomeBanco(idLoja, banco)
        Dim conexao As New MySqlConnection(TextoConexao(nome))
        Try
            conexao.Open()
        Catch ex As MySqlException When BancoDesconhecido(ex) AndAlso nome <> BancoPadrao & If(idLoja, "")
            conexao.Dispose()
            conexao = New MySqlConnection(TextoConexao(BancoPadrao & If(idLoja, "")))
            conexao.Open()
        End Try
        Using cmd As New MySqlCommand("SET SESSION sql_mode='NO_ENGINE_SUBSTITUTION'", conexao)
            cmd.ExecuteNonQuery()
        End Using
        Return conexao
    End Function

    Private Shared Function BancoDesconhecido(ex As Exception) As Boolean
        While ex IsNot Nothing
            If TypeOf ex Is MySqlException AndAlso (CType(ex, MySqlException).Number = 1049 OrElse ex.Message.Contains("Unknown database")) Then Return True
            ex = ex.InnerException
        End While
        Return False
    End Function

    ''' <summary>
    ''' Runs any statement (or several separated by ';') and returns the rows of the first result as a
    ''' DataTable; a statement without rows gives an empty table. Every TipoConexaoBancoDados names the
    ''' server of Gwconfig.ini. The database is banco (evrafen) followed by idLoja. Errors reach the caller.
    ''' </summary>
    Public Function RealizaConecaoMysqlDataTable(SqlBanco As String, Optional tipoConexao As TipoConexaoBancoDados = TipoConexaoBancoDados.SERVIDOR, Optional idLoja As String = "", Optional banco As String = BancoPadrao) As DataTable
        Return ExecutaConsulta(SqlBanco, Nothing, idLoja, banco)
    End Function

    ''' <summary>
    ''' Writes an object's public properties to the columns of the same name in tabela: an insert when
    ''' id is 0, otherwise an update of that id. Returns the row's id in a one-row table.
    ''' </summary>
    Public Function RealizaConecaoMysqlDataTable(modelo As Object, id As Object, tabela As String, tipoConexao As TipoConexaoBancoDados, idLoja As String) As DataTable
        If modelo Is Nothing Then Throw New ArgumentNullException("modelo")
        Dim colunas As List(Of String) = ObterColunas(tabela, idLoja, BancoPadrao)
        Dim valores As New List(Of KeyValuePair(Of String, Object))
        For Each p As PropertyInfo In modelo.GetType().GetProperties(BindingFlags.Public Or BindingFlags.Instance)
            If Not p.CanRead OrElse p.GetIndexParameters().Length > 0 Then Continue For
            If String.Equals(p.Name, "id", StringComparison.OrdinalIgnoreCase) Then Continue For
            If Not colunas.Exists(Function(c) String.Equals(c, p.Name, StringComparison.OrdinalIgnoreCase)) Then Continue For
            valores.Add(New KeyValuePair(Of String, Object)(p.Name, p.GetValue(modelo, Nothing)))
        Next
        Dim numeroId As Long = 0
        If id IsNot Nothing AndAlso Not IsDBNull(id) Then Long.TryParse(id.ToString(), numeroId)
        Dim parametros As New List(Of MySqlParameter)
        Dim sql As String
        If numeroId = 0 Then
            sql = "INSERT INTO `" & tabela.Replace("`", "``") & "` (" & String.Join(",", valores.Select(Function(v) "`" & v.Key & "`")) & ") VALUES (" &
                  String.Join(",", valores.Select(Function(v, i) "@p" & i)) & "); SELECT LAST_INSERT_ID() AS id;"
        Else
            sql = "UPDATE `" & tabela.Replace("`", "``") & "` SET " & String.Join(",", valores.Select(Function(v, i) "`" & v.Key & "`=@p" & i)) &
                  " WHERE id=@id; SELECT @id AS id;"
            parametros.Add(New MySqlParameter("@id", numeroId))
        End If
        For i As Integer = 0 To valores.Count - 1
            parametros.Add(New MySqlParameter("@p" & i, ValorParametro(valores(i).Value)))
        Next
        Return ExecutaConsulta(sql, parametros, idLoja, BancoPadrao)
    End Function

    ''' <summary>
    ''' The query runs on the caller's thread and the task comes back finished (as the MySQL connector's own async calls do):
    ''' the screens that wait on it from the UI thread (GetAwaiter().GetResult()) do not wait on their own thread.
    ''' </summary>
    Public Function RealizaConecaoMysqlDataTableAsync(SqlBanco As String, Optional tipoConexao As TipoConexaoBancoDados = TipoConexaoBancoDados.SERVIDOR, Optional idLoja As String = "", Optional banco As String = BancoPadrao) As Task(Of DataTable)
        Try
            Return Task.FromResult(RealizaConecaoMysqlDataTable(SqlBanco, tipoConexao, idLoja, banco))
        Catch ex As Exception
            Return Task.FromException(Of DataTable)(ex)
        End Try
    End Function

    ''' <summary>Runs sql with its parameters and returns the first result that has columns.</summary>
    Public Function ExecutaConsulta(sql As String, parametros As IEnumerable(Of MySqlParameter), Optional idLoja As String = "", Optional banco As String = BancoPadrao) As DataTable
        Dim dt As New DataTable
        Using conexao As MySqlConnection = AbreConexao(idLoja, banco)
            Using cmd As New MySqlCommand(sql, conexao)
                If parametros IsNot Nothing Then
                    For Each p In parametros
                        cmd.Parameters.Add(p)
                    Next
                End If
                Using da As New MySqlDataAdapter(cmd)
                    da.Fill(dt)
                End Using
            End Using
        End Using
        Return dt
    End Function

    Private Shared Function ValorParametro(valor As Object) As Object
        If valor Is Nothing Then Return DBNull.Value
        If TypeOf valor Is [Enum] Then Return Convert.ToInt32(valor)
        If TypeOf valor Is Boolean Then Return If(CBool(valor), 1, 0)
        If TypeOf valor Is TimeSpan Then Return CType(valor, TimeSpan).ToString()
        Return valor
    End Function

    Private Function ObterColunas(tabela As String, idLoja As String, banco As String) As List(Of String)
        Dim dt As DataTable = ExecutaConsulta("SELECT COLUMN_NAME FROM information_schema.COLUMNS WHERE TABLE_SCHEMA=DATABASE() AND TABLE_NAME=@t ORDER BY ORDINAL_POSITION",
                                              {New MySqlParameter("@t", tabela)}, idLoja, banco)
        Return dt.Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString()).ToList()
    End Function

    ''' <summary>
    ''' The columns of a table joined by separador (a field list for a select), without the ones in
    ''' camposIgnorados (names separated by ',').
    ''' </summary>
    Public Function ObterCamposTabela(tabela As String, Optional camposIgnorados As String = "", Optional separador As String = ",") As String
        Dim ignorar = camposIgnorados.Split(","c).Select(Function(c) c.Trim().ToLowerInvariant()).ToList()
        Return String.Join(separador, ObterColunas(tabela, "", BancoPadrao).Where(Function(c) Not ignorar.Contains(c.ToLowerInvariant())))
    End Function

    Private _dataHoraServidor As Date

    ''' <summary>
    ''' Reads the server's clock (SELECT NOW()) into DataHoraServidor and tells whether the server answered; when it does
    ''' not, DataHoraServidor holds the local clock and, with avisarOperador (callers that don't check the answer), says so.
    ''' </summary>
    Public Function ObterDataHoraServidor(Optional avisarOperador As Boolean = False) As Boolean
        Dim agora As Date
        Dim respondeu As Boolean = True
        Try
            agora = CDate(RealizaConecaoMysqlDataTable("SELECT NOW() AS agora").Rows(0)(0))
        Catch ex As Exception
            agora = Date.Now
            respondeu = False
        End Try
        _dataHoraServidor = agora
        If avisarOperador AndAlso Not respondeu Then MessageBox.Show("Não foi possível obter a data e hora do servidor, trabalhando com a data local!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Return respondeu
    End Function

    ''' <summary>The server's clock as ObterDataHoraServidor last read it (read now when it never was).</summary>
    Public ReadOnly Property DataHoraServidor As Date
        Get
            If _dataHoraServidor = Date.MinValue Then ObterDataHoraServidor(False)
            Return _dataHoraServidor
        End Get
    End Property

    Public Function ObterVersaoServidorBanco() As String
        Return RealizaConecaoMysqlDataTable("SELECT VERSION()").Rows(0)(0).ToString()
    End Function

#End Region

#Region "Montagem de comandos"

    ''' <summary>
    ''' An INSERT of the public properties of an object (or of each object of a list) into the table named
    ''' after its class, values written as SQL literals.
    ''' </summary>
    Public Function MontaQueryInsercao(objeto As Object, Optional tabela As String = "", Optional incluirId As Boolean = False) As String
        If objeto Is Nothing Then Return ""
        Dim itens As New List(Of Object)
        If TypeOf objeto Is IEnumerable AndAlso Not TypeOf objeto Is String Then
            For Each o In CType(objeto, IEnumerable)
                itens.Add(o)
            Next
        Else
            itens.Add(objeto)
        End If
        Dim sb As New Text.StringBuilder
        For Each item In itens
            If item Is Nothing Then Continue For
            Dim nomeTabela As String = If(tabela = "", item.GetType().Name, tabela)
            Dim props = item.GetType().GetProperties(BindingFlags.Public Or BindingFlags.Instance).
                Where(Function(p) p.CanRead AndAlso p.GetIndexParameters().Length = 0 AndAlso EhTipoSimples(p.PropertyType) AndAlso
                          (incluirId OrElse Not String.Equals(p.Name, "id", StringComparison.OrdinalIgnoreCase))).ToList()
            If props.Count = 0 Then Continue For
            sb.Append("INSERT INTO `" & nomeTabela & "` (" & String.Join(",", props.Select(Function(p) "`" & p.Name & "`")) & ") VALUES (")
            sb.Append(String.Join(",", props.Select(Function(p) LiteralSql(p.GetValue(item, Nothing)))))
            sb.Append(");")
        Next
        Return sb.ToString()
    End Function

    ''' <summary>An INSERT (id 0) or UPDATE of the id with the given column values, values written as SQL literals.</summary>
    Public Function MontaQueryModelGravacao(id As Object, campos As Dictionary(Of String, Object), tabela As String) As String
        Dim numeroId As Long = 0
        If id IsNot Nothing AndAlso Not IsDBNull(id) Then Long.TryParse(id.ToString(), numeroId)
        Dim lista = campos.Where(Function(c) Not String.Equals(c.Key, "id", StringComparison.OrdinalIgnoreCase)).ToList()
        If numeroId = 0 Then
            Return "INSERT INTO `" & tabela & "` (" & String.Join(",", lista.Select(Function(c) "`" & c.Key & "`")) & ") VALUES (" &
                   String.Join(",", lista.Select(Function(c) LiteralSql(c.Value))) & ");"
        End If
        Return "UPDATE `" & tabela & "` SET " & String.Join(",", lista.Select(Function(c) "`" & c.Key & "`=" & LiteralSql(c.Value))) & " WHERE id=" & numeroId & ";"
    End Function

    Private Shared Function EhTipoSimples(t As Type) As Boolean
        Dim u As Type = If(Nullable.GetUnderlyingType(t), t)
        Return u.IsPrimitive OrElse u.IsEnum OrElse u Is GetType(String) OrElse u Is GetType(Decimal) OrElse u Is GetType(Date) OrElse u Is GetType(TimeSpan) OrElse u Is GetType(Guid)
    End Function

    ''' <summary>A value as a MySQL literal: NULL, a number with '.', 'yyyy-MM-dd HH:mm:ss' or an escaped string.</summary>
    Public Shared Function LiteralSql(valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return "NULL"
        If TypeOf valor Is Boolean Then Return If(CBool(valor), "1", "0")
        If TypeOf valor Is [Enum] Then Return Convert.ToInt64(valor).ToString()
        If TypeOf valor Is Date Then Return "'" & CDate(valor).ToString("yyyy-MM-dd HH:mm:ss") & "'"
        If TypeOf valor Is Double OrElse TypeOf valor Is Single OrElse TypeOf valor Is Decimal Then
            Return Convert.ToDecimal(valor).ToString(Globalization.CultureInfo.InvariantCulture)
        End If
        If valor.GetType().IsPrimitive Then Return Convert.ToString(valor, Globalization.CultureInfo.InvariantCulture)
        Return "'" & MySqlHelper.EscapeString(valor.ToString()) & "'"
    End Function

#End Region

#Region "Reparação e cópia"

    ''' <summary>The tables of the database that CHECK TABLE reports as crashed or in error: table_name, and msg_table
    ''' with the server's message (GwReparador lists and repairs them).</summary>
    Public ReadOnly Property MysqlSelecionaTodasTabelasEmCrash As DataTable
        Get
            Dim resultado As New DataTable
            resultado.Columns.Add("table_name", GetType(String))
            resultado.Columns.Add("msg_table", GetType(String))
            Dim tabelas As DataTable = ExecutaConsulta("SELECT TABLE_NAME FROM information_schema.TABLES WHERE TABLE_SCHEMA=DATABASE() AND TABLE_TYPE='BASE TABLE'", Nothing)
            For Each r As DataRow In tabelas.Rows
                Dim nome As String = r(0).ToString()
                Try
                    Dim check As DataTable = RealizaConecaoMysqlDataTable("CHECK TABLE `" & nome.Replace("`", "``") & "` FAST QUICK")
                    For Each c As DataRow In check.Rows
                        Dim tipo As String = c("Msg_type").ToString().ToLowerInvariant()
                        Dim texto As String = c("Msg_text").ToString()
                        Dim falha As Boolean = tipo = "error" OrElse (tipo = "warning" AndAlso texto.IndexOf("crashed", StringComparison.OrdinalIgnoreCase) >= 0) OrElse
                                               (tipo = "status" AndAlso texto <> "OK" AndAlso texto <> "Table is already up to date")
                        If falha AndAlso resultado.Select("table_name='" & nome.Replace("'", "''") & "'").Length = 0 Then
                            resultado.Rows.Add(nome, texto)
                        End If
                    Next
                Catch ex As Exception
                    resultado.Rows.Add(nome, ex.Message)
                End Try
            Next
            Return resultado
        End Get
    End Property

    ''' <summary>REPAIR TABLE; Ocorrencia takes the server's last message for the table ("OK" when repaired).</summary>
    Public Function MysqlReparacaoBancoDados(tabela As String) As Boolean
        Dim dt As DataTable = RealizaConecaoMysqlDataTable("REPAIR TABLE `" & tabela.Replace("`", "``") & "`")
        _ocorrencia = If(dt.Rows.Count > 0, dt.Rows(dt.Rows.Count - 1)("Msg_text").ToString(), "")
        Return _ocorrencia = "OK"
    End Function

    ''' <summary>
    ''' Copies a table into tabela_bkp_yyyyMMddHHmmss (structure and rows) before a bulk change; returns its name. The backup's
    ''' folder that callers name (e.g. "Backup Manual\Backup gw_produto_mov…") also receives the rows, with their schema, in
    ''' PastaSistema\Backup\nomeBackup\tabela.xml (DataTable.ReadXml reads them back).
    ''' </summary>
    Public Function BackupIndividualTabela(tabela As String, Optional nomeBackup As String = "") As String
        Dim nome As String = tabela & "_bkp_" & Date.Now.ToString("yyyyMMddHHmmss")
        RealizaConecaoMysqlDataTable("CREATE TABLE `" & nome.Replace("`", "``") & "` LIKE `" & tabela.Replace("`", "``") & "`; INSERT INTO `" & nome.Replace("`", "``") & "` SELECT * FROM `" & tabela.Replace("`", "``") & "`;")
        If Not String.IsNullOrEmpty(nomeBackup) Then
            Dim arquivo As String = PastaSistema & "Backup\" & nomeBackup & "\" & tabela & ".xml"
            Dim pasta As String = Path.GetDirectoryName(arquivo)
            If Not String.IsNullOrEmpty(pasta) AndAlso Not Directory.Exists(pasta) Then Directory.CreateDirectory(pasta)
            Dim dados As DataTable = RealizaConecaoMysqlDataTable("SELECT * FROM `" & nome.Replace("`", "``") & "`")
            dados.TableName = tabela
            dados.WriteXml(arquivo, XmlWriteMode.WriteSchema)
        End If
        Return nome
    End Function

    ''' <summary>
    ''' Imports the rows of tabela of the database nomeBd (the folder IndexacaoBd made available) into evrafen's table of that
    ''' name (made like the source when evrafen has none) as they are, ids included: the columns both tables have.
    ''' </summary>
    Public Function CopiaTb(tabela As String, nomeBd As String) As Boolean
        Dim t As String = "`" & tabela.Replace("`", "``") & "`"
        Dim origem As String = "`" & nomeBd.Replace("`", "``") & "`." & t
        RealizaConecaoMysqlDataTable("CREATE TABLE IF NOT EXISTS " & t & " LIKE " & origem)
        Dim colunasOrigem = ObterColunas(tabela, "", nomeBd)
        Dim campos As String = String.Join(",", ObterColunas(tabela, "", BancoPadrao).Where(Function(c) colunasOrigem.Contains(c)).Select(Function(c) "`" & c.Replace("`", "``") & "`"))
        RealizaConecaoMysqlDataTable("INSERT INTO " & t & " (" & campos & ") SELECT " & campos & " FROM " & origem)
        Return True
    End Function

    ''' <summary>
    ''' Makes the tables of a database folder (another installation's data\evrafen, say) available as the database nomeBd:
    ''' its files are copied into the server's data folder under that name, which frm_copia_bd lists, imports from and
    ''' removes afterwards. Returns that folder.
    ''' </summary>
    Public Function IndexacaoBd(pasta As String, nomeBd As String) As String
        Dim servidor As DataRow = RealizaConecaoMysqlDataTable("SELECT @@datadir, @@lower_case_table_names").Rows(0)
        ' A server that keeps names in lower case looks for the database's folder by its lower-case name.
        Dim destino As String = Path.Combine(servidor(0).ToString(), If(CInt(servidor(1)) = 1, nomeBd.ToLowerInvariant(), nomeBd))
        Directory.CreateDirectory(destino)
        For Each arquivo In Directory.GetFiles(pasta)
            File.Copy(arquivo, Path.Combine(destino, Path.GetFileName(arquivo)), True)
        Next
        RealizaConecaoMysqlDataTable("FLUSH TABLES")
        Return destino
    End Function

    ''' <summary>Deletes a store's rows of tabela that the caller's condition selects (e.g. "data_base>='…' and data_base<='…'").</summary>
    Public Function DeletarRegistroAntigos(tabela As String, idLoja As String, condicao As String) As Integer
        Dim dt As DataTable = ExecutaConsulta("DELETE FROM `" & tabela.Replace("`", "``") & "` WHERE idloja=@loja AND (" & condicao & "); SELECT ROW_COUNT();",
                                              {New MySqlParameter("@loja", idLoja)})
        If dt.Rows.Count > 0 Then Return CInt(dt.Rows(0)(0))
        Return 0
    End Function

    ''' <summary>Creates (ativar) or drops the trigger that marks a row of tabela as pending export after each update.</summary>
    Public Sub AddTrigger(tabela As String, ativar As Boolean)
        Dim nome As String = "trg_" & tabela & "_pendente"
        RealizaConecaoMysqlDataTable("DROP TRIGGER IF EXISTS `" & nome.Replace("`", "``") & "`")
        If ativar Then
            RealizaConecaoMysqlDataTable("CREATE TRIGGER `" & nome.Replace("`", "``") & "` BEFORE UPDATE ON `" & tabela.Replace("`", "``") & "` FOR EACH ROW SET NEW.pendente_exportacao = 1")
        End If
    End Sub

#End Region

End Class
