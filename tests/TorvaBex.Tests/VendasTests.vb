Imports CytaRio
Imports TorvaBex
Imports Xunit

''' <summary>
''' The sales engine's first jobs (TorvaBex.Vendas) against the MariaDB of .ci/run, with the schema made by 043's code: the
''' till, items on a table, a card and the counter read back, an item cancelled with a reason, the virtual manager's alert send
''' and the sales report's totals with and without service. Store 9401, till 2.
''' </summary>
Public Class VendasTests
    Implements IDisposable

    Private Const Loja As Integer = 9401
    Private Const NumeroCaixa As Integer = 2
    Private Const Operador As Integer = 7
    Private Const Produto As Integer = 501
    Private ReadOnly ambiente As New AmbienteVendas()

    Public Sub New()
        ambiente.LimpaLoja(Loja)
        ambiente.CadastraConfiguracao(Loja, NumeroCaixa)
        ambiente.InsereOperador(Loja, Operador, "ANA", "SOUZA")
        ambiente.InsereProduto(Loja, Produto, "SUCO DE LARANJA", 8.5D)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ambiente.LimpaLoja(Loja)
        ambiente.Dispose()
    End Sub

    ''' <summary>
    ''' The engine reads the store's data from the licence (Gwlicenca.gws, never written by a test) as it is made: its
    ''' GwCadastro.Operacoes makes a cls_produtos, whose constructor reads the file. Without it the sales program stops there.
    ''' </summary>
    <Fact>
    Public Sub MotorDeVendas_SemLicencaNaoInicia()
        Dim ex = Assert.ThrowsAny(Of Exception)(Function() New TorvaBex.Vendas())
        Assert.StartsWith("Arquivo de licença não foi encontrado!", ex.Message)
    End Sub

    ''' <summary>The opening re-reads the licence file first: with none on this PC it stops there and writes nothing.</summary>
    <Fact>
    Public Sub AberturaDeCaixa_SemLicencaNaoGravaNada()
        Dim vendas = ambiente.NovaVendas(Loja, NumeroCaixa)
        vendas.Abertura.CodigoOperadorAbertura = Operador
        vendas.Abertura.NomeCompletoOperadorAbertura = "ANA SOUZA"
        vendas.Abertura.Troco = 50
        Dim erro = Assert.ThrowsAny(Of Exception)(Sub() vendas.Abertura.GravaAberturaCaixa())
        Assert.Contains("licença", erro.Message)
        Assert.Equal(0, ambiente.Consulta("SELECT id FROM gw_abertura_caixa WHERE idloja=@p0", Loja).Rows.Count)
    End Sub

    ''' <summary>An open till (the row the opening leaves) is found and its opening loaded: number, operator, change, period.</summary>
    <Fact>
    Public Sub CaixaAberto_CarregaOsDadosDaAbertura()
        Dim id = ambiente.InsereAbertura(Loja, NumeroCaixa, Operador, "ANA SOUZA", 50D)
        Dim vendas = ambiente.NovaVendas(Loja, NumeroCaixa)
        Assert.True(vendas.Abertura.VerificaCaixaAberto(0))
        Assert.Equal(CInt(id), vendas.Abertura.NumeroFechamento)
        Assert.Equal(Operador, vendas.Abertura.CodigoOperadorAbertura)
        Assert.Equal("ANA SOUZA", vendas.Abertura.NomeCompletoOperadorAbertura)
        Assert.Equal(50.0, vendas.Abertura.Troco)
        Assert.Equal(PeriodoAberturaCaixa.MANHA, vendas.Abertura.Periodo)
    End Sub

    <Fact>
    Public Sub CaixaFechado_NaoEstaAberto()
        Dim vendas = ambiente.NovaVendas(Loja, NumeroCaixa)
        Assert.False(vendas.Abertura.VerificaCaixaAberto(0))
    End Sub

    ''' <summary>Posts an item as the table/card/counter screen does and returns the sale engine that holds it.</summary>
    Private Function LancaItem(modulo As ModuloSistema, mesaCartao As Integer, quantidade As Double) As Vendas
        ambiente.InsereAbertura(Loja, NumeroCaixa, Operador, "ANA SOUZA", 0D)
        Dim vendas = ambiente.NovaVendas(Loja, NumeroCaixa)
        Assert.True(vendas.Abertura.VerificaCaixaAberto(0))
        With vendas.LancamentoDados
            .Modulo = modulo
            .MesaCartao = mesaCartao
            .CodigoAtendente = vendas.Abertura.CodigoOperadorAbertura
            .NomeAtendente = vendas.Abertura.NomeCompletoOperadorAbertura
            .IdProdutoLancamento = 0
            .CodigoProduto = Produto
            .NumeroTerminalLancamento = NumeroCaixa
            .ObservacaoPedido = ""
            .Quantidade = quantidade
            .SetorLancamentoPedido = SetorLancamento.CAIXA
            .TipoProduto = TipoProdutoVenda.INTEIRO
        End With
        Assert.True(vendas.GravaProdutoVenda(SetorLancamento.CAIXA, False, False))
        Return vendas
    End Function

    <Fact>
    Public Sub LancaItemNoBalcao_EAVendaLidaDeVolta()
        Dim vendas = LancaItem(ModuloSistema.BALCAO, 0, 2)
        Dim linhas = ambiente.Consulta("SELECT * FROM gw_vendas WHERE idloja=@p0 AND excluido=0", Loja)
        Assert.Equal(1, linhas.Rows.Count)
        Dim linha = linhas.Rows(0)
        Assert.Equal(Produto, CInt(linha("codigo_produto")))
        Assert.Equal(2.0, CDbl(linha("quantidade")))
        Assert.Equal(17.0, CDbl(linha("total")), 2)
        Assert.Equal("BALCAO", CStr(linha("modulo")))
        Assert.True(vendas.LancamentoDados.NumeroPedido > 0)
        Assert.Equal(vendas.LancamentoDados.NumeroPedido, CDbl(linha("numero_pedido")))

        Dim lida = vendas.CarregaVendaRealizadaListagem()
        Assert.Equal(1, lida.Rows.Count)
        Assert.Equal("SUCO DE LARANJA", CStr(lida.Rows(0)("descricao_produto")))
    End Sub

    ''' <summary>An attendant whose surname has an apostrophe: the item row is written with the name as registered.</summary>
    <Fact>
    Public Sub LancaItemDeAtendenteComApostrofo_GravaONome()
        ambiente.Consulta("UPDATE gw_usuarios SET sobrenome=@p1 WHERE idloja=@p0", Loja, "D'ÁVILA")
        LancaItem(ModuloSistema.BALCAO, 0, 1)
        Dim linha = ambiente.Consulta("SELECT * FROM gw_vendas WHERE idloja=@p0 AND excluido=0", Loja).Rows.Cast(Of DataRow).Single()
        Assert.Equal("ANA D'ÁVILA", CStr(linha("nome_atendente")))
        Assert.Equal(8.5, CDbl(linha("total")), 2)
    End Sub

    ''' <summary>
    ''' On a table or a card the post validates the table/card first (MesaValidaMesaCartao), which reads the licence file
    ''' again: with none on this PC the post stops there and writes nothing.
    ''' </summary>
    <Theory>
    <InlineData(ModuloSistema.MESA, 12)>
    <InlineData(ModuloSistema.CARTAO, 340)>
    Public Sub LancaItemNaMesaOuCartao_ReleALicencaERecusa(modulo As ModuloSistema, mesaCartao As Integer)
        Dim erro = Assert.ThrowsAny(Of Exception)(Function() LancaItem(modulo, mesaCartao, 1))
        Assert.StartsWith("Arquivo de licença não foi encontrado!", erro.Message)
        Assert.Equal(0, ambiente.Consulta("SELECT id FROM gw_vendas WHERE idloja=@p0", Loja).Rows.Count)
    End Sub

    <Fact>
    Public Sub ExcluiItem_ComMotivo()
        Dim vendas = LancaItem(ModuloSistema.BALCAO, 0, 1)
        Dim id = ambiente.Consulta("SELECT id FROM gw_vendas WHERE idloja=@p0", Loja).Rows(0)(0)
        vendas.LancamentoDados.IdProdutoLancamento = CDbl(id)
        vendas.LancamentoDados.MotivoExclusao = "cliente desistiu"
        Assert.True(vendas.ExcluiProdutoLancamento())
        Dim linha = ambiente.Consulta("SELECT * FROM gw_vendas WHERE id=@p0", id).Rows(0)
        Assert.True(CBool(linha("excluido")))
        Assert.Equal("CLIENTE DESISTIU", CStr(linha("motivo_exclusao")))
        Assert.Equal(Operador, CInt(linha("codigo_operador_exclusao")))
        Assert.Equal("CAIXA(" & NumeroCaixa & ")", CStr(linha("numero_terminal_exclusao")))
        Assert.Equal(0, vendas.CarregaVendaRealizadaListagem().Rows.Count)
    End Sub

    ''' <summary>
    ''' A table's transfer alert, recorded as the transfer records it: the virtual manager's send picks it up (to the store's
    ''' phone list, empty here) and marks it sent.
    ''' </summary>
    <Fact>
    Public Sub GerenteVirtual_AlertaDeTransferenciaDaMesaEEnviado()
        ambiente.InsereAbertura(Loja, NumeroCaixa, Operador, "ANA SOUZA", 0D)
        Dim vendas = ambiente.NovaVendas(Loja, NumeroCaixa)
        ' The table's open order, whose number the record reads back from the table.
        ambiente.Consulta("INSERT INTO gw_vendas(idloja,modulo,mesa,numero_mesa,numero_pedido,excluido,baixa) VALUES(@p0,'MESA',12,12,77,0,0)", Loja)
        vendas.LancamentoDados.Modulo = ModuloSistema.MESA
        vendas.GerenteVirtualGravarAsync(New cls_gerente_virtual With {.Mesa = 12, .Modulo = ModuloSistema.MESA, .NumeroPedido = 77, .Status = StatusGerenteVirtualEnum.TRANSFERENCIA,
                                         .CodigoOperador = Operador, .DataBase = Date.Today, .NomeOperador = "ANA SOUZA"}, False).GetAwaiter().GetResult()
        Assert.True(vendas.GerenteVirtualEfetuaOperacao(StatusGerenteVirtualEnum.TRANSFERENCIA))
        Dim linha = ambiente.Consulta("SELECT modulo, enviado FROM gw_vendas_gerente WHERE idloja=@p0 AND numero_pedido=77", Loja).Rows.Cast(Of DataRow).Single()
        Assert.Equal("MESA", CStr(linha("modulo")))
        Assert.Equal("1", CStr(linha("enviado")))
    End Sub

    ''' <summary>The sales report's total with service and total without it, over a period's finished sales.</summary>
    <Fact>
    Public Sub RelatorioDeVendas_TotalComESemServico()
        ambiente.Consulta("DELETE FROM gw_vendas_acumulado WHERE idloja=@p0", Loja)
        ambiente.Consulta("INSERT INTO gw_vendas_acumulado(idloja,data_base_abertura,subtotal,total,servico,total_com_servico,baixa,excluido) VALUES(@p0,CURDATE(),100,100,10,110,1,0)", Loja)
        Dim relatorio = ambiente.NovaVendas(Loja, NumeroCaixa).Relatorios.VendasProdutos
        Try
            Assert.Equal(110D, relatorio.GetTotal(GwEnum.Enuns.CampoCalculo.TOTAL_COM_SERVICO, Loja, Date.Today, Date.Today))
            Assert.Equal(100D, relatorio.GetTotal(GwEnum.Enuns.CampoCalculo.TOTAL_SEM_SERVICO, Loja, Date.Today, Date.Today))
        Finally
            ambiente.Consulta("DELETE FROM gw_vendas_acumulado WHERE idloja=@p0", Loja)
        End Try
    End Sub
End Class
