Imports MySql.Data.MySqlClient

' Funcoes: the schema helpers of GwGeradorBd (tables, columns, indexes, users through the procedures
' ADD_COLUMN, ADD_INDEX and ADD_USER), and the members whose values are GwEnum enums.
Partial Public Class Funcoes

    ''' <summary>
    ''' The statement that brings one piece of a table's schema about, to be joined into a batch:
    ''' an empty campo (or a table kind) creates the table with its id key; an index kind (and tcBinario) adds an
    ''' index on campo; any other kind adds column campo of that type (tamanho: its length or decimals, valorPadrao:
    ''' its default). alterarExistente changes the column's type when it already exists. The kind is read
    ''' by its name (GwEnum.Enuns.TipoCampoTabela).
    ''' </summary>
    Public Function CriaQueryProcedure(tabela As String, campo As String, tipo As GwEnum.Enuns.TipoCampoTabela, Optional tamanho As Object = 0,
                                       Optional valorPadrao As Object = "", Optional alterarExistente As Boolean = False) As String
        Dim nomeTipo As String = tipo.ToString().ToLowerInvariant()
        Dim t As String = "'" & MySqlHelper.EscapeString(tabela) & "'"
        Dim c As String = "'" & MySqlHelper.EscapeString(If(campo, "")) & "'"
        Dim proc As String = "`" & _bancoProcedures.Replace("`", "``") & "`."
        Dim n As Integer = 0
        If tamanho IsNot Nothing AndAlso TypeOf tamanho IsNot [Enum] Then Integer.TryParse(tamanho.ToString(), n)
        Dim padrao As String = If(valorPadrao Is Nothing OrElse TypeOf valorPadrao Is [Enum], "", valorPadrao.ToString())

        Select Case nomeTipo
            Case "createtable", "tabela", "tablecreate", "tptabela", "tcttabela", "gwtabela", "proceduretabel", "tablecomment"
                Return CriaTabela(tabela)
        End Select
        If String.IsNullOrEmpty(campo) Then Return CriaTabela(tabela)

        Select Case nomeTipo
            Case "indice", "index", "isindex", "criaindexauto", "campoindex", "gwchaveindice", "chaves", "chave", "chaveprimaria", "primary", "pk", "tcbinario", "unique"
                Return "CALL " & proc & "ADD_INDEX(DATABASE()," & t & "," & c & ",0);"
        End Select

        Dim definicao As String
        Select Case nomeTipo
            Case "varchar", "varcharcomtamanhoespecificado", "tpvarchar", "gwvarchar", "tctvarchar", "tvarchar", "tcstring", "nstring",
                 "textosmall", "caractere", "alfanumerico", "tpchar", "varcharincremento", "chaveintegraco"
                definicao = If(n > 0 AndAlso n <= 2000, "VARCHAR(" & n & ")", "TEXT") & PadraoTexto(padrao)
            Case "mediumtext", "tcmemo", "textogrande", "campotextogrande", "memolog", "tcmensagem", "tcjson"
                definicao = "MEDIUMTEXT" & PadraoTexto(padrao)
            Case "longtext", "texto_longo", "textolongo", "textolong"
                definicao = "LONGTEXT" & PadraoTexto(padrao)
            Case "inteiro", "tinteiro", "tpint", "gwinteiro", "tcinteiro", "campointeiro", "nint", "integer", "numero", "inteiro4",
                 "numero_medio", "inteiro1", "autoincremento", "caixaautoincremento"
                definicao = "INT(11)" & PadraoNumero(padrao)
            Case "checkbox", "booleano", "tcboolean", "tctbit", "bit", "boolean", "boleano", "logico", "nbool", "habilita", "consistencia"
                ' INT(1), as the given sale layout makes its flags: the programs compare them with 1 (MySql.Data would read
                ' TINYINT(1) as a Boolean); a flag kind of a larger size holds a small number (columns, copies, months).
                definicao = "INT(" & If(n > 1 AndAlso n <= 255, n, 1) & ")" & PadraoNumero(padrao)
            Case "tcshort", "campointeirosmall"
                definicao = "SMALLINT(6)" & PadraoNumero(padrao)
            Case "tpbigint", "int64", "long_", "long", "inteirolong", "tlongint", "inteiro_grande", "numero_longo", "campobigint", "tctint8"
                definicao = "BIGINT(20)" & PadraoNumero(padrao)
            Case "double", "tctdouble", "numero_fracionado", "gwfloat"
                definicao = "DOUBLE" & PadraoNumero(padrao)
            Case "decimal", "gwdecimal", "tdecimal", "decimal_", "decimais"
                definicao = "DECIMAL(18," & If(n > 0 AndAlso n <= 10, n, 4) & ")" & PadraoNumero(padrao)
            Case "monetario", "tpmoney", "money", "currency", "currencyalternativo", "dinheiro", "moeda"
                definicao = "DECIMAL(15,2)" & PadraoNumero(padrao)
            Case "data", "tpdate", "tcdata", "tdata", "datasimples", "date", "datas", "gwdata", "tctdate"
                definicao = "DATE NULL" & If(padrao = "", "", " DEFAULT '" & MySqlHelper.EscapeString(padrao) & "'")
            Case "datahora", "datetime", "tpdatetime", "tctdatetime", "gwdatahora", "tdatahora", "data_horario", "data_hora",
                 "datahoralog", "campodatahora"
                definicao = "DATETIME NULL" & If(padrao = "", "", " DEFAULT '" & MySqlHelper.EscapeString(padrao) & "'")
            Case "tcdatetime"
                ' A row saved without it holds the zero date, which the connection (ConvertZeroDateTime) reads as Date.MinValue.
                definicao = "DATETIME NULL DEFAULT '" & MySqlHelper.EscapeString(If(padrao = "", "0000-00-00 00:00:00", padrao)) & "'"
            Case "time"
                definicao = "TIME NULL" & If(padrao = "", "", " DEFAULT '" & MySqlHelper.EscapeString(padrao) & "'")
            Case "tcblob"
                definicao = "LONGBLOB NULL"
            Case Else
                ' texto and the other text kinds (and a kind without a type, such as ALTERCAMPO)
                definicao = If(n > 255 AndAlso n <= 2000, "VARCHAR(" & n & ")", "TEXT") & PadraoTexto(padrao)
        End Select
        Return "CALL " & proc & "ADD_COLUMN(DATABASE()," & t & "," & c & ",'" & MySqlHelper.EscapeString(definicao) & "'," & If(alterarExistente, 1, 0) & ");"
    End Function

    Private Function CriaTabela(tabela As String) As String
        Return "CREATE TABLE IF NOT EXISTS `" & tabela.Replace("`", "``") & "` (`id` INT(11) NOT NULL AUTO_INCREMENT, PRIMARY KEY (`id`)) ENGINE=" &
               If(String.Equals(_engineBd, "INNODB", StringComparison.OrdinalIgnoreCase), "InnoDB", "MyISAM") & " DEFAULT CHARSET=utf8mb4;"
    End Function

    Private Shared Function PadraoTexto(padrao As String) As String
        Return " NULL DEFAULT '" & MySqlHelper.EscapeString(padrao) & "'"
    End Function

    Private Shared Function PadraoNumero(padrao As String) As String
        Dim v As Decimal = 0
        Decimal.TryParse(padrao.Replace(",", "."), Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, v)
        Return " NOT NULL DEFAULT '" & v.ToString(Globalization.CultureInfo.InvariantCulture) & "'"
    End Function

    ''' <summary>
    ''' Creates, in database banco, the procedure ADD_COLUMN(schema, table, column, definition, modify): it adds
    ''' the column when the table lacks it, and with modify=1 changes an existing one to the definition.
    ''' </summary>
    Public Sub SetProcedureAddColumn(Optional banco As String = BancoPadrao)
        _bancoProcedures = If(String.IsNullOrEmpty(banco), BancoPadrao, banco)
        RealizaConecaoMysqlDataTable("DROP PROCEDURE IF EXISTS ADD_COLUMN", TipoConexaoBancoDados.LOCAL, "", _bancoProcedures)
        RealizaConecaoMysqlDataTable(
            "CREATE PROCEDURE ADD_COLUMN(IN p_schema VARCHAR(64), IN p_tabela VARCHAR(64), IN p_campo VARCHAR(64), IN p_definicao TEXT, IN p_alterar TINYINT) " &
            "BEGIN " &
            "  IF NOT EXISTS (SELECT 1 FROM information_schema.COLUMNS WHERE TABLE_SCHEMA=p_schema AND TABLE_NAME=p_tabela AND COLUMN_NAME=p_campo) THEN " &
            "    SET @gw_sql = CONCAT('ALTER TABLE `', REPLACE(p_schema,'`','``'), '`.`', REPLACE(p_tabela,'`','``'), '` ADD COLUMN `', REPLACE(p_campo,'`','``'), '` ', p_definicao); " &
            "    PREPARE gw_st FROM @gw_sql; EXECUTE gw_st; DEALLOCATE PREPARE gw_st; " &
            "  ELSEIF p_alterar = 1 THEN " &
            "    SET @gw_sql = CONCAT('ALTER TABLE `', REPLACE(p_schema,'`','``'), '`.`', REPLACE(p_tabela,'`','``'), '` MODIFY COLUMN `', REPLACE(p_campo,'`','``'), '` ', p_definicao); " &
            "    PREPARE gw_st FROM @gw_sql; EXECUTE gw_st; DEALLOCATE PREPARE gw_st; " &
            "  END IF; " &
            "END", TipoConexaoBancoDados.LOCAL, "", _bancoProcedures)
    End Sub

    ''' <summary>
    ''' Creates, in database banco, the procedure ADD_INDEX(schema, table, column, unique): an index named after
    ''' the column when there is none; a text column is indexed on its first 100 characters.
    ''' </summary>
    Public Sub SetProcedureAddIndex(Optional banco As String = BancoPadrao)
        _bancoProcedures = If(String.IsNullOrEmpty(banco), BancoPadrao, banco)
        RealizaConecaoMysqlDataTable("DROP PROCEDURE IF EXISTS ADD_INDEX", TipoConexaoBancoDados.LOCAL, "", _bancoProcedures)
        RealizaConecaoMysqlDataTable(
            "CREATE PROCEDURE ADD_INDEX(IN p_schema VARCHAR(64), IN p_tabela VARCHAR(64), IN p_campo VARCHAR(64), IN p_unico TINYINT) " &
            "BEGIN " &
            "  DECLARE v_tipo VARCHAR(64) DEFAULT NULL; " &
            "  SELECT DATA_TYPE INTO v_tipo FROM information_schema.COLUMNS WHERE TABLE_SCHEMA=p_schema AND TABLE_NAME=p_tabela AND COLUMN_NAME=p_campo LIMIT 1; " &
            "  IF v_tipo IS NOT NULL AND NOT EXISTS (SELECT 1 FROM information_schema.STATISTICS WHERE TABLE_SCHEMA=p_schema AND TABLE_NAME=p_tabela AND INDEX_NAME=p_campo) THEN " &
            "    SET @gw_sql = CONCAT('ALTER TABLE `', REPLACE(p_schema,'`','``'), '`.`', REPLACE(p_tabela,'`','``'), '` ADD ', IF(p_unico=1,'UNIQUE ',''), 'INDEX `', REPLACE(p_campo,'`','``'), '` (`', REPLACE(p_campo,'`','``'), '`', " &
            "        IF(v_tipo IN ('text','mediumtext','longtext','tinytext','blob','mediumblob','longblob','tinyblob'), '(100)', ''), ')'); " &
            "    PREPARE gw_st FROM @gw_sql; EXECUTE gw_st; DEALLOCATE PREPARE gw_st; " &
            "  END IF; " &
            "END", TipoConexaoBancoDados.LOCAL, "", _bancoProcedures)
    End Sub

    ''' <summary>Creates, in evrafen, the procedure ADD_USER(user, password): the user at any host when it does not exist.</summary>
    Public Sub SetProcedureAddUser()
        RealizaConecaoMysqlDataTable("DROP PROCEDURE IF EXISTS ADD_USER", TipoConexaoBancoDados.LOCAL, "", _bancoProcedures)
        RealizaConecaoMysqlDataTable(
            "CREATE PROCEDURE ADD_USER(IN p_usuario VARCHAR(80), IN p_senha VARCHAR(255)) " &
            "BEGIN " &
            "  IF NOT EXISTS (SELECT 1 FROM mysql.user WHERE User=p_usuario AND Host='%') THEN " &
            "    SET @gw_sql = CONCAT('CREATE USER ', QUOTE(p_usuario), '@''%'' IDENTIFIED BY ', QUOTE(p_senha)); " &
            "    PREPARE gw_st FROM @gw_sql; EXECUTE gw_st; DEALLOCATE PREPARE gw_st; " &
            "  END IF; " &
            "END", TipoConexaoBancoDados.LOCAL, "", _bancoProcedures)
    End Sub

    ''' <summary>The Windows version this runs on, as a GwEnum.Enuns.OperatingSystems value (found by its name).</summary>
    Public ReadOnly Property SistemaOperacional As GwEnum.Enuns.OperatingSystems
        Get
            Dim v As Version = Environment.OSVersion.Version
            Dim nome As String = "win10"
            If Environment.OSVersion.Platform = PlatformID.Win32NT Then
                If v.Major = 5 Then
                    nome = "winXP"
                ElseIf v.Major = 6 AndAlso v.Minor = 0 Then
                    nome = "winVista"
                ElseIf v.Major = 6 AndAlso v.Minor = 1 Then
                    nome = "win7"
                ElseIf v.Major = 6 Then
                    nome = "win8"
                End If
            End If
            Return ValorEnumPorNome(Of GwEnum.Enuns.OperatingSystems)(nome)
        End Get
    End Property

    ''' <summary>Nova when the program folder holds the new version's service (GwServer\GwApiPdv), otherwise Antiga.</summary>
    Public Function VerificaVersaoNovaAntiga() As GwEnum.Enuns.VersaoSistemaEnum
        Return If(IO.Directory.Exists(Application.StartupPath & "\GwServer\GwApiPdv"), GwEnum.Enuns.VersaoSistemaEnum.NOVA, GwEnum.Enuns.VersaoSistemaEnum.ANTIGA)
    End Function

    ''' <summary>The member of T named nome (any case); the first member when T has no such name.</summary>
    Private Shared Function ValorEnumPorNome(Of T)(nome As String) As T
        For Each v In [Enum].GetValues(GetType(T))
            If String.Equals(v.ToString(), nome, StringComparison.OrdinalIgnoreCase) Then Return CType(v, T)
        Next
        Return CType([Enum].GetValues(GetType(T)).GetValue(0), T)
    End Function

End Class
