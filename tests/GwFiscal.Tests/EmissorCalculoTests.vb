Imports System.Reflection
Imports System.Runtime.Serialization
Imports GwFiscal
Imports Xunit

''' <summary>
''' 048's fiscal facade (GwFiscal.Emissor.Funcoes) on stores 9481/9482: its searches of gw_fiscal. Rows are cleared first
''' and last by AmbienteFiscal.
''' </summary>
Public Class EmissorCalculoTests
    Implements IDisposable

    Private ReadOnly ambiente As New AmbienteFiscal()

    Public Sub Dispose() Implements IDisposable.Dispose
        ambiente.Consulta("DELETE FROM gw_nota_produto WHERE idloja=@p0", AmbienteFiscal.Loja)
        ambiente.Dispose()
    End Sub

    <Fact>
    Public Sub PesquisaFiscal_DataCaixaDoEmissor_CuponsDoDia()
        ambiente.Consulta("INSERT INTO gw_fiscal (idloja, numero_pedido, emissor, status, data_base) VALUES " &
                          "(@p0, 601, 'NFCE', 'EMITIDO', CURDATE()), (@p0, 602, 'NFCE', 'EMITIDO', DATE_SUB(CURDATE(), INTERVAL 3 DAY)), (@p0, 603, 'SAT', 'EMITIDO', CURDATE())",
                          AmbienteFiscal.Loja)
        Dim fiscal = ambiente.NovoEmissor()

        Dim dados = fiscal.PesquisaFiscal(FiltroFiscalEnum.dataCaixa, {CStr(AmbienteFiscal.Loja)}, Today, Today, TipoEmissorSistema.NFCE, StatusOperacao.TODOS, New List(Of Long))

        Assert.Equal({601L}, Pedidos(dados))
    End Sub

    ''' <summary>The listing by emitter for two stores with both emitted and cancelled asked for.</summary>
    <Fact>
    Public Sub PesquisaFiscal_EmissorDeDuasLojasEmitidosECancelados_SoEssesDoPeriodo()
        ambiente.Consulta("INSERT INTO gw_fiscal (idloja, numero_pedido, emissor, status, data_emissor) VALUES " &
                          "(@p0, 611, 'NFCE', 'EMITIDO', CURDATE()), (@p0, 612, 'NFCE', 'INUTILIZADO', CURDATE()), " &
                          "(@p0, 613, 'NFCE', 'CANCELADO', DATE_SUB(CURDATE(), INTERVAL 3 DAY)), (@p1, 614, 'NFCE', 'CANCELADO', CURDATE())",
                          AmbienteFiscal.Loja, AmbienteFiscal.OutraLoja)
        Dim fiscal = ambiente.NovoEmissor()

        Dim dados = fiscal.PesquisaFiscal(FiltroFiscalEnum.dataFiscalTipo, {CStr(AmbienteFiscal.Loja), CStr(AmbienteFiscal.OutraLoja)}, "NFCE", Today, Today, True, True)

        Assert.Equal({611L, 614L}, Pedidos(dados))
    End Sub

    ''' <summary>
    ''' An NF-e item of a note (gw_nota_produto) whose product's NF-e group is CST 51 with a 20% base reduction and only freight
    ''' in the ICMS base: 100 of goods, 10 of freight, 5 of surcharge, 2 of insurance give a base of 110 and vBC 88.
    ''' </summary>
    <Fact>
    Public Sub DocProdutos_NfeCst51ComFreteNaBase_BaseReduzidaDoFrete()
        Dim grupo As New GwCadastro.cls_grupo_fiscal With {.IdLoja = AmbienteFiscal.Loja, .Categoria = "REVENDA", .DocumentoFiscal = GwCadastro.TipoDocumentoFiscal.NFE,
            .UfOrigem = "SP", .UfDestino = "SP", .GrupoIcmsTexto = "51=Diferimento", .Icms51_pRedBC = 20, .Icms51_pICMS = 18, .Icms51_pDif = 50,
            .BaseCalculoFrete = True, .GrupoPisTexto = "07=Operação Isenta da Contribuição", .GrupoCofinsTexto = "07=Operação Isenta da Contribuição"}
        grupo.Gravar()
        GravaProduto(201, "CAFE TORRADO 500G")
        ambiente.Consulta("INSERT INTO gw_nota_produto (idloja, numero_controle, codigo_produto, infadprod, indescala, cnpjfab, cbenef, qtd, valor_unitario, subtotal, valor_desconto, " &
                          "valor_acrescimo, total, valor_frete, valor_seguro, grupo_fiscal, cfop, und, vipidevol, excluido) " &
                          "VALUES (@p0, 948101, 201, '', '', '', '', 1, 100, 100, 0, 5, 105, 10, 2, 'REVENDA', '5102', 'UN', 0, 0)", AmbienteFiscal.Loja)
        Dim fiscal = EmissorComCatalogo()
        ' The note as DocIdentificacao and DocDestinatario leave it for an NF-e to a company in the same state.
        Dim nota As New ACBrLib.NFe.NotaFiscal
        nota.Identificacao.modelo = ACBrLib.Core.NFe.ModeloNFe.moNFe
        nota.Identificacao.tpAmb = ACBrLib.Core.DFe.TipoAmbiente.taProducao
        nota.Identificacao.indFinal = ACBrLib.NFe.ConsumidorFinal.cfNao
        nota.Destinatario.UF = "SP"

        DocProdutos(fiscal, nota, ModuloVenda.ORCAMENTO, 948101, TipoEmissorSistema.NFE)

        Dim icms = nota.Produtos.Single().ICMS
        Assert.Equal({88D, 15.84D, 7.92D, 7.92D}, {icms.vBC, icms.vICMSOp, icms.vICMSDif, icms.vICMS})
    End Sub

    ''' <summary>
    ''' A counter sale of three items of which only the middle one carries a service charge; the first and the last were taken
    ''' off the service (sem_servico), so the last item read is one without service whatever the rows' order. The NFC-e gets
    ''' the middle item's service as the service product 9999.
    ''' </summary>
    <Fact>
    Public Sub DocProdutos_NfceUltimoItemSemServico_ServicoDosOutrosItensEmitido()
        Dim grupo As New GwCadastro.cls_grupo_fiscal With {.IdLoja = AmbienteFiscal.Loja, .Categoria = "BEBIDAS", .DocumentoFiscal = GwCadastro.TipoDocumentoFiscal.NFCE,
            .GrupoIcmsTexto = "00=Tributada integralmente", .Icms00PICMS = 18, .GrupoPisTexto = "07=Operação Isenta da Contribuição", .GrupoCofinsTexto = "07=Operação Isenta da Contribuição"}
        grupo.Gravar()
        GravaProduto(201, "CAFE TORRADO 500G")
        GravaProduto(9999, "TAXA DE SERVICO")
        ambiente.Consulta("INSERT INTO gw_vendas (idloja, numero_pedido, mesa, modulo, codigo_produto, descricao_produto, quantidade, valor_unitario, subtotal, desconto, acrescimo, total, " &
                          "servico, total_com_servico, sem_servico, grupo_fiscal, unidade_venda, excluido, baixa) VALUES " &
                          "(@p0, 701, 0, 'BALCAO', 201, 'CAFE', 1, 100, 100, 0, 0, 100, 0, 100, 1, 'BEBIDAS', 'UN', 0, 0), " &
                          "(@p0, 701, 0, 'BALCAO', 201, 'CAFE', 1, 100, 100, 0, 0, 100, 10, 110, 0, 'BEBIDAS', 'UN', 0, 0), " &
                          "(@p0, 701, 0, 'BALCAO', 201, 'CAFE', 1, 100, 100, 0, 0, 100, 0, 100, 1, 'BEBIDAS', 'UN', 0, 0)", AmbienteFiscal.Loja)
        Dim fiscal = EmissorComCatalogo()
        ' The note as DocIdentificacao leaves it for an NFC-e.
        Dim nota As New ACBrLib.NFe.NotaFiscal
        nota.Identificacao.modelo = ACBrLib.Core.NFe.ModeloNFe.moNFCe
        nota.Identificacao.tpAmb = ACBrLib.Core.DFe.TipoAmbiente.taProducao
        nota.Identificacao.indFinal = ACBrLib.NFe.ConsumidorFinal.cfConsumidorFinal

        DocProdutos(fiscal, nota, ModuloVenda.BALCAO, 701, TipoEmissorSistema.NFCE)

        Assert.Equal({"201", "201", "201", "9999"}, nota.Produtos.Select(Function(p) p.cProd).ToArray())
        Assert.Equal(10D, CDec(nota.Produtos.Last().vProd))
    End Sub

    ''' <summary>A product of the store's catalogue, in the NFC-e/SAT group BEBIDAS and the NF-e group REVENDA.</summary>
    Private Sub GravaProduto(codigo As Integer, textoFiscal As String)
        ambiente.Consulta("INSERT INTO gw_produto (codigo, idloja, descricao, texto_fiscal, valor_venda, und_venda, und_compra, codigo_ncm, cfop_dentro, grupo_fiscal, grupo_fiscal_nfe, grupo_ipi, origem_produto, " &
                          "excluido, desativado, tempo, datahora, ecf_iptt, pizza, montagem, loja_virtual, dias_vencimento) " &
                          "VALUES (@p1, @p0, @p2, @p2, 100, 'UN', 'UN', '09012100', '5102', 'BEBIDAS', 'REVENDA', '53', '0', 0, 0, '0', NOW(), 'T', '0', '0', '0', '0')",
                          AmbienteFiscal.Loja, codigo, textoFiscal)
    End Sub

    ''' <summary>The note's items as EmissaoDfe has DocProdutos build them for the sale or note numero.</summary>
    Private Shared Sub DocProdutos(fiscal As GwFiscal.Emissor.Funcoes, nota As ACBrLib.NFe.NotaFiscal, modulo As ModuloVenda, numero As Long, emissor As TipoEmissorSistema)
        GetType(GwFiscal.Emissor.Funcoes).GetMethod("DocProdutos", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(fiscal,
            {nota, New cls_fiscal_parametro With {.IdLoja = AmbienteFiscal.Loja, .NumeroPedido = numero, .Modulo = modulo, .ModuloFiscal = emissor}})
    End Sub

    ''' <summary>
    ''' The facade with its products' catalogue (GwCadastro.cls_produtos) as the program holds it: the catalogue's constructor
    ''' stops on the missing licence file after its fields are made, and the rest follows as its source does, with the
    ''' licence object as a valid file fills it.
    ''' </summary>
    Private Function EmissorComCatalogo() As GwFiscal.Emissor.Funcoes
        Dim fiscal = ambiente.NovoEmissor()
        Dim produtos = CType(FormatterServices.GetUninitializedObject(GetType(GwCadastro.cls_produtos)), GwCadastro.cls_produtos)
        Dim erro = Assert.Throws(Of TargetInvocationException)(Function() GetType(GwCadastro.cls_produtos).GetConstructor(Type.EmptyTypes).Invoke(produtos, Nothing))
        Assert.StartsWith("Arquivo de licença não foi encontrado!", erro.InnerException.Message)
        produtos.HappyHour = New GwCadastro.cls_happy_hour(AmbienteFiscal.Loja)
        PreencheLicencas(produtos, New HashSet(Of Object))
        CType(AmbienteFiscal.Campo(fiscal, "cadastro").GetValue(fiscal), GwCadastro.Operacoes).Produtos = produtos
        fiscal.Inicializar()
        Return fiscal
    End Function

    ''' <summary>Fills every empty licence object that obj reaches through the registrations' classes, as a valid file would.</summary>
    Private Shared Sub PreencheLicencas(obj As Object, vistos As HashSet(Of Object))
        If obj Is Nothing OrElse Not vistos.Add(obj) Then Return
        Dim licenca = TryCast(obj, GwLicenca.Gw.Licenca)
        If licenca IsNot Nothing Then
            If licenca.Cliente.Count = 0 Then licenca.Cliente.AddRange(AmbienteFiscal.LicencaAposVerificacao().Cliente)
            Return
        End If
        Dim tipo = obj.GetType()
        While tipo IsNot Nothing AndAlso tipo.Assembly.GetName().Name = "GwCadastro"
            For Each c In tipo.GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
                If Not c.FieldType.IsValueType AndAlso c.FieldType IsNot GetType(String) Then PreencheLicencas(c.GetValue(obj), vistos)
            Next
            tipo = tipo.BaseType
        End While
    End Sub

    Private Shared Function Pedidos(dados As DataTable) As Long()
        Return dados.Rows.Cast(Of DataRow)().Select(Function(l) CLng(l("numero_pedido"))).OrderBy(Function(n) n).ToArray()
    End Function
End Class
