// Stand-in for the tax, total, transport, payment and supplementary groups of the NFe.Classes object model.
using System;
using System.Collections.Generic;
using System.Xml.Serialization;
using global::NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual;
using global::NFe.Classes.Informacoes.Detalhe.Tributacao.Federal;

namespace NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos
{
    /// <summary>ICMS tax situation codes (CST) in the library's order: the code's literal values are these positions.</summary>
    public enum Csticms { Cst00, Cst10, CstPart10, Cst20, Cst30, Cst40, Cst41, CstRep41, Cst50, Cst51, Cst60, CstRep60, Cst70, Cst90, CstPart90 }

    /// <summary>Base of the ICMS groups; the element name is the concrete class name (ICMS00, ICMSSN102 ...).</summary>
    public abstract class ICMSBasico
    {
        /// <summary>
        /// Each field here is a nullable number on the base, so any concrete group can carry any of
        /// them. In the library, each concrete group declares only its own fields, and orig and CST
        /// are enums (OrigemMercadoria, Csticms) rather than int.
        /// </summary>
        public int? orig { get; set; }
        public int? CST { get; set; }
        public int? CSOSN { get; set; }
        public int? modBC { get; set; }
        public decimal? pRedBC { get; set; }
        public decimal? vBC { get; set; }
        public decimal? pICMS { get; set; }
        public decimal? vICMS { get; set; }
        public decimal? vBCFCP { get; set; }
        public decimal? pFCP { get; set; }
        public decimal? vFCP { get; set; }
        public int? modBCST { get; set; }
        public decimal? pMVAST { get; set; }
        public decimal? pRedBCST { get; set; }
        public decimal? vBCST { get; set; }
        public decimal? pICMSST { get; set; }
        public decimal? vICMSST { get; set; }
        public decimal? vBCFCPST { get; set; }
        public decimal? pFCPST { get; set; }
        public decimal? vFCPST { get; set; }
        public decimal? vBCSTRet { get; set; }
        public decimal? pST { get; set; }
        public decimal? vICMSSTRet { get; set; }
        public decimal? vICMSDeson { get; set; }
        public int? motDesICMS { get; set; }
        public decimal? pCredSN { get; set; }
        public decimal? vCredICMSSN { get; set; }
    }
}

namespace NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual
{
    using global::NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos;

    public class ICMS00 : ICMSBasico { }
    public class ICMS10 : ICMSBasico { }
    public class ICMS20 : ICMSBasico { }
    public class ICMS30 : ICMSBasico { }
    public class ICMS40 : ICMSBasico { }
    public class ICMS51 : ICMSBasico { }
    public class ICMS60 : ICMSBasico { }
    public class ICMS70 : ICMSBasico { }
    public class ICMS90 : ICMSBasico { }
    public class ICMSSN101 : ICMSBasico { }
    public class ICMSSN102 : ICMSBasico { }
    public class ICMSSN201 : ICMSBasico { }
    public class ICMSSN202 : ICMSBasico { }
    public class ICMSSN500 : ICMSBasico { }
    public class ICMSSN900 : ICMSBasico { }

    public class ICMS
    {
        public ICMSBasico TipoICMS { get; set; }
    }
}

namespace NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos
{
    public abstract class PISBasico
    {
        /// <summary>
        /// CST is an int here, and every PIS group inherits all six fields. In the library, CST is
        /// the CSTPIS enum and each PIS group declares only its own fields (COFINS likewise, with
        /// CSTCOFINS).
        /// </summary>
        public int? CST { get; set; }
        public decimal? vBC { get; set; }
        public decimal? pPIS { get; set; }
        public decimal? qBCProd { get; set; }
        public decimal? vAliqProd { get; set; }
        public decimal? vPIS { get; set; }
    }

    public abstract class COFINSBasico
    {
        public int? CST { get; set; }
        public decimal? vBC { get; set; }
        public decimal? pCOFINS { get; set; }
        public decimal? qBCProd { get; set; }
        public decimal? vAliqProd { get; set; }
        public decimal? vCOFINS { get; set; }
    }
}

namespace NFe.Classes.Informacoes.Detalhe.Tributacao.Federal
{
    using global::NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos;

    public class PISAliq : PISBasico { }
    public class PISOutr : PISBasico { }
    public class PISQtde : PISBasico { }
    public class PISNT : PISBasico { }
    public class COFINSAliq : COFINSBasico { }
    public class COFINSOutr : COFINSBasico { }
    public class COFINSQtde : COFINSBasico { }
    public class COFINSNT : COFINSBasico { }
    public class PISST : PISBasico { }
    public class COFINSST : COFINSBasico { }

    public class PIS { public PISBasico TipoPIS { get; set; } }
    public class COFINS { public COFINSBasico TipoCOFINS { get; set; } }
}

namespace NFe.Classes.Informacoes.Detalhe.Tributacao
{
    /// <summary>
    /// This holds only the ICMS, PIS and COFINS groups, while the library's imposto also has groups
    /// such as IPI, II and ISSQN.
    /// </summary>
    public class imposto
    {
        public decimal? vTotTrib { get; set; }
        public ICMS ICMS { get; set; }
        public PIS PIS { get; set; }
        public COFINS COFINS { get; set; }
    }
}

namespace NFe.Classes.Informacoes.Total
{
    public class ICMSTot
    {
        public decimal vBC { get; set; }
        public decimal vICMS { get; set; }
        public decimal vICMSDeson { get; set; }
        public decimal? vFCPUFDest { get; set; }
        public decimal? vICMSUFDest { get; set; }
        public decimal? vICMSUFRemet { get; set; }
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

    public class total { public ICMSTot ICMSTot { get; set; } }
}

namespace NFe.Classes.Informacoes.Transporte
{
    public enum ModalidadeFrete { mfContaEmitente = 0, mfContaDestinatario = 1, mfContaTerceiros = 2, mfProprioContaRemente = 3, mfProprioContaDestinatario = 4, mfSemFrete = 9 }
    public class transp { public ModalidadeFrete modFrete { get; set; } = ModalidadeFrete.mfSemFrete; }
}

namespace NFe.Classes.Informacoes.Pagamento.Tipos
{
    public enum FormaPagamento
    {
        fpDinheiro = 1, fpCheque = 2, fpCartaoCredito = 3, fpCartaoDebito = 4, fpCreditoLoja = 5, fpValeAlimentacao = 10, fpValeRefeicao = 11,
        fpValePresente = 12, fpValeCombustivel = 13, fpBoletoBancario = 15, fpDepositoBancario = 16, fpPagamentoInstantaneoPIX = 17,
        fpSemPagamento = 90, fpOutro = 99
    }
    public enum TipoIntegracaoPagamento { TipNaoInformado = 0, TipIntegradoAutomacao = 1, TipNaoIntegrado = 2 }
}

namespace NFe.Classes.Informacoes.Pagamento
{
    using global::NFe.Classes.Informacoes.Pagamento.Tipos;

    public class card
    {
        public TipoIntegracaoPagamento? tpIntegra { get; set; }
        public string CNPJ { get; set; }
        public string tBand { get; set; }
        public string cAut { get; set; }
    }

    public class detPag
    {
        public int? indPag { get; set; }
        public FormaPagamento tPag { get; set; }
        public string xPag { get; set; }
        public decimal vPag { get; set; }
        public card card { get; set; }
    }

    public class pag
    {
        [XmlElement("detPag")] public List<detPag> detPag { get; set; }
        public decimal? vTroco { get; set; }
    }
}

namespace NFe.Classes.Informacoes.Observacoes
{
    public class infAdic
    {
        public string infAdFisco { get; set; }
        public string infCpl { get; set; }
    }
}

namespace Shared.NFe.Classes.Informacoes.InfRespTec
{
    public class infRespTec
    {
        public string CNPJ { get; set; }
        public string xContato { get; set; }
        public string email { get; set; }
        public string fone { get; set; }
        [XmlIgnore] public int idCSRT { get; set; }
        [XmlElement("idCSRT")] public string ProxyidCSRT { get; set; }
        public string hashCSRT { get; set; }
    }
}

namespace NFe.Classes.Informacoes
{
    using global::NFe.Classes.Informacoes.Destinatario;
    using global::NFe.Classes.Informacoes.Detalhe;
    using global::NFe.Classes.Informacoes.Emitente;
    using global::NFe.Classes.Informacoes.Identificacao;
    using global::NFe.Classes.Informacoes.Observacoes;
    using global::NFe.Classes.Informacoes.Pagamento;
    using global::NFe.Classes.Informacoes.Total;
    using global::NFe.Classes.Informacoes.Transporte;

    /// <summary>
    /// This holds fewer groups than the library's infNFe, which also has cobr, retirada, entrega,
    /// autXML, exporta and compra, among others.
    /// </summary>
    public class infNFe
    {
        [XmlAttribute] public string versao { get; set; } = "4.00";
        [XmlAttribute] public string Id { get; set; }
        public ide ide { get; set; }
        public emit emit { get; set; }
        public dest dest { get; set; }
        [XmlElement("det")] public List<det> det { get; set; } = new List<det>();
        public total total { get; set; }
        public transp transp { get; set; }
        [XmlElement("pag")] public List<pag> pag { get; set; }
        public infAdic infAdic { get; set; }
        public Shared.NFe.Classes.Informacoes.InfRespTec.infRespTec infRespTec { get; set; }
    }
}

namespace NFe.Classes
{
    using global::NFe.Classes.Informacoes;
    using global::NFe.Classes.Protocolo;

    public class infNFeSupl
    {
        public string qrCode { get; set; }
        public string urlChave { get; set; }
    }

    [XmlRoot("NFe", Namespace = "http://www.portalfiscal.inf.br/nfe")]
    public class NFe
    {
        public infNFe infNFe { get; set; }
        public infNFeSupl infNFeSupl { get; set; }
    }

    [XmlRoot("nfeProc", Namespace = "http://www.portalfiscal.inf.br/nfe")]
    public class nfeProc
    {
        [XmlAttribute] public string versao { get; set; } = "4.00";
        public NFe NFe { get; set; }
        public protNFe protNFe { get; set; }
    }
}
