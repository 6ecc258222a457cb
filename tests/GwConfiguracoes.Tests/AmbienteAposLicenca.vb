Imports System.Reflection
Imports GwConfiguracoes

''' <summary>
''' GwConfiguracoes behind its licence check, store 9471, PC 2: the shared working folder, Gwconfig.ini and schema
''' (tests/Comum/Ambiente.vb), and the program's shared state (mdl_formulario) as frm_config_opcao leaves it after
''' ObterDadosEmpresa and a confirmed login (ChamaLogin): the licence objects filled in memory as after a valid file, the
''' store's data and the operator. The store's rows of the tables the tests use are deleted first.
''' </summary>
Public NotInheritable Class AmbienteAposLicenca
    Inherits Ambiente

    Public Const Loja As Integer = 9471
    Public Const NumeroCaixa As Integer = 2
    Public Const SemLicenca As String = "Arquivo de licença não foi encontrado!"

    Public Sub New()
        MyBase.New("GwConfiguracoes.Tests")
        LimpaLoja(Loja, "gw_terminal_config", "gw_config_cx", "gw_comissao_setor", "mirevel_boqueta", "mirevel", "gw_setoresimpressao")
        Dim dados = DadosLicenca(Loja, NumeroCaixa)
        mdl_formulario.LicencaGw.Cliente.Clear()
        mdl_formulario.LicencaGw.Cliente.Add(dados)
        mdl_formulario.DadosEmpresa.IdLoja = Loja
        mdl_formulario.DadosEmpresa.NumeroCaixa = NumeroCaixa
        mdl_formulario.DadosEmpresa.Fantasia = dados.DadosFiscais.Fantasia
        mdl_formulario.DadosEmpresa.RazaoSocial = dados.DadosFiscais.RazaoSocial
        mdl_formulario.Usuario.Codigo = 7
        mdl_formulario.Usuario.NomeCompleto = "OPERADOR CONFIGURACAO"
        mdl_formulario.configuracaoDll = NovaConfiguracaoDll()
    End Sub

    ''' <summary>A MireVel settings object whose licence object holds this store and PC (every licence object reads the one file).</summary>
    Public Shared Function NovaConfiguracaoDll() As MireVel.Configuracao.Funcoes
        Dim configuracao As New MireVel.Configuracao.Funcoes
        LicencaDe(configuracao).Cliente.Add(DadosLicenca(Loja, NumeroCaixa))
        Return configuracao
    End Function

    ''' <summary>An object of T whose constructor has run up to the point where it stops on the missing licence file.</summary>
    Public Shared Function ConstroiAteALicenca(Of T)() As T
        Dim obj = Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(T))
        Try
            GetType(T).GetConstructor(Type.EmptyTypes).Invoke(obj, Nothing)
        Catch ex As TargetInvocationException When AmbienteConfiguracoes.Causa(ex).StartsWith(SemLicenca)
        End Try
        Return CType(obj, T)
    End Function

    ''' <summary>
    ''' A cls_configuracao (every screen's settings object): its Integracao makes a GwCadastro.Operacoes, whose products read
    ''' the licence file. Integracao is made up to that point, and the fields after it as the source makes them (each As New).
    ''' </summary>
    Public Shared Function NovaConfiguracao() As cls_configuracao
        Dim configuracao = ConstroiAteALicenca(Of cls_configuracao)()
        configuracao.Integracao = ConstroiAteALicenca(Of cls_integracao)()
        For Each campo In GetType(cls_configuracao).GetFields()
            If campo.GetValue(configuracao) Is Nothing Then campo.SetValue(configuracao, Activator.CreateInstance(campo.FieldType))
        Next
        Return configuracao
    End Function

    ''' <summary>
    ''' The printer profile screen as frm_configuracoes makes it at its first use: its settings field (cls_configuracao) reads
    ''' the licence file, so its constructor runs up to there and the rest is done as its source does (the last field
    ''' initialisers, InitializeComponent, CriaColunasGrid); its own licence object is filled as after a valid file.
    ''' </summary>
    Public Shared Function NovaTelaPerfilImpressora() As frm_impressora_configuracao_boqueta
        Dim tela = ConstroiAteALicenca(Of frm_impressora_configuracao_boqueta)()
        Dim campo = Function(nome As String) GetType(frm_impressora_configuracao_boqueta).GetField(nome, BindingFlags.Instance Or BindingFlags.NonPublic)
        campo("configuracao").SetValue(tela, NovaConfiguracao())
        campo("tiposComunicacao").SetValue(tela, New List(Of String))
        campo("opcoesBip").SetValue(tela, New List(Of String))
        CType(campo("licenca").GetValue(tela), GwLicenca.Gw.Licenca).Cliente.Add(DadosLicenca(Loja, NumeroCaixa))
        For Each metodo In {"InitializeComponent", "CriaColunasGrid"}
            GetType(frm_impressora_configuracao_boqueta).GetMethod(metodo, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tela, Nothing)
        Next
        Return tela
    End Function

    ''' <summary>Raises a control's event as WinForms does (its protected On* method).</summary>
    Public Shared Sub Dispara(controle As Object, evento As String, argumento As EventArgs)
        Dim tipo = controle.GetType()
        Dim m As MethodInfo = Nothing
        While m Is Nothing AndAlso tipo IsNot Nothing
            m = tipo.GetMethod("On" & evento, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.DeclaredOnly)
            tipo = tipo.BaseType
        End While
        m.Invoke(controle, {argumento})
        Application.DoEvents()
    End Sub
End Class
