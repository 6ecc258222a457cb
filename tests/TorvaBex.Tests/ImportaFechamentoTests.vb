' Builds a closing in the shape of the provider's JSON answer and deserializes it into a
' FechamentoModel. It then calls the non-public cls_fechamento.ImportaFechamentoProvedor on it by
' reflection, using an importer made by AposLicenca and given licence data. Afterwards each of the
' five tables is queried for store 9403 and closing 77 to confirm that the imported row kept its
' values. The same five tables are cleared for the store before and after the test, so every query
' sees only this test's rows.
Imports System.Reflection
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports Xunit

''' <summary>
''' 014's import of a closing from the provider: BaixaMovimentoPendente hands the provider's answer (a FechamentoModel read from
''' its JSON) to cls_fechamento.ImportaFechamentoProvedor, which inserts each table's rows through the closing models. The
''' closing here is that answer as the provider sends it: each row under its table's own column names. Store 9403.
''' </summary>
Public Class ImportaFechamentoTests
    Implements IDisposable

    Private Const Loja As Integer = 9403
    Private Const Fechamento As Integer = 77
    ''' <summary>
    ''' These are the tables the closing fills and the test checks. They are also the only tables
    ''' LimpaLoja clears here, for this store.
    ''' </summary>
    Private Shared ReadOnly Tabelas As String() = {"gw_abertura_caixa", "gw_vendas_acumulado", "gw_controle_repique", "gw_troco_extra", "gw_pagamento_caixa"}
    Private ReadOnly ambiente As New AmbienteVendas()

    Public Sub New()
        ambiente.LimpaLoja(Loja, Tabelas)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ambiente.LimpaLoja(Loja, Tabelas)
        ambiente.Dispose()
    End Sub

    <Fact>
    Public Sub FechamentoDoProvedor_ImportadoComOsCamposDeCadaTabela()
        Dim caixa As New JObject From {{"idloja", Loja}, {"numero_fechamento", Fechamento}}
        ' Each generic-typed property of gw_abertura_caixaModel starts as an empty array. Only the
        ' five tables set below therefore carry rows.
        For Each p In GetType(GwUtil.Model.gw_abertura_caixaModel).GetProperties().Where(Function(x) x.PropertyType.IsGenericType)
            caixa(p.Name) = New JArray
        Next
        ' Each row uses its table's own column names. Every row carries idloja 9403 and closing
        ' 77, matching Loja and Fechamento, so the queries below can find them.
        caixa("gw_abertura_caixa") = JArray.Parse("[{""idloja"":9403,""numero_fechamento"":77,""numero_caixa"":2,""nome_operador"":""ANA SOUZA"",""troco"":50.0,""fechado"":1,""datahoraabertura"":""2026-12-14T08:00:00""}]")
        caixa("gw_vendas_acumulado") = JArray.Parse("[{""idloja"":9403,""numero_abertura_caixa"":77,""numero_pedido"":5,""codigo_produto"":601,""descricao_produto"":""AGUA MINERAL"",""quantidade"":2.0,""baixa"":1}]")
        caixa("gw_controle_repique") = JArray.Parse("[{""idloja"":9403,""numero_abertura"":77,""nome_atendente"":""ANA SOUZA"",""valor"":3.5}]")
        caixa("gw_troco_extra") = JArray.Parse("[{""idloja"":9403,""numero_abertura"":77,""valor"":20.0,""setor"":""BAR""}]")
        caixa("gw_pagamento_caixa") = JArray.Parse("[{""idloja"":9403,""numero_abertura"":77,""descricao"":""GELO"",""valor"":12.0}]")
        ' The answer's root holds the closing under the key gw_abertura_caixaModel, as an array
        ' with this one closing.
        Dim resposta As New JObject From {{"gw_abertura_caixaModel", New JArray(caixa)}}
        Dim modelo = JsonConvert.DeserializeObject(Of GwUtil.Model.FechamentoModel)(resposta.ToString())

        ' The importer comes from AposLicenca for the store and receives licence data for till 2.
        ' Only then is the non-public import method invoked on it with the model.
        Dim importador = AmbienteVendas.AposLicenca(GetType(TorvaBex.cls_fechamento), Loja)
        AmbienteVendas.PreencheLicencas(importador, Loja, 2)
        GetType(TorvaBex.cls_fechamento).GetMethod("ImportaFechamentoProvedor", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(importador, {modelo})

        ' Each table names the closing number differently (numero_fechamento,
        ' numero_abertura_caixa, numero_abertura), so each query filters on its own column.
        Dim abertura = ambiente.Consulta("SELECT numero_caixa, nome_operador, troco FROM gw_abertura_caixa WHERE idloja=@p0 AND numero_fechamento=@p1", Loja, Fechamento)
        Assert.Equal(1, abertura.Rows.Count)
        Assert.Equal("ANA SOUZA", abertura.Rows(0)("nome_operador"))
        Assert.Equal(50D, CDec(abertura.Rows(0)("troco")))
        ' CLng and CDec convert the values first, so the comparisons hold whichever numeric type
        ' the database driver returns.
        Assert.Equal(2L, CLng(abertura.Rows(0)("numero_caixa")))
        Dim venda = ambiente.Consulta("SELECT descricao_produto, quantidade FROM gw_vendas_acumulado WHERE idloja=@p0 AND numero_abertura_caixa=@p1", Loja, Fechamento)
        Assert.Equal("AGUA MINERAL", venda.Rows(0)("descricao_produto"))
        Assert.Equal(2D, CDec(venda.Rows(0)("quantidade")))
        Dim repique = ambiente.Consulta("SELECT nome_atendente, valor FROM gw_controle_repique WHERE idloja=@p0 AND numero_abertura=@p1", Loja, Fechamento)
        Assert.Equal("ANA SOUZA", repique.Rows(0)("nome_atendente"))
        Assert.Equal(3.5D, CDec(repique.Rows(0)("valor")))
        Assert.Equal("BAR", ambiente.Consulta("SELECT setor FROM gw_troco_extra WHERE idloja=@p0 AND numero_abertura=@p1", Loja, Fechamento).Rows(0)(0))
        ' The description GELO is part of the filter, so the query picks out the imported payment
        ' row by its content as well as by store and closing.
        Assert.Equal(12D, CDec(ambiente.Consulta("SELECT valor FROM gw_pagamento_caixa WHERE idloja=@p0 AND numero_abertura=@p1 AND descricao='GELO'", Loja, Fechamento).Rows(0)(0)))
    End Sub

End Class
