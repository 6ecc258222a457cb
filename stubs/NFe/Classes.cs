// Stand-in for the NFe.Classes / DFe.Classes object model: one class per NF-e layout group, properties named after the
// layout's tags so that XmlSerializer writes the layout XML.
using System;
using System.Collections.Generic;
using System.Xml.Serialization;

namespace DFe.Classes.Entidades
{
    public enum Estado
    {
        [XmlEnum("12")] AC = 12, [XmlEnum("27")] AL = 27, [XmlEnum("16")] AP = 16, [XmlEnum("13")] AM = 13, [XmlEnum("29")] BA = 29,
        [XmlEnum("23")] CE = 23, [XmlEnum("53")] DF = 53, [XmlEnum("32")] ES = 32, [XmlEnum("52")] GO = 52, [XmlEnum("21")] MA = 21,
        [XmlEnum("51")] MT = 51, [XmlEnum("50")] MS = 50, [XmlEnum("31")] MG = 31, [XmlEnum("15")] PA = 15, [XmlEnum("25")] PB = 25,
        [XmlEnum("41")] PR = 41, [XmlEnum("26")] PE = 26, [XmlEnum("22")] PI = 22, [XmlEnum("33")] RJ = 33, [XmlEnum("24")] RN = 24,
        [XmlEnum("43")] RS = 43, [XmlEnum("11")] RO = 11, [XmlEnum("14")] RR = 14, [XmlEnum("42")] SC = 42, [XmlEnum("35")] SP = 35,
        [XmlEnum("28")] SE = 28, [XmlEnum("17")] TO = 17, [XmlEnum("91")] AN = 91, [XmlEnum("99")] EX = 99
    }
}

namespace DFe.Classes.Flags
{
    public enum ModeloDocumento { [XmlEnum("55")] NFe = 55, [XmlEnum("65")] NFCe = 65, [XmlEnum("59")] SAT = 59 }
    public enum TipoAmbiente { [XmlEnum("1")] Producao = 1, [XmlEnum("2")] Homologacao = 2 }
    public enum VersaoServico { Versao100, Versao200, Versao310, Versao400 }
}

namespace NFe.Classes.Protocolo
{
    using DFe.Classes.Flags;

    public class infProt
    {
        [XmlAttribute] public string Id { get; set; }
        public TipoAmbiente tpAmb { get; set; }
        public string verAplic { get; set; }
        public string chNFe { get; set; }
        public DateTime dhRecbto { get; set; }
        public string nProt { get; set; }
        public string digVal { get; set; }
        public int cStat { get; set; }
        public string xMotivo { get; set; }
    }

    public class protNFe
    {
        [XmlAttribute] public string versao { get; set; } = "4.00";
        public infProt infProt { get; set; }
    }
}

namespace NFe.Classes.Informacoes.Identificacao.Tipos
{
    public enum VersaoQrCode { QrCodeVersao1 = 1, QrCodeVersao2 = 2 }
    public enum TipoUrlConsultaPublica { UrlQrCode = 0, UrlConsultaPorChave = 1 }
}

namespace NFe.Classes.Informacoes.Identificacao
{
    using DFe.Classes.Entidades;
    using DFe.Classes.Flags;

    public class NFref
    {
        public string refNFe { get; set; }
    }

    public class ide
    {
        public Estado cUF { get; set; }
        public string cNF { get; set; }
        public string natOp { get; set; }
        public ModeloDocumento mod { get; set; }
        public int serie { get; set; }
        public long nNF { get; set; }
        [XmlIgnore] public DateTimeOffset dhEmi { get; set; }
        [XmlElement("dhEmi")] public string ProxydhEmi { get { return dhEmi.ToString("yyyy-MM-dd'T'HH:mm:sszzz"); } set { dhEmi = DateTimeOffset.Parse(value); } }
        [XmlIgnore] public DateTimeOffset? dhSaiEnt { get; set; }
        [XmlElement("dhSaiEnt")] public string ProxydhSaiEnt { get { return dhSaiEnt.HasValue ? dhSaiEnt.Value.ToString("yyyy-MM-dd'T'HH:mm:sszzz") : null; } set { dhSaiEnt = string.IsNullOrEmpty(value) ? (DateTimeOffset?)null : DateTimeOffset.Parse(value); } }
        public int tpNF { get; set; }
        public int idDest { get; set; }
        public long cMunFG { get; set; }
        public int tpImp { get; set; }
        public int tpEmis { get; set; }
        public int cDV { get; set; }
        public TipoAmbiente tpAmb { get; set; }
        public int finNFe { get; set; }
        public int indFinal { get; set; }
        public int indPres { get; set; }
        public int procEmi { get; set; }
        public string verProc { get; set; }
        [XmlElement("NFref")] public List<NFref> NFref { get; set; }
    }
}

namespace NFe.Classes.Informacoes.Emitente
{
    public enum CRT { [XmlEnum("1")] SimplesNacional = 1, [XmlEnum("2")] SimplesNacionalExcessoSublimite = 2, [XmlEnum("3")] RegimeNormal = 3 }

    public class enderEmit
    {
        public string xLgr { get; set; }
        public string nro { get; set; }
        public string xCpl { get; set; }
        public string xBairro { get; set; }
        public long cMun { get; set; }
        public string xMun { get; set; }
        public string UF { get; set; }
        public string CEP { get; set; }
        public int? cPais { get; set; }
        public string xPais { get; set; }
        public long? fone { get; set; }
    }

    public class emit
    {
        public string CNPJ { get; set; }
        public string CPF { get; set; }
        public string xNome { get; set; }
        public string xFant { get; set; }
        public enderEmit enderEmit { get; set; }
        public string IE { get; set; }
        public string IEST { get; set; }
        public string IM { get; set; }
        public string CNAE { get; set; }
        public CRT CRT { get; set; }
    }
}

namespace NFe.Classes.Informacoes.Destinatario
{
    public enum indIEDest { [XmlEnum("1")] ContribuinteICMS = 1, [XmlEnum("2")] Isento = 2, [XmlEnum("9")] NaoContribuinte = 9 }

    public class enderDest
    {
        public string xLgr { get; set; }
        public string nro { get; set; }
        public string xCpl { get; set; }
        public string xBairro { get; set; }
        public long cMun { get; set; }
        public string xMun { get; set; }
        public string UF { get; set; }
        public string CEP { get; set; }
        public int? cPais { get; set; }
        public string xPais { get; set; }
        public long? fone { get; set; }
    }

    public partial class dest
    {
        public string CNPJ { get; set; }
        public string CPF { get; set; }
        public string xNome { get; set; }
        public enderDest enderDest { get; set; }
        public indIEDest indIEDest { get; set; } = indIEDest.NaoContribuinte;
        public string IE { get; set; }
        public string email { get; set; }
    }
}

namespace NFe.Classes.Informacoes.Detalhe
{
    using global::NFe.Classes.Informacoes.Detalhe.Tributacao;

    public enum IndicadorTotal { [XmlEnum("0")] ValorDoItemNaoCompoeTotalNF = 0, [XmlEnum("1")] ValorDoItemCompoeTotalNF = 1 }

    public class prod
    {
        public string cProd { get; set; }
        public string cEAN { get; set; }
        public string xProd { get; set; }
        public string NCM { get; set; }
        public string CEST { get; set; }
        public string CFOP { get; set; }
        public string uCom { get; set; }
        public decimal qCom { get; set; }
        public decimal vUnCom { get; set; }
        public decimal vProd { get; set; }
        public string cEANTrib { get; set; }
        public string uTrib { get; set; }
        public decimal qTrib { get; set; }
        public decimal vUnTrib { get; set; }
        public decimal? vFrete { get; set; }
        public decimal? vSeg { get; set; }
        public decimal? vDesc { get; set; }
        public decimal? vOutro { get; set; }
        public IndicadorTotal indTot { get; set; } = IndicadorTotal.ValorDoItemCompoeTotalNF;
        /// <summary>
        /// FuncoesXml in this stub never calls these ShouldSerialize methods; it skips null values
        /// on its own, so the output matches XmlSerializer, which does call them.
        /// </summary>
        public bool ShouldSerializevFrete() { return vFrete.HasValue; }
        public bool ShouldSerializevSeg() { return vSeg.HasValue; }
        public bool ShouldSerializevDesc() { return vDesc.HasValue; }
        public bool ShouldSerializevOutro() { return vOutro.HasValue; }
    }

    public class det
    {
        [XmlAttribute] public int nItem { get; set; }
        public prod prod { get; set; }
        public imposto imposto { get; set; }
        public string infAdProd { get; set; }
    }
}
