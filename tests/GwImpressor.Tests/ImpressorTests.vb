' Drives the print service's Impressor against the shared test database for store 9451, till 5.
' Each test seeds sales, fiscal or printer rows, builds an Impressor with reflection in place of
' the licence check, and either queues a request and runs one service pass, or calls a single
' operation directly. It then checks the printed text in the run folder's file, the queue size and
' the rows the print marked. The constructor and Dispose both clear the store's rows, so each test
' starts from the till printer configuration set in the constructor.
Imports System.IO
Imports System.Reflection
Imports GwEnum.Enuns
Imports GwEnum.Model
Imports MireVel
Imports Xunit

''' <summary>
''' The print queue's jobs (045 Impressor, as 050's service runs them) against the MariaDB of .ci/run, behind the licence
''' check: the Impressor's licence objects carry store 9451, till 5. A request written by the code is printed by the
''' service pass and comes out as text in the printer's file of the run folder (spool_impressao.txt for a printer of the
''' Windows spooler that is not installed, posprinter_impressao.txt for the ACBr POS printer) and leaves the queue.
''' </summary>
Public Class ImpressorTests
    Implements IDisposable

    Private Const Loja As Integer = 9451
    Private Const NumeroCaixa As Integer = 5
    Private ReadOnly ambiente As New AmbienteConfiguracao()

    Public Sub New()
        ' Cleans first, so rows left by an earlier run that stopped halfway cannot change this
        ' run's queue or printed items.
        Limpa()
        Dim configuracao = ambiente.NovaConfiguracao(NumeroCaixa, Loja)
        configuracao.VerificaConfiguracaoCxCadastrada(Loja, NumeroCaixa)
        configuracao.VerificaConfiguracaoCadastrada(Loja)
        ' The till's printer: a printer of the Windows spooler (not installed here).
        ambiente.Consulta("UPDATE gw_config_cx SET ip_caixa='IMPRESSORA_CAIXA', modelo_cx='GENERICA', comunicacao_caixa='SPOOLER', bip_caixa='NÃO', espaco_caixa=0, impressora_colunas=40 WHERE idloja=@p0 AND numero_caixa=@p1", Loja, NumeroCaixa)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Runs before the environment is disposed, because Limpa needs its database connection.
        Limpa()
        ambiente.Dispose()
    End Sub

    Private Sub Limpa()
        ambiente.LimpaLojas(Loja)
        For Each tabela In {"gw_impressor", "gw_vendas", "gw_fiscal", "gw_impressor_ocorrencia"}
            ambiente.Consulta("DELETE FROM " & tabela & " WHERE idloja=@p0", Loja)
        Next
    End Sub

    ''' <summary>An Impressor as the service holds it after the licence check.</summary>
    Private Function NovoImpressor() As GwDllImpressor.Impressor
        Dim impressor As New GwDllImpressor.Impressor
        ' Reads private instance fields by name; if a field is renamed, GetField returns Nothing
        ' and the next call throws NullReferenceException.
        Dim campo = Function(nome As String) GetType(GwDllImpressor.Impressor).GetField(nome, BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim licenca = CType(campo("licenca").GetValue(impressor), GwLicenca.Gw.Licenca)
        Dim dados As New GwLicenca.cls_dados_gerais
        dados.DadosFiscais.IdLoja = Loja
        dados.DadosFiscais.NumeroCaixa = NumeroCaixa
        dados.DadosFiscais.Fantasia = "LOJA TESTE"
        dados.DadosFiscais.RazaoSocial = "RAZAO TESTE"
        ' The Impressor reads its store and till from the client entry added here, so the queries
        ' it runs use 9451 and 5.
        licenca.Cliente.Add(dados)
        ' The configuration object replaces the one the constructor would have loaded, giving the
        ' printer settings written in the test's constructor.
        campo("configuracao").SetValue(impressor, ambiente.NovaConfiguracao(NumeroCaixa, Loja))
        Return impressor
    End Function

    Private Sub Item(numeroPedido As Long, mesa As String, descricao As String, total As Decimal, Optional local As String = "COZINHA", Optional baixa As Integer = 0)
        ' Every item starts with impressao=0 (not printed) and a 10% service, so total_com_servico
        ' is 110% of total; for example, 60,00 gives a service of 6,00 and 66,00 with service.
        ambiente.Consulta("INSERT INTO gw_vendas (idloja, numero_caixa, numero_pedido, mesa, modulo, descricao_produto, quantidade, quantidade_texto, total, servico, total_com_servico, " &
                          "local_impressao, impressao, impressao_qtd, excluido, baixa, observacao_pedido, nome_completo_cliente, endereco, endereco_numero, bairro, cidade, uf) VALUES " &
                          "(@p0, @p1, @p2, @p3, 'MESA', @p4, 1, '1', @p5, @p6, @p7, @p8, 0, 0, 0, @p9, '', 'MARIA TESTE', 'RUA UM', '10', 'CENTRO', 'RIO', 'RJ')",
                          Loja, NumeroCaixa, numeroPedido, mesa, descricao, total, total * 0.1D, total * 1.1D, local, baixa)
    End Sub

    Private Function Pedido(operacao As OperacaoSolicitadaImpressaoEnum, setor As SetorOperacaoImpressaoEnum, numero As String) As cls_dados_consulta_impressora
        ' Each request is a master print from the sales screen for the MESA module; only the
        ' operation, the sector and the control number change between tests.
        Return New cls_dados_consulta_impressora With {.OperacaoSolicitada = operacao, .SetorOperacaoImpressao = setor,
                                                       .SetorSolicitacao = SetorSolicitacaoImpressaoEnum.InternoVenda, .NumeroControle = numero,
                                                       .ModuloVenda = CytaRio.ModuloVendaEnum.MESA, .MasterCopiaOuContingencia = MasterCopiaContingenciaEnum.Master}
    End Function

    Private Function Fila() As Integer
        ' Counts the store's rows in gw_impressor, which is the queue the service pass reads and
        ' empties.
        Return ambiente.Consulta("SELECT id FROM gw_impressor WHERE idloja=@p0", Loja).Rows.Count
    End Function

    Private Function Impresso(arquivo As String) As String
        ' The path is relative to the working folder; a missing file returns an empty string, so
        ' an empty result means nothing was printed.
        Return If(File.Exists(arquivo), File.ReadAllText(arquivo), "")
    End Function

    <Fact>
    Public Sub PedidoDeProducao_SaiNaImpressoraDoSetorEMarcaOsItens()
        ' Only the kitchen gets a sector printer, on the spooler with 48 columns; no row is added
        ' for the bar.
        ambiente.Consulta("INSERT INTO gw_config_impressor (idloja, numero_caixa, setor, ip_master, modelo_master, comunicacao_master, bip_master, espaco_master, vias_master, impressora_colunas, desativado, copia, contingencia) " &
                          "VALUES (@p0, @p1, 'COZINHA', 'IMPRESSORA_COZINHA', 'GENERICA', 'SPOOLER', 'NÃO', 0, 1, 48, 0, '0', '0')", Loja, NumeroCaixa)
        Item(7001, "12", "PICANHA NA CHAPA", 80D)
        Item(7001, "12", "SUCO DE UVA", 9D, "BAR")
        Dim impressor = NovoImpressor()

        ' Queues the production print of order 7001 as a row in gw_impressor, without printing it
        ' yet.
        impressor.GravaSolicitacaoImpressor(Pedido(OperacaoSolicitadaImpressaoEnum.IMPRIME_PEDIDO, SetorOperacaoImpressaoEnum.PRODUCAO, "7001"), True)
        Assert.Equal(1, Fila())
        ' A single service pass prints each queued request and removes it from the queue.
        impressor.VerificaPendenciaImpressor()

        Dim texto = Impresso("spool_impressao.txt")
        Assert.Contains("=== IMPRESSORA_COZINHA", texto)
        Assert.Contains("PEDIDO 7001", texto)
        Assert.Contains("1 PICANHA NA CHAPA", texto)
        ' The bar has no printer configured: its item stays unprinted, the kitchen's is marked.
        Assert.DoesNotContain("SUCO DE UVA", texto)
        Assert.Equal(0, Fila())
        ' Ordered by id, so row 0 is the kitchen item inserted first and row 1 is the bar item.
        Dim itens = ambiente.Consulta("SELECT descricao_produto, impressao FROM gw_vendas WHERE idloja=@p0 AND numero_pedido=7001 ORDER BY id", Loja)
        Assert.Equal("1", itens.Rows(0)("impressao").ToString)
        Assert.Equal("0", itens.Rows(1)("impressao").ToString)
        ' After the pass, GwImpressor.ini holds status 1 in [Operacoes]; "0" is only the default
        ' returned when the key is absent.
        Assert.Equal("1", GwIniStatus())
    End Sub

    Private Function GwIniStatus() As String
        Return New CytaRio.Funcoes().LeArquivoINI("GwImpressor.ini", "Operacoes", "status", "0")
    End Function

    <Fact>
    Public Sub PreConta_SaiNaImpressoraAcbrDoCaixaComServicoETotal()
        ' Moving the till printer to DLL communication sends the output to
        ' posprinter_impressao.txt instead of the spooler file.
        ambiente.Consulta("UPDATE gw_config_cx SET ip_caixa='TCP:127.0.0.1:9100', modelo_cx='EPSON', comunicacao_caixa='DLL' WHERE idloja=@p0 AND numero_caixa=@p1", Loja, NumeroCaixa)
        Item(7002, "33", "FILE A PARMEGIANA", 60D, baixa:=0)
        Item(7002, "33", "REFRIGERANTE", 7.5D, baixa:=0)
        ' Table 34's item checks that the pre-bill picks only the items of the table given as the
        ' control number, "33".
        Item(7003, "34", "NAO E DESTA MESA", 5D)
        Dim impressor = NovoImpressor()

        Dim pedido = Me.Pedido(OperacaoSolicitadaImpressaoEnum.IMPRESSAO_PRE_CONTA, SetorOperacaoImpressaoEnum.CAIXA, "33")
        impressor.GravaSolicitacaoImpressor(pedido, True)
        impressor.VerificaPendenciaImpressor()

        Dim texto = Impresso("posprinter_impressao.txt")
        Assert.Contains("=== Epson TCP:127.0.0.1:9100", texto)
        Assert.Contains("PRE-CONTA", texto)
        Assert.Contains("FILE A PARMEGIANA", texto)
        Assert.DoesNotContain("NAO E DESTA MESA", texto)
        Assert.Contains("Servico", texto)
        ' Subtotal 60,00 + 7,50 = 67,50; its 10% service is 6,75, and the total is 67,50 + 6,75 =
        ' 74,25.
        Assert.Contains("6,75", texto)
        Assert.Contains("74,25", texto)
        Assert.Contains("--- corte ---", texto)
        Assert.Equal(0, Fila())
    End Sub

    <Fact>
    Public Sub PreConta_SemServicoQuandoPedidoEMesaSemItensRecusa()
        Item(7004, "40", "AGUA", 10D)
        Dim impressor = NovoImpressor()
        ' Sets the request directly and calls PreConta without the queue, so no printing happens
        ' and the text is read from ConteudoImpressao.
        impressor.DadosPesquisa = New cls_dados_consulta_impressora With {.NumeroControle = "40"}
        Assert.True(impressor.PreConta(True, True))
        Assert.Contains("RESUMO DA CONTA", impressor.ConteudoImpressao)
        ' With these flags, the total with service (10,00 + 1,00 = 11,00) is not in the text.
        Assert.DoesNotContain("11,00", impressor.ConteudoImpressao)
        impressor.DadosPesquisa = New cls_dados_consulta_impressora With {.NumeroControle = "41"}
        ' Table 41 has no items, so PreConta returns False.
        Assert.False(impressor.PreConta(False, False))
    End Sub

    ''' <summary>
    ''' The pre-bill's Total line ends at the column the others end at: its value is printed in the expanded font (&lt;e&gt;),
    ''' two columns a character (the printer's QtdColunasFonteAlta is half its columns), as 045's closing lays its totals.
    ''' </summary>
    <Fact>
    Public Sub PreConta_TotalAlinhadoComAsOutrasLinhas()
        Item(7006, "35", "FILE A PARMEGIANA", 60D)
        Dim impressor = NovoImpressor()
        impressor.DadosPesquisa = New cls_dados_consulta_impressora With {.NumeroControle = "35"}
        Assert.True(impressor.PreConta(False, False))
        ' Counts printed columns. Tags are removed, and the text inside each <e>…</e> is counted
        ' once more, because the expanded font is twice as wide. For example, "Total<e>74,25</e>"
        ' gives 10 + 5 = 15.
        Dim colunas = Function(linha As String) Text.RegularExpressions.Regex.Replace(linha.Replace("<e>", "").Replace("</e>", ""), "</?[a-z_]+>", "").Length +
                                                Text.RegularExpressions.Regex.Matches(linha, "<e>(.*?)</e>").Cast(Of Text.RegularExpressions.Match).Sum(Function(m) m.Groups(1).Length)
        ' The content uses vbNewLine between lines, so splitting on it gives one printed line per
        ' element.
        Dim linhas = impressor.ConteudoImpressao.Split({vbNewLine}, StringSplitOptions.None)
        Assert.Equal(colunas(linhas.First(Function(l) l.StartsWith("Subtotal"))), colunas(linhas.First(Function(l) l.StartsWith("Total"))))
    End Sub

    <Fact>
    Public Sub NFCe_ImprimeOCupomComAChaveDeAcesso()
        ' The order has no table and is marked settled (baixa 1), as a counter sale being billed.
        Item(7005, "", "PIZZA GRANDE", 55D, baixa:=1)
        ' The gw_fiscal row ties order 7005 to the NFCE issuer; the print is expected to show its
        ' access key as stored.
        ambiente.Consulta("INSERT INTO gw_fiscal (idloja, numero_pedido, emissor, chave_nfe_nfce, numero_cupom, numero_serie, numero_protocolo, valor, excluido) VALUES " &
                          "(@p0, 7005, 'NFCE', '33261212345678000190650010000012341000012345', '1234', '1', '333260000012345', 55, 0)", Loja)
        Dim impressor = NovoImpressor()

        impressor.GravaSolicitacaoImpressor(Pedido(OperacaoSolicitadaImpressaoEnum.GERA_NFCe, SetorOperacaoImpressaoEnum.CAIXA, "7005"), True)
        impressor.VerificaPendenciaImpressor()

        Dim texto = Impresso("spool_impressao.txt")
        Assert.Contains("=== IMPRESSORA_CAIXA", texto)
        Assert.Contains("DANFE NFC-e", texto)
        Assert.Contains("33261212345678000190650010000012341000012345", texto)
        Assert.Contains("PIZZA GRANDE", texto)
        Assert.Equal(0, Fila())
    End Sub

    <Fact>
    Public Sub Etiqueta_SaiNaEtiquetadoraComOClienteEAsVias()
        Dim impressor = NovoImpressor()
        Dim lista As New List(Of ProdutoEtiquetasModel) From {
            New ProdutoEtiquetasModel With {.qtd = 2, .Cliente = New ClienteEtiquetaModel With {.nome_completo = "JOAO ETIQUETA", .endereco = "RUA DOIS", .numero = "20",
                                                                                               .bairro = "CENTRO", .cidade = "NITEROI", .uf = "RJ", .cep = "24000000", .numero_pedido = "7006"}}}

        ' Label printing goes straight to the named printer without the queue; a quantity of 2 is
        ' expected to print the customer twice.
        impressor.ImprimeEtiqueta(lista, ModeloEtiquetadora.Argox_OS_214_plus_series_PPLA, "Argox OS-214 plus series PPLA", ModeloImpressaoEtiqueta.Muleki)

        Dim texto = Impresso("spool_impressao.txt")
        Assert.Contains("=== Argox OS-214 plus series PPLA", texto)
        ' The number of occurrences is the length removed by deleting the name, divided by the
        ' name's length.
        Assert.Equal(2, (texto.Length - texto.Replace("JOAO ETIQUETA", "").Length) \ "JOAO ETIQUETA".Length)
        Assert.Contains("RUA DOIS, 20", texto)
    End Sub

    <Fact>
    Public Sub Fechamento_SemArquivoDeLicencaRecusaENaoImprime()
        Dim impressor = NovoImpressor()
        Dim pedido = Me.Pedido(OperacaoSolicitadaImpressaoEnum.IMPRESSAO_FECHAMENTO_PERIODO, SetorOperacaoImpressaoEnum.CAIXA, "405")
        impressor.DadosPesquisa = pedido
        ' The closing report reads the licence file itself (cls_fechamento_de_caixa): without it, it refuses.
        Dim erro = Assert.Throws(Of Exception)(Function() impressor.RealizaOperacao())
        Assert.Contains("licença", erro.Message)
        Assert.Equal("", Impresso("spool_impressao.txt"))
    End Sub

    <Fact>
    Public Sub ZeraSpool_LimpaAFilaDesteCaixa()
        Dim impressor = NovoImpressor()
        ' Both requests are only queued, never printed, so the pending check that follows sees
        ' them.
        impressor.GravaSolicitacaoImpressor(Pedido(OperacaoSolicitadaImpressaoEnum.IMPRIME_PEDIDO, SetorOperacaoImpressaoEnum.PRODUCAO, "7007"), False)
        impressor.GravaSolicitacaoImpressor(Pedido(OperacaoSolicitadaImpressaoEnum.PaginaTeste, SetorOperacaoImpressaoEnum.CAIXA, "0"), False)
        Assert.True(impressor.VerificaPendenciaImpressorGerenciador())

        ' ZeraSpool empties this till's queue without printing, so the spool file stays absent.
        impressor.ZeraSpool()

        Assert.Equal(0, Fila())
        Assert.False(impressor.VerificaPendenciaImpressorGerenciador())
        Assert.Equal("", Impresso("spool_impressao.txt"))
    End Sub

    <Fact>
    Public Sub ImpressoraSemPorta_DocumentoFicaNoSpoolPendenteAteSerBaixado()
        ' An empty printer address with DLL communication makes the operation fail and keep the
        ' document as pending.
        ambiente.Consulta("UPDATE gw_config_cx SET ip_caixa='', modelo_cx='EPSON', comunicacao_caixa='DLL' WHERE idloja=@p0 AND numero_caixa=@p1", Loja, NumeroCaixa)
        Dim impressor = NovoImpressor()
        impressor.DadosPesquisa = Pedido(OperacaoSolicitadaImpressaoEnum.PaginaTeste, SetorOperacaoImpressaoEnum.CAIXA, "0")

        Dim erro = Assert.Throws(Of Exception)(Function() impressor.RealizaOperacao())
        Assert.Contains("spool", erro.Message)

        Dim pendentes = impressor.SpoolImpressorCarregaListagem()
        Assert.Equal(1, pendentes.Rows.Count)
        Assert.Contains("PAGINA DE TESTE", pendentes.Rows(0)("documento").ToString)
        ' Settling the pending document by its id removes it from the listing; 3 and "OPERADOR"
        ' are passed as they are.
        impressor.SpoolBaixaImpressaoPendente(CLng(pendentes.Rows(0)("id")), 3, "OPERADOR")
        Assert.Equal(0, impressor.SpoolImpressorCarregaListagem().Rows.Count)
    End Sub

End Class
