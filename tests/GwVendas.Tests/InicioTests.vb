Imports GwVendas
Imports Xunit

''' <summary>
''' The start of the sales program behind its licence check (store 9713, till 3): the login on the operator's keypad, the
''' modules that this PC may open, the module chosen on its tile, the fiscal check and the till opening.
''' </summary>
Public Class InicioTests
    Implements IDisposable

    Private Const Loja As Integer = 9713
    Private Const NumeroCaixa As Integer = 3
    Private ReadOnly ambiente As New AmbienteVendas()

    Public Sub New()
        AmbienteGwVendas.LimpaLoja(ambiente, Loja)
        ambiente.CadastraConfiguracao(Loja, NumeroCaixa)
        ambiente.InsereOperador(Loja, 7, "ANA", "SOUZA")
        AmbienteGwVendas.InsereDireito(ambiente, Loja, "CAIXA", GwOffice.EnumGw.DescricaoPerfilEnum.Gerente)
        AmbienteGwVendas.InsereDireito(ambiente, Loja, "CAIXA", GwOffice.EnumGw.DescricaoPerfilEnum.CAIXA_ABERTURA)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        AmbienteGwVendas.DescartaFormularios()
        AmbienteGwVendas.LimpaLoja(ambiente, Loja)
        ambiente.Dispose()
    End Sub

    ''' <summary>Code and password on the keypad: the login loop hands the operator to the till (opening operator and manager).</summary>
    <Fact>
    Public Sub Login_CodigoESenhaEntramComoOperadorDoCaixa()
        AmbienteGwVendas.CadastraCaixaSemEmissor(ambiente, Loja, NumeroCaixa)
        AmbienteGwVendas.CarregaSistema(ambiente, Loja, NumeroCaixa)
        Using mensagens As New RespondeMensagens(DialogResult.OK)
            Dim login = AmbienteGwVendas.Entra("7", "1")
            Assert.True(login.confirmacaoSenhaLogin)
            Assert.Empty(mensagens.Textos)
        End Using
        With mdl_formularios.vendasFuncoes.Abertura
            Assert.Equal(7, .CodigoOperadorAbertura)
            Assert.Equal("ANA SOUZA", .NomeCompletoOperadorAbertura)
            Assert.Equal("CAIXA", .PerfilOperadorCaixa)
            Assert.Equal(7, .CodigoGerente)
            Assert.False(.UsuarioMasterAtivo)
        End With
    End Sub

    ''' <summary>A wrong password gets the code's message and no login; the day's master code enters as the master user.</summary>
    <Fact>
    Public Sub Login_SenhaErradaRecusadaECodigoMasterDoDiaEntra()
        AmbienteGwVendas.CarregaSistema(ambiente, Loja, NumeroCaixa)
        Using mensagens As New RespondeMensagens(DialogResult.OK)
            Dim login = AmbienteGwVendas.Entra("7", "999")
            Assert.False(login.confirmacaoSenhaLogin)
            Assert.Contains(mensagens.Textos, Function(t) t.Contains("Código ou senha inválidos!"))
            Assert.False(mdl_formularios.cadastro.Operadores.ConfirmacaoSenha)
            Assert.Equal(0, mdl_formularios.vendasFuncoes.Abertura.CodigoOperadorAbertura)
        End Using
        ' ddMMyy times three, its first four digits (licence's GerarSenhaMaster).
        Dim mestre = CStr(CLng(Date.Now.ToString("ddMMyy")) * 3).Substring(0, 4)
        Using mensagens As New RespondeMensagens(DialogResult.OK)
            Dim login = AmbienteGwVendas.Entra(mestre, mestre)
            Assert.True(login.confirmacaoSenhaLogin)
            Assert.True(mdl_formularios.vendasFuncoes.Abertura.UsuarioMasterAtivo)
            Assert.Equal("USUARIO MASTER", mdl_formularios.vendasFuncoes.Abertura.NomeCompletoOperadorAbertura)
        End Using
    End Sub

    ''' <summary>
    ''' The modules this PC opens are those that both its licence and its till's settings enable (the login loop opens the
    ''' only one directly): the counter enabled on the till but not licensed stays out.
    ''' </summary>
    <Fact>
    Public Sub Modulos_SoOsDaLicencaEDoCaixa()
        AmbienteGwVendas.CadastraCaixaSemEmissor(ambiente, Loja, NumeroCaixa, "mesa_touch=1, balcao_touch=1")
        AmbienteGwVendas.CarregaSistema(ambiente, Loja, NumeroCaixa, mesa:=True, cartao:=False, balcao:=False)
        Assert.Equal({TorvaBex.ModuloCaixaSelecionado.MESA_TOUCH}, mdl_formularios.funcoesLocais.ObterModulosHabilitados().ToArray())
        AmbienteGwVendas.CarregaSistema(ambiente, Loja, NumeroCaixa, mesa:=True, cartao:=False, balcao:=True)
        Assert.Equal({TorvaBex.ModuloCaixaSelecionado.MESA_TOUCH, TorvaBex.ModuloCaixaSelecionado.BALCAO_TOUCH}, mdl_formularios.funcoesLocais.ObterModulosHabilitados().ToArray())
    End Sub

    ''' <summary>The card/keyboard tile sets the module and screen kind and goes on to the fiscal check; a tile the till disables opens nothing.</summary>
    <Fact>
    Public Sub Modulos_TileEscolhidoAbreAChecagemFiscal()
        AmbienteGwVendas.CadastraCaixaSemEmissor(ambiente, Loja, NumeroCaixa, "cartao_teclador=1")
        ambiente.InsereAbertura(Loja, NumeroCaixa, 7, "ANA SOUZA", 0D)
        AmbienteGwVendas.CarregaSistema(ambiente, Loja, NumeroCaixa)
        Using mensagens As New RespondeMensagens(DialogResult.OK), vigia As New Vigia(60)
            AmbienteGwVendas.EntraComo(ambiente, 7)
            AmbienteGwVendas.EscolheModulo("MesaTouch")
            Assert.Null(mdl_formularios.form_checagem_emissor)
            AmbienteGwVendas.EscolheModulo("CartãoTeclado")
            Assert.Equal(CytaRio.ModuloSistema.CARTAO, mdl_formularios.vendasFuncoes.Abertura.Modulo)
            Assert.False(mdl_formularios.vendasFuncoes.Abertura.ETelaTouch)
            Assert.Equal(CytaRio.ModuloSistema.CARTAO, mdl_formularios.vendasFuncoes.LancamentoDados.Modulo)
            Assert.NotNull(mdl_formularios.form_checagem_emissor)
            Assert.False(mdl_formularios.form_selecao_modulos.Visible)
        End Using
    End Sub

End Class
