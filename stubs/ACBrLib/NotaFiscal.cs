// Stand-in for the ACBrLib.NFe document objects (NotaFiscal and its groups), with the members the suite's callers use.
using System;
using System.Collections.Generic;
using ACBrLib.Core.DFe;
using ACBrLib.Core.NFe;

namespace ACBrLib.Core.DFe
{
    /// <summary>A CNPJ/CPF allowed to download the document's XML (autXML group).</summary>
    public class AutXML
    {
        public string CNPJCPF { get; set; }
    }
}

namespace ACBrLib.NFe
{
    public class InfNFe
    {
        /// <summary>"NFe" followed by the 44-digit access key; set when the note is loaded into the library.</summary>
        public string ID { get; set; } = "";
        public string Versao { get; set; } = "4.00";
    }

    public class NFRef
    {
        public TipoRef Tipo { get; set; }
        public string refNFe { get; set; }
    }

    public class IdentificacaoNFe
    {
        public int cUF { get; set; }
        public int cNF { get; set; }
        public string natOp { get; set; } = "";
        public ModeloNFe modelo { get; set; } = ModeloNFe.moNFe;
        public int Serie { get; set; }
        public int nNF { get; set; }
        public DateTime dhEmi { get; set; }
        public DateTime? dhSaiEnt { get; set; }
        public TipoNFe tpNF { get; set; } = TipoNFe.tnSaida;
        public DestinoOperacao idDest { get; set; } = DestinoOperacao.doInterna;
        public int cMunFG { get; set; }
        public TipoDANFE tpImp { get; set; } = TipoDANFE.tiDANFe_Retrato;
        public TipoEmissao tpEmis { get; set; } = TipoEmissao.teNormal;
        public int cDV { get; set; }
        public TipoAmbiente tpAmb { get; set; } = TipoAmbiente.taProducao;
        public FinalidadeNFe finNFe { get; set; } = FinalidadeNFe.fnNormal;
        public ConsumidorFinal indFinal { get; set; } = ConsumidorFinal.cfNao;
        public PresencaComprador indPres { get; set; } = PresencaComprador.pcPresencial;
        public IndIntermed indIntermed { get; set; } = IndIntermed.iiSemIntermediador;
        public ProcessoEmissao procEmi { get; set; } = ProcessoEmissao.peAplicativoContribuinte;
        public string verProc { get; set; } = "";
        public DateTime dhCont { get; set; }
        public string xJust { get; set; } = "";
        public List<NFRef> NFref { get; } = new List<NFRef>();
    }

    /// <summary>Address and identity fields shared by issuer and recipient.</summary>
    public abstract class PessoaNFe
    {
        public string CNPJCPF { get; set; } = "";
        public string xNome { get; set; } = "";
        public string xLgr { get; set; } = "";
        public string nro { get; set; } = "";
        public string xCpl { get; set; } = "";
        public string xBairro { get; set; } = "";
        public long cMun { get; set; }
        public string xMun { get; set; } = "";
        public string UF { get; set; } = "";
        public string CEP { get; set; } = "";
        public int cPais { get; set; } = 1058;
        public string xPais { get; set; } = "BRASIL";
        public string Fone { get; set; } = "";
        public string IE { get; set; } = "";
    }

    public class EmitenteNFe : PessoaNFe
    {
        public string xFant { get; set; } = "";
        public string IEST { get; set; } = "";
        public string IM { get; set; } = "";
        public string CNAE { get; set; } = "";
        public CRT CRT { get; set; } = CRT.crtSimplesNacional;
        /// <summary>State code of the issuer (first two digits of the access key).</summary>
        public int cUF { get; set; }
    }

    public class DestinatarioNFe : PessoaNFe
    {
        public string idEstrangeiro { get; set; } = "";
        public IndicadorIE indIEDest { get; set; } = IndicadorIE.inNaoContribuinte;
        public string ISUF { get; set; } = "";
        public string IM { get; set; } = "";
        public string Email { get; set; } = "";
    }

    public class ICMSProduto
    {
        public int orig { get; set; }
        public CSTIcms CST { get; set; } = CSTIcms.cst00;
        public CSOSNIcms CSOSN { get; set; } = CSOSNIcms.csosnVazio;
        public DeterminacaoBaseIcms modBC { get; set; } = DeterminacaoBaseIcms.dbiValorOperacao;
        public decimal pRedBC { get; set; }
        public decimal vBC { get; set; }
        public decimal pICMS { get; set; }
        public decimal vICMS { get; set; }
        public decimal vICMSOp { get; set; }
        public decimal pDif { get; set; }
        public decimal vICMSDif { get; set; }
        public decimal vBCFCP { get; set; }
        public decimal pFCP { get; set; }
        public decimal? vFCP { get; set; }
        public DeterminacaoBaseIcmsST modBCST { get; set; } = DeterminacaoBaseIcmsST.dbisMargemValorAgregado;
        public decimal pMVAST { get; set; }
        public decimal pRedBCST { get; set; }
        public decimal vBCST { get; set; }
        public decimal pICMSST { get; set; }
        public decimal vICMSST { get; set; }
        public decimal vBCFCPST { get; set; }
        public decimal pFCPST { get; set; }
        public decimal? vFCPST { get; set; }
        public decimal? vFCPSTRet { get; set; }
        public decimal? vICMSDeson { get; set; }
        public MotivoDesoneracaoICMS? motDesICMS { get; set; }
        public decimal pCredSN { get; set; }
        public decimal vCredICMSSN { get; set; }
    }

    public class IPIProduto
    {
        public CSTIPI CST { get; set; } = CSTIPI.ipi99;
        public string clEnq { get; set; } = "";
        public string CNPJProd { get; set; } = "";
        public string cSelo { get; set; } = "";
        public int qSelo { get; set; }
        public int cEnq { get; set; } = 999;
        public decimal vBC { get; set; }
        public decimal pIPI { get; set; }
        public decimal vIPI { get; set; }
        /// <summary>True once a caller fills the group; an untouched IPI group is not written.</summary>
        internal bool Informado { get { return vBC != 0 || vIPI != 0 || pIPI != 0 || CST != CSTIPI.ipi99; } }
    }

    public class PISProduto
    {
        public CSTPIS CST { get; set; } = CSTPIS.pis99;
        public decimal vBC { get; set; }
        public decimal pPIS { get; set; }
        public decimal vPIS { get; set; }
    }

    public class COFINSProduto
    {
        public CSTCofins CST { get; set; } = CSTCofins.cof99;
        public decimal vBC { get; set; }
        public decimal pCOFINS { get; set; }
        public decimal vCOFINS { get; set; }
    }

    public class ProdutoNFe
    {
        public int nItem { get; set; }
        public string cProd { get; set; } = "";
        public string cEAN { get; set; } = "SEM GTIN";
        public string xProd { get; set; } = "";
        public string NCM { get; set; } = "";
        public string CEST { get; set; } = "";
        public IndEscala indEscala { get; set; } = IndEscala.ieNulo;
        public string CNPJFab { get; set; } = "";
        public string cBenef { get; set; } = "";
        public string CFOP { get; set; } = "";
        public string uCom { get; set; } = "";
        public decimal qCom { get; set; }
        public decimal vUnCom { get; set; }
        public decimal vProd { get; set; }
        public string cEANTrib { get; set; } = "SEM GTIN";
        public string uTrib { get; set; } = "";
        public decimal qTrib { get; set; }
        public decimal vUnTrib { get; set; }
        public decimal vFrete { get; set; }
        public decimal vSeg { get; set; }
        public decimal vDesc { get; set; }
        public decimal vOutro { get; set; }
        public IndicadorTotal indTot { get; set; } = IndicadorTotal.itSomaTotalNFe;
        public string xPed { get; set; } = "";
        public int nItemPed { get; set; }
        public decimal? vTotTrib { get; set; }
        public decimal pDevol { get; set; }
        public decimal? vIPIDevol { get; set; }
        public string infAdProd { get; set; } = "";
        public ICMSProduto ICMS { get; } = new ICMSProduto();
        public IPIProduto IPI { get; } = new IPIProduto();
        public PISProduto PIS { get; } = new PISProduto();
        public COFINSProduto COFINS { get; } = new COFINSProduto();
    }

    public class TotalNFe
    {
        public decimal vBC { get; set; }
        public decimal vICMS { get; set; }
        public decimal? vICMSDeson { get; set; }
        public decimal? vFCP { get; set; }
        public decimal vBCST { get; set; }
        public decimal vST { get; set; }
        public decimal? vFCPST { get; set; }
        public decimal? vFCPSTRet { get; set; }
        public decimal vProd { get; set; }
        public decimal vFrete { get; set; }
        public decimal vSeg { get; set; }
        public decimal vDesc { get; set; }
        public decimal vII { get; set; }
        public decimal vIPI { get; set; }
        public decimal? vIPIDevol { get; set; }
        public decimal vPIS { get; set; }
        public decimal vCOFINS { get; set; }
        public decimal vOutro { get; set; }
        public decimal vNF { get; set; }
        public decimal? vTotTrib { get; set; }
    }

    public class TransportadorNFe
    {
        public ModalidadeFrete modFrete { get; set; } = ModalidadeFrete.mfSemFrete;
        public string CNPJCPF { get; set; } = "";
        public string xNome { get; set; } = "";
        public string IE { get; set; } = "";
        public string xEnder { get; set; } = "";
        public string xMun { get; set; } = "";
        public string UF { get; set; } = "";
    }

    public class FaturaNFe
    {
        public string nFat { get; set; } = "";
        public decimal vOrig { get; set; }
        public decimal vDesc { get; set; }
        public decimal vLiq { get; set; }
    }

    public class DuplicataNFe
    {
        public string nDup { get; set; } = "";
        public DateTime dVenc { get; set; }
        public decimal vDup { get; set; }
    }

    public class PagamentoNFe
    {
        public IndicadorPagamento indPag { get; set; } = IndicadorPagamento.ipNenhum;
        public FormaPagamento tPag { get; set; } = FormaPagamento.fpDinheiro;
        public string xPag { get; set; } = "";
        public decimal vPag { get; set; }
        public TpIntegra tpIntegra { get; set; } = TpIntegra.tiNaoInformado;
        public string CNPJ { get; set; } = "";
        public string tBand { get; set; } = "";
        public string cAut { get; set; } = "";
        /// <summary>Change given; only the first payment's is written (the layout keeps one vTroco per note).</summary>
        public decimal vTroco { get; set; }
    }

    public class DadosAdicionaisNFe
    {
        public string infAdFisco { get; set; } = "";
        public string infCpl { get; set; } = "";
    }

    public class InfRespTecNFe
    {
        public string CNPJ { get; set; } = "";
        public string xContato { get; set; } = "";
        public string email { get; set; } = "";
        public string fone { get; set; } = "";
    }

    /// <summary>Authorisation data attached once the authority accepts the note (protNFe).</summary>
    public class ProcNFe
    {
        public TipoAmbiente tpAmb { get; set; }
        public string verAplic { get; set; } = "";
        public string chNFe { get; set; } = "";
        public DateTime dhRecbto { get; set; }
        public string nProt { get; set; } = "";
        public string digVal { get; set; } = "";
        public int cStat { get; set; }
        public string xMotivo { get; set; } = "";
    }

    /// <summary>One NF-e / NFC-e as the library holds it.</summary>
    public class NotaFiscal
    {
        public InfNFe InfNFe { get; } = new InfNFe();
        public IdentificacaoNFe Identificacao { get; } = new IdentificacaoNFe();
        public EmitenteNFe Emitente { get; } = new EmitenteNFe();
        public DestinatarioNFe Destinatario { get; } = new DestinatarioNFe();
        public List<AutXML> AutXML { get; } = new List<AutXML>();
        public List<ProdutoNFe> Produtos { get; } = new List<ProdutoNFe>();
        public TotalNFe Total { get; } = new TotalNFe();
        public TransportadorNFe Transportador { get; } = new TransportadorNFe();
        public FaturaNFe Fatura { get; } = new FaturaNFe();
        public List<DuplicataNFe> Duplicatas { get; } = new List<DuplicataNFe>();
        public List<PagamentoNFe> Pagamentos { get; } = new List<PagamentoNFe>();
        public DadosAdicionaisNFe DadosAdicionais { get; } = new DadosAdicionaisNFe();
        public InfRespTecNFe InfRespTec { get; } = new InfRespTecNFe();
        public ProcNFe ProcNFe { get; } = new ProcNFe();

        /// <summary>The note as NF-e layout XML (nfeProc when authorised).</summary>
        public override string ToString() { return NFeXml.Gerar(this, null).ToString(); }
    }
}
