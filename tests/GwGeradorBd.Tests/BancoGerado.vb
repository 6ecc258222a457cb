' Gives every test class in the BancoGerado collection one generated evrafen database and the
' queries they check it with. The constructor writes Gwconfig.ini so the generator reaches the
' local server and the provider server's Url, drops evrafen, then runs one generation and collects
' each AtualizaStatus message in Status. Executa, Colunas and Tabelas read the server through
' fresh connections. TabelasDoCodigo and ColunasDoCodigo scan the solution's string literals for
' the table and column names the programs use, so tests can compare the code with the generated
' schema.
Imports System.IO
Imports System.Text.RegularExpressions
Imports MySql.Data.MySqlClient
Imports Xunit

''' <summary>
''' Runs GwGeradorBd's cls_database.CriaBancoDados once on a server without evrafen (the MariaDB of Gwconfig.ini,
''' 127.0.0.1:3306, or the port in GW_TESTE_PORTA), as frm_gerador does, and keeps what the run reported. The vendor's
''' site of its post-update downloads ([URLS] SITE) is the provider stand-in.
''' </summary>
Public Class BancoGerado
    Implements IDisposable

    ''' <summary>
    ''' GetEnvironmentVariable returns Nothing when GW_TESTE_PORTA is unset, so If falls back to
    ''' 3306; the same port feeds both the ini file and Conexao, keeping the generator and the test
    ''' queries on one server.
    ''' </summary>
    Public Shared ReadOnly Porta As String = If(Environment.GetEnvironmentVariable("GW_TESTE_PORTA"), "3306")
    ''' <summary>
    ''' No database is named here, so queries through Executa qualify their tables (evrafen.x) or
    ''' read information_schema.
    ''' </summary>
    Public Shared ReadOnly Conexao As String = "server=127.0.0.1;port=" & Porta & ";user=root;password=<senha_do_banco>;SslMode=None;AllowPublicKeyRetrieval=true"
    ''' <summary>
    ''' Shared by the whole collection, it gathers messages from the constructor's run and from
    ''' every later Gera call, so tests check it with Contains rather than by position.
    ''' </summary>
    Public ReadOnly Status As New List(Of String)
    Public ReadOnly Site As New ProvedorServidor.ServidorProvedor()

    Public Sub New()
        ' Written before the drop and the generation because cls_database reads its server, port
        ' and site from this fixed path; WriteAllText throws if the C:\EvraFen folder does not
        ' exist.
        File.WriteAllText("C:\EvraFen\Gwconfig.ini", "[SERVIDOR]" & vbCrLf & "SERVER=127.0.0.1" & vbCrLf & "PORTA=" & Porta & vbCrLf &
                          "[URLS]" & vbCrLf & "SITE=" & Site.Url & vbCrLf)
        ' Dropping first makes the constructor's run go through database creation rather than an
        ' update of an existing schema.
        Executa("DROP DATABASE IF EXISTS evrafen")
        Gera("")
    End Sub

    ''' <summary>
    ''' Only the provider server is released; the generated database stays on the server until the
    ''' next fixture drops it.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Site.Dispose()
    End Sub

    ''' <summary>One run for the store id (empty: the main database), as frm_gerador.AcionaThread does.</summary>
    Public Sub Gera(idLoja As String)
        ' A new cls_database per call, so neither the handler nor IdLojaBd carries over between
        ' runs.
        Dim bd As New GwGeradorBd.cls_database
        AddHandler bd.AtualizaStatus, Sub(m, a, s) Status.Add(s)
        bd.IdLojaBd = idLoja
        bd.CriaBancoDados()
    End Sub

    Public Shared Function Executa(sql As String, ParamArray valores() As Object) As DataTable
        Dim dt As New DataTable
        Using c As New MySqlConnection(Conexao)
            c.Open()
            Using cmd As New MySqlCommand(sql, c)
                For i As Integer = 0 To valores.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, valores(i))
                Next
                Using da As New MySqlDataAdapter(cmd)
                    da.Fill(dt)
                End Using
            End Using
        End Using
        Return dt
    End Function

    ''' <summary>
    ''' Maps column name to its full COLUMN_TYPE, e.g. int(1) or varchar(100), case-insensitively;
    ''' an unknown table gives an empty dictionary, so an indexer lookup then throws
    ''' KeyNotFoundException.
    ''' </summary>
    Public Shared Function Colunas(banco As String, tabela As String) As Dictionary(Of String, String)
        Dim r As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each l As DataRow In Executa("SELECT COLUMN_NAME, COLUMN_TYPE FROM information_schema.COLUMNS WHERE TABLE_SCHEMA=@p0 AND TABLE_NAME=@p1", banco, tabela).Rows
            r(l(0).ToString()) = l(1).ToString()
        Next
        Return r
    End Function

    Public Shared Function Tabelas(banco As String) As HashSet(Of String)
        Dim r As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        For Each l As DataRow In Executa("SELECT TABLE_NAME FROM information_schema.TABLES WHERE TABLE_SCHEMA=@p0", banco).Rows
            r.Add(l(0).ToString())
        Next
        Return r
    End Function

    ''' <summary>
    ''' The tables that the suite's own SQL names (evrafen.X, FROM/INTO/UPDATE/JOIN X inside string literals),
    ''' read from the parts' Visual Basic and C# files.
    ''' </summary>
    Public Shared Function TabelasDoCodigo() As SortedSet(Of String)
        ' Climbs from the test output folder to the one holding Gw.sln; at the drive root Parent
        ' is Nothing, which the assert below reports.
        Dim pasta As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        While pasta IsNot Nothing AndAlso Not File.Exists(Path.Combine(pasta.FullName, "Gw.sln"))
            pasta = pasta.Parent
        End While
        Assert.NotNull(pasta)
        Dim nomes As New SortedSet(Of String)(StringComparer.OrdinalIgnoreCase)
        ' One-line double-quoted literal in which a doubled quote stays part of the text; group 1
        ' is the raw content.
        Dim literal As New Regex("""((?:[^""\r\n]|"""")*)""")
        ' Captures the identifier after an evrafen prefix or after FROM, INTO, UPDATE or JOIN,
        ' e.g. "FROM gw_vendas v JOIN mirevel m" yields gw_vendas and mirevel.
        Dim tabela As New Regex("(?:\bevrafen\w*`?\.`?|\bFROM\s+`?|\bINTO\s+`?|\bUPDATE\s+`?|\bJOIN\s+`?)([A-Za-z_][A-Za-z0-9_]*)", RegexOptions.IgnoreCase)
        ' Every .vb file, but .cs files only when their path contains _Gw.
        Dim arquivos = Directory.EnumerateFiles(pasta.FullName, "*.vb", SearchOption.AllDirectories).
            Concat(Directory.EnumerateFiles(pasta.FullName, "*.cs", SearchOption.AllDirectories).Where(Function(f) f.Contains("_Gw")))
        For Each arquivo In arquivos
            Dim relativo As String = arquivo.Substring(pasta.FullName.Length).Replace("\", "/")
            ' Build output and the test and stub folders are skipped so their SQL does not count
            ' as the programs'.
            If relativo.Contains("/obj/") OrElse relativo.Contains("/bin/") OrElse relativo.StartsWith("/tests/") OrElse relativo.StartsWith("/stubs/") Then Continue For
            For Each m As Match In literal.Matches(File.ReadAllText(arquivo))
                For Each t As Match In tabela.Matches(m.Groups(1).Value)
                    Dim nome As String = t.Groups(1).Value.ToLowerInvariant()
                    ' The loose pattern also catches aliases and other words, so only gw-prefixed
                    ' names and the two mirevel tables are kept.
                    If nome.StartsWith("gw") OrElse nome = "mirevel" OrElse nome = "mirevel_app" Then nomes.Add(nome)
                Next
            Next
        Next
        Return nomes
    End Function

    ''' <summary>
    ''' The columns that the suite's INSERT INTO t (a, b, ...) and UPDATE t SET a=..., b=... name, where one string
    ''' literal holds the table and its column list: "table.column" pairs.
    ''' </summary>
    Public Shared Function ColunasDoCodigo() As SortedSet(Of String)
        Dim pasta As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        While pasta IsNot Nothing AndAlso Not File.Exists(Path.Combine(pasta.FullName, "Gw.sln"))
            pasta = pasta.Parent
        End While
        Assert.NotNull(pasta)
        Dim pares As New SortedSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Dim literal As New Regex("""((?:[^""\r\n]|"""")*)""")
        ' Group 1 is the table, group 2 the plain column list, e.g. INSERT INTO
        ' evrafen.gw_troco_extra (idloja, valor) gives gw_troco_extra.idloja and
        ' gw_troco_extra.valor.
        Dim insercao As New Regex("\bINSERT\s+INTO\s+`?(?:evrafen\w*`?\.`?)?(gw_\w+|mirevel\w*)`?\s*\(([\w\s,`]+)\)", RegexOptions.IgnoreCase)
        ' Group 2 runs through assignments whose values are quoted text or plain words and ends at
        ' the last name followed by =, so in "SET a='" concatenated with code, only a is read.
        Dim atualizacao As New Regex("\bUPDATE\s+`?(?:evrafen\w*`?\.`?)?(gw_\w+|mirevel\w*)`?\s+SET\s+((?:`?\w+`?\s*=\s*(?:'[^']*'|[\w.]+)\s*,\s*)*`?\w+`?\s*=)", RegexOptions.IgnoreCase)
        Dim arquivos = Directory.EnumerateFiles(pasta.FullName, "*.vb", SearchOption.AllDirectories).
            Concat(Directory.EnumerateFiles(pasta.FullName, "*.cs", SearchOption.AllDirectories).Where(Function(f) f.Contains("_Gw")))
        For Each arquivo In arquivos
            Dim relativo As String = arquivo.Substring(pasta.FullName.Length).Replace("\", "/")
            If relativo.Contains("/obj/") OrElse relativo.Contains("/bin/") OrElse relativo.StartsWith("/tests/") OrElse relativo.StartsWith("/stubs/") Then Continue For
            For Each m As Match In literal.Matches(File.ReadAllText(arquivo))
                Dim texto As String = m.Groups(1).Value
                For Each i As Match In insercao.Matches(texto)
                    For Each c In i.Groups(2).Value.Split(","c)
                        pares.Add(i.Groups(1).Value.ToLowerInvariant() & "." & c.Trim().Trim("`"c).ToLowerInvariant())
                    Next
                Next
                For Each u As Match In atualizacao.Matches(texto)
                    For Each c As Match In Regex.Matches(u.Groups(2).Value, "`?(\w+)`?\s*=")
                        pares.Add(u.Groups(1).Value.ToLowerInvariant() & "." & c.Groups(1).Value.ToLowerInvariant())
                    Next
                Next
            Next
        Next
        Return pares
    End Function

End Class

''' <summary>
''' xUnit builds the BancoGerado instance before the first class marked with this collection and
''' disposes it after the last, and it does not run these classes in parallel.
''' </summary>
<CollectionDefinition("BancoGerado")>
Public Class ColecaoBancoGerado
    Implements ICollectionFixture(Of BancoGerado)
End Class
