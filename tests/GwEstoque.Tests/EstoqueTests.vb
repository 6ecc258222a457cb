Imports System.Reflection
Imports MySql.Data.MySqlClient
Imports Xunit
Imports Estoque = GwEstoque

' Tests of GwEstoque.GwEstoque against the MariaDB that .ci/run starts (127.0.0.1:3306, root, database evrafen, the one
' the code names), reached through the Gwconfig.ini that the fixture writes in the working folder, with the schema that
' 043's own code (cls_database.CriaBancoDados) makes.
Public Class EstoqueBancoFixture

    Public Const Senha As String = "<senha_do_banco>"
    Private Shared ReadOnly Tabelas As String() = {"gw_estoque_inventario", "gw_historico_estoque", "gw_vendas_acumulado", "gw_vendas", "gw_produto_mov_insumos"}

    Public Sub New()
        IO.File.WriteAllText("C:\EvraFen\Gwconfig.ini", "[SERVIDOR]" & vbCrLf & "SERVER=127.0.0.1" & vbCrLf & "PORTA=3306" & vbCrLf)
        Call New CytaRio.Funcoes().ObterConfigServidor()
        Dim existentes = Executa("SELECT TABLE_NAME FROM information_schema.TABLES WHERE TABLE_SCHEMA='evrafen'", "").Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString().ToLowerInvariant()).ToList()
        If Tabelas.Any(Function(t) Not existentes.Contains(t)) Then
            Using New RespondeMensagens
                Dim banco As New GwGeradorBd.cls_database
                banco.CriaBancoDados()
            End Using
        End If
    End Sub

    Public Shared Function Executa(sql As String, banco As String, ParamArray parametros() As Object) As DataTable
        Using c As New MySqlConnection("server=127.0.0.1;port=3306;user id=root;password=" & Senha & ";SslMode=None" & If(banco = "", "", ";database=" & banco))
            c.Open()
            Using cmd As New MySqlCommand(sql, c)
                For i As Integer = 0 To parametros.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, parametros(i))
                Next
                Dim dt As New DataTable
                Using da As New MySqlDataAdapter(cmd)
                    da.Fill(dt)
                End Using
                Return dt
            End Using
        End Using
    End Function
End Class

' Every GwEstoque operation starts with Inicializar, whose GwCadastro.Operacoes reads the licence file (Gwlicenca.gws,
' never written by a test) in its constructor, and each stock move reads it again: without the file they stop with
' the code's own message. The tests begin behind that check: the object holds what Inicializar creates after it, and
' its licence object the store that ObterDadosLicenca would load (Cliente(0)); the cadastro object stays unbuilt, as
' its constructor is the check itself.
Public Class EstoqueTests
    Implements IClassFixture(Of EstoqueBancoFixture), IDisposable

    Private ReadOnly _loja As Integer = 25000 + New Random().Next(0, 999)
    Private ReadOnly _estoque As New Estoque.GwEstoque
    Private ReadOnly _utilitarios As New CytaRio.Funcoes
    Private ReadOnly _setores As New List(Of GwEnum.Retorno.EstoqueSetores) From {
        New GwEnum.Retorno.EstoqueSetores With {.estoque = "ESTOQUE CENTRAL"},
        New GwEnum.Retorno.EstoqueSetores With {.estoque = "BAR"}}

    Public Sub New(fixture As EstoqueBancoFixture)
        Dim licenca As New GwLicenca.Gw.Licenca
        Dim dados As New GwLicenca.cls_dados_gerais
        dados.DadosFiscais.IdLoja = _loja
        dados.DadosFiscais.NumeroCaixa = 3
        dados.DadosFiscais.Fantasia = "LOJA " & _loja
        dados.DadosFiscais.RazaoSocial = "RAZAO " & _loja
        licenca.Cliente.Add(dados)
        Campo("licenca", licenca)
        Campo("cadastro", Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(GwCadastro.Operacoes)))
        Campo("configuracao", New MireVel.Configuracao.Funcoes)
        Campo("utilitarios", _utilitarios)
        Campo("compras", New GwCompras.GwCompras)
        Limpa()
    End Sub

    Private Sub Campo(nome As String, valor As Object)
        GetType(Estoque.GwEstoque).GetField(nome, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(_estoque, valor)
    End Sub

    Private Sub Limpa()
        For Each tabela In {"gw_estoque_inventario", "gw_historico_estoque", "gw_vendas_acumulado", "gw_vendas", "gw_produto_mov_insumos"}
            EstoqueBancoFixture.Executa("DELETE FROM " & tabela & " WHERE idloja=@p0", "evrafen", _loja)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
    End Sub

    Private Sub Contagem(setor As String, data As String, numero As Integer, valor As Decimal, Optional finalizado As Integer = 1)
        EstoqueBancoFixture.Executa("INSERT INTO gw_estoque_inventario (idloja,descricao_estoque,data_contagem,numero_inventario,valor_estoque_atual,finalizado) VALUES (@p0,@p1,@p2,@p3,@p4,@p5)",
                                    "evrafen", _loja, setor, data, numero, valor, finalizado)
    End Sub

    Private Sub Contagens()
        Contagem("ESTOQUE CENTRAL", "2026-11-01", 1, 100D)
        Contagem("ESTOQUE CENTRAL", "2026-11-01", 1, 50D)
        Contagem("ESTOQUE CENTRAL", "2026-11-30", 2, 80D)
        Contagem("ESTOQUE CENTRAL", "2026-11-30", 2, 20D)
        Contagem("BAR", "2026-11-02", 3, 30D)
        Contagem("BAR", "2026-11-29", 4, 10D)
        Contagem("BAR", "2026-11-30", 5, 999D, finalizado:=0)
        Contagem("ESTOQUE CENTRAL", "2026-10-31", 6, 7D)
    End Sub

    <Fact>
    Public Sub InventarioInicialEFinalDoPeriodoPorSetor()
        Contagens()
        Dim inicio As New Date(2026, 11, 1), fim As New Date(2026, 11, 30)

        Assert.Equal(180D, _estoque.GetInventarioTotal(_loja, GwEnum.Enuns.EstoqueInventario.Inicial, inicio, fim, _setores))
        Assert.Equal(110D, _estoque.GetInventarioTotal(_loja, GwEnum.Enuns.EstoqueInventario.Final, inicio, fim, _setores))
    End Sub

    <Fact>
    Public Sub CustoDaMercadoriaVendidaSaiDosInventariosEDasCompras()
        Contagens()
        Dim inicio As New Date(2026, 11, 1), fim As New Date(2026, 11, 30)

        ' CMV = initial inventory + purchases - final inventory; the final count is taken on the last day only.
        Assert.Equal(180D + 500D - 100D, _estoque.GetDreEstoque(_loja, inicio, fim, 500D, _setores, 0, 0))
        ' A tolerance of one day before the period reaches the count of 31/10 for the central stock.
        Assert.Equal(7D + 30D + 500D - 100D, _estoque.GetDreEstoque(_loja, inicio, fim, 500D, _setores, 1, 0))
        ' A tolerance after the period does not reach back to 29/11.
        Assert.Equal(180D + 500D - 100D, _estoque.GetDreEstoque(_loja, inicio, fim, 500D, _setores, 0, 3))
    End Sub

    ' The cost of a sold item is the sum of the ingredients written off for it (gw_produto_mov_insumos); the sale row
    ' of the closing gets that cost and its profit.
    <Fact>
    Public Sub CustoDoItemVendidoSaiDosInsumosBaixados()
        Dim venda = EstoqueBancoFixture.Executa("INSERT INTO gw_vendas_acumulado (idloja,excluido,numero_pedido,codigo_produto,quantidade,total) VALUES (@p0,0,501,77,2,20); SELECT LAST_INSERT_ID()", "evrafen", _loja)
        Dim id As Long = CLng(venda.Rows(0)(0))
        For Each total In {3.5D, 4.5D}
            EstoqueBancoFixture.Executa("INSERT INTO gw_produto_mov_insumos (idloja,numero_pedido,codigo_produto,codigo_produto_principal,qtd_principal,total) VALUES (@p0,501,78,'77',2,@p1)", "evrafen", _loja, total)
        Next
        ' An ingredient of another quantity of the same item belongs to another sale.
        EstoqueBancoFixture.Executa("INSERT INTO gw_produto_mov_insumos (idloja,numero_pedido,codigo_produto,codigo_produto_principal,qtd_principal,total) VALUES (@p0,501,78,'77',1,100)", "evrafen", _loja)

        Dim config As New Estoque.cls_estoque_config With {.Id = id, .NumeroPedido = 501, .CodigoProdutoPrincipal = 77, .QtdProdutoPrincipal = 2}
        _estoque.CustoCMV(config, True)

        Dim linha As DataRow = EstoqueBancoFixture.Executa("SELECT custo, lucro_prejuizo FROM gw_vendas_acumulado WHERE id=@p0", "evrafen", id).Rows(0)
        Assert.Equal(8D, CDec(linha("custo")))
        Assert.Equal(12D, CDec(linha("lucro_prejuizo")))
    End Sub

    ' A stock entry or exit reads the store's data from the licence file again before anything else: without it the
    ' move stops with the code's own message and no history is written.
    <Fact>
    Public Sub EntradaESaidaDeEstoqueParamNaLicenca()
        For Each operador In {Estoque.OperadorEstoqueEnum.ENTRADA, Estoque.OperadorEstoqueEnum.SAIDA}
            Dim ex = Assert.ThrowsAny(Of Exception)(Function() _estoque.RealizaOperacaoEstoque(0, 10, 5D, 1, "OPERADOR", New Date(2026, 12, 14), Estoque.OperacaoEstoqueEnum.INVENTARIO, 900,
                                                                                                 operador, "ESTOQUE CENTRAL", _loja, "Teste", 10, 5D, 0, 0D, 1, "OPERADOR", "", "", 0D))
            Assert.StartsWith("Arquivo de licença não foi encontrado!", ex.Message)
        Next
        Assert.Equal(0, EstoqueBancoFixture.Executa("SELECT id FROM gw_historico_estoque WHERE idloja=@p0", "evrafen", _loja).Rows.Count)
    End Sub

    ' Without the licence file even the first step (Inicializar) stops.
    <Fact>
    Public Sub SemLicencaNadaComeca()
        Dim ex = Assert.ThrowsAny(Of Exception)(Function() New Estoque.GwEstoque().GetInventarioTotal(_loja, GwEnum.Enuns.EstoqueInventario.Inicial, Date.Today, Date.Today, _setores))
        Assert.StartsWith("Arquivo de licença não foi encontrado!", ex.Message)
    End Sub

    <Fact>
    Public Sub FechamentoSemNumeroOuLojaERecusado()
        Assert.Equal("Fechamento inválido!", Assert.ThrowsAny(Of Exception)(Sub() _estoque.FechamentoCaixa(0, _loja, True)).Message)
        Assert.Equal("id da loja inválido!", Assert.ThrowsAny(Of Exception)(Sub() _estoque.FechamentoCaixa(15, 0, True)).Message)
    End Sub

    ' The closing write-off reads the closing's finished sales and runs each through RealizaOperacaoEstoque; each stops
    ' at the licence file, is logged, and the closing goes on: no stock moves without the licence.
    <Fact>
    Public Sub BaixaDoFechamentoParaNaLicencaSemMexerNoEstoque()
        EstoqueBancoFixture.Executa("INSERT INTO gw_vendas_acumulado (idloja,baixa,pedido_finalizado,numero_abertura_caixa,numero_pedido,codigo_produto,quantidade,total,data_base_abertura,setor_estoque,codigo_atendente,nome_atendente,codigo_operador,nome_operador,periodo,modulo) " &
                                    "VALUES (@p0,1,1,15,301,10,2,20,'2026-12-14','ESTOQUE CENTRAL',1,'OPERADOR',1,'OPERADOR','ALMOCO','BALCAO')", "evrafen", _loja)

        Using mensagens As New RespondeMensagens
            _estoque.FechamentoCaixa(15, _loja, True)
            Assert.Empty(mensagens.Textos)
        End Using

        Assert.StartsWith("Arquivo de licença não foi encontrado!", _utilitarios.Ocorrencia)
        Assert.Equal(0, EstoqueBancoFixture.Executa("SELECT id FROM gw_historico_estoque WHERE idloja=@p0", "evrafen", _loja).Rows.Count)
    End Sub

    ' A product already written off for a closing is not written off again for it.
    <Fact>
    Public Sub ProdutoJaBaixadoNoFechamentoEReconhecido()
        EstoqueBancoFixture.Executa("INSERT INTO gw_historico_estoque (idloja,numero_operacao,codigo_produto,setor_estoque,data,excluido) VALUES (@p0,'15',10,'ESTOQUE CENTRAL','2026-12-14',0)", "evrafen", _loja)

        Assert.True(_estoque.ProdutoExistenteEstoqueHistorico(_loja, 15, 10))
        Assert.False(_estoque.ProdutoExistenteEstoqueHistorico(_loja, 16, 10))
        Assert.False(_estoque.ProdutoExistenteEstoqueHistorico(_loja, 15, 11))
    End Sub
End Class
