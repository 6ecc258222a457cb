Imports System.IO
Imports MySql.Data.MySqlClient

''' <summary>
''' The set-up the test projects share (a linked file): a working folder of the test's own (under Mono the code's
''' C:\EvraFen\Gwconfig.ini is a file of that name in it) whose Gwconfig.ini points the database at 127.0.0.1 (port 3306, or
''' GW_TESTE_PORTA), the pt-BR culture of the machines the code runs on, and the schema made once by 043's own code
''' (cls_database.CriaBancoDados). Each test uses its own store ids, whose rows it deletes before it starts. No licence file
''' is written: a test begins behind the licence check, with the licence object filled in memory (DadosLicenca).
''' </summary>
Public Class Ambiente
    Implements IDisposable

    Private Shared _esquemaCriado As Boolean
    Public ReadOnly Pasta As String
    Private ReadOnly _pastaAnterior As String = Environment.CurrentDirectory
    Private ReadOnly _culturaAnterior As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture

    ''' <param name="nome">The start of the working folder's name (the test project's).</param>
    ''' <param name="banco">False where the tests need the folder alone (no Gwconfig.ini, no database).</param>
    Public Sub New(nome As String, Optional banco As Boolean = True)
        Pasta = Path.Combine(Path.GetTempPath(), nome & "." & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Pasta)
        Environment.CurrentDirectory = Pasta
        ' The code formats and reads numbers with the pt-BR separators of the machines it runs on.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-BR")
        If Not banco Then Return
        Dim utilitarios As New CytaRio.Funcoes
        utilitarios.GravaArquivoINI("", "SERVIDOR", "SERVER", "127.0.0.1")
        utilitarios.GravaArquivoINI("", "SERVIDOR", "PORTA", If(Environment.GetEnvironmentVariable("GW_TESTE_PORTA"), "3306"))
        utilitarios.ObterConfigServidor()
        If Not _esquemaCriado Then
            Dim gerador As New GwGeradorBd.cls_database()
            gerador.CriaBancoDados()
            _esquemaCriado = True
        End If
    End Sub

    ''' <summary>Runs sql on evrafen with its values as parameters (@p0, @p1...).</summary>
    Public Function Consulta(sql As String, ParamArray valores As Object()) As DataTable
        Dim parametros As New List(Of MySqlParameter)
        For i As Integer = 0 To valores.Length - 1
            parametros.Add(New MySqlParameter("@p" & i, valores(i)))
        Next
        Return New CytaRio.Funcoes().ExecutaConsulta(sql, parametros)
    End Function

    ''' <summary>Removes the rows of the given tables that belong to the store.</summary>
    Public Sub LimpaLoja(loja As Integer, ParamArray tabelas As String())
        For Each tabela In tabelas
            Consulta("DELETE FROM " & tabela & " WHERE idloja=@p0", loja)
        Next
    End Sub

    ''' <summary>The store's licence data as ObterDadosLicenca fills it from a valid file (Cliente(n) of a licence object).</summary>
    Public Shared Function DadosLicenca(loja As Integer, Optional numeroCaixa As Integer = 1) As GwLicenca.cls_dados_gerais
        Dim dados As New GwLicenca.cls_dados_gerais
        dados.DadosFiscais.IdLoja = loja
        dados.DadosFiscais.NumeroCaixa = numeroCaixa
        dados.DadosFiscais.Fantasia = "LOJA " & loja
        dados.DadosFiscais.RazaoSocial = "RAZAO " & loja
        dados.Endereco.Uf = "RJ"
        Return dados
    End Function

    ''' <summary>The private licence object (field licenca) of an object of the project's own.</summary>
    Public Shared Function LicencaDe(obj As Object) As GwLicenca.Gw.Licenca
        Dim campo = obj.GetType().GetField("licenca", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return CType(campo.GetValue(obj), GwLicenca.Gw.Licenca)
    End Function

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = _pastaAnterior
        Threading.Thread.CurrentThread.CurrentCulture = _culturaAnterior
        Try
            Directory.Delete(Pasta, True)
        Catch
        End Try
    End Sub
End Class
