Imports GwOffice.EnumGw
Imports Xunit

''' <summary>
''' The operators' login: frm_teclado_senha_acesso, shown as Operadores.AbreTelaLogin shows it, whose keypad fills code and
''' password; ConfirmacaoSenha checks them through cls_operadores.ValidacaoAcesso and the profile's rights (VerificaPerfil).
''' </summary>
Public Class LoginTests
    Implements IClassFixture(Of AmbienteCadastro)

    Private ReadOnly ambiente As AmbienteCadastro
    Private Const Loja As Integer = 9201

    Public Sub New(a As AmbienteCadastro)
        ambiente = a
        ambiente.LimpaLoja(Loja, "gw_usuarios", "gw_perfil_novo")
        ambiente.InsereOperador(Loja, 12, "345", "CAIXA", "ANA", "SOUZA")
        ambiente.InsereDireito(Loja, "CAIXA", DescricaoPerfilEnum.CADASTRO_CLIENTES_INSERIR, True, True, False, False)
    End Sub

    ''' <summary>
    ''' Shows the login form as Operadores.AbreTelaLogin does (same settings, then ShowDialog) and types code and password on
    ''' its keypad, as the operator does; a refused login leaves the form open, and the operator closes it. AbreTelaLogin itself
    ''' keeps the form in mdl_formularios, whose Operacoes reads the licence file when the module starts: behind the licence only.
    ''' </summary>
    Private Function Entra(codigo As String, senha As String, setor As DescricaoPerfilEnum) As GwCadastro.frm_teclado_senha_acesso
        Dim login As New GwCadastro.frm_teclado_senha_acesso
        login.idLoja = Loja
        login.setorTabelaPerfil = setor
        login.perfilVisualizar = False
        login.perfilEditar = False
        login.PerfilExcluir = False
        login.perfilGravar = False
        login.ativarBiometria = False
        ' Its load reads the licence file (the settings' reader): the refusal goes to the thread-exception handler, as the
        ' desktop's error dialog takes it, and the operator goes on behind it.
        Dim recusas As New List(Of String)
        Dim trata As Threading.ThreadExceptionEventHandler = Sub(s, e) recusas.Add(e.Exception.Message)
        AddHandler Application.ThreadException, trata
        Using janela As New OperaJanela(Of GwCadastro.frm_teclado_senha_acesso)(
            Sub(f)
                Teclas.Pressiona(f, codigo.Select(Function(c) CStr(c)).ToArray())
                Teclas.Pressiona(f, "ENTER")
                Teclas.Pressiona(f, senha.Select(Function(c) CStr(c)).ToArray())
                Teclas.Pressiona(f, "ENTER")
                If f.Visible Then Teclas.Campo(Of Button)(f, "btnFechar").PerformClick()
            End Sub)
            login.ShowDialog()
            RemoveHandler Application.ThreadException, trata
            Assert.True(janela.Executou)
            If janela.Erro IsNot Nothing Then Throw janela.Erro
        End Using
        Assert.All(recusas, Sub(m) Assert.StartsWith("Arquivo de licença não foi encontrado!", m))
        Return login
    End Function

    <Fact>
    Public Sub OperadorEntraComCodigoESenha()
        Using mensagens As New RespondeMensagens(DialogResult.OK)
            Dim login = Entra("12", "345", DescricaoPerfilEnum.CADASTRO_CLIENTES_INSERIR)
            Assert.Empty(mensagens.Textos)
            Assert.True(login.confirmacaoSenhaLogin)
            Assert.False(login.usuarioMasterAtivo)
            Assert.Equal(12, login.codigoUsuarioLogado)
            Assert.Equal("ANA SOUZA", login.nomeCompletoUsuarioLogado)
            Assert.Equal("CAIXA", login.perfilUsuarioLogado)
            Assert.True(login.perfilVisualizar)
            Assert.True(login.perfilGravar)
            Assert.False(login.PerfilExcluir)
        End Using
    End Sub

    <Fact>
    Public Sub SenhaErradaERecusada()
        Using mensagens As New RespondeMensagens(DialogResult.OK)
            Dim login = Entra("12", "999", DescricaoPerfilEnum.CADASTRO_CLIENTES_INSERIR)
            Assert.False(login.confirmacaoSenhaLogin)
            Assert.True(login.cancelamentoPeloOperador)
            Assert.Contains(mensagens.Textos, Function(t) t.Contains("Código ou senha inválidos!"))
        End Using
    End Sub

    <Fact>
    Public Sub PerfilSemODireitoERecusado()
        Using mensagens As New RespondeMensagens(DialogResult.OK)
            ' CAIXA holds CADASTRO_CLIENTES_INSERIR only.
            Dim login = Entra("12", "345", DescricaoPerfilEnum.ALTERAR_SENHA)
            Assert.False(login.confirmacaoSenhaLogin)
            Assert.Contains(mensagens.Textos, Function(t) t.Contains("Nível de acesso insulficiente!"))
        End Using
    End Sub

    <Fact>
    Public Sub CodigoMasterDoDiaEntraComTodosOsDireitos()
        ' The day's master code: ddMMyy times three, its first four digits (14/12/2026: 141226 * 3 = 423678 -> 4236).
        Dim mestre = CStr(CLng(Date.Now.ToString("ddMMyy")) * 3).Substring(0, 4)
        Using mensagens As New RespondeMensagens(DialogResult.OK)
            Dim login = Entra(mestre, mestre, DescricaoPerfilEnum.ALTERAR_SENHA)
            Assert.Empty(mensagens.Textos)
            Assert.True(login.confirmacaoSenhaLogin)
            Assert.True(login.usuarioMasterAtivo)
            Assert.Equal("USUARIO MASTER", login.nomeCompletoUsuarioLogado)
            Assert.Equal("MASTER", login.perfilUsuarioLogado)
            Assert.True(login.perfilVisualizar AndAlso login.perfilGravar AndAlso login.perfilEditar AndAlso login.PerfilExcluir)
        End Using
        ' Another day's code is only a wrong code.
        Using mensagens As New RespondeMensagens(DialogResult.OK)
            Dim outroDia = CStr(CLng(Date.Now.AddDays(1).ToString("ddMMyy")) * 3).Substring(0, 4)
            Dim login = Entra(outroDia, outroDia, DescricaoPerfilEnum.ALTERAR_SENHA)
            Assert.False(login.confirmacaoSenhaLogin)
            Assert.Contains(mensagens.Textos, Function(t) t.Contains("Código ou senha inválidos!"))
        End Using
    End Sub
End Class
