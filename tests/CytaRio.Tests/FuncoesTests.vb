' FuncoesBancoFixture runs once for the test class: it writes Gwconfig.ini, reads the server
' settings, and drops and recreates a database of its own, which each fact names in its calls to
' RealizaConecaoMysqlDataTable; at the end it drops that database again, ignoring any error. The
' facts check money and dates through a round trip, server errors, a generated schema run twice,
' INI writing and the text formatters.
Imports Xunit

' Tests of CytaRio.Funcoes against the MariaDB that .ci/run starts (127.0.0.1:3306, root), reached through
' the Gwconfig.ini that the fixture writes in the working folder, as the programs do.
Public Class FuncoesBancoFixture
    Implements IDisposable

    Public ReadOnly Banco As String = "evrafen_teste_funcoes"

    Public Sub New()
        ' WriteAllText replaces the whole file, and it runs before ObterConfigServidor so that the
        ' settings read are these.
        IO.File.WriteAllText("C:\EvraFen\Gwconfig.ini", "[SERVIDOR]" & vbCrLf & "SERVER=127.0.0.1" & vbCrLf & "PORTA=3306" & vbCrLf)
        Dim u As New CytaRio.Funcoes
        u.ObterConfigServidor()
        Using c As New MySql.Data.MySqlClient.MySqlConnection("server=127.0.0.1;port=3306;user=root;password=" & u.SenhaMysql & ";SslMode=None")
            c.Open()
            ' Dropping first gives every run an empty database, which the CREATE TABLE statements
            ' below, written without IF NOT EXISTS, rely on.
            Using cmd As New MySql.Data.MySqlClient.MySqlCommand("DROP DATABASE IF EXISTS `" & Banco & "`; CREATE DATABASE `" & Banco & "`;", c)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            Dim u As New CytaRio.Funcoes
            ' LOCAL here and Local below are the same member, since Visual Basic ignores case; the
            ' Catch keeps a failed drop from failing the run.
            u.RealizaConecaoMysqlDataTable("DROP DATABASE IF EXISTS `" & Banco & "`", CytaRio.TipoConexaoBancoDados.LOCAL, "", Banco)
        Catch
        End Try
    End Sub
End Class

Public Class FuncoesTests
    Implements IClassFixture(Of FuncoesBancoFixture)

    Private ReadOnly _banco As String
    Private ReadOnly utilitarios As New CytaRio.Funcoes

    Public Sub New(fixture As FuncoesBancoFixture)
        _banco = fixture.Banco
    End Sub

    <Fact>
    Public Sub GravaELeRegistroPeloServidorDoGwconfig()
        utilitarios.RealizaConecaoMysqlDataTable("CREATE TABLE gw_caixa_teste (id INT AUTO_INCREMENT PRIMARY KEY, idloja INT, total DECIMAL(15,2), datahora DATETIME)", CytaRio.TipoConexaoBancoDados.MySQL, "", _banco)
        ' The three calls use the MySQL, Local and Padrao connection types, all against the
        ' database passed by name. "1.234,565" to two places is stored as 1234.57, as asserted
        ' below.
        utilitarios.RealizaConecaoMysqlDataTable("INSERT INTO gw_caixa_teste (idloja,total,datahora) VALUES (7,'" & utilitarios.FormataMoedaMysql("1.234,565", 2, True) & "','" & utilitarios.FormataDataHoraMysql(New Date(2026, 12, 14, 9, 5, 3)) & "')", CytaRio.TipoConexaoBancoDados.Local, "", _banco)

        Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_caixa_teste WHERE idloja=7", CytaRio.TipoConexaoBancoDados.Padrao, "", _banco)

        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(1234.57D, CDec(dt.Rows(0)("total")))
        Assert.Equal(New Date(2026, 12, 14, 9, 5, 3), CDate(dt.Rows(0)("datahora")))
        Assert.Equal("1.234,57", utilitarios.FormataMoedaBrasil(dt.Rows(0)("total"), True, 2))
    End Sub

    <Fact>
    Public Sub ErroDoServidorChegaAoChamador()
        Dim ex = Assert.ThrowsAny(Of Exception)(Sub() utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM tabela_que_nao_existe", CytaRio.TipoConexaoBancoDados.MySQL, "", _banco))
        ' The server's message, which names the missing table, reaches the caller instead of being
        ' swallowed.
        Assert.Contains("tabela_que_nao_existe", ex.Message)
    End Sub

    <Fact>
    Public Sub EsquemaDoGeradorSaiInteiroEReexecutavel()
        utilitarios.SetProcedureAddColumn(_banco)
        utilitarios.SetProcedureAddIndex(_banco)
        Dim superQuery As String = ""
        ' Enum.Parse with ignoreCase True finds the members whatever the case of the text, as with
        ' "Indice" among the lower-case names.
        superQuery &= utilitarios.CriaQueryProcedure("gw_esquema_teste", "", CType([Enum].Parse(GetType(GwEnum.Enuns.TipoCampoTabela), "createTable", True), GwEnum.Enuns.TipoCampoTabela))
        superQuery &= utilitarios.CriaQueryProcedure("gw_esquema_teste", "idloja", CType([Enum].Parse(GetType(GwEnum.Enuns.TipoCampoTabela), "inteiro", True), GwEnum.Enuns.TipoCampoTabela), 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_esquema_teste", "modulo", CType([Enum].Parse(GetType(GwEnum.Enuns.TipoCampoTabela), "texto", True), GwEnum.Enuns.TipoCampoTabela), 100, "BALCAO", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_esquema_teste", "excluido", CType([Enum].Parse(GetType(GwEnum.Enuns.TipoCampoTabela), "checkbox", True), GwEnum.Enuns.TipoCampoTabela), 1)
        superQuery &= utilitarios.CriaQueryProcedure("gw_esquema_teste", "modulo", CType([Enum].Parse(GetType(GwEnum.Enuns.TipoCampoTabela), "Indice", True), GwEnum.Enuns.TipoCampoTabela), 0, "", False)

        ' Run twice: the second run must find everything in place and change nothing.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.ConexaoGwAdm, "", _banco)
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.ConexaoGwAdm, "", _banco)
        ' Only idloja is given, so the row shows the defaults of the generated columns: BALCAO for
        ' modulo and 0 for excluido.
        utilitarios.RealizaConecaoMysqlDataTable("INSERT INTO gw_esquema_teste (idloja) VALUES (3)", CytaRio.TipoConexaoBancoDados.MySQL, "", _banco)

        Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT idloja, modulo, excluido FROM gw_esquema_teste", CytaRio.TipoConexaoBancoDados.MySQL, "", _banco)
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal("BALCAO", dt.Rows(0)("modulo").ToString())
        Assert.Equal(0, CInt(dt.Rows(0)("excluido")))
        Dim indices As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SHOW INDEX FROM gw_esquema_teste WHERE Key_name='modulo'", CytaRio.TipoConexaoBancoDados.MySQL, "", _banco)
        ' One index named modulo after two runs shows that the second run added none.
        Assert.Equal(1, indices.Rows.Count)
    End Sub

    <Fact>
    Public Sub IniGravaSemPerderAsOutrasChaves()
        ' A unique name keeps runs apart; CaminhoArquivoIni gives the path the file was written
        ' to, so it can be deleted at the end.
        Dim arquivo As String = "teste_funcoes_" & Guid.NewGuid().ToString("N") & ".ini"
        utilitarios.GravaArquivoINI(arquivo, "SERVIDOR", "SERVER", "10.0.0.1")
        utilitarios.GravaArquivoINI(arquivo, "SERVIDOR", "PORTA", "3307")
        utilitarios.GravaArquivoINI(arquivo, "OUTRA", "SERVER", "x")
        utilitarios.GravaArquivoINI(arquivo, "servidor", "server", "10.0.0.2")

        Assert.Equal("10.0.0.2", utilitarios.LeArquivoINI(arquivo, "SERVIDOR", "SERVER", ""))
        Assert.Equal("3307", utilitarios.LeArquivoINI(arquivo, "SERVIDOR", "PORTA", ""))
        Assert.Equal("x", utilitarios.LeArquivoINI(arquivo, "OUTRA", "SERVER", ""))
        ' A key that is absent returns the default passed in.
        Assert.Equal("padrao", utilitarios.LeArquivoINI(arquivo, "SERVIDOR", "BD", "padrao"))
        IO.File.Delete(CytaRio.Funcoes.CaminhoArquivoIni(arquivo))
    End Sub

    ''' <summary>
    ''' Both separators are read: "1.234,5" in pt-BR form gives 1234.50, while "-2.5" is taken as
    ''' -2,5, since 0 places yield -3 and not -25. Halves round away from zero (0,005 to 0.01, -2,5
    ''' to -3), and an empty text gives 0.00.
    ''' </summary>
    <Theory>
    <InlineData("1.234,5", 2, "1234.50")>
    <InlineData("0,005", 2, "0.01")>
    <InlineData("-2.5", 0, "-3")>
    <InlineData("", 2, "0.00")>
    Public Sub FormataMoedaMysqlLeOsDoisFormatos(valor As String, casas As Integer, esperado As String)
        Assert.Equal(esperado, utilitarios.FormataMoedaMysql(valor, casas, True))
    End Sub

    <Fact>
    Public Sub RemoveAcentuacaoCortaETiraAspas()
        ' The first call keeps case and drops the apostrophe; the second upper-cases and cuts to
        ' four characters; the third trims the leading spaces, and its 13-character limit ends
        ' before the line break.
        Assert.Equal("Sao Joao DAgua", utilitarios.RemoveAcentuacao("São João D'Água", False, True, 0, False, False, False, False, False))
        Assert.Equal("ACAI", utilitarios.RemoveAcentuacao("açaí com leite", True, True, 4))
        Assert.Equal("Pao de Acucar", utilitarios.TrataTextoSemAcentuacaoComLimitador("  Pão de Açúcar" & vbCrLf & " Ltda", 13))
    End Sub
End Class
