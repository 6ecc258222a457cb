Imports GwVendas
Imports Xunit

''' <summary>
''' The fiscal emitter check (frm_checagem_emissor_fiscal) and the till opening (frm_abertura_caixa) that it shows when no till
''' is open. Store 9750, till 3, operator 41 of profile CAIXA holding the till-opening right. The opening screen re-reads the
''' licence file when it loads (cls_abertura_caixa.CarregaTrocoAnterior) and when it records (GravaAberturaCaixa); on either
''' refusal it calls FechaSistema, whose Application.Exit ends every later dialog of its WinForms: those runs go in a domain of
''' their own (ProgramaEmOutroDominio), as the program would run in a process of its own.
''' </summary>
Public Class AberturaCaixaTests
    Implements IDisposable

    Private ReadOnly caixa As New AmbienteCaixa(9750, 3, 41, "LUCIA", "PRADO")

    Public Sub New()
        PreparaCaixa(caixa)
    End Sub

    ''' <summary>The operator's profile holds the till-opening right, as the profile screen saves it; the login set the profile.</summary>
    Friend Shared Sub PreparaCaixa(caixa As AmbienteCaixa)
        caixa.Ambiente.Consulta("DELETE FROM gw_perfil_novo WHERE idloja=@p0", caixa.Loja)
        AmbienteGwVendas.InsereDireito(caixa.Ambiente, caixa.Loja, "CAIXA", GwOffice.EnumGw.DescricaoPerfilEnum.CAIXA_ABERTURA)
        caixa.Vendas.Abertura.PerfilOperadorCaixa = "CAIXA"
        caixa.Vendas.Abertura.IdLoja = caixa.Loja
        caixa.DefineEmissor()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        caixa.Ambiente.LimpaLoja(caixa.Loja)
        caixa.Ambiente.Consulta("DELETE FROM gw_perfil_novo WHERE idloja=@p0", caixa.Loja)
        caixa.Dispose()
    End Sub

    Private Function Aberturas() As Integer
        Return CInt(caixa.Ambiente.Consulta("SELECT COUNT(*) FROM gw_abertura_caixa WHERE idloja=@p0", caixa.Loja).Rows(0)(0))
    End Function

    ''' <summary>The opening screen as its load leaves it up to the previous float (the steps before and after that re-read).</summary>
    Private Function TelaDeAbertura() As frm_abertura_caixa
        Dim form As New frm_abertura_caixa
        form.CarregaInformacoesPadrao()
        form.CarregaTecladoNumerico()
        form.CarregaPeriodoAbertura()
        form.OcultarBotaoMenuElevado()
        Return form
    End Function

    ''' <summary>The shift follows the server clock: 6-11 MANHA, 12-17 TARDE, else NOITE.</summary>
    <Fact>
    Public Sub Abertura_PeriodoPeloRelogioDoServidor()
        Dim antes = CDate(caixa.Ambiente.Consulta("SELECT NOW()").Rows(0)(0)).Hour
        Dim form = TelaDeAbertura()
        Dim depois = CDate(caixa.Ambiente.Consulta("SELECT NOW()").Rows(0)(0)).Hour
        Dim periodo = Function(h As Integer) If(h >= 6 AndAlso h < 12, "MANHA", If(h >= 12 AndAlso h < 18, "TARDE", "NOITE"))
        Assert.Contains(form.cboPeriodo.Text, {periodo(antes), periodo(depois)})
        Assert.Equal(3, form.cboPeriodo.Properties.Items.Count)
    End Sub

    ''' <summary>The screen's own checks stop the opening before anything is recorded.</summary>
    <Fact>
    Public Sub Abertura_ChecagensDaTelaNaoGravam()
        Using mensagens As New RespondeMensagens(DialogResult.No)
            Dim form = TelaDeAbertura()
            form.txtTroco.Text = "-5"
            form.Gravar()
            Assert.True(mensagens.Disse("Troco inválido!"), mensagens.ToString)
            form.cboPeriodo.Text = ""
            form.txtTroco.Text = "50"
            form.Gravar()
            Assert.True(mensagens.Disse("Necessário selecionar o período de abertura do caixa!"), mensagens.ToString)
            form.cboPeriodo.Text = "TARDE"
            form.txtTroco.Text = ""
            form.Gravar()
            Assert.True(mensagens.Disse("O troco não foi informado você confirma?"), mensagens.ToString)
            Assert.Equal("0", form.txtTroco.Text)
            form.txtTroco.Text = "15000"
            form.Gravar()
            Assert.True(mensagens.Disse("O troco informado contém um valor alto você confirma?"), mensagens.ToString)
            form.txtTroco.Text = "80"
            form.Gravar()
            Assert.True(mensagens.Disse("Período: TARDE"), mensagens.ToString)
            Assert.True(mensagens.Disse("Troco R$ 80,00"), mensagens.ToString)
            Assert.True(form.Enabled)
        End Using
        Assert.Equal(0, Aberturas())
    End Sub

    ''' <summary>The float counted on the coin counter (F11: 5 notes of 10 and 3 coins of 0,50) becomes the opening's float.</summary>
    <Fact>
    Public Sub Abertura_TrocoPeloContadorDeMoedas()
        Using New RespondeMensagens(DialogResult.No)
            Dim form = TelaDeAbertura()
            Using contador As New OperaJanela(Of frm_contador_moeda)(Sub(f)
                                                                        f.txtDezReais.txt.Text = "5"
                                                                        f.txtCinquentaCentavos.txt.Text = "3"
                                                                        f.CalculaValor()
                                                                        f.ConfirmarValor()
                                                                    End Sub)
                form.AbreContadorMoeda()
                Assert.True(contador.Executou)
                If contador.Erro IsNot Nothing Then Throw contador.Erro
            End Using
            Assert.Equal("51,50", form.txtTroco.Text)
        End Using
    End Sub

    ''' <summary>With no till open, the check shows the opening screen, whose load stops at its licence re-read and closes the program.</summary>
    <Fact>
    Public Sub Checagem_SemCaixaAbertoMostraAAberturaQueParaNaLicenca()
        Dim resultado = ProgramaEmOutroDominio.Executa(caixa.Loja, caixa.NumeroCaixa, caixa.Operador, "checagem")
        Assert.True(resultado.Disse("Ocorreu um erro no sistema:" & vbCrLf & "Arquivo de licença não foi encontrado!"), String.Join(" // ", resultado.Mensagens))
        Assert.True(resultado.AberturaMostrada, String.Join(" // ", resultado.Mensagens))
        Assert.True(resultado.ProgramaFechado)
        Assert.Equal(0, Aberturas())
    End Sub

    ''' <summary>A confirmed opening reaches GravaAberturaCaixa, which re-reads the licence file: refused, nothing recorded, the program closes.</summary>
    <Fact>
    Public Sub Abertura_ConfirmadaParaNaLicenca()
        Dim resultado = ProgramaEmOutroDominio.Executa(caixa.Loja, caixa.NumeroCaixa, caixa.Operador, "gravar")
        Assert.True(resultado.Disse("Você confirma a abertura do caixa:" & vbCrLf & "Período: NOITE" & vbCrLf & "Troco R$ 120,00"), String.Join(" // ", resultado.Mensagens))
        Assert.True(resultado.Disse("Ocorreu um erro no sistema:" & vbCrLf & "Arquivo de licença não foi encontrado!"), String.Join(" // ", resultado.Mensagens))
        Assert.True(resultado.ProgramaFechado)
        Assert.Equal(0, Aberturas())
    End Sub

    ''' <summary>With a SAT emitter the check's own SAT query stops at its licence re-read (a message, and it goes on); the till opened 2 hours ago leads to the counter screen.</summary>
    <Fact>
    Public Sub Checagem_SatComCaixaAbertoAbreATelaDeVendas()
        caixa.DefineEmissor(sat:=True)
        caixa.AbreCaixa(30D)
        caixa.Ambiente.Consulta("UPDATE gw_abertura_caixa SET datahoraabertura=NOW() - INTERVAL 2 HOUR WHERE id=@p0", caixa.Abertura)
        AmbienteGwVendas.CriaTelasAposLicenca(caixa.Ambiente, caixa.Loja, caixa.NumeroCaixa)
        caixa.Vendas.Abertura.ModuloSelecaoListagem = TorvaBex.ModuloCaixaSelecionado.BALCAO_TOUCH
        caixa.Vendas.Abertura.Modulo = CytaRio.ModuloSistema.BALCAO
        caixa.Vendas.LancamentoDados.Modulo = CytaRio.ModuloSistema.BALCAO
        caixa.Vendas.Abertura.ETelaTouch = True
        ' No to any question: the long-open till's Yes would end the process (End).
        Using mensagens As New RespondeMensagens(DialogResult.No)
            Dim checagem As New frm_checagem_emissor_fiscal
            mdl_formularios.form_checagem_emissor = checagem
            checagem.Show()
            AmbienteGwVendas.Espera(Function() mdl_formularios.form_mesa_cartao_balcao_touch IsNot Nothing AndAlso mdl_formularios.form_mesa_cartao_balcao_touch.Visible, 20000)
            Assert.True(mensagens.Disse("Arquivo de licença não foi encontrado!"), mensagens.ToString)
            Assert.False(checagem.Visible)
            Assert.True(mdl_formularios.form_mesa_cartao_balcao_touch.Visible)
            Assert.Null(mdl_formularios.form_abertura_caixa)
        End Using
    End Sub

    ''' <summary>A till opened 30 hours ago must be closed first: the check says so, and declining closes the program; no sale screen opens.</summary>
    <Fact>
    Public Sub Checagem_CaixaAbertoHaMaisDe24HorasPedeOFechamento()
        Dim resultado = ProgramaEmOutroDominio.Executa(caixa.Loja, caixa.NumeroCaixa, caixa.Operador, "caixa_antigo")
        Assert.True(resultado.Disse("O caixa esta aberto a mais de 24horas, se faz necessário o seu fechamento, deseja realizar agora?"), String.Join(" // ", resultado.Mensagens))
        Assert.True(resultado.ProgramaFechado)
        Assert.False(resultado.TelaDeVendasMostrada)
        Assert.False(resultado.AberturaMostrada)
    End Sub
End Class

''' <summary>
''' The sales program in an application domain of its own (its WinForms state, mdl_formularios and Application.Exit stay there):
''' the state after the licence check as AmbienteCaixa builds it, then the operator's steps of a scenario; what the message
''' boxes said and how the program ended come back to the test.
''' </summary>
Public NotInheritable Class ProgramaEmOutroDominio
    Inherits MarshalByRefObject

    <Serializable>
    Public NotInheritable Class Resultado
        Public Mensagens As New List(Of String)
        Public AberturaMostrada As Boolean
        Public ProgramaFechado As Boolean
        Public TelaDeVendasMostrada As Boolean

        Public Function Disse(texto As String) As Boolean
            Return Mensagens.Any(Function(m) m.Contains(texto))
        End Function
    End Class

    Public Shared Function Executa(loja As Integer, numeroCaixa As Integer, operador As Integer, cenario As String) As Resultado
        Dim configuracao As New AppDomainSetup With {.ApplicationBase = AppDomain.CurrentDomain.BaseDirectory,
                                                     .ConfigurationFile = AppDomain.CurrentDomain.SetupInformation.ConfigurationFile}
        Dim dominio = AppDomain.CreateDomain("GwVendas." & cenario, Nothing, configuracao)
        Dim programa = CType(dominio.CreateInstanceAndUnwrap(GetType(ProgramaEmOutroDominio).Assembly.FullName, GetType(ProgramaEmOutroDominio).FullName), ProgramaEmOutroDominio)
        Return programa.Roda(loja, numeroCaixa, operador, cenario)
    End Function

    Public Function Roda(loja As Integer, numeroCaixa As Integer, operador As Integer, cenario As String) As Resultado
        Dim resultado As New Resultado
        ' The test's own domain has already made the schema (043's CriaBancoDados): this domain doesn't make it again.
        GetType(Ambiente).GetField("_esquemaCriado", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, True)
        Dim caixa As New AmbienteCaixa(loja, numeroCaixa, operador, "LUCIA", "PRADO")
        Try
            AberturaCaixaTests.PreparaCaixa(caixa)
            ' A window of the program that is open before the steps: FechaSistema disposes it as it closes the program.
            Dim janela As New Form With {.Text = "GwVendas"}
            janela.Show()
            ' The long-open till's question is declined: its Yes ends the process (End).
            Using mensagens As New RespondeMensagens(If(cenario = "caixa_antigo", DialogResult.No, DialogResult.Yes))
                Select Case cenario
                    Case "checagem"
                        Dim checagem As New frm_checagem_emissor_fiscal
                        mdl_formularios.form_checagem_emissor = checagem
                        checagem.Show()
                    Case "caixa_antigo"
                        caixa.AbreCaixa(10D)
                        caixa.Ambiente.Consulta("UPDATE gw_abertura_caixa SET datahoraabertura=NOW() - INTERVAL 30 HOUR WHERE id=@p0", caixa.Abertura)
                        AmbienteGwVendas.CriaTelasAposLicenca(caixa.Ambiente, loja, numeroCaixa)
                        caixa.Vendas.Abertura.ModuloSelecaoListagem = TorvaBex.ModuloCaixaSelecionado.BALCAO_TOUCH
                        Dim checagem As New frm_checagem_emissor_fiscal
                        mdl_formularios.form_checagem_emissor = checagem
                        checagem.Show()
                    Case "gravar"
                        Dim abertura As New frm_abertura_caixa
                        abertura.CarregaPeriodoAbertura()
                        abertura.cboPeriodo.Text = "NOITE"
                        abertura.txtTroco.Text = "120"
                        abertura.Gravar()
                End Select
                AmbienteGwVendas.Espera(Function() janela.IsDisposed, 20000)
                resultado.Mensagens.AddRange(mensagens.Textos)
            End Using
            resultado.AberturaMostrada = mdl_formularios.form_abertura_caixa IsNot Nothing
            resultado.TelaDeVendasMostrada = mdl_formularios.form_mesa_cartao_balcao_touch IsNot Nothing
            resultado.ProgramaFechado = janela.IsDisposed
        Finally
            caixa.Ambiente.Dispose()
        End Try
        Return resultado
    End Function
End Class
