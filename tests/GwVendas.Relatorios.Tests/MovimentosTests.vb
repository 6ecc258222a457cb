Imports Xunit
Imports GwOffice.EnumGw
Imports GwVendas.Relatorios.Tests.AmbienteRelatorios

''' <summary>
''' The till's movements beside the sales: payments and withdrawals, extra change, courtesies and house accounts, each from
''' the rows the till's screens record, this month's only (an older row of each is left out).
''' </summary>
Public Class MovimentosTests
    Inherits TestesRelatorios

    Public Sub New(a As AmbienteRelatorios)
        MyBase.New(a)
    End Sub

    Private Function Valores(dados As DataTable, Optional campo As String = "valor") As IEnumerable(Of Double)
        Return dados.Rows.Cast(Of DataRow).Select(Function(r) CDbl(r(campo))).OrderBy(Function(v) v)
    End Function

    ''' <summary>A payment or withdrawal as frm_pagamento_retirada records it (gw_pagamento_caixa).</summary>
    Private Sub InsereMovimento(setor As String, valor As Decimal, quando As Date, Optional excluido As Integer = 0)
        ambiente.Banco.Consulta("INSERT INTO gw_pagamento_caixa(idloja,numero_caixa,numero_abertura,setor,tipo,descricao,valor,datahora,data_base,excluido,fechado,codigo_operador,nome_operador) " &
                                "VALUES(@p0,1,1,@p1,@p1,'FORNECEDOR GELO',@p2,@p3,DATE(@p3),@p4,1,@p5,'RITA')", Loja, setor, valor, quando, excluido, Operador)
    End Sub

    <Fact>
    Public Sub PagamentosERetiradas_CadaUmNaSuaLista()
        InsereMovimento("PAGAMENTO", 30D, hoje.AddHours(10))
        InsereMovimento("PAGAMENTO", 99D, hoje.AddHours(11), excluido:=1)
        InsereMovimento("RETIRADA", 100D, hoje.AddHours(15))
        InsereMovimento("RETIRADA", 40D, antes)
        Assert.Equal({30.0}, Valores(ambiente.Gera(DescricaoPerfilEnum.TelaPagamentoRetirada, "Pagamentos Listagem")))
        Assert.Equal({100.0}, Valores(ambiente.Gera(DescricaoPerfilEnum.TelaPagamentoRetirada, "Retiradas Listagem")))
        Assert.Equal({40.0, 100.0}, Valores(ambiente.Gera(DescricaoPerfilEnum.TelaPagamentoRetirada, "Retiradas Listagem", Periodo(antes, hoje))))
        ' Hour filter: from 12:00 today only the afternoon withdrawal.
        Assert.Empty(ambiente.Gera(DescricaoPerfilEnum.TelaPagamentoRetirada, "Pagamentos Listagem", Horario(hoje.AddHours(12), hoje.AddHours(23))).Rows)
    End Sub

    <Fact>
    Public Sub TrocoExtra_DoPeriodo()
        For Each linha In {(5D, hoje.AddHours(13)), (3D, antes)}
            ambiente.Banco.Consulta("INSERT INTO gw_troco_extra(idloja,numero_caixa,numero_abertura,setor,valor,datahora,data_base,excluido,fechado,codigo_operador,nome_operador) " &
                                    "VALUES(@p0,1,1,'TROCO EXTRA',@p1,@p2,DATE(@p2),0,1,@p3,'RITA')", Loja, linha.Item1, linha.Item2, Operador)
        Next
        Assert.Equal({5.0}, Valores(ambiente.Gera(DescricaoPerfilEnum.TelaTrocoExtra, "Troco Extra Listagem")))
    End Sub

    <Fact>
    Public Sub Cortesias_PorCliente()
        For Each linha In {(97801, "ANA", 20D, hoje.AddHours(14)), (97802, "BETO", 12D, hoje.AddHours(21)), (97801, "ANA", 7D, antes)}
            ambiente.Banco.Consulta("INSERT INTO gw_cortesia(idloja,numero_caixa,numero_pedido,numero_fechamento,codigo_cliente,nome,sobrenome,valor_cortesia,total,subtotal,datahora,data_base,excluido,modulo,periodo) " &
                                    "VALUES(@p0,1,1,1,@p1,@p2,'SILVA',@p3,@p3,@p3,@p4,DATE(@p4),0,'MESA','NOITE')", Loja, linha.Item1, linha.Item2, linha.Item3, linha.Item4)
        Next
        Dim dados = ambiente.Gera(DescricaoPerfilEnum.TelaCortesias, "Cortesias Realizadas")
        Assert.Equal({"97801 (ANA SILVA)=20", "97802 (BETO SILVA)=12"}, dados.Rows.Cast(Of DataRow).Select(Function(r) r("nomeClienteCodigo") & "=" & CDbl(r("valor_cortesia"))).OrderBy(Function(s) s))
        Assert.Equal({12.0}, Valores(ambiente.Gera(DescricaoPerfilEnum.TelaCortesias, "Cortesias Realizadas", Horario(hoje.AddHours(20), hoje.AddHours(23))), "valor_cortesia"))
    End Sub

    ''' <summary>
    ''' House accounts: customer 97811 bought 50 and paid 20 (owes 30), 97812 bought 10 and settled it, 97813 left 15 credit and
    ''' took 5 of it; 97814 owes 8 from two months ago. The balances and the statement are the
    ''' customers' whole history; the others keep to the period.
    ''' </summary>
    <Theory>
    <InlineData("Penduras Realizadas", "1;2;3;4;5;6")>
    <InlineData("Extrato por Cliente", "1;2;3;4;5;6;7")>
    <InlineData("Penduras Saldo Devedor", "2;7")>
    <InlineData("Penduras com Crédito", "6")>
    <InlineData("Acertos de Saldo", "4")>
    <InlineData("Débitos Manuais", "6")>
    <InlineData("Crédito Realizados", "2;5")>
    Public Sub Penduras_CadaRelatorioComSuasOperacoes(opcao As String, esperado As String)
        Dim linhas = {(1, 97811, "VENDA", 50D, -50D, hoje), (2, 97811, "CREDITO", 20D, -30D, hoje), (3, 97812, "VENDA", 10D, -10D, hoje),
                      (4, 97812, "ACERTO", 10D, 0D, hoje), (5, 97813, "CREDITO", 15D, 15D, hoje), (6, 97813, "DEBITO", 5D, 10D, hoje),
                      (7, 97814, "VENDA", 8D, -8D, antes)}
        For Each l In linhas
            ' cupom carries the order of the rows (the ids are the table's own).
            ambiente.Banco.Consulta("INSERT INTO gw_penduras(idloja,numero_caixa,numero_abertura,cod_cliente,nome_cliente,tipo_operacao,valor_pendura,saldo,cupom,numero_pedido,datahora,data_base,excluido,motivo) " &
                                    "VALUES(@p0,1,1,@p1,'CLIENTE',@p2,@p3,@p4,@p5,@p6,@p7,DATE(@p7),0,'')", Loja, l.Item2, l.Item3, l.Item4, l.Item5, l.Item1, 9780000 + l.Item1, l.Item6.AddHours(10 + l.Item1))
        Next
        Dim dados = ambiente.Gera(DescricaoPerfilEnum.TelaPendura, opcao)
        Assert.Equal(esperado.Split(";"c), dados.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("cupom"))).OrderBy(Function(s) s))
    End Sub

    ''' <summary>
    ''' A tab sale of customer 97815 this morning, not paid yet: the tab report shows its start under Data Inicial and no
    ''' payment date under Data Final (that column read the start again).
    ''' </summary>
    <Fact>
    Public Sub Penduras_DataFinalNaoRepeteADataInicial()
        ambiente.Banco.Consulta("INSERT INTO gw_penduras(idloja,numero_caixa,numero_abertura,cod_cliente,nome_cliente,tipo_operacao,valor_pendura,saldo,numero_pedido,datahora,data_base,excluido,motivo) " &
                                "VALUES(@p0,1,1,97815,'CLIENTE','VENDA',40,-40,9780015,@p1,DATE(@p1),0,'')", Loja, hoje.AddHours(9))
        Using form = ambiente.Relatorio(DescricaoPerfilEnum.TelaPendura)
            Dim texto = Function(titulo As String) form.grdViewRelatorio.GetRowCellDisplayText(0, form.grdViewRelatorio.Columns.Cast(Of DevExpress.XtraGrid.Columns.GridColumn).Single(Function(c) c.Caption = titulo))
            Assert.NotEqual("", texto("Data Inicial"))
            Assert.Equal("", texto("Data Final"))
        End Using
    End Sub
End Class
