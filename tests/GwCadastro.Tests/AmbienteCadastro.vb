Imports System.IO
Imports MySql.Data.MySqlClient
Imports Xunit

' The tests share the database, the working folder and WinForms: they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The tests' working folder (under Mono the code's C:\EvraFen\Gwconfig.ini is a file of that name in it), pointing the
''' database at 127.0.0.1 (port 3306, or GW_TESTE_PORTA). The schema is made once by 043's own code
''' (cls_database.CriaBancoDados). Each test uses its own store id, whose rows it deletes before it starts.
''' </summary>
Public NotInheritable Class AmbienteCadastro
    Implements IDisposable

    Private Shared _esquemaCriado As Boolean
    Public ReadOnly Pasta As String = Path.Combine(Path.GetTempPath(), "GwCadastro.Tests." & Guid.NewGuid().ToString("N"))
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

    ''' <summary>Removes the rows of the given tables that belong to the store.</summary>
    Public Sub LimpaLoja(loja As Integer, ParamArray tabelas As String())
        For Each tabela In tabelas
            Consulta("DELETE FROM " & tabela & " WHERE idloja=@p0", loja)
        Next
    End Sub

    ''' <summary>An operator row as the operator form leaves it (code, password, profile, store).</summary>
    Public Sub InsereOperador(loja As Integer, codigo As Integer, senha As String, perfil As String, nome As String, sobrenome As String)
        Consulta("INSERT INTO gw_usuarios(codigo,idloja,senha,perfil,nome,sobrenome,excluido,desabilitado) VALUES(@p0,@p1,@p2,@p3,@p4,@p5,0,0)",
                 codigo, loja, senha, perfil, nome, sobrenome)
    End Sub

    ''' <summary>A profile right as the profile form leaves it: descricao_perfil is the right's description.</summary>
    Public Sub InsereDireito(loja As Integer, perfil As String, direito As GwOffice.EnumGw.DescricaoPerfilEnum,
                             visualizar As Boolean, gravar As Boolean, editar As Boolean, excluir As Boolean)
        Consulta("INSERT INTO gw_perfil_novo(idloja,nome_perfil,descricao_perfil,perfil_enum,visualizar,gravar,editar,excluir,registro_excluido) VALUES(@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,0)",
                 loja, perfil, New CytaRio.Funcoes().GetDescricaoEnum(direito), CInt(direito), visualizar, gravar, editar, excluir)
    End Sub

    ''' <summary>
    ''' What the form holds after its licence check (NovoFormLoad: ObterDadosLicenca then AlteraDadosEmpresa): its private
    ''' licence object carries the store and till as Cliente(0), the way ObterDadosLicenca fills it from a valid file.
    ''' </summary>
    Public Shared Sub PassouALicenca(formulario As Object, loja As Integer, Optional numeroCaixa As Integer = 1)
        Dim campo = formulario.GetType().GetField("licenca", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim licenca = CType(campo.GetValue(formulario), GwLicenca.Gw.Licenca)
        Dim dados As New GwLicenca.cls_dados_gerais
        dados.DadosFiscais.IdLoja = loja
        dados.DadosFiscais.NumeroCaixa = numeroCaixa
        dados.DadosFiscais.Fantasia = "LOJA " & loja
        licenca.Cliente.Clear()
        licenca.Cliente.Add(dados)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = _pastaAnterior
        Try
            Directory.Delete(Pasta, True)
        Catch
        End Try
    End Sub
End Class
