Imports GwVendas
Imports Xunit

''' <summary>
''' House accounts (pendura): a debit and a settlement entered on frm_pendura_debito_acerto run through the engine's
''' cls_penduras.GravaOperacaoPorEmpresaAsync to the customer's gw_penduras entry (type, amount, running balance); the
''' customer's balance update after it (GwCadastro cls_clientes.EditaSaldoCliente) and the receipt (ImprimirPendura) read
''' the licence file again and stop there with the code's own message.
''' </summary>
Public Class PenduraTests
    Inherits TestesMesas

    Private ReadOnly cliente As Integer = ambiente.InsereCliente("BETO", "LIMA", "1990-05-01")

    Public Overrides Sub Dispose()
        ambiente.ExcluiCliente(cliente)
        ambiente.Consulta("DELETE FROM gw_vendas_acumulado WHERE idloja=@p0", AmbienteMesas.Loja)
        MyBase.Dispose()
    End Sub

    Private Function Lanca(operacao As OperacaoPedura, valor As String, motivo As String) As RespondeMensagens
        Dim cadastro = CType(AmbienteMesas.Global_("cadastro"), GwCadastro.Operacoes)
        cadastro.Cliente.CodigoCliente = cliente
        Using tela As New frm_pendura_debito_acerto()
            tela.operacao = operacao
            Teclas.Campo(Of GwTextComLinha)(tela, "txtValorNew").txt.Text = valor
            Teclas.Campo(Of GwTextComLinha)(tela, "txtMotivoNew").txt.Text = motivo
            Dim mensagens As New RespondeMensagens()
            Using mensagens
                tela.GravaHistorico()
                Application.DoEvents()
            End Using
            Return mensagens
        End Using
    End Function

    Private Function Penduras() As DataTable
        Return ambiente.Consulta("SELECT * FROM gw_penduras WHERE idloja=@p0 AND cod_cliente=@p1 ORDER BY id", AmbienteMesas.Loja, cliente)
    End Function

    <Fact>
    Public Sub Debito_LancaNaContaESubtraiDoSaldo()
        Dim mensagens = Lanca(OperacaoPedura.DEBITO, "25,00", "consumo no bar")
        Dim linhas = Penduras()
        Assert.True(linhas.Rows.Count = 1, mensagens.ToString() & " | " & ambiente.LogErros())
        Assert.Equal("DEBITO", CStr(linhas.Rows(0)("tipo_operacao")))
        Assert.Equal(25.0, CDbl(linhas.Rows(0)("valor_pendura")), 2)
        Assert.Equal(-25.0, CDbl(linhas.Rows(0)("saldo")), 2)
        Assert.Equal("CONSUMO NO BAR", CStr(linhas.Rows(0)("motivo")).ToUpper())
        Assert.Equal(AmbienteMesas.Operador, CInt(linhas.Rows(0)("codigo_operador")))
        ' The customer's balance (cls_clientes.EditaSaldoCliente) and the receipt read the licence file again.
        Assert.Contains(mensagens.Textos, Function(t) t.Contains(SemLicenca))
    End Sub

    <Fact>
    Public Sub Acerto_SubstituiOSaldo()
        Lanca(OperacaoPedura.DEBITO, "40,00", "consumo")
        Lanca(OperacaoPedura.ACERTO, "10,00", "acerto do mes")
        Dim linhas = Penduras()
        Assert.Equal(2, linhas.Rows.Count)
        Assert.Equal("ACERTO", CStr(linhas.Rows(1)("tipo_operacao")))
        Assert.Equal(10.0, CDbl(linhas.Rows(1)("saldo")), 2)
    End Sub

    <Fact>
    Public Sub DebitoSemMotivo_Recusa()
        Dim mensagens = Lanca(OperacaoPedura.DEBITO, "25,00", " ")
        Assert.Contains(mensagens.Textos, Function(t) t.Contains("Necessário informar o motivo"))
        Assert.Equal(0, Penduras().Rows.Count)
    End Sub
    ''' <summary>
    ''' A house-account entry of a counter sale of a closed till: choosing it lists that sale's items, read from the sales
    ''' history (gw_vendas_acumulado) when the open till's sales (gw_vendas) hold none of them.
    ''' </summary>
    <Fact>
    Public Sub Lancamento_ListaOsItensDaVenda()
        ambiente.Consulta("INSERT INTO gw_penduras(idloja,numero_caixa,numero_abertura,cod_cliente,nome_cliente,tipo_operacao,valor_pendura,saldo,numero_pedido,modulo,datahora,data_base,excluido,motivo) " &
                          "VALUES(@p0,@p1,1,@p2,'BETO LIMA','VENDA',17,-17,88001,'BALCAO',NOW(),CURDATE(),0,'')", AmbienteMesas.Loja, AmbienteMesas.NumeroCaixa, cliente)
        ambiente.Consulta("INSERT INTO gw_vendas_acumulado(idloja,numero_caixa,numero_pedido,codigo_produto,descricao_produto,quantidade,valor_unitario,subtotal,total,total_com_servico,baixa,excluido,modulo,datahora_pedido,codigo_cliente) " &
                          "VALUES(@p0,@p1,88001,@p2,'SUCO DE LARANJA',2,8.5,17,17,17,1,0,'BALCAO',NOW(),@p3)", AmbienteMesas.Loja, AmbienteMesas.NumeroCaixa, AmbienteMesas.Produto, cliente)
        CType(AmbienteMesas.Global_("cadastro"), GwCadastro.Operacoes).Cliente.CodigoCliente = cliente
        Dim itens As DataTable
        Using tela As New frm_controle_pendura(), mensagens As New RespondeMensagens()
            tela.CarregaHistoricoPendura()
            tela.CarregaListagemProdutos()
            itens = CType(tela.grdControlProdutos.DataSource, DataTable)
            Assert.True(itens IsNot Nothing, mensagens.ToString() & ambiente.LogErros())
        End Using
        Assert.Equal({"SUCO DE LARANJA"}, itens.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("descricao_produto"))))
    End Sub

    ''' <summary>
    ''' The prepaid cards of a customer saved without a birthday (the customer screen leaves data_aniversario blank): his data
    ''' are read into the customer model and the cards screen (GwDllNFC.frm_vinculacao) opens for him.
    ''' </summary>
    <Fact>
    Public Sub CartoesPrePago_AbreParaOCliente()
        ambiente.Consulta("UPDATE gw_clientes SET data_aniversario='', data_aniversarionew='' WHERE id=@p0", cliente)
        CType(AmbienteMesas.Global_("cadastro"), GwCadastro.Operacoes).Cliente.CodigoCliente = cliente
        Dim titulo = ""
        Using tela As New frm_controle_pendura(), mensagens As New RespondeMensagens(),
              janela As New OperaJanela(Of GwDllNFC.frm_vinculacao)(Sub(f) titulo = f.Text)
            tela.AbreGerenciadorCartoesPrepago()
            Assert.True(janela.Executou, mensagens.ToString() & ambiente.LogErros())
        End Using
        Assert.Equal("Cartões pré-pagos - BETO LIMA", titulo)
    End Sub
End Class
