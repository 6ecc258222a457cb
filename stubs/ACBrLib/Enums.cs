// Stand-in for the enumerations of ACBrLib.Core.DFe, ACBrLib.Core.NFe and ACBrLib.NFe; values are the codes of the NF-e layout.
namespace ACBrLib.Core.DFe
{
    public enum TipoAmbiente { taProducao = 1, taHomologacao = 2 }

    /// <summary>Ordinal position; the layout's tpEmis code is the value plus one (teOffLine gives 9).</summary>
    public enum TipoEmissao { teNormal = 0, teContingencia = 1, teSCAN = 2, teDPEC = 3, teFSDA = 4, teSVCAN = 5, teSVCRS = 6, teSVCSP = 7, teOffLine = 8 }

    public enum SSLType { LT_all = 0, LT_SSLv2 = 1, LT_SSLv3 = 2, LT_TLSv1 = 3, LT_TLSv1_1 = 4, LT_TLSv1_2 = 5, LT_SSHv2 = 6 }
    public enum SSLCryptLib { cryNone = 0, cryOpenSSL = 1, cryCapicom = 2, cryWinCrypt = 3 }
    public enum SSLHttpLib { httpNone = 0, httpWinINet = 1, httpWinHttp = 2, httpOpenSSL = 3, httpIndy = 4 }
    public enum SSLXmlSignLib { xsNone = 0, xsXmlSec = 1, xsMsXml = 2, xsMsXmlCapicom = 3, xsLibXml2 = 4 }

    public enum IndicadorIE { inContribuinte = 1, inIsento = 2, inNaoContribuinte = 9 }

    public enum CSTCofins { cof01 = 1, cof02 = 2, cof03 = 3, cof04 = 4, cof05 = 5, cof06 = 6, cof07 = 7, cof08 = 8, cof09 = 9, cof49 = 49, cof50 = 50, cof99 = 99 }

    public enum SituacaoDFe { sdAutorizada = 1, sdDenegada = 2, sdCancelada = 3, sdEncerrada = 4 }
}

namespace ACBrLib.Core.NFe
{
    public enum ModeloNFe { moNFe = 55, moNFCe = 65, mdNFe = 55, mdNFCe = 65 }
    public enum CRT { crtSimplesNacional = 1, crtSimplesExcessoReceita = 2, crtRegimeNormal = 3 }
    public enum TipoNFe { tnEntrada = 0, tnSaida = 1 }
    public enum TagNT2018005 { tntNaoEnviar = 0, tntUsar = 1, tntSempre = 2 }
    public enum VersaoNFe { ve200 = 0, ve300 = 1, ve310 = 2, ve400 = 3 }
    /// <summary>Print layout; the layout's tpImp code is the value.</summary>
    public enum TipoDANFE { tiSemGeracao = 0, tiDANFe_Retrato = 1, tiDANFe_Paisagem = 2, tiSimplificado = 3, tiDANFe_NFCe = 4, tiMsgEletronica = 5, tdRetrato = 1, tdPaisagem = 2 }
    public enum TipoRelatorioBobina { trbPadraoGerencial = 0, trbResumido = 1 }
}

namespace ACBrLib.NFe
{
    public enum ConsumidorFinal { cfNao = 0, cfConsumidorFinal = 1 }
    public enum FinalidadeNFe { fnNormal = 1, fnComplementar = 2, fnAjuste = 3, fnDevolucao = 4 }
    public enum DestinoOperacao { doInterna = 1, doInterestadual = 2, doExterior = 3 }
    public enum PresencaComprador { pcNao = 0, pcPresencial = 1, pcInternet = 2, pcTeleatendimento = 3, pcEntregaDomicilio = 4, pcPresencialForaEstabelecimento = 5, pcOutros = 9 }
    public enum ProcessoEmissao { peAplicativoContribuinte = 0, peAvulsaFisco = 1, peAvulsaContribuinte = 2, peContribuinteAplicativoFisco = 3 }
    public enum IndIntermed { iiSemIntermediador = 0, iiOperacaoComIntermediador = 1 }
    public enum TipoRef { nfe = 0, nf = 1, nfp = 2, cte = 3, ecf = 4, cfe = 5 }

    public enum CSTIcms { cst00 = 0, cst10 = 10, cst20 = 20, cst30 = 30, cst40 = 40, cst41 = 41, cst50 = 50, cst51 = 51, cst60 = 60, cst70 = 70, cst90 = 90 }
    public enum CSOSNIcms { csosnVazio = 0, csosn101 = 101, csosn102 = 102, csosn103 = 103, csosn201 = 201, csosn202 = 202, csosn203 = 203, csosn300 = 300, csosn400 = 400, csosn500 = 500, csosn900 = 900 }
    public enum CSTIPI { ipi00 = 0, ipi01 = 1, ipi02 = 2, ipi03 = 3, ipi04 = 4, ipi05 = 5, ipi49 = 49, ipi50 = 50, ipi51 = 51, ipi52 = 52, ipi53 = 53, ipi54 = 54, ipi55 = 55, ipi99 = 99 }
    public enum CSTPIS { pis01 = 1, pis02 = 2, pis03 = 3, pis04 = 4, pis05 = 5, pis06 = 6, pis07 = 7, pis08 = 8, pis09 = 9, pis49 = 49, pis50 = 50, pis99 = 99 }
    public enum DeterminacaoBaseIcms { dbiMargemValorAgregado = 0, dbiPauta = 1, dbiPrecoTabelado = 2, dbiValorOperacao = 3, dbiNenhum = -1 }
    public enum DeterminacaoBaseIcmsST { dbisPrecoTabelado = 0, dbisListaNegativa = 1, dbisListaPositiva = 2, dbisListaNeutra = 3, dbisMargemValorAgregado = 4, dbisPauta = 5 }
    public enum MotivoDesoneracaoICMS
    {
        TaxisMotDesICMS = 1, TransporteMotDesICMS = 3, ProdutorAgropecuarioMotDesICMS = 4, FrotistaLocadoraMotDesICMS = 5,
        DeficienciaVisualMotDesICMS = 6, ProdutoFarmaciaMotDesICMS = 7, OrgaoFomentoMotDesICMS = 8, OutrosmotDesICMS = 9,
        ZonaFrancaMotDesICMS = 10, ComercializacaoConsumidorFinalMotDesICMS = 11, SUFRAMADesICMS = 16, OrgaoDeomentoMotDesICMS = 90
    }
    public enum IndEscala { ieNulo = 0, ieRelevante = 1, ieNaoRelevante = 2 }
    public enum IndicadorTotal { itNaoSomaTotalNFe = 0, itSomaTotalNFe = 1 }
    public enum FormaPagamento
    {
        fpDinheiro = 1, fpCheque = 2, fpCartaoCredito = 3, fpCartaoDebito = 4, fpCreditoLoja = 5, fpValeAlimentacao = 10, fpValeRefeicao = 11,
        fpValePresente = 12, fpValeCombustivel = 13, fpBoletoBancario = 15, fpDepositoBancario = 16, fpPagamentoInstantaneo = 17,
        fpTransfBancario = 18, fpProgramaFidelidade = 19, fpSemPagamento = 90, fpOutro = 99
    }
    public enum IndicadorPagamento { ipNenhum = -1, ipVista = 0, ipPrazo = 1, ipOutras = 2 }
    public enum TpIntegra { tiNaoInformado = 0, tiPagIntegrado = 1, tiPagNaoIntegrado = 2 }
    public enum ModalidadeFrete { mfContaEmitente = 0, mfContaDestinatario = 1, mfContaTerceiros = 2, mfProprioRemetente = 3, mfProprioDestinatario = 4, mfSemFrete = 9 }

    /// <summary>Event types; the value is the layout's tpEvento code.</summary>
    public enum TipoEventoNFe
    {
        teCCe = 110110, teCancelamento = 110111,
        teConfirmacaoOperacao = 210200, teCienciaOperacao = 210210, teDesconhecimentoOperacao = 210220, teOperacaoNaoRealizada = 210240,
        teConfirmacao = 210200, teCiencia = 210210, teDesconhecimento = 210220, teNaoRealizada = 210240
    }
}
