' Builds the stock database schema once per test class and hands out product codes that it deletes
' when the class finishes. Each test gets a BaixaEstoque without running its constructor, with the
' connection and store fields set by hand, and drives its private BaixaGeral through reflection. A
' test inserts products with NovoProduto, moves stock with Baixa, then reads gw_historico_estoque
' or gw_produto to check the quantities before and after each movement. The fixture's Executa is
' the only path the tests use to seed and read the database.
Imports System.Globalization
Imports System.Reflection
Imports System.Threading
Imports MySql.Data.MySqlClient
Imports Xunit

' Tests of GwDllEstoque.BaixaEstoque against the MariaDB that .ci/run starts (127.0.0.1:3306, root, database evrafen,
' the one the class names), with the schema that 043's own code (cls_database.CriaBancoDados) makes. The constructor
' stops without a licence (Gwlicenca.gws, never written by a test), so the tests begin behind that check: the object
' gets the server, user and password that the constructor sets after it, and the store's ids that it reads from the
' licence. Every call runs under RespondeMensagens: the class reports a failed statement in a message box.
Public Class EstoqueBancoFixture
    Implements IDisposable

    ''' <summary>
    ''' Used by the fixture's own connections and by the BaixaEstoque object, so both reach the same
    ''' server with the same account.
    ''' </summary>
    Public Const Senha As String = "<senha_do_banco>"

    ' The tables that BaixaEstoque reads and writes.
    Private Shared ReadOnly Tabelas As String() = {"gw_produto", "gw_estoque_fichatecnica", "gw_historico_estoque", "gw_historico", "gw_setores_estoque"}
    ''' <summary>
    ''' Starts at a random point between 700000000 and 799999998, so a run is unlikely to reuse
    ''' codes that another run left behind. It is Shared and moved only through Interlocked, so
    ''' parallel tests never receive the same code.
    ''' </summary>
    Private Shared _codigo As Long = 700000000L + New Random().Next(0, 99999999)
    ''' <summary>
    ''' Every code handed out by NovoCodigo, including codes for which no product was inserted;
    ''' Dispose walks this list.
    ''' </summary>
    Private ReadOnly _codigos As New List(Of String)

    Public Sub New()
        ' Gives the code under test a server and port to read. WriteAllText throws if the folder
        ' does not exist.
        IO.File.WriteAllText("C:\EvraFen\Gwconfig.ini", "[SERVIDOR]" & vbCrLf & "SERVER=127.0.0.1" & vbCrLf & "PORTA=3306" & vbCrLf)
        ' Passing an empty database name opens the connection without selecting a database, so
        ' this query also works before evrafen exists. Names are lowercased before the comparison.
        Dim existentes = Executa("SELECT TABLE_NAME FROM information_schema.TABLES WHERE TABLE_SCHEMA='evrafen'", "").Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString().ToLowerInvariant()).ToList()
        ' The schema is built only when at least one of the five tables is missing; otherwise the
        ' existing database and its rows are reused.
        If Tabelas.Any(Function(t) Not existentes.Contains(t)) Then
            ' Answers any message box that CriaBancoDados raises, so the build does not stop on a
            ' dialog.
            Using New RespondeMensagens
                Dim banco As New GwGeradorBd.cls_database
                banco.CriaBancoDados()
            End Using
        End If
    End Sub

    ''' <summary>A new product code (numeric, as the history's codigo_produto column holds it), removed at the end.</summary>
    Public Function NovoCodigo() As String
        ' Increment returns the new value, so the first code is the starting value plus one.
        Dim codigo As String = Interlocked.Increment(_codigo).ToString()
        _codigos.Add(codigo)
        Return codigo
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Removes each tracked code from the product, both history tables and the recipe table.
        ' Codes are matched without a store filter.
        For Each codigo In _codigos
            Executa("DELETE FROM gw_produto WHERE codigo=@p0", "evrafen", codigo)
            Executa("DELETE FROM gw_historico_estoque WHERE codigo_produto=@p0", "evrafen", codigo)
            Executa("DELETE FROM gw_historico WHERE codigo=@p0", "evrafen", codigo)
            Executa("DELETE FROM gw_estoque_fichatecnica WHERE codigo_produtomaster=@p0", "evrafen", codigo)
        Next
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

Public Class BaixaEstoqueTests
    Implements IClassFixture(Of EstoqueBancoFixture)

    Private Const Setor As String = "ESTOQUE CENTRAL"
    ''' <summary>
    ''' xUnit creates a new instance for each test, so each test gets its own random store between
    ''' 9000 and 9998, and its history queries see only that store's rows.
    ''' </summary>
    Private ReadOnly _loja As String = (9000 + New Random().Next(0, 999)).ToString()
    Private ReadOnly _estoque As GwDllEstoque.BaixaEstoque
    Private ReadOnly _banco As EstoqueBancoFixture

    Public Sub New(fixture As EstoqueBancoFixture)
        _banco = fixture
        ' The class formats numbers for MySQL through the pt-BR separators of the machines it runs on.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("pt-BR")
        ' Skips the constructor, which refuses without a licence (see
        ' SemLicencaOConstrutorRecusaEFicaSemServidor), so field initializers do not run either.
        ' The following lines set only the fields that BaixaGeral and alteraprodutoestoque read.
        _estoque = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(GwDllEstoque.BaixaEstoque)), GwDllEstoque.BaixaEstoque)
        _estoque.ServidorBancoGw = "127.0.0.1"
        _estoque.UsuarioBancoGw = "root"
        _estoque.SenhaBancoGw = EstoqueBancoFixture.Senha
        _estoque.Idloja = _loja
        _estoque.NumeroCaixa = "2"
    End Sub

    ''' <summary>
    ''' The purchase price is 2.5 and the sale price 6; the 6 reappears as preco_venda in the
    ''' history. fator becomes fator_conversao, which UnidadeDeCompraConverteNoFatorDoProduto shows
    ''' to be the number of sale units per purchase unit. estoqueFator is the starting
    ''' qtd_estoque_fator.
    ''' </summary>
    Private Function NovoProduto(Optional fator As Decimal = 1D, Optional producao As Integer = 0, Optional estoqueFator As Decimal = 0D) As String
        Dim codigo As String = _banco.NovoCodigo()
        EstoqueBancoFixture.Executa("INSERT INTO gw_produto (idloja,codigo,excluido,producao,descricao,grupo,subgrupo,und_venda,und_compra,preco_compra,media_undcompra,valor_venda,fator_conversao,qtd_estoque_fator,qtd_estoque_bruta) VALUES (@p0,@p1,0,@p2,'PRODUTO TESTE','BEBIDAS','REFRIGERANTES','UN','CX',2.5,0,6,@p3,@p4,0)",
                                    "evrafen", _loja, codigo, producao, fator, estoqueFator)
        Return codigo
    End Function

    ''' <summary>The stock movement that the class routes by module (private: the class's own entry for a write-off).</summary>
    Private Function Baixa(operador As String, modulo As String, codigo As String, qtd As String, Optional fatorCompra As Boolean = False) As String
        ' The arguments go in this order: operator, sector, fatorCompra, module, two fixed values,
        ' operator name, store, code, quantity. Only the operator, module, code, quantity and
        ' fatorCompra change between tests.
        Dim m As MethodInfo = GetType(GwDllEstoque.BaixaEstoque).GetMethod("BaixaGeral", BindingFlags.NonPublic Or BindingFlags.Instance)
        Using mensagens As New RespondeMensagens
            Dim retorno = CStr(m.Invoke(_estoque, New Object() {operador, Setor, fatorCompra, modulo, "1001", "7", "OPERADOR TESTE", _loja, codigo, qtd}))
            ' Any message box means a statement failed, so the test stops here instead of
            ' asserting on a partial history.
            Assert.Empty(mensagens.Textos)
            Return retorno
        End Using
    End Function

    ' Without the licence file beside the program the constructor says so in a message box and leaves the object
    ' without a server: nothing can reach the database.
    <Fact>
    Public Sub SemLicencaOConstrutorRecusaEFicaSemServidor()
        Using mensagens As New RespondeMensagens
            Dim estoque As New GwDllEstoque.BaixaEstoque
            Assert.True(String.IsNullOrEmpty(estoque.ServidorBancoGw))
            Assert.Single(mensagens.Textos)
            Assert.Contains("Licença não encontrada,operação cancelada!", mensagens.Textos(0))
        End Using
    End Sub

    Private Function Historico(codigo As String) As DataTable
        Return EstoqueBancoFixture.Executa("SELECT * FROM gw_historico_estoque WHERE idloja=@p0 AND codigo_produto=@p1 ORDER BY id", "evrafen", _loja, codigo)
    End Function

    <Fact>
    Public Sub VendaBaixaOEstoqueEGravaOHistorico()
        Dim codigo As String = NovoProduto()

        ' Ten units in and three out: the second history row records 10 before, 3 moved and 7
        ' after.
        Assert.Equal("OK", Baixa("ENTRADA", "COMPRAS", codigo, "10"))
        Assert.Equal("OK", Baixa("SAIDA", "VENDAS", codigo, "3"))

        Dim h As DataTable = Historico(codigo)
        Assert.Equal(2, h.Rows.Count)
        Dim venda As DataRow = h.Rows(1)
        Assert.Equal("VENDAS", venda("setor_operacao").ToString())
        Assert.Equal("SAIDA", venda("operador").ToString())
        Assert.Equal(10D, CDec(venda("estoque_fator_venda_anterior")))
        Assert.Equal(3D, CDec(venda("qtdinformada_fator_venda")))
        Assert.Equal(7D, CDec(venda("estoque_fator_venda_atual")))
        Assert.Equal(Setor, venda("setor_estoque").ToString())
        Assert.Equal("2", venda("numero_caixa").ToString())
        Assert.Equal(6D, CDec(venda("preco_venda")))
    End Sub

    <Fact>
    Public Sub VendaAlemDoEstoqueDeixaSaldoNegativo()
        Dim codigo As String = NovoProduto()
        Baixa("ENTRADA", "COMPRAS", codigo, "2")

        ' The result is still OK: 2 − 5 leaves −3, and nothing stops the balance from going below
        ' zero.
        Assert.Equal("OK", Baixa("SAIDA", "VENDAS", codigo, "5"))

        Dim h As DataTable = Historico(codigo)
        Assert.Equal(-3D, CDec(h.Rows(h.Rows.Count - 1)("estoque_fator_venda_atual")))
    End Sub

    <Fact>
    Public Sub UnidadeDeCompraConverteNoFatorDoProduto()
        Dim codigo As String = NovoProduto(12D)

        ' With fatorCompra True and factor 12, two purchase units become 24 sale units. Selling 6
        ' leaves 18, which is 18 / 12 = 1.5 purchase units.
        Baixa("ENTRADA", "COMPRAS", codigo, "2", True)
        Baixa("SAIDA", "VENDAS", codigo, "6")

        Dim h As DataTable = Historico(codigo)
        Assert.Equal(24D, CDec(h.Rows(0)("estoque_fator_venda_atual")))
        Assert.Equal(2D, CDec(h.Rows(0)("estoque_fator_compra_atual")))
        Assert.Equal(18D, CDec(h.Rows(1)("estoque_fator_venda_atual")))
        Assert.Equal(1.5D, CDec(h.Rows(1)("estoque_fator_compra_atual")))
    End Sub

    <Fact>
    Public Sub AcertoDeInventarioSubstituiOSaldo()
        Dim codigo As String = NovoProduto()
        Baixa("ENTRADA", "COMPRAS", codigo, "10")

        ' An inventory adjustment sets the balance to 4 instead of subtracting 4, so the row reads
        ' 10 before and 4 after.
        Baixa("ACERTO", "INVENTARIO", codigo, "4")

        Dim h As DataTable = Historico(codigo)
        Assert.Equal(10D, CDec(h.Rows(1)("estoque_fator_venda_anterior")))
        Assert.Equal(4D, CDec(h.Rows(1)("estoque_fator_venda_atual")))
    End Sub

    <Fact>
    Public Sub ProdutoDeProducaoBaixaElePropioENaoAFicha()
        ' producao = 1, with a recipe of 0.2 of the ingredient per unit.
        Dim codigo As String = NovoProduto(1D, 1)
        Dim insumo As String = NovoProduto()
        EstoqueBancoFixture.Executa("INSERT INTO gw_estoque_fichatecnica (idloja,excluido,codigo_produtomaster,codigo_insumo,qtd) VALUES (@p0,0,@p1,@p2,0.2)", "evrafen", _loja, codigo, insumo)

        Assert.Equal("OK", Baixa("SAIDA", "VENDAS", codigo, "3"))

        ' Only the produced item gets a row; its recipe ingredient is left untouched.
        Assert.Equal(1, Historico(codigo).Rows.Count)
        Assert.Equal(0, Historico(insumo).Rows.Count)
    End Sub

    ' A sold item that is not produced is written off through its recipe: its quantity per unit times the units sold.
    <Fact>
    Public Sub VendaDeProdutoComFichaBaixaOInsumoPelaQuantidadeVendida()
        Dim codigo As String = NovoProduto()
        Dim insumo As String = NovoProduto()
        EstoqueBancoFixture.Executa("INSERT INTO gw_estoque_fichatecnica (idloja,excluido,codigo_produtomaster,codigo_insumo,qtd) VALUES (@p0,0,@p1,@p2,3)", "evrafen", _loja, codigo, insumo)
        Baixa("ENTRADA", "COMPRAS", insumo, "10")

        Assert.Equal("OK", Baixa("SAIDA", "VENDAS", codigo, "2"))

        Dim h As DataTable = Historico(insumo)
        ' Three per unit times two sold is 6, and 10 − 6 leaves 4 for the ingredient. The sold
        ' product itself gets no history row.
        Assert.Equal(6D, CDec(h.Rows(1)("qtdinformada_fator_venda")))
        Assert.Equal(4D, CDec(h.Rows(1)("estoque_fator_venda_atual")))
        Assert.Equal(0, Historico(codigo).Rows.Count)
    End Sub

    <Fact>
    Public Sub ProdutoInexistenteNaoGravaNada()
        ' The code is tracked for cleanup, but no product row is inserted for it.
        Dim codigo As String = _banco.NovoCodigo()

        ' The unknown product is reported in the return value rather than in a message box, so
        ' Baixa's empty-messages check still passes.
        Assert.Equal("PRODUTO NÃO CADASTRADO", Baixa("SAIDA", "VENDAS", codigo, "1"))
        Assert.Equal(0, Historico(codigo).Rows.Count)
    End Sub

    <Fact>
    Public Sub AlteracaoDoEstoqueDoProdutoGravaAntesEDepoisNoHistorico()
        ' Factor 12 with a starting qtd_estoque_fator of 10.
        Dim codigo As String = NovoProduto(12D, 0, 10D)

        Using mensagens As New RespondeMensagens
            ' Two purchase units under Und_Compra become 24 sale units in qtd_estoque_fator and 2
            ' in qtd_estoque_bruta. The single gw_historico row records the values before (10) and
            ' after (24).
            _estoque.alteraprodutoestoque(codigo, "2", "Und_Compra", _loja, "INVENTARIO", 7, "OPERADOR TESTE")
            Assert.Empty(mensagens.Textos)
        End Using

        Dim p As DataTable = EstoqueBancoFixture.Executa("SELECT qtd_estoque_fator, qtd_estoque_bruta FROM gw_produto WHERE idloja=@p0 AND codigo=@p1", "evrafen", _loja, codigo)
        Assert.Equal(24D, CDec(p.Rows(0)("qtd_estoque_fator")))
        Assert.Equal(2D, CDec(p.Rows(0)("qtd_estoque_bruta")))
        Dim h As DataTable = EstoqueBancoFixture.Executa("SELECT * FROM gw_historico WHERE codigo=@p0", "evrafen", codigo)
        Assert.Equal(1, h.Rows.Count)
        Assert.Equal("GRAVACAO", h.Rows(0)("operacao").ToString())
        Assert.Equal(_loja, h.Rows(0)("idloja").ToString())
        Assert.Contains("qtd_estoque_fator = 10", h.Rows(0)("dados_anterior").ToString())
        Assert.Contains("qtd_estoque_fator = 24", h.Rows(0)("dados_atual").ToString())
        Assert.Contains("codigo = " & codigo, h.Rows(0)("dados_atual").ToString())
    End Sub
End Class
