Imports System.IO
Imports CytaRio
Imports MySql.Data.MySqlClient
Imports Xunit

' The tests of this assembly change the working folder, share the database and WinForms: they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A test's own working folder (under the system's temp folder), where the code's C:\EvraFen\ files live under Mono:
''' Gwconfig.ini points the database at 127.0.0.1 and the provider ([URLS] PROVEDOR) at the licence server's
''' stand-in, which refuses every call. The folder is removed at the end, with any licence file a test wrote in it.
''' </summary>
Public NotInheritable Class AmbienteLicenca
    Implements IDisposable

    Public Const ArquivoLicenca As String = "C:\EvraFen\Gwlicenca.gws"
    Public ReadOnly Servidor As New LicencaServidor.ServidorLicenca()
    Public ReadOnly Pasta As String = Path.Combine(Path.GetTempPath(), "GwLicencaGw.Tests." & Guid.NewGuid().ToString("N"))
    Private ReadOnly _pastaAnterior As String = Environment.CurrentDirectory

    Public Sub New()
        Directory.CreateDirectory(Pasta)
        Environment.CurrentDirectory = Pasta
        Dim utilitarios As New Funcoes
        utilitarios.GravaArquivoINI("", "SERVIDOR", "SERVER", "127.0.0.1")
        utilitarios.GravaArquivoINI("", "SERVIDOR", "PORTA", "3306")
        utilitarios.GravaArquivoINI("", "URLS", "PROVEDOR", Servidor.Url)
    End Sub

    ''' <summary>
    ''' Writes [DADOS] of Gwlicenca.gws in this folder, section, keys and values encrypted by the licence module's
    ''' own utilitarios, as GravaArquivoLicenca writes them.
    ''' </summary>
    Public Sub GravaLicenca(ParamArray campos As String())
        Dim utilitarios As New GwLicenca.Gw.cls_utilitarios
        For i As Integer = 0 To campos.Length - 2 Step 2
            utilitarios.GravaArquivoINI("Gwlicenca.gws", utilitarios.Criptografia("DADOS", Criptografia.CRIPTOGRAFAR),
                                        utilitarios.Criptografia(campos(i), Criptografia.CRIPTOGRAFAR),
                                        utilitarios.Criptografia(campos(i + 1), Criptografia.CRIPTOGRAFAR))
        Next
    End Sub

    ''' <summary>
    ''' Runs sql on evrafen with its parameters. gw_licenca_controle is made here, with the columns that the
    ''' licence module uses, until 043's schema code (cls_database) builds and makes it.
    ''' </summary>
    Public Function Consulta(sql As String, ParamArray parametros As MySqlParameter()) As DataTable
        Dim utilitarios As New Funcoes
        utilitarios.ExecutaConsulta("CREATE TABLE IF NOT EXISTS gw_licenca_controle (id INT NOT NULL AUTO_INCREMENT PRIMARY KEY, " &
                                    "idloja BIGINT, fantasia VARCHAR(100), razao VARCHAR(100), pc BIGINT, mac VARCHAR(100), " &
                                    "maquina VARCHAR(100), datahora DATETIME)", Nothing)
        Return utilitarios.ExecutaConsulta(sql, parametros)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = _pastaAnterior
        Servidor.Dispose()
        Try
            Directory.Delete(Pasta, True)
        Catch ex As IOException
        End Try
    End Sub

End Class
