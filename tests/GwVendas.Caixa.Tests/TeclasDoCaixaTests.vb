Imports System.Reflection
Imports GwOffice.EnumGw
Imports GwVendas
Imports Xunit

''' <summary>
''' The till keys of the three sale screens (keyboard frm_mesa_cartao_balcao_teclado, touch frm_mesa_cartao_balcao_touch,
''' delivery frm_delivery): each key passes its own name or number of the sector to cls_funcoes_locais.VerificaNivelAcessoUsuario,
''' whose Case of the sector opens the screen. Store 9757, till 5 with the NFC-e emitter, open; operator 47 of profile CAIXA;
''' the program as it stands after its licence check. Without the right the check sends the operator to the login, whose form
''' (GwCadastro's module, made reading the licence file) stops on the licence: the code shows that refusal and opens nothing.
''' </summary>
Public Class TeclasDoCaixaTests
    Implements IDisposable

    Private Const Loja As Integer = 9757
    Private Const NumeroCaixa As Integer = 5
    Private Const Operador As Integer = 47
    Private ReadOnly ambiente As New AmbienteVendas
    Private ReadOnly teclado As frm_mesa_cartao_balcao_teclado
    Private ReadOnly touch As frm_mesa_cartao_balcao_touch
    Private ReadOnly delivery As frm_delivery

    Public Sub New()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-BR")
        AmbienteGwVendas.LimpaLoja(ambiente, Loja)
        ambiente.CadastraConfiguracao(Loja, NumeroCaixa)
        ambiente.Consulta("UPDATE gw_config_cx SET cupom_eletronico=1, nfce_habilitado=1, sat_habilitado=0 WHERE idloja=@p0 AND numero_caixa=@p1", Loja, NumeroCaixa)
        ambiente.InsereOperador(Loja, Operador, "RITA", "MOURA")
        ambiente.InsereAbertura(Loja, NumeroCaixa, Operador, "RITA MOURA", 50D)
        AmbienteGwVendas.CarregaSistema(ambiente, Loja, NumeroCaixa, delivery:=True)
        mdl_formularios.vendasFuncoes.Abertura.VerificaCaixaAberto(0)
        mdl_formularios.vendasFuncoes.Abertura.PerfilOperadorCaixa = "CAIXA"
        mdl_formularios.cadastro.Operadores.CodigoOperador = Operador
        teclado = mdl_formularios.form_mesa_cartao_balcao_teclado
        touch = New frm_mesa_cartao_balcao_touch
        ' The delivery screen's constructor makes the orders screen, whose sale engines read the licence file: it is made up to there
        ' (the till keys don't use it).
        mdl_formularios.form_delivery_pedidos = AmbienteGwVendas.ConstroiAteALicenca(Of frm_delivery_pedido_realizados)()
        delivery = New frm_delivery
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        touch.Dispose()
        delivery.Dispose()
        AmbienteGwVendas.DescartaFormularios()
        AmbienteGwVendas.LimpaLoja(ambiente, Loja)
        ambiente.Dispose()
    End Sub

    ''' <summary>Presses a key, answering its boxes, and gives the screen it opened (closed as the operator closes it), or Nothing.</summary>
    Private Shared Function TelaAberta(tecla As Action) As Form
        Dim aberta As Form = Nothing
        Using mensagens As New RespondeMensagens(DialogResult.No), janela As New OperaJanela(Of Form)(Sub(f) aberta = f)
            tecla()
        End Using
        Return aberta
    End Function

    ''' <summary>
    ''' With the right saved (under the sector's name given) each key opens a screen of type T; with the right denied each key
    ''' sends the operator to the login and opens nothing.
    ''' </summary>
    Private Function AbreComDireitoELoginSem(Of T As Form)(direito As DescricaoPerfilEnum, ParamArray teclas As Action()) As List(Of T)
        Dim telas As New List(Of T)
        AmbienteGwVendas.InsereDireito(ambiente, Loja, "CAIXA", direito)
        For Each tecla In teclas
            Dim aberta = TelaAberta(tecla)
            Assert.IsType(Of T)(aberta)
            telas.Add(CType(aberta, T))
        Next
        VaiAoLoginSemDireito(direito, teclas)
        Return telas
    End Function

    Private Sub VaiAoLoginSemDireito(direito As DescricaoPerfilEnum, teclas As Action())
        ambiente.Consulta("UPDATE gw_perfil_novo SET visualizar=0 WHERE idloja=@p0", Loja)
        For Each tecla In teclas
            Dim inicio = If(IO.File.Exists(CytaRio.Funcoes.ArquivoLogErros), New IO.FileInfo(CytaRio.Funcoes.ArquivoLogErros).Length, 0)
            Assert.Null(TelaAberta(tecla))
            Dim log = Text.Encoding.UTF8.GetString(IO.File.ReadAllBytes(CytaRio.Funcoes.ArquivoLogErros).Skip(CInt(inicio)).ToArray())
            Assert.Contains("cls_funcoes_locais.VerificaNivelAcessoUsuario | interno: Arquivo de licença não foi encontrado!", log)
            Assert.Equal(direito, mdl_formularios.cadastro.Operadores.SetorPermissao)
            Assert.False(mdl_formularios.cadastro.Operadores.PerfilVisualizar)
        Next
    End Sub

    <Fact>
    Public Sub FechamentoDeCaixa_CadaTelaAbreOFechamento()
        AbreComDireitoELoginSem(Of frm_fechamento_caixa)(DescricaoPerfilEnum.FECHAR_CAIXA, AddressOf teclado.FechamentoCaixa, AddressOf touch.FechamentoCaixa, AddressOf delivery.FecharCaixa)
    End Sub

    <Fact>
    Public Sub TrocoExtra_CadaTelaAbreOControleDeTroco()
        AbreComDireitoELoginSem(Of frm_controle_troco)(DescricaoPerfilEnum.TrocoExtra, AddressOf teclado.TrocoExtra, AddressOf touch.AbreTrocoExtra, AddressOf delivery.TrocoExtra)
    End Sub

    <Fact>
    Public Sub PagamentoERetirada_CadaTelaAbreOsPagamentos()
        AbreComDireitoELoginSem(Of frm_pagamento_retirada)(DescricaoPerfilEnum.PERFIL_66_PAGTO_RETIRADA, AddressOf teclado.PagamentoRetirada, AddressOf touch.AbrePagamentoRetirada, AddressOf delivery.PagamentoERetirada)
    End Sub

    <Fact>
    Public Sub ReimpressaoDoFechamento_CadaTelaAbreAReimpressao()
        AbreComDireitoELoginSem(Of frm_fechamento_reimpressao)(DescricaoPerfilEnum.ReimpressaoFechamento, AddressOf teclado.ReimprimirFechamento, AddressOf touch.ReimpressaoFechamentoCaixa, AddressOf delivery.ReimprimirFechamento)
    End Sub

    ''' <summary>
    ''' The keyboard's and the touch screen's TEF key open GwTef's window on its administrative operation; the window's own
    ''' settings object reads the licence file, so it shows that refusal and closes itself (watched while it writes its steps).
    ''' </summary>
    <Fact>
    Public Sub TefAdministrativo_CadaTelaAbreOTef()
        Dim botoes As Action() = {AddressOf teclado.Tef, AddressOf touch.TefAdm}
        AmbienteGwVendas.InsereDireito(ambiente, Loja, "CAIXA", DescricaoPerfilEnum.EMITIR_TEF_ADM)
        For Each tecla In botoes
            Dim visto = ""
            Using mensagens As New RespondeMensagens(DialogResult.No), relogio As New Timer With {.Interval = 1}
                AddHandler relogio.Tick, Sub()
                                             For Each f In Application.OpenForms.OfType(Of GwTef.frm_gerenciador)()
                                                 Dim status = Teclas.Campo(Of Control)(f, "lblStatus")
                                                 If visto = "" Then AddHandler status.TextChanged, Sub() visto = f.OperacaoTef.ToString & ": " & status.Text
                                                 visto = f.OperacaoTef.ToString & ": " & status.Text
                                             Next
                                         End Sub
                relogio.Start()
                tecla()
            End Using
            Assert.StartsWith("ADM: Arquivo de licença não foi encontrado!", visto)
        Next
        VaiAoLoginSemDireito(DescricaoPerfilEnum.PERFIL_63_TEF, botoes)
    End Sub

    ''' <summary>
    ''' The issued coupons: each screen's key opens the till's list; the touch screen's POS key opens it as the POS list. The
    ''' screen is made as the program holds it after the licence check (its own sale engine reads the licence file).
    ''' </summary>
    <Fact>
    Public Sub Cupons_CadaTelaAbreOsCuponsEOPosAListaDoPos()
        Dim cupons = AmbienteGwVendas.ConstroiAteALicenca(Of frm_cupons_emitidos)()
        GetType(frm_cupons_emitidos).GetField("vendasPos", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(cupons, ambiente.NovaVendas(Loja, NumeroCaixa))
        mdl_formularios.form_motivo_cancelamento = New frm_motivo_cancelamento
        mdl_formularios.form_controle_cupons = cupons
        AmbienteGwVendas.InsereDireito(ambiente, Loja, "CAIXA", DescricaoPerfilEnum.GerarCuponsPromocionais)
        Dim pos = TelaAberta(Sub() touch.AbreControleCupons(True))
        Assert.Same(cupons, pos)
        Assert.True(cupons.isPosPdv)
        Dim telas = AbreComDireitoELoginSem(Of frm_cupons_emitidos)(DescricaoPerfilEnum.VisualizarCuponsDoDia, AddressOf teclado.VisualizarCupons, Sub() touch.AbreControleCupons(False), AddressOf delivery.VisualizarCupons)
        Assert.All(telas, Sub(f) Assert.Same(cupons, f))
        Assert.False(cupons.isPosPdv)
        VaiAoLoginSemDireito(DescricaoPerfilEnum.REIMPRIMIR_CUPONOM_URL, {Sub() touch.AbreControleCupons(True)})
    End Sub

    ''' <summary>Each screen's drawer key queues the drawer opening for the print service (050) and opens no screen; without the right, nothing is queued.</summary>
    <Fact>
    Public Sub Gaveta_CadaTelaPedeAAberturaAoImpressor()
        Dim teclas As Action() = {AddressOf teclado.AbrirGaveta, AddressOf touch.AbreGaveta, AddressOf delivery.AbrirGaveta}
        Dim fila = Function() ambiente.Consulta("SELECT solicitacao FROM gw_impressor WHERE idloja=@p0 AND numero_caixa=@p1", Loja, NumeroCaixa).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray()
        AmbienteGwVendas.InsereDireito(ambiente, Loja, "CAIXA", DescricaoPerfilEnum.ABRIR_GAVETA_DINHEIRO)
        For Each tecla In teclas
            Assert.Null(TelaAberta(tecla))
        Next
        Assert.Equal({"AbreGaveta", "AbreGaveta", "AbreGaveta"}, fila())
        VaiAoLoginSemDireito(DescricaoPerfilEnum.AbrirGaveta, teclas)
        Assert.Equal(3, fila().Length)
    End Sub

    ''' <summary>
    ''' The profile screen's list of rights (PerfilEmBranco) holds each sector once (a right ticked on a second row of the same
    ''' sector would be saved beside the first, and the check reads one of them).
    ''' </summary>
    <Fact>
    Public Sub TelaDePerfis_ListaCadaSetorUmaVez()
        Dim descricoes = mdl_formularios.cadastro.Operadores.PerfilCadastro.PerfilEmBranco().Rows.Cast(Of DataRow).Select(Function(r) CStr(r("descricao_perfil"))).ToList()
        Assert.Equal(descricoes.Count, descricoes.Distinct().Count())
        Assert.Contains(New CytaRio.Funcoes().GetDescricaoEnum(DescricaoPerfilEnum.PERFIL_60_FECHAMENTO), descricoes)
    End Sub
End Class
