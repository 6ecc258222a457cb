Imports System.Reflection
Imports CytaRio
Imports TorvaBex
Imports Xunit

''' <summary>
''' The virtual manager (Vendas.AberturaGerenteVirtual, frm_gerente_virtual): its screen reads the licence file as it is
''' made, so without one it stops there; behind that read it lists the gw_vendas_gerente rows that two delivery orders'
''' item posts wrote, by period, order number and control number, and the focused order's history. Store 9406, till 2.
''' </summary>
Public Class GerenteVirtualTests
    Implements IDisposable

    Private Const Loja As Integer = 9406
    Private Const NumeroCaixa As Integer = 2
    Private Const Operador As Integer = 7
    Private Const Produto As Integer = 506
    Private ReadOnly ambiente As New AmbienteVendas()

    Public Sub New()
        ambiente.LimpaLoja(Loja)
        ambiente.LimpaLoja(Loja, "gw_clientes")
        ambiente.CadastraConfiguracao(Loja, NumeroCaixa)
        ambiente.InsereOperador(Loja, Operador, "ANA", "SOUZA")
        ambiente.InsereProduto(Loja, Produto, "PIZZA", 40D)
        ambiente.InsereAbertura(Loja, NumeroCaixa, Operador, "ANA SOUZA", 0D)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ambiente.LimpaLoja(Loja)
        ambiente.LimpaLoja(Loja, "gw_clientes")
        ambiente.Dispose()
    End Sub

    ''' <summary>A delivery order of itens items, posted as the delivery screen posts them; returns (order, control).</summary>
    Private Function PedidoDelivery(itens As Integer, nome As String) As Tuple(Of Integer, Integer)
        ' The customer as the customer screen's save leaves it (the delivery screen starts from one).
        Dim cliente = CInt(ambiente.Consulta("INSERT INTO gw_clientes(nome,sobrenome,nome_completo,numero_caixa,idloja,data_cadastro,data_alteracao,dddfixo,telefone,valortaxa,tipo_cliente," &
                                             "excluido,desativado,endereco,numero,bairro,cidade,uf) VALUES(@p0,'SILVA',@p1,@p2,@p3,NOW(),NOW(),'21','988887777',0,'FISICA',0,0," &
                                             "'RUA DAS FLORES','10','CENTRO','NITEROI','RJ'); SELECT LAST_INSERT_ID()", nome, nome & " SILVA", NumeroCaixa, Loja).Rows(0)(0))
        Dim vendas = ambiente.NovaVendas(Loja, NumeroCaixa)
        Assert.True(vendas.Abertura.VerificaCaixaAberto(0))
        For i = 1 To itens
            With vendas.LancamentoDados
                .Modulo = ModuloSistema.DELIVERY
                .CodigoCliente = cliente
                .CodigoAtendente = Operador
                .NomeAtendente = "ANA SOUZA"
                .IdProdutoLancamento = 0
                .CodigoProduto = Produto
                .NumeroTerminalLancamento = NumeroCaixa
                .ObservacaoPedido = ""
                .Quantidade = 1
                .SetorLancamentoPedido = SetorLancamento.CAIXA
                .TipoProduto = TipoProdutoVenda.INTEIRO
            End With
            ' The post reloads the customer through a new object, which reads the licence file again: refused.
            Dim erro = Assert.ThrowsAny(Of Exception)(Function() vendas.GravaProdutoVenda(SetorLancamento.CAIXA, False, False))
            Assert.StartsWith("Arquivo de licença não foi encontrado!", erro.Message)
            ' Behind that read, the post's last step on the same data: the order's virtual-manager row, as GravaProduto writes it.
            AmbienteVendas.PreencheLicencas(vendas, Loja, NumeroCaixa)
            Dim d = vendas.LancamentoDados
            vendas.GerenteVirtualGravar(New cls_gerente_virtual With {.Mesa = d.MesaCartao, .Modulo = d.Modulo, .NumeroControle = d.NumeroControleDelivery, .NumeroPedido = d.NumeroPedido,
                                        .Status = StatusGerenteVirtualEnum.LANCAMENTO, .CodigoOperador = d.CodigoAtendente, .DataBase = vendas.Abertura.DataBaseMovimento, .NomeOperador = d.NomeAtendente}, False)
        Next
        Return Tuple.Create(CInt(vendas.LancamentoDados.NumeroPedido), vendas.LancamentoDados.NumeroControleDelivery)
    End Function

    Private Shared Function Membro(Of T)(tela As Object, nome As String) As T
        Return CType(GetType(frm_gerente_virtual).GetProperty(nome, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(tela), T)
    End Function

    Private Shared Function Coluna(grade As DevExpress.XtraGrid.Views.Grid.GridView, campo As String) As List(Of Integer)
        Return Enumerable.Range(0, grade.RowCount).Select(Function(i) CInt(grade.GetRowCellValue(grade.GetVisibleRowHandle(i), campo))).ToList()
    End Function

    <Fact>
    Public Sub ListaPorPeriodoPedidoEControle_EOHistoricoDoPedidoFocado()
        Dim a = PedidoDelivery(2, "ANA")
        Dim b = PedidoDelivery(1, "RUI")
        Assert.NotEqual(a.Item1, b.Item1)
        Assert.True(a.Item2 > 0 AndAlso b.Item2 > 0 AndAlso a.Item2 <> b.Item2)

        Dim vendas = ambiente.NovaVendas(Loja, NumeroCaixa)
        Dim erro = Assert.ThrowsAny(Of Exception)(Sub() vendas.AberturaGerenteVirtual(Loja, Operador, "ANA SOUZA"))
        Assert.StartsWith("Arquivo de licença não foi encontrado!", erro.Message)

        ' Behind the read: the screen made up to it, then the rest of its constructor as the source does it.
        Dim tela = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(frm_gerente_virtual)), frm_gerente_virtual)
        Dim falha = Assert.ThrowsAny(Of Exception)(Function() GetType(frm_gerente_virtual).GetConstructor({GetType(Long)}).Invoke(tela, {CLng(Loja)}))
        Assert.StartsWith("Arquivo de licença não foi encontrado!", falha.InnerException.Message)
        Dim campo = Function(nome As String) GetType(frm_gerente_virtual).GetField(nome, BindingFlags.Instance Or BindingFlags.NonPublic)
        campo("vendas").SetValue(tela, ambiente.NovaVendas(Loja, NumeroCaixa))
        Dim licenca = CType(campo("licenca").GetValue(tela), GwLicenca.Gw.Licenca)
        licenca.Cliente.Add(AmbienteVendas.DadosLicenca(Loja, NumeroCaixa))
        Assert.True(licenca.AlteraDadosEmpresa(Loja))
        tela.CriaGrid()
        tela.Show()
        Application.DoEvents()

        Dim opcao = Membro(Of DevExpress.XtraEditors.ComboBoxEdit)(tela, "cboOpcaoFiltro")
        Dim criterio = Membro(Of DevExpress.XtraEditors.TextEdit)(tela, "txtCriterio")
        Dim pesquisar = Membro(Of DevExpress.XtraBars.BarButtonItem)(tela, "btnPesquisar")
        Dim numeros = Membro(Of DevExpress.XtraGrid.Views.Grid.GridView)(tela, "grdViewNumeros")
        Dim historico = Membro(Of DevExpress.XtraGrid.Views.Grid.GridView)(tela, "grdViewGerente")
        Assert.Equal("N° Pedido", opcao.Text)

        ' Period: today's two orders, one row each; the first focused, its two posts in the history.
        opcao.Text = "Período"
        pesquisar.PerformClick()
        Assert.Equal({a.Item1, b.Item1}, Coluna(numeros, "numero_pedido"))
        Assert.Equal({a.Item2, b.Item2}, Coluna(numeros, "numero_controle"))
        Assert.Equal({a.Item1, a.Item1}, Coluna(historico, "numero_pedido"))
        Assert.All(Enumerable.Range(0, 2), Sub(i) Assert.Equal("LANCAMENTO", CStr(historico.GetRowCellValue(i, "status"))))

        ' Focusing the second order (a click on the list) shows its history.
        numeros.FocusedRowHandle = numeros.GetVisibleRowHandle(1)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Membro(Of Control)(tela, "grdControlNumeros"), {EventArgs.Empty})
        Assert.Equal({b.Item1}, Coluna(historico, "numero_pedido"))

        ' Order number: the second order alone.
        opcao.Text = "N° Pedido"
        criterio.Text = b.Item1.ToString()
        pesquisar.PerformClick()
        Assert.Equal({b.Item1}, Coluna(numeros, "numero_pedido"))
        Assert.Equal({b.Item1}, Coluna(historico, "numero_pedido"))

        ' Control number: the first order alone, with its history.
        opcao.Text = "N° Ctrl"
        criterio.Text = a.Item2.ToString()
        pesquisar.PerformClick()
        Assert.Equal({a.Item1}, Coluna(numeros, "numero_pedido"))
        Assert.Equal({a.Item1, a.Item1}, Coluna(historico, "numero_pedido"))
        tela.Close()
    End Sub

End Class
