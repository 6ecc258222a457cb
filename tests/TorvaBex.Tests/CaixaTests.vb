' Sets up store 9402 with its settings, operator 8, product 601 priced 5.00 and one open till,
' fresh for every test. Most tests post a counter sale through VendaNoBalcao or seed rows
' directly. They then check the rows or totals that the Vendas engine and its closing and report
' objects write or compute. The RecusaNaLicenca tests compare a snapshot of six tables before and
' after a job that stops with the licence message, to show the job left nothing behind.
Imports CytaRio
Imports TorvaBex
Imports Xunit

''' <summary>
''' The till's jobs after an item is on the counter: discount, finishing the order, the closing figures and the sales report
''' (TorvaBex.Vendas, cls_fechamento, cls_relatorios_produtos_vendidos), and the jobs whose code reads the licence file again
''' (each ends in its refusal on this PC, writing nothing). Store 9402, till 3.
''' </summary>
Public Class CaixaTests
    Implements IDisposable

    ''' <summary>
    ''' A store id of its own, so clearing by idloja touches only this class's rows.
    ''' </summary>
    Private Const Loja As Integer = 9402
    Private Const NumeroCaixa As Integer = 3
    Private Const Operador As Integer = 8
    Private Const Produto As Integer = 601
    Private ReadOnly ambiente As New AmbienteVendas()
    ''' <summary>
    ''' The id of the opening row. InsereAbertura also copies it into numero_fechamento, which is
    ''' why the closing tests use it as NumeroFechamento.
    ''' </summary>
    Private ReadOnly abertura As Long

    Public Sub New()
        ambiente.LimpaLoja(Loja)
        ' These tables are not in TabelasVenda, so they are cleared here before each test; Dispose
        ' does not clear them.
        For Each tabela In {"gw_pagamento_caixa", "gw_cortesia", "gw_penduras", "gw_vendas_acumulado", "gw_log", "gw_estoque_perdas"}
            ambiente.Consulta("DELETE FROM " & tabela & " WHERE idloja=@p0", Loja)
        Next
        ' The settings come first because the operator, the product and the opening all hang off
        ' the store. The opening takes 100.00 as its change float.
        ambiente.CadastraConfiguracao(Loja, NumeroCaixa)
        ambiente.InsereOperador(Loja, Operador, "BRUNO", "LIMA")
        ambiente.InsereProduto(Loja, Produto, "AGUA MINERAL", 5D)
        abertura = ambiente.InsereAbertura(Loja, NumeroCaixa, Operador, "BRUNO LIMA", 100D)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ambiente.LimpaLoja(Loja)
        ambiente.Dispose()
    End Sub

    ''' <summary>Posts quantidade units on the counter as the counter screen does.</summary>
    Private Function VendaNoBalcao(quantidade As Double) As Vendas
        Dim vendas = ambiente.NovaVendas(Loja, NumeroCaixa)
        ' Passes only if the opening row inserted by the constructor is found as the open till.
        Assert.True(vendas.Abertura.VerificaCaixaAberto(0))
        With vendas.LancamentoDados
            .Modulo = ModuloSistema.BALCAO
            .CodigoAtendente = Operador
            .NomeAtendente = "BRUNO LIMA"
            .CodigoProduto = Produto
            .NumeroTerminalLancamento = NumeroCaixa
            .Quantidade = quantidade
            .SetorLancamentoPedido = SetorLancamento.CAIXA
            .TipoProduto = TipoProdutoVenda.INTEIRO
        End With
        ' With the product at 5.00, quantidade 4 gives the 20.00 subtotal that the discount and
        ' payment tests rely on.
        Assert.True(vendas.GravaProdutoVenda(SetorLancamento.CAIXA, False, False))
        Return vendas
    End Function

    Private Function ItemVendido() As DataRow
        Return ambiente.Consulta("SELECT * FROM gw_vendas WHERE idloja=@p0 AND excluido=0", Loja).Rows(0)
    End Function

    ''' <summary>The discount screen's 10% on the whole counter sale: each item keeps its subtotal and loses the discount.</summary>
    <Fact>
    Public Sub DescontoNoBalcao_GravaODescontoNoItem()
        Dim vendas = VendaNoBalcao(4)
        ' Four units make 20.00, and 10% of that is the 2.00 passed, so the item keeps 20 as its
        ' subtotal and ends with a total of 18.
        vendas.FinalizaDesconto("", ModuloSistema.BALCAO, "", "", 10, "", "cliente antigo", 2D)
        Dim item = ItemVendido()
        Assert.Equal(20.0, CDbl(item("subtotal")), 2)
        Assert.Equal(2.0, CDbl(item("desconto")), 2)
        Assert.Equal(18.0, CDbl(item("total")), 2)
        Assert.Equal("DESCONTO", CStr(item("desconto_acrescimo")))
        Assert.Equal(Operador, CInt(item("desconto_codigo_operador")))
    End Sub

    ''' <summary>Each item posted is written to the system log (cls_operadores.GravaLogSistemaSyncrona) with the order's number.</summary>
    <Fact>
    Public Sub VendaNoBalcao_GravaOItemNoLogDoSistema()
        VendaNoBalcao(2)
        Dim log = ambiente.Consulta("SELECT setor_operacao,acao,log FROM gw_log WHERE idloja=@p0", Loja)
        ' Exactly one log row is expected for the single item posted.
        Assert.Equal(1, log.Rows.Count)
        Assert.Equal("KDS", CStr(log.Rows(0)("setor_operacao")))
        Assert.Equal("VENDAS", CStr(log.Rows(0)("acao")))
        Assert.Contains("AGUA MINERAL Quantidade: 2 Nº Pedido: " & CStr(ItemVendido()("numero_pedido")), CStr(log.Rows(0)("log")))
    End Sub

    ''' <summary>Finishing an order is for a table or a card: a counter sale (no table) is refused and stays open.</summary>
    <Fact>
    Public Sub FinalizaPedidoSemMesa_Recusa()
        Dim vendas = VendaNoBalcao(1)
        ' A counter sale has no table or card, so the call throws; the next line checks that the
        ' order is still not finished.
        Dim erro = Assert.ThrowsAny(Of Exception)(Function() vendas.MesaFinalizaPedido(False))
        Assert.Equal("Mesa\Cartão inválido!", erro.Message)
        Assert.False(CBool(ItemVendido()("pedido_finalizado")))
    End Sub

    ''' <summary>The receipt screen's payments of a counter sale in two forms, each a row of the till's detail.</summary>
    <Fact>
    Public Sub RecebimentoEmDuasFormas_GravaCadaPagamentoNoCaixa()
        ' The store's payment forms are replaced by exactly two: DINHEIRO at position 1 and VISA
        ' at position 2.
        ambiente.Consulta("DELETE FROM gw_formas_recebimento WHERE idloja=@p0", Loja)
        ambiente.Consulta("INSERT INTO gw_formas_recebimento(idloja,descricao,tipo,excluido,plano1,plano2,plano3,plano4,banco,portal,posicao,pagamento_oline,gravar_ecf) " &
                          "VALUES(@p0,'DINHEIRO','ESPECIE',0,'','','','','','0','1','0','0'),(@p0,'VISA','CREDITO',0,'','','','','','0','2','0','0')", Loja)
        Dim vendas = VendaNoBalcao(4)
        ' 12.00 cash plus 8.00 credit equals the 20.00 sale. Each pass resets IdCadastro to 0
        ' before it writes its own payment.
        For Each pagamento In {New Object() {"DINHEIRO", "ESPECIE", 12D}, New Object() {"VISA", "CREDITO", 8D}}
            vendas.Recebimento.IdCadastro = 0
            vendas.Recebimento.Descricao = CStr(pagamento(0))
            vendas.Recebimento.Tipo = CStr(pagamento(1))
            vendas.Recebimento.Valor = CDbl(pagamento(2))
            vendas.GravaRecebimentoCaixa()
        Next
        Dim pagos = ambiente.Consulta("SELECT descricao, tipo, valor, numero_pedido FROM gw_caixa_detalha WHERE idloja=@p0 AND excluido=0 ORDER BY id", Loja)
        Assert.Equal(2, pagos.Rows.Count)
        Assert.Equal("DINHEIRO", CStr(pagos.Rows(0)("descricao")))
        Assert.Equal(12.0, CDbl(pagos.Rows(0)("valor")), 2)
        Assert.Equal("CREDITO", CStr(pagos.Rows(1)("tipo")))
        Assert.Equal(8.0, CDbl(pagos.Rows(1)("valor")), 2)
        ' The card payment carries the same order number as the item, so both payments are tied to
        ' the sale.
        Assert.Equal(CDbl(ItemVendido()("numero_pedido")), CDbl(pagos.Rows(1)("numero_pedido")))

        ' Closing the paid sale ends in the payment period's update, which reads the licence file again.
        Dim erro = Assert.ThrowsAny(Of Exception)(Function() vendas.ConcluiBaixa())
        Assert.StartsWith("Arquivo de licença não foi encontrado!", erro.Message)
    End Sub

    ''' <summary>A payment of a registered customer whose surname has an apostrophe: the till row takes the name as registered.</summary>
    <Fact>
    Public Sub RecebimentoDeClienteComApostrofo_GravaONomeNoCaixa()
        ' Clears only these two tables for the store, so any leftover customer or payment form
        ' cannot change the single row read below.
        ambiente.LimpaLoja(Loja, "gw_formas_recebimento", "gw_clientes")
        ambiente.Consulta("INSERT INTO gw_formas_recebimento(idloja,descricao,tipo,excluido,plano1,plano2,plano3,plano4,banco,portal,posicao,pagamento_oline,gravar_ecf) " &
                          "VALUES(@p0,'DINHEIRO','ESPECIE',0,'','','','','','0','1','0','0')", Loja)
        ' The apostrophe names go in as parameters. LIMIT_INSERT_ID's single cell is the new
        ' customer's code.
        Dim cliente = CInt(ambiente.Consulta("INSERT INTO gw_clientes(nome,sobrenome,nome_completo,numero_caixa,idloja,data_cadastro,data_alteracao,dddfixo,telefone,valortaxa,tipo_cliente," &
                                             "excluido,desativado,endereco,numero,bairro,cidade,uf) VALUES('MARIA',@p0,@p1,@p2,@p3,NOW(),NOW(),'21','988887777',0,'FISICA',0,0," &
                                             "'RUA DAS FLORES','10','CENTRO','NITEROI','RJ'); SELECT LAST_INSERT_ID()", "D'ÁVILA", "MARIA D'ÁVILA", NumeroCaixa, Loja).Rows(0)(0))
        Dim vendas = VendaNoBalcao(1)
        ' The post left a customer object of its own, which reads the licence file when it loads: here it holds the store's data.
        AmbienteVendas.PreencheLicencas(vendas, Loja, NumeroCaixa)
        vendas.Recebimento.IdCadastro = 0
        vendas.Recebimento.Descricao = "DINHEIRO"
        vendas.Recebimento.Tipo = "ESPECIE"
        vendas.Recebimento.Valor = 5
        vendas.Recebimento.CodigoCliente = cliente
        vendas.GravaRecebimentoCaixa()
        ' Single makes the test fail unless exactly one live till row exists.
        Dim pago = ambiente.Consulta("SELECT nome_cliente, codigo_cliente, valor FROM gw_caixa_detalha WHERE idloja=@p0 AND excluido=0", Loja).Rows.Cast(Of DataRow).Single()
        Assert.Equal("MARIA D'ÁVILA", CStr(pago("nome_cliente")))
        Assert.Equal(cliente, CInt(pago("codigo_cliente")))
        Assert.Equal(5.0, CDbl(pago("valor")), 2)
    End Sub

    ''' <summary>The closing's figures of withdrawals, payments, courtesies and house-account sales of one opening.</summary>
    <Fact>
    Public Sub FechamentoDeCaixa_SomaRetiradasPagamentosCortesiasEPenduras()
        ' Only live RETIRADA rows of this opening count: 30 + 20 = 50. The 99 row is excluded, and
        ' PAGAMENTO gives 12.5.
        For Each linha In {New Object() {"RETIRADA", 30D, 0}, New Object() {"RETIRADA", 20D, 0}, New Object() {"PAGAMENTO", 12.5D, 0}, New Object() {"RETIRADA", 99D, 1}}
            ambiente.Consulta("INSERT INTO gw_pagamento_caixa(idloja,numero_caixa,numero_abertura,setor,valor,excluido) VALUES(@p0,@p1,@p2,@p3,@p4,@p5)",
                              Loja, NumeroCaixa, abertura, linha(0), linha(1), linha(2))
        Next
        ' This 500 belongs to the next opening number, so it must stay out of the figures.
        ambiente.Consulta("INSERT INTO gw_pagamento_caixa(idloja,numero_caixa,numero_abertura,setor,valor,excluido) VALUES(@p0,@p1,@p2,'RETIRADA',500,0)", Loja, NumeroCaixa, abertura + 1)
        ' Courtesies sum to 7.5 + 2.5 = 10; the 40 row is excluded.
        ambiente.Consulta("INSERT INTO gw_cortesia(idloja,numero_fechamento,valor_cortesia,excluido) VALUES(@p0,@p1,7.5,0),(@p0,@p1,2.5,0),(@p0,@p1,40,1)", Loja, abertura)
        ' Only the live VENDA row counts, giving 25. The CREDITO row and the excluded 5 do not.
        ambiente.Consulta("INSERT INTO gw_penduras(idloja,numero_abertura,valor_pendura,tipo_operacao,excluido) VALUES(@p0,@p1,25,'VENDA',0),(@p0,@p1,60,'CREDITO',0),(@p0,@p1,5,'VENDA',1)",
                          Loja, abertura)

        Dim vendas = ambiente.NovaVendas(Loja, NumeroCaixa)
        Dim fechamento = vendas.FechamentoCaixa
        fechamento.IdLoja = Loja
        fechamento.NumeroFechamento = CInt(abertura)
        ' Returns True here, and the call also fills Retiradas and Pagamentos, which the next two
        ' lines read.
        Assert.True(fechamento.TotalPagamentoRetirada())
        Assert.Equal(50D, fechamento.Retiradas)
        Assert.Equal(12.5D, fechamento.Pagamentos)
        Assert.Equal(10D, fechamento.TotalCortesia())
        Assert.Equal(25D, fechamento.TotalPenduraRealizada())
    End Sub

    <Fact>
    Public Sub FechamentoDeCaixa_SemLancamentosDaAberturaNaoTemFiguras()
        Dim fechamento = ambiente.NovaVendas(Loja, NumeroCaixa).FechamentoCaixa
        fechamento.IdLoja = Loja
        fechamento.NumeroFechamento = CInt(abertura)
        ' With no rows for the opening it returns False, and the other two totals come back as 0.
        Assert.False(fechamento.TotalPagamentoRetirada())
        Assert.Equal(0D, fechamento.TotalCortesia())
        Assert.Equal(0D, fechamento.TotalPenduraRealizada())
    End Sub

    ''' <summary>The sales report's totals over the finished sales (gw_vendas_acumulado) of a period.</summary>
    <Fact>
    Public Sub RelatorioDeVendas_TotalizaAsVendasBaixadasDoPeriodo()
        Dim hoje = Date.Today
        ' Each array holds date, subtotal, discount, surcharge, baixa and excluido, and total is
        ' computed in SQL as subtotal − discount + surcharge. Only today's 20 row and yesterday's
        ' 10 row are both finished and live inside the range. The 300 row is not finished, the 400
        ' row is excluded, and the 500 row is ten days old.
        For Each venda In {New Object() {hoje, 20D, 2D, 1D, 1, 0}, New Object() {hoje.AddDays(-1), 10D, 0D, 0.5D, 1, 0},
                           New Object() {hoje, 300D, 0D, 0D, 0, 0}, New Object() {hoje, 400D, 0D, 0D, 1, 1}, New Object() {hoje.AddDays(-10), 500D, 0D, 0D, 1, 0}}
            ambiente.Consulta("INSERT INTO gw_vendas_acumulado(idloja,data_base_abertura,subtotal,desconto,acrescimo,total,baixa,excluido) VALUES(@p0,@p1,@p2,@p3,@p4,@p2-@p3+@p4,@p5,@p6)",
                              Loja, venda(0), venda(1), venda(2), venda(3), venda(4), venda(5))
        Next
        Dim relatorio = ambiente.NovaVendas(Loja, NumeroCaixa).Relatorios.VendasProdutos
        ' Subtotal 20 + 10 = 30, discount 2, surcharge 1 + 0.5 = 1.5, and total 19 + 10.5 = 29.5.
        Assert.Equal(30D, relatorio.GetTotal(GwEnum.Enuns.CampoCalculo.SUBTOTAL, Loja, hoje.AddDays(-1), hoje))
        Assert.Equal(2D, relatorio.GetTotal(GwEnum.Enuns.CampoCalculo.DESCONTO, Loja, hoje.AddDays(-1), hoje))
        Assert.Equal(1.5D, relatorio.GetTotal(GwEnum.Enuns.CampoCalculo.ACRESCIMO, Loja, hoje.AddDays(-1), hoje))
        Assert.Equal(29.5D, relatorio.GetTotal(GwEnum.Enuns.CampoCalculo.TOTAL, Loja, hoje.AddDays(-1), hoje))
        ' A range that starts tomorrow holds no sales, so the total is 0.
        Assert.Equal(0D, relatorio.GetTotal(GwEnum.Enuns.CampoCalculo.TOTAL, Loja, hoje.AddDays(1), hoje.AddDays(2)))
    End Sub

    ''' <summary>
    ''' An item marked PERDA in the cancel dialog: its stock write-off reads the licence file again and stops. The caller gets
    ''' that message, and no loss stays recorded without its write-off.
    ''' </summary>
    <Fact>
    Public Sub PerdaDoItem_SemBaixaNoEstoqueNaoFicaGravada()
        Dim vendas = VendaNoBalcao(1)
        Dim item = ItemVendido()
        Dim perda As New GwEnum.Model.gw_vendasModel With {.id = CInt(item("id")), .codigo_produto = CStr(item("codigo_produto")), .descricao_produto = CStr(item("descricao_produto")),
                                                           .quantidade = 1, .unidade_venda = CStr(item("unidade_venda")), .status = "PERDA"}
        ' The loss is built from the posted item's own row: its id, code, description and unit,
        ' with quantity 1.
        Dim erro = Assert.ThrowsAny(Of Exception)(Sub() vendas.GravaProdutoPerda({perda}.ToList(), "caiu no chao", Operador, "BRUNO LIMA", CInt(item("numero_pedido"))))
        Assert.StartsWith("Arquivo de licença não foi encontrado!", erro.Message)
        ' Once the call has stopped, no loss row may remain for the store.
        Assert.Empty(ambiente.Consulta("SELECT id FROM gw_estoque_perdas WHERE idloja=@p0", Loja).Rows)
    End Sub

    ''' <summary>A job whose code reads the licence file again stops with its message and leaves the tables as they were.</summary>
    Private Sub RecusaNaLicenca(job As Action)
        ' The snapshot is taken before the job runs, so any row the job writes, changes or removes
        ' makes the two strings differ.
        Dim antes = Retrato()
        Dim erro = Assert.ThrowsAny(Of Exception)(job)
        Assert.StartsWith("Arquivo de licença não foi encontrado!", erro.Message)
        Assert.Equal(antes, Retrato())
    End Sub

    Private Function Retrato() As String
        Dim partes As New List(Of String)
        For Each tabela In {"gw_vendas", "gw_abertura_caixa", "gw_troco_extra", "gw_pagamento_caixa", "gw_penduras", "gw_cortesia"}
            ' ORDER BY id keeps the rows in the same order in both snapshots, so only a real
            ' change in data makes them unequal.
            For Each linha As DataRow In ambiente.Consulta("SELECT * FROM " & tabela & " WHERE idloja=@p0 ORDER BY id", Loja).Rows
                partes.Add(tabela & ":" & String.Join("|", linha.ItemArray.Select(Function(v) Convert.ToString(v))))
            Next
        Next
        Return String.Join(vbLf, partes)
    End Function

    <Fact>
    Public Sub CancelamentoDaVenda_ReleALicencaERecusa()
        Dim vendas = VendaNoBalcao(1)
        Dim pedido = CStr(ItemVendido()("numero_pedido"))
        ' The order number comes from the posted item, so the cancel targets a sale that exists.
        RecusaNaLicenca(Sub() vendas.CancelaCupom(pedido, "cliente desistiu"))
    End Sub

    <Fact>
    Public Sub TrocoExtra_ReleALicencaERecusa()
        Dim vendas = ambiente.NovaVendas(Loja, NumeroCaixa)
        ' No sale is posted here; the job runs on a fresh engine with only the opening in place.
        RecusaNaLicenca(Sub() vendas.TrocoGravacao(20))
    End Sub

    <Fact>
    Public Sub RetiradaDeCaixa_ReleALicencaERecusa()
        Dim vendas = ambiente.NovaVendas(Loja, NumeroCaixa)
        RecusaNaLicenca(Sub() vendas.PagamentoRetiradaGravacao("DINHEIRO", "DINHEIRO", PagamentoRetiradaOpcao.RETIRADA, 10, "deposito no banco"))
    End Sub

    <Fact>
    Public Sub PenduraDaVenda_ReleALicencaERecusa()
        Dim vendas = VendaNoBalcao(1)
        RecusaNaLicenca(Sub() vendas.GravaPenduraCortesia(TipoOperacaoPendura.VENDA))
    End Sub

    <Fact>
    Public Sub TransferenciaDeItemEntreMesas_ReleALicencaERecusa()
        Dim vendas = ambiente.NovaVendas(Loja, NumeroCaixa)
        ' Runs on a fresh engine with no item posted, and uses the constructor's product and
        ' operator.
        RecusaNaLicenca(Sub() vendas.MesaTrafereProduto(True, 1, 1, 10, 11, Produto, 1D, Operador, "BRUNO LIMA"))
    End Sub

    <Fact>
    Public Sub FechamentoDeCaixa_ReleALicencaERecusa()
        Dim fechamento = ambiente.NovaVendas(Loja, NumeroCaixa).FechamentoCaixa
        fechamento.IdLoja = Loja
        fechamento.NumeroFechamento = CInt(abertura)
        ' Uses the same opening number as the closing-figure tests, so the refused closing runs
        ' against a real open till.
        RecusaNaLicenca(Sub() fechamento.RealizaFechamentoCaixa(NumeroCaixa))
    End Sub
End Class
