' Tests that operator 31 of store 9202, built by NovoOperador and saved with GravarOperador, lands
' in gw_usuarios and can log in through a second cls_operadores object's ValidacaoAcesso. xUnit
' runs the constructor before each test, so every test starts with the store's users and profiles
' cleared and GERENTE granted ALTERAR_SENHA, while the AmbienteCadastro fixture stays shared. The
' password is written by a separate AlterarSenhaUsuario call after GravarOperador, and an edit is
' GravarOperador(True) on an already saved operator.
Imports GwOffice.EnumGw
Imports Xunit

''' <summary>
''' An operator registered through cls_operadores as frm_operadores_cadastro_novo saves it (GravarOperador, then
''' AlterarSenhaUsuario for the password), who then logs in; edit and delete follow the operator's rights.
''' </summary>
Public Class OperadorTests
    Implements IClassFixture(Of AmbienteCadastro)

    Private ReadOnly ambiente As AmbienteCadastro
    ''' <summary>
    ''' Each test class uses its own store number, so LimpaLoja here never clears another class's
    ''' rows in the shared fixture.
    ''' </summary>
    Private Const Loja As Integer = 9202

    Public Sub New(a As AmbienteCadastro)
        ambiente = a
        ambiente.LimpaLoja(Loja, "gw_usuarios", "gw_perfil_novo")
        ' This grant with every flag set is the only profile row, and the later login reads
        ' PerfilExcluir as True from it.
        ambiente.InsereDireito(Loja, "GERENTE", DescricaoPerfilEnum.ALTERAR_SENHA, True, True, True, True)
    End Sub

    Private Function NovoOperador() As GwCadastro.cls_operadores
        Return New GwCadastro.cls_operadores With {
            .IdLoja = Loja, .CodigoOperador = 31, .Nome = "Joao", .SobreNome = "Lima", .NomeCompleto = "Joao Lima",
            .PerfilOperadorCadastrado = "GERENTE", .SenhaOperadorCadastrado = "777", .CodigoOperadorLogado = "1",
            .NumeroDoCaixa = 1, .PerfilGravar = True, .DataNascimento = #1990-05-01#, .DataAdmissao = #2020-01-02#,
            .DataDispensa = #2020-01-02#}
    End Function

    <Fact>
    Public Sub OperadorCadastradoComPerfilEntra()
        Dim operador = NovoOperador()
        operador.GravarOperador()
        ' Both calls are needed, since the test reads the senha column after AlterarSenhaUsuario.
        operador.AlterarSenhaUsuario()

        Dim linha = ambiente.Consulta("SELECT nome,sobrenome,perfil,senha,excluido FROM gw_usuarios WHERE idloja=@p0 AND codigo=31", Loja).Rows
        Assert.Equal(1, linha.Count)
        ' The name is upper-cased before comparing, so the test does not depend on the case the
        ' save stores.
        Assert.Equal("JOAO", linha(0)("nome").ToString().ToUpper())
        Assert.Equal("GERENTE", linha(0)("perfil"))
        Assert.Equal("777", linha(0)("senha"))

        ' The code and password now open a session with the profile's rights.
        Dim acesso As New GwCadastro.cls_operadores With {.IdLoja = Loja, .CodigoOperador = 31, .SenhaOperador = "777", .SetorPermissao = DescricaoPerfilEnum.ALTERAR_SENHA}
        Assert.True(acesso.ValidacaoAcesso())
        Assert.Equal("GERENTE", acesso.Perfil)
        Assert.True(acesso.PerfilExcluir)
    End Sub

    <Fact>
    Public Sub SenhaComApostrofoEGravadaEEntra()
        Dim operador = NovoOperador()
        operador.GravarOperador()
        ' The apostrophe has to survive both the password save and the login lookup, not just one
        ' of them.
        operador.SenhaOperadorCadastrado = "d'agua1"
        operador.AlterarSenhaUsuario()

        Assert.Equal("d'agua1", ambiente.Consulta("SELECT senha FROM gw_usuarios WHERE idloja=@p0 AND codigo=31", Loja).Rows(0)(0))
        Dim acesso As New GwCadastro.cls_operadores With {.IdLoja = Loja, .CodigoOperador = 31, .SenhaOperador = "d'agua1", .SetorPermissao = DescricaoPerfilEnum.ALTERAR_SENHA}
        Assert.True(acesso.ValidacaoAcesso())
    End Sub

    <Fact>
    Public Sub EdicaoSemDireitoDeEditarERecusada()
        Dim operador = NovoOperador()
        operador.GravarOperador()
        operador.Nome = "Outro"
        operador.PerfilEditar = False
        ' Passing True saves as an edit, and with PerfilEditar False it throws before writing,
        ' which the next query confirms.
        Dim erro = Assert.Throws(Of Exception)(Sub() operador.GravarOperador(True))
        Assert.Equal("Você não possui permissão para editar este formulário!", erro.Message)
        Assert.Equal("JOAO", ambiente.Consulta("SELECT nome FROM gw_usuarios WHERE idloja=@p0 AND codigo=31", Loja).Rows(0)(0).ToString().ToUpper())
    End Sub

    <Fact>
    Public Sub CancelarNaEdicaoNaoDeixaGravar()
        ' The operator form with an operator loaded for editing (VerificaEdicao); Cancel (F3) clears the fields and the save
        ' button goes off, so the empty fields cannot overwrite that operator.
        Using tela = TelasAposLicenca.Tela(Of GwCadastro.frm_operadores_cadastro_novo)(TelasAposLicenca.Cadastro(Loja), Loja, "CriaColunasGridContatos")
            tela.PerfilGravar = True
            tela.PerfilEditar = True
            ' The ALTERAR state followed by NovoCadastro stands for cancelling an edit, after
            ' which Gravar is disabled and the caption reads Novo again.
            tela.AcoesBotoesFormulario(GwCadastro.OperacoesFormularioEnum.ALTERAR)
            tela.NovoCadastro()
            Assert.False(Teclas.Campo(Of DevExpress.XtraBars.BarItem)(tela, "btnGravar").Enabled)
            Assert.Equal("Novo" & vbNewLine & "(F3)", Teclas.Campo(Of DevExpress.XtraBars.BarItem)(tela, "btnNovo").Caption)
        End Using
    End Sub

    <Fact>
    Public Sub ExclusaoPedeALicenca()
        ' Excluir reads the licence file first: without one it refuses and the operator stays.
        Dim operador = NovoOperador()
        operador.GravarOperador()
        operador.PerfilExcluir = True
        Dim erro = Assert.Throws(Of Exception)(Sub() operador.Excluir())
        Assert.StartsWith("Arquivo de licença não foi encontrado!", erro.Message)
        ' A value of 0 in excluido shows the refused delete left the row untouched.
        Assert.Equal(0, CInt(ambiente.Consulta("SELECT excluido FROM gw_usuarios WHERE idloja=@p0 AND codigo=31", Loja).Rows(0)(0)))
    End Sub
End Class
