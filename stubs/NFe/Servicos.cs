// Stand-in for NFe.Servicos / NFe.Utils / DFe.Utils / NFe.Danfe.Base / Shared.NFe.Utils: service configuration, the services
// (authorisation, status, cancellation event, number void) answered by the ACBrLib tax-authority stand-in, and XML helpers.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Security.Cryptography;
using System.Text;
using System.Xml.Linq;
using System.Xml.Serialization;
using ACBrLib.Core;
using DFe.Classes.Entidades;
using DFe.Classes.Flags;

namespace DFe.Utils
{
    public enum TipoCertificado { A1Repositorio = 0, A1Arquivo = 1, A3 = 2, A1ByteArray = 3 }

    public class ConfiguracaoCertificado
    {
        public TipoCertificado TipoCertificado { get; set; } = TipoCertificado.A1Arquivo;
        public string Arquivo { get; set; }
        public string Senha { get; set; }
        public string Serial { get; set; }
        public bool ManterDadosEmCache { get; set; }
    }

    /// <summary>Writes the object model as NF-e layout XML: one element per property (tag = property name), lists repeated,
    /// tax groups named after their class, enums as their layout code.</summary>
    public static class FuncoesXml
    {
        private static readonly XNamespace Ns = "http://www.portalfiscal.inf.br/nfe";

        private static string Texto(object v)
        {
            if (v is string) return (string)v;
            if (v is decimal) return ((decimal)v).ToString("0.00########", CultureInfo.InvariantCulture);
            if (v is DateTime) return ((DateTime)v).ToString("yyyy-MM-dd'T'HH:mm:sszzz", CultureInfo.InvariantCulture);
            if (v is DateTimeOffset) return ((DateTimeOffset)v).ToString("yyyy-MM-dd'T'HH:mm:sszzz", CultureInfo.InvariantCulture);
            if (v is Enum)
            {
                var f = v.GetType().GetField(v.ToString());
                var xe = f == null ? null : (XmlEnumAttribute)f.GetCustomAttributes(typeof(XmlEnumAttribute), false).FirstOrDefault();
                return xe != null ? xe.Name : Convert.ToInt32(v).ToString(CultureInfo.InvariantCulture);
            }
            return Convert.ToString(v, CultureInfo.InvariantCulture);
        }

        /// <summary>
        /// Walks public properties by reflection instead of using XmlSerializer, so get-only
        /// properties are written too, whereas XmlSerializer skips non-collection properties
        /// without a public setter.
        /// </summary>
        internal static XElement Elemento(string nome, object obj)
        {
            var e = new XElement(Ns + nome);
            foreach (var p in obj.GetType().GetProperties(BindingFlags.Public | BindingFlags.Instance))
            {
                if (p.GetIndexParameters().Length > 0 || p.GetCustomAttributes(typeof(XmlIgnoreAttribute), true).Any()) continue;
                var v = p.GetValue(obj, null);
                if (v == null) continue;
                var xa = (XmlAttributeAttribute)p.GetCustomAttributes(typeof(XmlAttributeAttribute), true).FirstOrDefault();
                var xel = (XmlElementAttribute)p.GetCustomAttributes(typeof(XmlElementAttribute), true).FirstOrDefault();
                string tag = xel != null && !string.IsNullOrEmpty(xel.ElementName) ? xel.ElementName : p.Name;
                if (xa != null) { e.SetAttributeValue(string.IsNullOrEmpty(xa.AttributeName) ? p.Name : xa.AttributeName, Texto(v)); continue; }
                if (v is string || v.GetType().IsPrimitive || v is decimal || v is Enum || v is DateTime || v is DateTimeOffset) e.Add(new XElement(Ns + tag, Texto(v)));
                else if (v is IEnumerable) { foreach (var x in (IEnumerable)v) e.Add(Elemento(tag, x)); }
                else if (p.Name.StartsWith("Tipo")) e.Add(Elemento(v.GetType().Name, v));
                else e.Add(Elemento(tag, v));
            }
            return e;
        }

        public static string ClasseParaXmlString<T>(T objeto)
        {
            var root = (XmlRootAttribute)typeof(T).GetCustomAttributes(typeof(XmlRootAttribute), false).FirstOrDefault();
            return Elemento(root != null ? root.ElementName : typeof(T).Name, objeto).ToString(SaveOptions.DisableFormatting);
        }

        public static void ClasseParaArquivoXml<T>(T objeto, string arquivo)
        {
            var dir = Path.GetDirectoryName(arquivo);
            if (!string.IsNullOrEmpty(dir) && !Directory.Exists(dir)) Directory.CreateDirectory(dir);
            File.WriteAllText(arquivo, "<?xml version=\"1.0\" encoding=\"UTF-8\"?>" + ClasseParaXmlString(objeto));
        }
    }
}

namespace NFe.Utils
{
    using DFe.Utils;

    public class ConfiguracaoServico
    {
        public ConfiguracaoCertificado Certificado { get; set; } = new ConfiguracaoCertificado();
        public ModeloDocumento ModeloDocumento { get; set; } = ModeloDocumento.NFe;
        public TipoAmbiente tpAmb { get; set; } = TipoAmbiente.Homologacao;
        public int tpEmis { get; set; } = 1;
        public Estado cUF { get; set; }
        public int TimeOut { get; set; } = 30000;
        public string DiretorioSalvarXml { get; set; }
        public string DiretorioSchemas { get; set; }
        public bool SalvarXmlServicos { get; set; }
        public System.Net.SecurityProtocolType ProtocoloDeSeguranca { get; set; }
        public int VersaoNfceAministracaoCSC { get; set; }
        public int VersaoNFeAutorizacao { get; set; }
        public int VersaoNfeConsultaCadastro { get; set; }
        public int VersaoNfeConsultaDest { get; set; }
        public int VersaoNfeConsultaProtocolo { get; set; }
        public int VersaoNFeDistribuicaoDFe { get; set; }
        public int VersaoNfeDownloadNF { get; set; }
        public int VersaoNfeInutilizacao { get; set; }
        public int VersaoNfeRecepcao { get; set; }
        public int VersaoNFeRetAutorizacao { get; set; }
        public int VersaoNfeRetRecepcao { get; set; }
        public int VersaoNfeStatusServico { get; set; }
        public int VersaoRecepcaoEventoCceCancelamento { get; set; }
        public int VersaoRecepcaoEventoEpec { get; set; }
        public int VersaoRecepcaoEventoManifestacaoDestinatario { get; set; }
    }
}

namespace NFe.Utils
{
    public static class Conversao
    {
        /// <summary>Layout version text of a service version number such as 400 ("4.00").</summary>
        public static string VersaoServicoParaString(int versao)
        {
            return (versao / 100m).ToString("0.00", CultureInfo.InvariantCulture);
        }

        public static string VersaoServicoParaString(VersaoServico versao)
        {
            switch (versao) { case VersaoServico.Versao100: return "1.00"; case VersaoServico.Versao200: return "2.00"; case VersaoServico.Versao310: return "3.10"; default: return "4.00"; }
        }
    }
}

namespace NFe.Utils.NFe
{
    using ACBrLib.NFe;

    public static class ExtNFe
    {
        /// <summary>Gives the note its access key (Id, cDV) from its fields and checks that the configured certificate signs.</summary>
        public static global::NFe.Classes.NFe Assina(global::NFe.Classes.NFe nfe, global::NFe.Utils.ConfiguracaoServico cfg)
        {
            var nota = NFeXml.Ler(XDocument.Parse(global::DFe.Utils.FuncoesXml.ClasseParaXmlString(nfe)));
            if (nota.Emitente.cUF == 0) nota.Emitente.cUF = (int)nfe.infNFe.ide.cUF;
            nota.Identificacao.cNF = int.Parse(string.IsNullOrEmpty(nfe.infNFe.ide.cNF) ? "0" : nfe.infNFe.ide.cNF, CultureInfo.InvariantCulture);
            NFeXml.GerarChave(nota);
            nfe.infNFe.Id = nota.InfNFe.ID;
            nfe.infNFe.ide.cDV = nota.Identificacao.cDV;
            nfe.infNFe.ide.cNF = nota.Identificacao.cNF.ToString("00000000");
            var c = cfg == null ? null : cfg.Certificado;
            var cert = Assinatura.Certificado(c == null ? "" : c.Arquivo, c == null ? "" : c.Senha, c == null ? "" : c.Serial);
            if (!cert.HasPrivateKey) throw new Exception("Certificado sem chave privada");
            return nfe;
        }
    }
}

namespace NFe.Utils.InformacoesSuplementares
{
    using global::NFe.Classes;
    using global::NFe.Classes.Informacoes.Identificacao.Tipos;

    public static class ExtinfNFeSupl
    {
        /// <summary>The public query address of the state (a placeholder host per state and environment; no request is made to it).</summary>
        public static string ObterUrl(infNFeSupl supl, TipoAmbiente tpAmb, Estado cUF, TipoUrlConsultaPublica tipo, VersaoServico versao, VersaoQrCode versaoQr)
        {
            return "https://nfce." + cUF.ToString().ToLowerInvariant() + (tpAmb == TipoAmbiente.Homologacao ? ".homologacao" : "") + ".example/" +
                   (tipo == TipoUrlConsultaPublica.UrlQrCode ? "qrcode" : "consulta");
        }

        /// <summary>QR code text of version 2 (online): key|2|tpAmb|idCSC|SHA-1 hash of that text plus the CSC.</summary>
        public static string ObterUrlQrCode(infNFeSupl supl, global::NFe.Classes.NFe nfe, VersaoQrCode versao, string idCsc, string csc)
        {
            if (string.IsNullOrEmpty(idCsc) || string.IsNullOrEmpty(csc)) return "";
            string chave = (nfe.infNFe.Id ?? "").Replace("NFe", "");
            string parametros = chave + "|" + (int)versao + "|" + (int)nfe.infNFe.ide.tpAmb + "|" + int.Parse(idCsc, CultureInfo.InvariantCulture);
            string hash;
            using (var sha = SHA1.Create())
                hash = BitConverter.ToString(sha.ComputeHash(Encoding.UTF8.GetBytes(parametros + csc))).Replace("-", "");
            return ObterUrl(supl, nfe.infNFe.ide.tpAmb, nfe.infNFe.ide.cUF, TipoUrlConsultaPublica.UrlQrCode, VersaoServico.Versao400, versao) + "?p=" + parametros + "|" + hash;
        }
    }
}

namespace Shared.NFe.Utils.InfRespTec
{
    public static class GerarHashCSRT
    {
        /// <summary>Base64 SHA-1 of the CSRT token followed by the access key.</summary>
        public static string HashCSRT(string csrt, string chave)
        {
            using (var sha = SHA1.Create())
                return Convert.ToBase64String(sha.ComputeHash(Encoding.UTF8.GetBytes((csrt ?? "") + (chave ?? ""))));
        }
    }
}

namespace NFe.Danfe.Base
{
    public enum NfceDetalheVendaNormal { UmaLinha = 0, DuasLinhas = 1 }
    public enum NfceDetalheVendaContigencia { UmaLinha = 0, DuasLinhas = 1 }
}

namespace NFe.Danfe.Base.NFCe
{
    public class ConfiguracaoDanfeNfce
    {
        public ConfiguracaoDanfeNfce(NfceDetalheVendaNormal detalheVendaNormal, NfceDetalheVendaContigencia detalheVendaContigencia, byte[] logomarca, bool imprimirDescPorc, double margemEsquerda, double margemDireita)
        {
            DetalheVendaNormal = detalheVendaNormal; DetalheVendaContigencia = detalheVendaContigencia; Logomarca = logomarca;
            ImprimeDescontoItem = imprimirDescPorc; MargemEsquerda = margemEsquerda; MargemDireita = margemDireita;
        }
        public NfceDetalheVendaNormal DetalheVendaNormal { get; set; }
        public NfceDetalheVendaContigencia DetalheVendaContigencia { get; set; }
        public byte[] Logomarca { get; set; }
        public bool ImprimeDescontoItem { get; set; }
        public double MargemEsquerda { get; set; }
        public double MargemDireita { get; set; }
    }
}

namespace NFe.Servicos.Retorno
{
    using global::NFe.Classes.Protocolo;

    public class retEnviNFe
    {
        public string versao { get; set; } = "4.00";
        public TipoAmbiente tpAmb { get; set; }
        public string verAplic { get; set; }
        public int cStat { get; set; }
        public string xMotivo { get; set; }
        public Estado cUF { get; set; }
        public DateTime dhRecbto { get; set; }
        public protNFe protNFe { get; set; }
    }

    public class RetornoNFeAutorizacao
    {
        public string EnvioStr { get; set; }
        public string RetornoStr { get; set; }
        public retEnviNFe Retorno { get; set; }
    }

    public class retConsStatServ
    {
        public TipoAmbiente tpAmb { get; set; }
        public string verAplic { get; set; }
        public int cStat { get; set; }
        public string xMotivo { get; set; }
        public Estado cUF { get; set; }
        public DateTime dhRecbto { get; set; }
    }

    public class RetornoNfeStatusServico { public retConsStatServ Retorno { get; set; } }

    public class infInutRet
    {
        public TipoAmbiente tpAmb { get; set; }
        public string verAplic { get; set; }
        public int cStat { get; set; }
        public string xMotivo { get; set; }
        public Estado cUF { get; set; }
        public string ano { get; set; }
        public string CNPJ { get; set; }
        public ModeloDocumento mod { get; set; }
        public int? serie { get; set; }
        public int? nNFIni { get; set; }
        public int? nNFFin { get; set; }
        public DateTime dhRecbto { get; set; }
        public string nProt { get; set; }
    }

    public class retInutNFe { public infInutRet infInut { get; set; } }
    public class RetornoNfeInutilizacao { public retInutNFe Retorno { get; set; } }

    public partial class infEventoRet
    {
        public string Id { get; set; }
        public TipoAmbiente tpAmb { get; set; }
        public int cStat { get; set; }
        public string xMotivo { get; set; }
        public string chNFe { get; set; }
        public int tpEvento { get; set; }
        public string xEvento { get; set; }
        public int nSeqEvento { get; set; }
        public DateTime dhRegEvento { get; set; }
        public DateTimeOffset dhEvento { get; set; }
        public string nProt { get; set; }
    }

    public class retEvento { public infEventoRet infEvento { get; set; } }
    public class evento { public infEventoRet infEvento { get; set; } }
    public class procEventoNFe { public evento evento { get; set; } public retEvento retEvento { get; set; } }

    public class retEnvEvento
    {
        public int cStat { get; set; }
        public string xMotivo { get; set; }
        public List<retEvento> retEvento { get; set; } = new List<retEvento>();
    }

    public class RetornoRecepcaoEvento
    {
        public retEnvEvento Retorno { get; set; }
        public List<procEventoNFe> ProcEventosNFe { get; set; } = new List<procEventoNFe>();
    }
}

namespace NFe.Servicos
{
    using ACBrLib.NFe;
    using global::NFe.Classes.Protocolo;
    using global::NFe.Servicos.Retorno;
    using global::NFe.Utils;

    /// <summary>The services, answered by the same tax-authority stand-in as ACBrLib (its state file in the working folder).</summary>
    public class ServicosNFe : IDisposable
    {
        private readonly ConfiguracaoServico cfg;

        public ServicosNFe(ConfiguracaoServico configuracao) { cfg = configuracao ?? new ConfiguracaoServico(); }

        private ACBrLib.Core.DFe.TipoAmbiente Ambiente { get { return cfg.tpAmb == TipoAmbiente.Homologacao ? ACBrLib.Core.DFe.TipoAmbiente.taHomologacao : ACBrLib.Core.DFe.TipoAmbiente.taProducao; } }

        public RetornoNfeStatusServico NfeStatusServico()
        {
            // Makes no request and always answers 107 with the local clock, unlike the library,
            // which queries the authority's status service.
            return new RetornoNfeStatusServico { Retorno = new retConsStatServ { tpAmb = cfg.tpAmb, verAplic = Sefaz.VerAplic, cStat = 107, xMotivo = "Serviço em Operação", cUF = cfg.cUF, dhRecbto = DateTime.Now } };
        }

        /// <summary>
        /// Only the first note is sent; idLote, indSinc and compactarMensagem are ignored, and the
        /// batch status is always 104, whereas the library sends every note in the list.
        /// </summary>
        public RetornoNFeAutorizacao NFeAutorizacao(int idLote, int indSinc, List<global::NFe.Classes.NFe> nFes, bool compactarMensagem = false)
        {
            if (nFes == null || nFes.Count == 0) throw new Exception("Nenhuma NF-e informada");
            var zeus = nFes[0];
            string xml = DFe.Utils.FuncoesXml.ClasseParaXmlString(zeus);
            var nota = NFeXml.Ler(XDocument.Parse(xml));
            if (nota.Emitente.cUF == 0) nota.Emitente.cUF = (int)zeus.infNFe.ide.cUF;
            string chave = ACBrUtil.Digits(zeus.infNFe.Id);
            if (!NFeXml.ChaveValida(chave)) { chave = NFeXml.GerarChave(nota); zeus.infNFe.Id = nota.InfNFe.ID; zeus.infNFe.ide.cDV = nota.Identificacao.cDV; }
            else nota.InfNFe.ID = "NFe" + chave;
            string dig;
            // digVal here is a Base64 SHA-1 of the unsigned serialized note, not the digest value
            // of an XML signature.
            using (var sha = SHA1.Create()) dig = Convert.ToBase64String(sha.ComputeHash(Encoding.UTF8.GetBytes(xml)));
            var a = Sefaz.Autorizar(nota, chave, dig, dig, Ambiente, () => NFeXml.Gerar(nota, null).ToString());
            var ret = new retEnviNFe
            {
                tpAmb = cfg.tpAmb, verAplic = Sefaz.VerAplic, cStat = 104, xMotivo = "Lote processado", cUF = cfg.cUF, dhRecbto = a.DhRecbto,
                protNFe = new protNFe { infProt = new infProt { tpAmb = cfg.tpAmb, verAplic = Sefaz.VerAplic, chNFe = chave, dhRecbto = a.DhRecbto, nProt = a.NProt, digVal = a.CStat == 100 ? dig : null, cStat = a.CStat, xMotivo = a.XMotivo } }
            };
            return new RetornoNFeAutorizacao { EnvioStr = xml, Retorno = ret, RetornoStr = DFe.Utils.FuncoesXml.ClasseParaXmlString(ret) };
        }

        /// <summary>
        /// Receipt time is the local clock and the reply is built here, rather than parsed from the
        /// authority's response as in the library.
        /// </summary>
        public RetornoNfeInutilizacao NfeInutilizacao(string cnpj, string ano, ModeloDocumento modelo, int serie, int numeroInicial, int numeroFinal, string justificativa)
        {
            string prot;
            var r = Sefaz.Inutilizar(cnpj, (int)modelo, serie, numeroInicial, numeroFinal, justificativa, (int)cfg.cUF, out prot);
            return new RetornoNfeInutilizacao
            {
                Retorno = new retInutNFe
                {
                    infInut = new infInutRet
                    {
                        tpAmb = cfg.tpAmb, verAplic = Sefaz.VerAplic, cStat = r.CStat, xMotivo = r.XMotivo, cUF = cfg.cUF, ano = ano, CNPJ = ACBrUtil.Digits(cnpj),
                        mod = modelo, serie = serie, nNFIni = numeroInicial, nNFFin = numeroFinal, dhRecbto = DateTime.Now, nProt = prot
                    }
                }
            };
        }

        /// <summary>
        /// idLote is ignored, and the batch status is always 128 whatever the event outcome; the
        /// event's own cStat carries the result.
        /// </summary>
        public RetornoRecepcaoEvento RecepcaoEventoCancelamento(int idLote, int sequenciaEvento, string protocoloAutorizacao, string chaveNFe, string justificativa, string cpfCnpj)
        {
            string prot;
            var ev = new EventoCancelamento { chNFe = chaveNFe, CNPJ = cpfCnpj, nProt = protocoloAutorizacao, xJust = justificativa, nSeqEvento = sequenciaEvento, dhEvento = DateTime.Now };
            var r = Sefaz.Evento(ev, justificativa, out prot);
            var agora = DateTimeOffset.Now;
            var info = new infEventoRet
            {
                Id = "ID" + (int)ev.tpEvento + ACBrUtil.Digits(chaveNFe) + sequenciaEvento.ToString("00"), tpAmb = cfg.tpAmb, cStat = r.CStat, xMotivo = r.XMotivo,
                chNFe = ACBrUtil.Digits(chaveNFe), tpEvento = (int)ev.tpEvento, xEvento = ev.xEvento, nSeqEvento = sequenciaEvento, dhRegEvento = agora.DateTime, dhEvento = agora, nProt = prot
            };
            var ret = new RetornoRecepcaoEvento { Retorno = new retEnvEvento { cStat = 128, xMotivo = "Lote de Evento Processado" } };
            ret.Retorno.retEvento.Add(new retEvento { infEvento = info });
            ret.ProcEventosNFe.Add(new procEventoNFe { evento = new evento { infEvento = info }, retEvento = new retEvento { infEvento = info } });
            return ret;
        }

        /// <summary>
        /// Holds nothing to release, unlike the library's service class.
        /// </summary>
        public void Dispose() { }
    }
}
