Imports System.Globalization
Imports System.Reflection
Imports System.Threading
Imports MySql.Data.MySqlClient
Imports Xunit

' Tests of GwDllEstoque.BaixaEstoque against the MariaDB that .ci/run starts (127.0.0.1:3306, root, database evrafen,
' the one the class names). The constructor stops without a licence (Gwlicenca.gws, never written by a test), so
' the tests begin behind that check: the object gets the server, user and password that the constructor sets
' after it, and the store's ids that it reads from the licence.
Public Class EstoqueBancoFixture

    Public Const Senha As String = "<senha_do_banco>"

    ' The tables and columns that BaixaEstoque reads and writes; created when missing, in the code's database.
    Private Shared ReadOnly Tabelas As New Dictionary(Of String, String) From {
        {"gw_produto", "idloja VARCHAR(20),codigo VARCHAR(30),excluido INT DEFAULT 0,producao INT DEFAULT 0,descricao VARCHAR(100),grupo VARCHAR(60),subgrupo VARCHAR(60),und_venda VARCHAR(10),und_compra VARCHAR(10),preco_compra DECIMAL(15,4) DEFAULT 0,media_undcompra DECIMAL(15,4) DEFAULT 0,valor_venda DECIMAL(15,2) DEFAULT 0,fator_conversao DECIMAL(15,4) DEFAULT 1,qtd_estoque_fator DECIMAL(15,3) DEFAULT 0,qtd_estoque_bruta DECIMAL(15,3) DEFAULT 0,datahora DATETIME,codigo_operador VARCHAR(20),nome_operador VARCHAR(60)"},
        {"gw_estoque_fichatecnica", "idloja VARCHAR(20),excluido INT DEFAULT 0,codigo_produtomaster VARCHAR(30),codigo_insumo VARCHAR(30),qtd DECIMAL(15,4) DEFAULT 0"},
        {"gw_historico_estoque", "idloja VARCHAR(20),numero_caixa VARCHAR(10),codigo_operador VARCHAR(20),nome_operador VARCHAR(60),datahora DATETIME,data DATE,setor_operacao VARCHAR(60),numero_operacao VARCHAR(30),codigo_produto VARCHAR(30),descricao VARCHAR(100),grupo VARCHAR(60),subgrupo VARCHAR(60),preco_compra DECIMAL(15,4),preco_venda DECIMAL(15,4),und_venda VARCHAR(10),und_compra VARCHAR(10),fator_venda DECIMAL(15,4),fator_compra DECIMAL(15,4),estoque_fator_venda_anterior DECIMAL(15,4),estoque_fator_compra_anterior DECIMAL(15,4),qtdinformada_fator_venda DECIMAL(15,4),qtdinformada_fator_compra DECIMAL(15,4),estoque_fator_venda_atual DECIMAL(15,4),estoque_fator_compra_atual DECIMAL(15,4),idsetor_estoque VARCHAR(20),setor_estoque VARCHAR(60),operador VARCHAR(20),excluido INT DEFAULT 0"},
        {"gw_historico", "idloja VARCHAR(20),numero_caixa VARCHAR(10),codigo_operador VARCHAR(20),nome_operador VARCHAR(60),setor VARCHAR(60),dados_anterior TEXT,dados_atual TEXT,datahora DATETIME,data_base DATE,codigo VARCHAR(30),operacao VARCHAR(30)"},
        {"gw_setores_estoque", "idloja VARCHAR(20),descricao VARCHAR(60),excluido INT DEFAULT 0,desativado INT DEFAULT 0"}
    }

    Public Sub New()
        Executa("CREATE DATABASE IF NOT EXISTS evrafen", "")
        For Each t In Tabelas
            Executa("CREATE TABLE IF NOT EXISTS `" & t.Key & "` (id INT AUTO_INCREMENT PRIMARY KEY)", "evrafen")
            For Each coluna In Text.RegularExpressions.Regex.Split(t.Value, ",(?![^(]*\))")
                Executa("ALTER TABLE `" & t.Key & "` ADD COLUMN IF NOT EXISTS " & coluna, "evrafen")
            Next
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
    Private ReadOnly _loja As String = (9000 + New Random().Next(0, 999)).ToString()
    Private ReadOnly _estoque As GwDllEstoque.BaixaEstoque

    Public Sub New(fixture As EstoqueBancoFixture)
        ' The class formats numbers for MySQL through the pt-BR separators of the machines it runs on.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("pt-BR")
        _estoque = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(GwDllEstoque.BaixaEstoque)), GwDllEstoque.BaixaEstoque)
        _estoque.ServidorBancoGw = "127.0.0.1"
        _estoque.UsuarioBancoGw = "root"
        _estoque.SenhaBancoGw = EstoqueBancoFixture.Senha
        _estoque.Idloja = _loja
        _estoque.NumeroCaixa = "2"
    End Sub

    Private Function NovoProduto(Optional fator As Decimal = 1D, Optional producao As Integer = 0, Optional estoqueFator As Decimal = 0D) As String
        Dim codigo As String = "T" & Guid.NewGuid().ToString("N").Substring(0, 12)
        EstoqueBancoFixture.Executa("INSERT INTO gw_produto (idloja,codigo,excluido,producao,descricao,grupo,subgrupo,und_venda,und_compra,preco_compra,media_undcompra,valor_venda,fator_conversao,qtd_estoque_fator,qtd_estoque_bruta) VALUES (@p0,@p1,0,@p2,'PRODUTO TESTE','BEBIDAS','REFRIGERANTES','UN','CX',2.5,0,6,@p3,@p4,0)",
                                    "evrafen", _loja, codigo, producao, fator, estoqueFator)
        Return codigo
    End Function

    ''' <summary>The stock movement that the class routes by module (private: the class's own entry for a write-off).</summary>
    Private Function Baixa(operador As String, modulo As String, codigo As String, qtd As String, Optional fatorCompra As Boolean = False) As String
        Dim m As MethodInfo = GetType(GwDllEstoque.BaixaEstoque).GetMethod("BaixaGeral", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return CStr(m.Invoke(_estoque, New Object() {operador, Setor, fatorCompra, modulo, "1001", "7", "OPERADOR TESTE", _loja, codigo, qtd}))
    End Function

    Private Function Historico(codigo As String) As DataTable
        Return EstoqueBancoFixture.Executa("SELECT * FROM gw_historico_estoque WHERE idloja=@p0 AND codigo_produto=@p1 ORDER BY id", "evrafen", _loja, codigo)
    End Function

    <Fact>
    Public Sub VendaBaixaOEstoqueEGravaOHistorico()
        Dim codigo As String = NovoProduto()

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

        Assert.Equal("OK", Baixa("SAIDA", "VENDAS", codigo, "5"))

        Dim h As DataTable = Historico(codigo)
        Assert.Equal(-3D, CDec(h.Rows(h.Rows.Count - 1)("estoque_fator_venda_atual")))
    End Sub

    <Fact>
    Public Sub UnidadeDeCompraConverteNoFatorDoProduto()
        Dim codigo As String = NovoProduto(12D)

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

        Baixa("ACERTO", "INVENTARIO", codigo, "4")

        Dim h As DataTable = Historico(codigo)
        Assert.Equal(10D, CDec(h.Rows(1)("estoque_fator_venda_anterior")))
        Assert.Equal(4D, CDec(h.Rows(1)("estoque_fator_venda_atual")))
    End Sub

    <Fact>
    Public Sub ProdutoDeProducaoBaixaElePropioENaoAFicha()
        Dim codigo As String = NovoProduto(1D, 1)
        Dim insumo As String = NovoProduto()
        EstoqueBancoFixture.Executa("INSERT INTO gw_estoque_fichatecnica (idloja,excluido,codigo_produtomaster,codigo_insumo,qtd) VALUES (@p0,0,@p1,@p2,0.2)", "evrafen", _loja, codigo, insumo)

        Assert.Equal("OK", Baixa("SAIDA", "VENDAS", codigo, "3"))

        Assert.Equal(1, Historico(codigo).Rows.Count)
        Assert.Equal(0, Historico(insumo).Rows.Count)
    End Sub

    <Fact>
    Public Sub ProdutoInexistenteNaoGravaNada()
        Dim codigo As String = "NAOEXISTE" & Guid.NewGuid().ToString("N").Substring(0, 8)

        Assert.Equal("PRODUTO NÃO CADASTRADO", Baixa("SAIDA", "VENDAS", codigo, "1"))
        Assert.Equal(0, Historico(codigo).Rows.Count)
    End Sub

    <Fact>
    Public Sub AlteracaoDoEstoqueDoProdutoGravaAntesEDepoisNoHistorico()
        Dim codigo As String = NovoProduto(12D, 0, 10D)

        _estoque.alteraprodutoestoque(codigo, "2", "Und_Compra", _loja, "INVENTARIO", 7, "OPERADOR TESTE")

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
