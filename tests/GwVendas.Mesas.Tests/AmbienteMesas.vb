Imports System.Reflection
Imports Xunit

''' <summary>
''' The sales program (019) as it stands after its licence check, for the table/card screens: mdl_formularios' shared
''' objects made as CarregaFormularios and frm_load_sistema make them (the classes that read the licence file made through
''' AmbienteVendas.AposLicenca, the licence objects holding this store and till), an open till, an operator and a product.
''' Store 9770, till 3; the store's rows are cleared before and after each test.
''' </summary>
Public Class AmbienteMesas
    Implements IDisposable

    Public Const Loja As Integer = 9770
    Public Const NumeroCaixa As Integer = 3
    Public Const Operador As Integer = 31
    Public Const Produto As Integer = 731
    Public ReadOnly Vendas As New AmbienteVendas()
    Public ReadOnly TabelasMesas As String() = {"gw_vendas_bloqueio", "gw_mesa_bloqueio", "gw_vendas_mapa", "gw_penduras", "gw_pagamento_caixa",
                                                "gw_mesa_restricao", "gw_produto_bloqueio", "gw_portaria_cadastro", "gw_portaria_produto",
                                                "gw_android_aut", "gw_android_aut_excluidos", "gw_android_msg", "gw_sms_config",
                                                "gw_auto_atendimento_senha", "gw_perfil_novo", "gw_vendas", "gw_caixa_detalha", "gw_estacionamento",
                                                "gw_estacionamento_convenios"}
    Private Shared ReadOnly Modulo As Type = GetType(GwVendas.frm_transferncia).Assembly.GetType("GwVendas.mdl_formularios")

    Public Sub New()
        Limpa()
        Vendas.CadastraConfiguracao(Loja, NumeroCaixa)
        Vendas.InsereOperador(Loja, Operador, "ANA", "SOUZA")
        Vendas.InsereProduto(Loja, Produto, "SUCO DE LARANJA", 8.5D)
        Vendas.InsereAbertura(Loja, NumeroCaixa, Operador, "ANA SOUZA", 50D)
        CarregaFormularios()
    End Sub

    ''' <summary>What mdl_formularios.CarregaFormularios and frm_load_sistema.CarregaDadosSistema leave after the licence check.</summary>
    Public Sub CarregaFormularios()
        Dim licenca As New GwLicenca.Gw.Licenca
        AmbienteVendas.PreencheLicencas(licenca, Loja, NumeroCaixa)
        Dim configuracao As New MireVel.Configuracao.Funcoes
        AmbienteVendas.PreencheLicencas(configuracao, Loja, NumeroCaixa)
        configuracao.ObterConfiguracao(0)
        Dim cadastro = AmbienteVendas.AposLicenca(GetType(GwCadastro.Operacoes), Loja)
        AmbienteVendas.PreencheLicencas(cadastro, Loja, NumeroCaixa)
        Dim vendasFuncoes = Vendas.NovaVendas(Loja, NumeroCaixa)
        ' The house-account engine makes its own registry object on first use (cls_penduras.Inicializar), which reads the
        ' licence file as it is made: it gets one made after the licence, as the program's would be.
        Dim cadastroPendura = AmbienteVendas.AposLicenca(GetType(GwCadastro.Operacoes), Loja)
        AmbienteVendas.PreencheLicencas(cadastroPendura, Loja, NumeroCaixa)
        GetType(TorvaBex.cls_penduras).GetField("cadastro", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).SetValue(vendasFuncoes.Pendura, cadastroPendura)
        Assert.True(vendasFuncoes.Abertura.VerificaCaixaAberto(0))
        Global_("utilitarios") = New CytaRio.Funcoes
        Global_("licenca") = licenca
        Global_("licencaValidacao") = licenca
        Global_("licencaCadastro") = licenca
        Global_("configuracao") = configuracao
        Global_("cadastro") = cadastro
        Global_("vendasFuncoes") = vendasFuncoes
        Global_("funcoesLocais") = New GwVendas.cls_funcoes_locais
        ' The shared reason form is made again by the first screen that uses it, as at the program's start (one made in an
        ' earlier test, on another thread, was at times found disposed when shown).
        Global_("form_motivo_cancelamento") = Nothing
    End Sub

    ''' <summary>A field of mdl_formularios (the module is Friend to the program).</summary>
    Public Shared Property Global_(nome As String) As Object
        Get
            Return Modulo.GetField(nome, BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Nothing)
        End Get
        Set(value As Object)
            Modulo.GetField(nome, BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic).SetValue(Nothing, value)
        End Set
    End Property

    Public ReadOnly Property VendasFuncoes As TorvaBex.Vendas
        Get
            Return CType(Global_("vendasFuncoes"), TorvaBex.Vendas)
        End Get
    End Property

    ''' <summary>
    ''' A card launch (Vendas.GravaProdutoVenda) behind its card checks, which re-read the licence file: its next steps on the
    ''' data it already holds (product loaded): the order number if none, the sequence, the typed price of a manual launch,
    ''' the quantity text and the item's row (its private GravaProduto).
    ''' </summary>
    Public Function LancaAposLicenca(setor As TorvaBex.SetorLancamento, valorUnitarioManual As Boolean) As Boolean
        Dim v = VendasFuncoes
        If v.LancamentoDados.NumeroPedido <= 0 Then v.GeraNumeroPedidoAsyncrona().GetAwaiter.GetResult()
        If v.LancamentoDados.NumeroSequenciaPedido <= 0 Then v.GeraNumeroSequenciaPedidoAsyncronina(setor).GetAwaiter.GetResult()
        If valorUnitarioManual Then v.cadastro.Produtos.DadosGerais.PrecoVenda = Convert.ToDouble(v.LancamentoDados.PrecoVenda)
        If v.LancamentoDados.QuantidadeTexto = "" Then v.LancamentoDados.QuantidadeTexto = CStr(v.LancamentoDados.Quantidade)
        Return CType(Chama(v, "GravaProduto", setor), Threading.Tasks.Task(Of Boolean)).GetAwaiter.GetResult()
    End Function

    ''' <summary>Runs a form's own (private) handler or method.</summary>
    Public Shared Function Chama(form As Object, nome As String, ParamArray argumentos As Object()) As Object
        Return form.GetType().GetMethod(nome, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).Invoke(form, argumentos)
    End Function

    Public Function Consulta(sql As String, ParamArray valores As Object()) As DataTable
        Return Vendas.Consulta(sql, valores)
    End Function

    ''' <summary>A customer of the store (its code is its id); returns the id.</summary>
    Public Function InsereCliente(nome As String, sobrenome As String, aniversario As String) As Integer
        Dim id = CInt(Consulta("INSERT INTO gw_clientes(nome,sobrenome,nome_completo,numero_caixa,idloja,data_cadastro,data_alteracao,data_ultimo_pedido,datahora_ultimo_pedido,data_aniversarionew,tipo_cliente,excluido,desativado,saldo,valortaxa,plano1despesa,plano2despesa,plano3despesa,plano4despesa,dia_vencimento_revenda) " &
                               "VALUES(@p2,@p3,@p4,@p1,@p0,NOW(),CURDATE(),CURDATE(),NOW(),@p5,'FISICA',0,0,0,'0','0','0','0','0','0'); SELECT LAST_INSERT_ID()",
                               Loja, NumeroCaixa, nome, sobrenome, nome & " " & sobrenome, aniversario).Rows(0)(0))
        Consulta("UPDATE gw_clientes SET codigo_cliente=id WHERE id=@p0", id)
        Return id
    End Function

    ''' <summary>Removes the customer and the store's house-account entries.</summary>
    Public Sub ExcluiCliente(id As Integer)
        Consulta("DELETE FROM gw_penduras WHERE idloja=@p0", Loja)
        Consulta("DELETE FROM gw_clientes WHERE id=@p0", id)
    End Sub

    ''' <summary>The error log the program writes (GravaErroGeral).</summary>
    Public Function LogErros() As String
        Dim arquivo = CytaRio.Funcoes.ArquivoLogErros
        Return If(IO.File.Exists(arquivo), IO.File.ReadAllText(arquivo), "")
    End Function

    Private Sub Limpa()
        Vendas.LimpaLoja(Loja)
        For Each tabela In TabelasMesas
            Consulta("DELETE FROM " & tabela & " WHERE idloja=@p0", Loja)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        Limpa()
        Vendas.Dispose()
    End Sub
End Class

''' <summary>A test class on the table/card fixture: a fresh AmbienteMesas for each test, disposed after it.</summary>
Public MustInherit Class TestesMesas
    Implements IDisposable

    Protected Const SemLicenca As String = "Arquivo de licença não foi encontrado!"
    Protected ReadOnly ambiente As New AmbienteMesas()

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        ambiente.Dispose()
    End Sub
End Class

''' <summary>Reaches the screens' fields.</summary>
Public Module TelasMesas
    ''' <summary>The text box inside one of the screen's GwTextComLinha fields.</summary>
    Public Function Texto(tela As Object, nome As String) As DevExpress.XtraEditors.TextEdit
        Return Teclas.Campo(Of GwVendas.GwTextComLinha)(tela, nome).txt
    End Function
End Module
