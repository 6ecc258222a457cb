Imports System.Reflection
Imports GwFiscal
Imports Xunit

Partial Public Class SatCupomTests

    ''' <summary>
    ''' cls_nfce as the fiscal manager holds it after the licence check (its licence object filled, the store's configuration,
    ''' the registrations and the SAT object as NovoSat builds them), for the order pedido of the sales module modulo.
    ''' </summary>
    Private Function NovaNfce(pedido As Integer, modulo As ModuloVenda) As cls_nfce
        Dim nfce As New cls_nfce With {.NumeroPedido = pedido, .ModuloVendaCupom = modulo, .TipoDocumento = TipoEmissorSistema.NFCE}
        Dim licenca = AmbienteFiscal.LicencaAposVerificacao()
        ambiente.Consulta("INSERT INTO mirevel (idloja) VALUES (@p0)", AmbienteFiscal.Loja)
        Dim configuracao As New MireVel.Configuracao.Funcoes
        AmbienteFiscal.Campo(configuracao, "licenca").SetValue(configuracao, licenca)
        configuracao.ObterConfiguracao(AmbienteFiscal.Loja)
        Dim campos As New Dictionary(Of String, Object) From {{"licenca", licenca}, {"configuracaoDll", configuracao},
            {"cadastro", CadastroAposLicenca()}, {"sat", NovoSat(pedido)}, {"funcoesLocais", New cls_funcoes_locais}}
        For Each c In campos
            AmbienteFiscal.Campo(nfce, c.Key).SetValue(nfce, c.Value)
        Next
        PreencheLicencas(nfce, New HashSet(Of Object))
        Return nfce
    End Function

    ''' <summary>The NFC-e's items as ProdutosCupomFiscal builds them from the order's lines.</summary>
    Private Shared Function Itens(nfce As cls_nfce) As List(Of NFe.Classes.Informacoes.Detalhe.det)
        Try
            Return CType(GetType(cls_nfce).GetMethod("ProdutosCupomFiscal", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(nfce, Nothing),
                         List(Of NFe.Classes.Informacoes.Detalhe.det))
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    ''' <summary>
    ''' A delivery order whose delivery fee (5,00) sits in the service of its line, as DeliveryAlteraTaxaEntregaFixa writes it:
    ''' the NFC-e's items carry the fee as the delivery service item (product 9998), so they add up to what is paid.
    ''' </summary>
    <Fact>
    Public Sub NfceDelivery_TaxaDeEntregaViraItemDeServico()
        ambiente.Consulta("INSERT INTO gw_produto (codigo, idloja, descricao, texto_fiscal, valor_venda, und_venda, und_compra, codigo_ncm, cfop_dentro, grupo_fiscal, origem_produto, " &
                          "excluido, desativado, tempo, datahora, ecf_iptt, pizza, montagem, loja_virtual, dias_vencimento) " &
                          "VALUES (9998, @p0, 'TAXA DE ENTREGA', 'TAXA DE ENTREGA', 0, 'UN', 'UN', '22021000', '5102', 'BEBIDAS', '0', 0, 0, '0', NOW(), 'T', '0', '0', '0', '0')",
                          AmbienteFiscal.Loja)
        ambiente.Consulta("INSERT INTO gw_vendas (idloja, numero_pedido, mesa, modulo, codigo_produto, descricao_produto, quantidade, valor_unitario, subtotal, total, total_com_servico, " &
                          "servico, sem_servico, desconto, acrescimo, principal_id, montagem_id, obrigatorio_id, adicionais_id, excluido, baixa, cpf_cnpj, nome_completo_cliente) " &
                          "VALUES (@p0, 651, 0, 'DELIVERY', @p1, 'REFRIGERANTE', 2, 6.5, 13, 13, 18, 5, 0, 0, 0, 0, 0, 0, 0, 0, 0, '', '')",
                          AmbienteFiscal.Loja, Produto)
        Dim nfce = NovaNfce(651, ModuloVenda.DELIVERY)

        Dim produtos = Itens(nfce)

        Assert.Equal({CStr(Produto), "9998"}, produtos.Select(Function(d) d.prod.cProd))
        Assert.Equal(18D, produtos.Sum(Function(d) d.prod.vProd))
    End Sub

    ''' <summary>
    ''' A product of a fiscal group with ICMS 20 (base reduced by 50 %, rate 18 %): on its 13,00 the NFC-e's ICMS is taken
    ''' on the reduced base of 6,50.
    ''' </summary>
    <Fact>
    Public Sub NfceIcms20_ImpostoSobreABaseReduzida()
        Dim grupo As New GwCadastro.cls_grupo_fiscal With {.IdLoja = AmbienteFiscal.Loja, .Categoria = "REDUZIDO", .DocumentoFiscal = 1,
            .GrupoIcmsTexto = "20=Com redução de base de cálculo", .Icms20_pRedBC = 50, .Icms20_pICMS = 18, .GrupoPisTexto = "01=Operação Tributável",
            .Pis_pPIS = 0.65, .GrupoCofinsTexto = "01=Operação Tributável", .Cofins_pCOFINS = 3}
        grupo.Gravar()
        ambiente.Consulta("UPDATE gw_produto SET grupo_fiscal='REDUZIDO' WHERE codigo=@p0 AND idloja=@p1", Produto, AmbienteFiscal.Loja)
        GravaVendaPaga(661, 2, 20)

        Dim icms = Itens(NovaNfce(661, ModuloVenda.BALCAO))(0).imposto.ICMS.TipoICMS

        Assert.Equal(6.5D, icms.vBC)
        Assert.Equal(1.17D, icms.vICMS)
    End Sub

End Class
