Imports System.Reflection

''' <summary>
''' The sales program as frm_load_sistema leaves it after its licence check and the login: the shared objects of
''' mdl_formularios.CarregaFormularios (the ones that read the licence file made through AmbienteVendas.AposLicenca),
''' the licence objects holding this PC's store and till, the settings loaded, and the logged operator on the till's
''' opening. One store per test class; its rows are cleared before and after.
''' </summary>
Public NotInheritable Class AmbienteCaixa
    Implements IDisposable

    Public ReadOnly Ambiente As New AmbienteVendas()
    Public ReadOnly Loja As Integer
    Public ReadOnly NumeroCaixa As Integer
    Public ReadOnly Operador As Integer
    Public ReadOnly NomeOperador As String
    Public Vendas As TorvaBex.Vendas
    Public Abertura As Long

    Private Shared ReadOnly Modulo As Type = GetType(GwVendas.frm_fechamento_conta).Assembly.GetType("GwVendas.mdl_formularios")

    ''' <summary>The tables outside AmbienteVendas.TabelasVenda that the till's jobs write.</summary>
    Public Shared ReadOnly TabelasCaixa As String() = {"gw_impressor", "gw_cancelamento_motivo", "gw_formas_recebimento", "gw_pagamento_caixa",
                                                        "gw_vendas_acumulado", "gw_caixa_detalha_acumulado", "gw_fechamento_caixa", "gw_pagamento_parcial",
                                                        "gw_vendas_pagamento_parcial", "gw_divisao_cupom", "gw_log_sistema", "gw_vendas_mesa_bloqueio", "gw_prefechamento"}

    Public Sub New(loja As Integer, numeroCaixa As Integer, operador As Integer, nome As String, sobrenome As String)
        Me.Loja = loja
        Me.NumeroCaixa = numeroCaixa
        Me.Operador = operador
        NomeOperador = nome & " " & sobrenome
        Limpa()
        Ambiente.CadastraConfiguracao(loja, numeroCaixa)
        Ambiente.InsereOperador(loja, operador, nome, sobrenome)
        ' The store's payment forms as the registration screen saves them: cash first, then a credit card.
        Ambiente.Consulta("INSERT INTO gw_formas_recebimento(idloja,descricao,tipo,excluido,plano1,plano2,plano3,plano4,banco,portal,posicao,pagamento_oline,gravar_ecf) " &
                          "VALUES(@p0,'DINHEIRO','ESPECIE',0,'','','','','','0','1','0','0'),(@p0,'VISA','CREDITO',0,'','','','','','0','2','0','0')", loja)
        CarregaFormularios()
    End Sub

    ''' <summary>The till's fiscal emitter as the configuration screen saves it (none: an electronic coupon with neither SAT nor NFC-e on), settings reloaded.</summary>
    Public Sub DefineEmissor(Optional sat As Boolean = False, Optional nfce As Boolean = False)
        Ambiente.Consulta("UPDATE gw_config_cx SET cupom_eletronico=1, sat_habilitado=@p2, nfce_habilitado=@p3 WHERE idloja=@p0 AND numero_caixa=@p1", Loja, NumeroCaixa, If(sat, 1, 0), If(nfce, 1, 0))
        CType(Obtem("configuracao"), MireVel.Configuracao.Funcoes).ObterConfiguracao(0)
        CType(GetType(TorvaBex.Vendas).GetField("configuracao", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Vendas), MireVel.Configuracao.Funcoes).ObterConfiguracao(0)
    End Sub

    ''' <summary>Opens the till as frm_abertura_caixa leaves it and loads it into the sale engine.</summary>
    Public Sub AbreCaixa(troco As Decimal)
        Abertura = Ambiente.InsereAbertura(Loja, NumeroCaixa, Operador, NomeOperador, troco)
        Vendas.Abertura.VerificaCaixaAberto(0)
    End Sub

    ''' <summary>Posts quantidade units of a product on the counter as the counter screen does.</summary>
    Public Sub VendaNoBalcao(produto As Integer, quantidade As Double)
        With Vendas.LancamentoDados
            .Modulo = CytaRio.ModuloSistema.BALCAO
            .CodigoAtendente = Operador
            .NomeAtendente = NomeOperador
            .CodigoProduto = produto
            .NumeroTerminalLancamento = NumeroCaixa
            .Quantidade = quantidade
            .SetorLancamentoPedido = TorvaBex.SetorLancamento.CAIXA
            .TipoProduto = TorvaBex.TipoProdutoVenda.INTEIRO
        End With
        If Not Vendas.GravaProdutoVenda(TorvaBex.SetorLancamento.CAIXA, False, False) Then Throw New InvalidOperationException("item não lançado")
    End Sub

    ''' <summary>
    ''' A table's bill as the table screen leaves it: the till's emitter set, the till opened with troco, 2 units of a new product
    ''' posted by the counter engine (posting on a table re-reads the licence file) and moved to the table, the engine on MESA.
    ''' </summary>
    Public Sub ContaDeMesa(produto As Integer, descricao As String, preco As Decimal, troco As Decimal, mesa As Integer)
        Ambiente.InsereProduto(Loja, produto, descricao, preco)
        DefineEmissor()
        AbreCaixa(troco)
        VendaNoBalcao(produto, 2)
        Ambiente.Consulta("UPDATE gw_vendas SET modulo='MESA', mesa=@p1, numero_mesa=@p1, pedido_finalizado=1 WHERE idloja=@p0", Loja, mesa)
        Vendas.LancamentoDados.Modulo = CytaRio.ModuloSistema.MESA
    End Sub

    ''' <summary>mdl_formularios.CarregaFormularios and what frm_load_sistema sets after the licence check and the login.</summary>
    Public Sub CarregaFormularios()
        Define("utilitarios", New CytaRio.Funcoes)
        For Each nome In {"licenca", "licencaValidacao", "licencaCadastro"}
            Dim licenca As New GwLicenca.Gw.Licenca
            AmbienteVendas.PreencheLicencas(licenca, Loja, NumeroCaixa)
            Define(nome, licenca)
        Next
        Dim configuracao As New MireVel.Configuracao.Funcoes
        AmbienteVendas.PreencheLicencas(configuracao, Loja, NumeroCaixa)
        configuracao.ObterConfiguracao(0)
        Define("configuracao", configuracao)
        Define("funcoesLocais", New GwVendas.cls_funcoes_locais)
        Dim cadastro = CType(AmbienteVendas.AposLicenca(GetType(GwCadastro.Operacoes), Loja), GwCadastro.Operacoes)
        AmbienteVendas.PreencheLicencas(cadastro, Loja, NumeroCaixa)
        Define("cadastro", cadastro)
        Vendas = Ambiente.NovaVendas(Loja, NumeroCaixa)
        Define("vendasFuncoes", Vendas)
        Define("Tef", New GwTef.Gw.TefOperacoes)
        ' The print queue's own licence and settings objects (AmbienteVendas doesn't walk into 045).
        Dim impressor As New GwDllImpressor.Impressor
        AmbienteGwVendas.PreencheLicencaDe(impressor, Loja, NumeroCaixa)
        Define("impressor", impressor)
        ' The login (frm_load_sistema): the operator is the till's operator and the sale's manager.
        cadastro.Operadores.IdLoja = Loja
        cadastro.Operadores.CodigoOperador = Operador
        With Vendas.Abertura
            .CodigoOperadorAbertura = Operador
            .NomeCompletoOperadorAbertura = NomeOperador
            .CodigoGerente = Operador
            .NomeGerente = NomeOperador
            .NomeCompletoGerente = NomeOperador
        End With
        Vendas.LancamentoDados.CodigoGerente = Operador
        Vendas.LancamentoDados.NomeGerente = NomeOperador
    End Sub

    ''' <summary>
    ''' A screen whose constructor makes its own sale engine (New Vendas, which reads the licence file) as the program holds it after
    ''' the licence check: the constructor runs up to there and the rest of it is done here as its source does (the engine in
    ''' campoVendas; the issued coupons screen then makes the shared reason form; the coupon split screen builds its grid).
    ''' </summary>
    Public Function TelaAposLicenca(Of T As Form)(campoVendas As String) As T
        Dim form = AmbienteGwVendas.ConstroiAteALicenca(Of T)()
        GetType(T).GetField(campoVendas, BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(form, Ambiente.NovaVendas(Loja, NumeroCaixa))
        If TypeOf form Is GwVendas.frm_cupons_emitidos Then Define("form_motivo_cancelamento", New GwVendas.frm_motivo_cancelamento)
        If TypeOf form Is GwVendas.frm_divisao_cupom_fiscal Then CType(CType(form, Object), GwVendas.frm_divisao_cupom_fiscal).CriaGrid()
        Return form
    End Function

    Public Shared Sub Define(campo As String, valor As Object)
        Modulo.GetField(campo, BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic).SetValue(Nothing, valor)
    End Sub

    Public Shared Function Obtem(campo As String) As Object
        Return Modulo.GetField(campo, BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Nothing)
    End Function

    Public Sub Limpa()
        Ambiente.LimpaLoja(Loja)
        For Each tabela In TabelasCaixa
            Try
                Ambiente.Consulta("DELETE FROM " & tabela & " WHERE idloja=@p0", Loja)
            Catch
            End Try
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        ' The program's shared forms go with them (the next test's screens make new ones, as on a first start).
        AmbienteGwVendas.DescartaFormularios()
        Limpa()
        Ambiente.Dispose()
    End Sub
End Class
