Imports System.IO
Imports System.Reflection
Imports MySql.Data.MySqlClient
Imports Xunit

' The tests share the database and change the working folder: they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The tests' working folder (the code's C:\EvraFen\Gwconfig.ini is a file of that name in it under Mono), pointing
''' the database at 127.0.0.1. The schema is made once by 043's own code (cls_database.CriaBancoDados). Each test uses
''' its own store ids, whose rows it deletes before it starts.
''' </summary>
Public NotInheritable Class AmbienteConfiguracao
    Implements IDisposable

    Private Shared _esquemaCriado As Boolean
    Public ReadOnly Pasta As String = Path.Combine(Path.GetTempPath(), "MireVel.Tests." & Guid.NewGuid().ToString("N"))
    Private ReadOnly _pastaAnterior As String = Environment.CurrentDirectory

    Public Sub New()
        Directory.CreateDirectory(Pasta)
        Environment.CurrentDirectory = Pasta
        Dim utilitarios As New CytaRio.Funcoes
        utilitarios.GravaArquivoINI("", "SERVIDOR", "SERVER", "127.0.0.1")
        utilitarios.GravaArquivoINI("", "SERVIDOR", "PORTA", If(Environment.GetEnvironmentVariable("GW_TESTE_PORTA"), "3306"))
        utilitarios.ObterConfigServidor()
        If Not _esquemaCriado Then
            Dim banco As New GwGeradorBd.cls_database()
            banco.CriaBancoDados()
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

    ''' <summary>Removes every settings row of the given stores.</summary>
    Public Sub LimpaLojas(ParamArray lojas As Integer())
        For Each loja In lojas
            For Each tabela In {"mirevel", "gw_config_cx", "gw_config_cx_kds_setores", "gw_config_impressor", "gw_nota_configuracao",
                                "gw_lojas_selecao", "mirevel_fintech", "gw_terminal_config", "mirevel_app", "gw_config_delivery_area",
                                "gw_vendas_gerente_telefone"}
                Consulta("DELETE FROM " & tabela & " WHERE idloja=@p0", loja)
            Next
        Next
    End Sub

    ''' <summary>
    ''' A Configuracao.Funcoes as the program holds it after the licence check: its licence object carries the
    ''' store (and branches) of this PC. The first id is Cliente(0).
    ''' </summary>
    Public Function NovaConfiguracao(numeroCaixa As Integer, ParamArray lojas As Integer()) As MireVel.Configuracao.Funcoes
        Dim configuracao As New MireVel.Configuracao.Funcoes
        Dim licenca = CType(GetType(MireVel.Configuracao.Funcoes).GetField("licenca", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(configuracao), GwLicenca.Gw.Licenca)
        For Each loja In lojas
            Dim dados As New GwLicenca.cls_dados_gerais
            dados.DadosFiscais.IdLoja = loja
            dados.DadosFiscais.NumeroCaixa = numeroCaixa
            dados.DadosFiscais.Fantasia = "LOJA " & loja
            dados.DadosFiscais.RazaoSocial = "RAZAO " & loja
            dados.Endereco.Uf = "RJ"
            licenca.Cliente.Add(dados)
        Next
        Return configuracao
    End Function

    Public Shared Function Licenca(configuracao As MireVel.Configuracao.Funcoes) As GwLicenca.Gw.Licenca
        Return CType(GetType(MireVel.Configuracao.Funcoes).GetField("licenca", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(configuracao), GwLicenca.Gw.Licenca)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = _pastaAnterior
        Try
            Directory.Delete(Pasta, True)
        Catch
        End Try
    End Sub
End Class
