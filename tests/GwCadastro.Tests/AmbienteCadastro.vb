Imports Xunit

' The tests share the database, the working folder and WinForms: they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The registrations' set-up: the shared working folder, Gwconfig.ini and schema (tests/Comum/Ambiente.vb), and the rows and
''' licence data of the registration forms. Each test uses its own store id, whose rows it deletes before it starts.
''' </summary>
Public NotInheritable Class AmbienteCadastro
    Inherits Ambiente

    Public Sub New()
        MyBase.New("GwCadastro.Tests")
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
        Dim licenca = LicencaDe(formulario)
        licenca.Cliente.Clear()
        licenca.Cliente.Add(DadosLicenca(loja, numeroCaixa))
    End Sub
End Class
