Imports System.IO
Imports CytaRio
Imports Xunit

''' <summary>
''' GwReparador against the MariaDB of Gwconfig.ini (127.0.0.1, database evrafen), run as the program runs:
''' GwReparador.exe from the build output, in a working folder of its own that holds C:\EvraFen\Gwconfig.ini (the
''' program ends with End, which would end a test host). A MyISAM table of the test is marked crashed in its index
''' file, as a server stopped mid-write leaves it.
''' </summary>
Public Class ReparadorTests
    Implements IDisposable

    Private Const Tabela As String = "gw_teste_reparador"
    Private ReadOnly _pasta As String = Path.Combine(Path.GetTempPath(), "GwReparador.Tests." & Guid.NewGuid().ToString("N"))
    Private ReadOnly _pastaAnterior As String = Environment.CurrentDirectory
    Private ReadOnly _utilitarios As New Funcoes
    Private _pastaDados As String

    Public Sub New()
        Directory.CreateDirectory(_pasta)
        Environment.CurrentDirectory = _pasta
        _utilitarios.GravaArquivoINI("", "SERVIDOR", "SERVER", "127.0.0.1")
        _utilitarios.GravaArquivoINI("", "SERVIDOR", "PORTA", "3306")
        _utilitarios.ObterConfigServidor()
        _pastaDados = Path.Combine(_utilitarios.ExecutaConsulta("SELECT @@datadir", Nothing).Rows(0)(0).ToString(),
                                   _utilitarios.ExecutaConsulta("SELECT DATABASE()", Nothing).Rows(0)(0).ToString())
    End Sub

    ''' <summary>
    ''' Cuts the table's index file (.MYI) short and sets its crashed flag (byte 26 of the state header, STATE_CHANGED |
    ''' STATE_CRASHED): CHECK TABLE then reports the table corrupt until REPAIR TABLE rebuilds the index.
    ''' </summary>
    Private Sub MarcaTabelaComoCorrompida()
        _utilitarios.ExecutaConsulta("FLUSH TABLES", Nothing)
        Using indice As New FileStream(Path.Combine(_pastaDados, Tabela & ".MYI"), FileMode.Open, FileAccess.Write)
            indice.SetLength(indice.Length \ 2)
            indice.Position = 26
            indice.WriteByte(3)
        End Using
        _utilitarios.ExecutaConsulta("FLUSH TABLES", Nothing)
    End Sub

    Private Function CheckTable() As String
        Dim linhas = _utilitarios.ExecutaConsulta("CHECK TABLE " & Tabela, Nothing).Rows.Cast(Of DataRow)()
        Return String.Join("|", linhas.Select(Function(r) r("Msg_type").ToString() & ":" & r("Msg_text").ToString()))
    End Function

    <Fact>
    Public Sub TabelaCorrompidaEReparadaEOProgramaTermina()
        _utilitarios.ExecutaConsulta("DROP TABLE IF EXISTS " & Tabela, Nothing)
        _utilitarios.ExecutaConsulta("CREATE TABLE " & Tabela & " (id INT NOT NULL PRIMARY KEY, nome VARCHAR(30)) ENGINE=MyISAM", Nothing)
        _utilitarios.ExecutaConsulta("INSERT INTO " & Tabela & " (id, nome) VALUES (1, 'um'), (2, 'dois'), (3, 'três')", Nothing)
        MarcaTabelaComoCorrompida()
        Assert.Contains("error:Corrupt", CheckTable())

        Dim programa As String = Path.Combine(Path.GetDirectoryName(New Uri(GetType(GwReparador.frm_reparador).Assembly.CodeBase).LocalPath), "GwReparador.exe")
        Using processo As Process = Process.Start(New ProcessStartInfo("mono", """" & programa & """") With {.WorkingDirectory = _pasta, .UseShellExecute = False})
            If Not processo.WaitForExit(60000) Then
                processo.Kill()
                Assert.Fail("GwReparador não terminou (uma mensagem de erro ficou aberta?)")
            End If
            Assert.Equal(0, processo.ExitCode)
        End Using

        Assert.Equal("status:OK", CheckTable())
        Assert.Empty(_utilitarios.MysqlSelecionaTodasTabelasEmCrash.Select("table_name='" & Tabela & "'"))
        Assert.Equal(3L, Convert.ToInt64(_utilitarios.ExecutaConsulta("SELECT COUNT(*) FROM " & Tabela, Nothing).Rows(0)(0)))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            _utilitarios.ExecutaConsulta("DROP TABLE IF EXISTS " & Tabela, Nothing)
            ' REPAIR TABLE keeps the old data file as a .BAK beside the table.
            For Each copia In Directory.GetFiles(_pastaDados, Tabela & ".*BAK")
                File.Delete(copia)
            Next
        Catch ex As Exception
        End Try
        Environment.CurrentDirectory = _pastaAnterior
        Directory.Delete(_pasta, True)
    End Sub

End Class
