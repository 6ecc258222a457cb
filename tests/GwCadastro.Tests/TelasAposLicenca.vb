Imports System.Reflection
Imports System.Runtime.Serialization

''' <summary>
''' 020's screens as the program holds them after its licence check. A screen's registry object (GwCadastro.Operacoes) reads the
''' licence file as it is made (its cls_produtos), so on this PC the screen's constructor stops there: it is run on a blank object
''' up to that point, and the rest is done as its source does it: the registry object given (its Operadores, with the profile
''' object, is made before the check), a licence object holding the store as Cliente(0), the designer's controls and the
''' constructor's next steps.
''' </summary>
Public NotInheritable Class TelasAposLicenca
    Private Sub New()
    End Sub

    Private Const Campos As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    ''' <summary>A registry object up to its licence check; its profile object's licence holds the store.</summary>
    Public Shared Function Cadastro(loja As Integer) As GwCadastro.Operacoes
        Dim obj = CType(AteALicenca(GetType(GwCadastro.Operacoes)), GwCadastro.Operacoes)
        LicencaDaLoja(obj.Operadores.PerfilCadastro, loja)
        Return obj
    End Function

    ''' <summary>The screen T made with the registry object given; passos are the constructor's steps after InitializeComponent.</summary>
    Public Shared Function Tela(Of T As Form)(cadastro As GwCadastro.Operacoes, loja As Integer, ParamArray passos As String()) As T
        Dim obj = CType(AteALicenca(GetType(T)), T)
        GetType(T).GetField("cadastro", Campos).SetValue(obj, cadastro)
        If GetType(T).GetField("utilitarios", Campos).GetValue(obj) Is Nothing Then GetType(T).GetField("utilitarios", Campos).SetValue(obj, New CytaRio.Funcoes)
        LicencaDaLoja(obj, loja)
        For Each passo In {"InitializeComponent"}.Concat(passos)
            GetType(T).GetMethod(passo, Campos).Invoke(obj, Nothing)
        Next
        Return obj
    End Function

    ''' <summary>The object's licence object (field licenca, made if unset), holding the store as Cliente(0).</summary>
    Public Shared Function LicencaDaLoja(obj As Object, loja As Integer) As GwLicenca.Gw.Licenca
        Dim campo = obj.GetType().GetField("licenca", Campos)
        If campo.GetValue(obj) Is Nothing Then campo.SetValue(obj, New GwLicenca.Gw.Licenca)
        Dim licenca = CType(campo.GetValue(obj), GwLicenca.Gw.Licenca)
        If licenca.Cliente.Count = 0 Then licenca.Cliente.Add(Ambiente.DadosLicenca(loja))
        Return licenca
    End Function

    ''' <summary>A field of GwCadastro's mdl_formularios (the module is Friend to the library).</summary>
    Public Shared Property Global_(nome As String) As Object
        Get
            Return Modulo().GetField(nome, BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Nothing)
        End Get
        Set(value As Object)
            Modulo().GetField(nome, BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic).SetValue(Nothing, value)
        End Set
    End Property

    Private Shared Function Modulo() As Type
        Return GetType(GwCadastro.Operacoes).Assembly.GetType("GwCadastro.mdl_formularios")
    End Function

    Public Shared Function AteALicenca(tipo As Type) As Object
        Dim obj = FormatterServices.GetUninitializedObject(tipo)
        Try
            tipo.GetConstructor(Type.EmptyTypes).Invoke(obj, Nothing)
        Catch ex As TargetInvocationException When ex.InnerException IsNot Nothing AndAlso ex.InnerException.Message.StartsWith("Arquivo de licença não foi encontrado!")
        End Try
        Return obj
    End Function
End Class
