// Stand-in for ACBrLib.NFe.ACBrNFe: holds the loaded notes and events, signs and validates them, and answers the services
// (authorisation, status, query, cancellation, number void, events, distribution, registry query) through the Sefaz stand-in.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Xml;
using System.Xml.Linq;
using ACBrLib.Core;
using ACBrLib.Core.DFe;
using ACBrLib.Core.NFe;

namespace ACBrLib.Core.DFe
{
    /// <summary>Certificate and state settings (section DFe).</summary>
    public sealed class DFeConfig : ConfigGrupo
    {
        public DFeConfig(IniStore s) : base(s, "DFe") { }
        public string UF { get { return S("UF"); } set { W("UF", value); } }
        public string ArquivoPFX { get { return S("ArquivoPFX"); } set { W("ArquivoPFX", value); } }
        public string Senha { get { return S("Senha"); } set { W("Senha", value); } }
        public string NumeroSerie { get { return S("NumeroSerie"); } set { W("NumeroSerie", value); } }
        public SSLCryptLib SSLCryptLib { get { return E("SSLCryptLib", SSLCryptLib.cryWinCrypt); } set { WE("SSLCryptLib", value); } }
        public SSLHttpLib SSLHttpLib { get { return E("SSLHttpLib", SSLHttpLib.httpWinHttp); } set { WE("SSLHttpLib", value); } }
        public SSLXmlSignLib SSLXmlSignLib { get { return E("SSLXmlSignLib", SSLXmlSignLib.xsLibXml2); } set { WE("SSLXmlSignLib", value); } }
    }
}

namespace ACBrLib.NFe
{
    public sealed class FonteConfig : ConfigGrupo
    {
        public FonteConfig(IniStore s) : base(s, "NFCe") { }
        public int Size { get { return I("Fonte.Size", 8); } set { WI("Fonte.Size", value); } }
    }

    public sealed class DANFCeConfig : ConfigGrupo
    {
        public DANFCeConfig(IniStore s) : base(s, "NFCe") { Fonte = new FonteConfig(s); }
        public TipoRelatorioBobina TipoRelatorioBobina { get { return E("TipoRelatorioBobina", TipoRelatorioBobina.trbPadraoGerencial); } set { WE("TipoRelatorioBobina", value); } }
        public FonteConfig Fonte { get; }
        public bool ViaConsumidor { get { return B("ViaConsumidor", true); } set { WB("ViaConsumidor", value); } }
        public bool ImprimeQRCodeLateral { get { return B("ImprimeQRCodeLateral"); } set { WB("ImprimeQRCodeLateral", value); } }
        public int EspacoFinal { get { return I("EspacoFinal"); } set { WI("EspacoFinal", value); } }
        public bool ImprimeEmDuasLinhas { get { return B("ImprimeEmDuasLinhas"); } set { WB("ImprimeEmDuasLinhas", value); } }
    }

    public sealed class DANFeConfig : ConfigGrupo
    {
        public DANFeConfig(IniStore s) : base(s, "DANFE") { NFCe = new DANFCeConfig(s); }
        public string PathLogo { get { return S("PathLogo"); } set { W("PathLogo", value); } }
        public string PathPDF { get { return S("PathPDF"); } set { W("PathPDF", value); } }
        public TipoDANFE TipoDANFE { get { return E("TipoDANFE", TipoDANFE.tiDANFe_Retrato); } set { WE("TipoDANFE", value); } }
        public bool UsaSeparadorPathPDF { get { return B("UsaSeparadorPathPDF"); } set { WB("UsaSeparadorPathPDF", value); } }
        public bool ImprimeNomeFantasia { get { return B("ImprimeNomeFantasia"); } set { WB("ImprimeNomeFantasia", value); } }
        public DANFCeConfig NFCe { get; }
    }

    /// <summary>Settings of the NF-e object (section NFe and its groups).</summary>
    public sealed class NFeConfig : ConfigGrupo
    {
        public NFeConfig(IniStore s) : base(s, "NFe")
        {
            DFe = new DFeConfig(s); Emissor = new EmissorConfig(s); Proxy = new ProxyConfig(s); DANFe = new DANFeConfig(s);
            Email = new EmailConfig(s); Sistema = new SistemaConfig(s); SoftwareHouse = new SoftwareHouseConfig(s); Principal = new PrincipalConfig(s);
        }

        public DFeConfig DFe { get; }
        public EmissorConfig Emissor { get; }
        public ProxyConfig Proxy { get; }
        public DANFeConfig DANFe { get; }
        public EmailConfig Email { get; }
        public SistemaConfig Sistema { get; }
        public SoftwareHouseConfig SoftwareHouse { get; }
        public PrincipalConfig Principal { get; }

        public ModeloNFe ModeloDF { get { return E("ModeloDF", ModeloNFe.moNFe); } set { WE("ModeloDF", value); } }
        public VersaoNFe VersaoDF { get { return E("VersaoDF", VersaoNFe.ve400); } set { WE("VersaoDF", value); } }
        public TipoAmbiente Ambiente { get { return E("Ambiente", TipoAmbiente.taHomologacao); } set { WE("Ambiente", value); } }
        public SSLType SSLType { get { return E("SSLType", SSLType.LT_TLSv1_2); } set { WE("SSLType", value); } }
        public TagNT2018005 TagNT2018005 { get { return E("TagNT2018005", TagNT2018005.tntUsar); } set { WE("TagNT2018005", value); } }
        public string IdCSC { get { return S("IdCSC"); } set { W("IdCSC", value); } }
        public string CSC { get { return S("CSC"); } set { W("CSC", value); } }
        public bool AtualizarXMLCancelado { get { return B("AtualizarXMLCancelado"); } set { WB("AtualizarXMLCancelado", value); } }
        public bool ExibirErroSchema { get { return B("ExibirErroSchema", true); } set { WB("ExibirErroSchema", value); } }
        public string FormatoAlerta { get { return S("FormatoAlerta"); } set { W("FormatoAlerta", value); } }
        public bool RetirarAcentos { get { return B("RetirarAcentos", true); } set { WB("RetirarAcentos", value); } }
        public bool SalvarWS { get { return B("SalvarWS"); } set { WB("SalvarWS", value); } }
        public bool SalvarGer { get { return B("SalvarGer"); } set { WB("SalvarGer", value); } }
        public bool SalvarArq { get { return B("SalvarArq"); } set { WB("SalvarArq", value); } }
        public bool SalvarEvento { get { return B("SalvarEvento"); } set { WB("SalvarEvento", value); } }
        public bool SepararPorMes { get { return B("SepararPorMes"); } set { WB("SepararPorMes", value); } }
        public bool SepararPorCNPJ { get { return B("SepararPorCNPJ"); } set { WB("SepararPorCNPJ", value); } }
        public bool SepararPorModelo { get { return B("SepararPorModelo"); } set { WB("SepararPorModelo", value); } }
        public bool AdicionarLiteral { get { return B("AdicionarLiteral"); } set { WB("AdicionarLiteral", value); } }
        public bool EmissaoPathNFe { get { return B("EmissaoPathNFe"); } set { WB("EmissaoPathNFe", value); } }
        public string PathSalvar { get { return S("PathSalvar"); } set { W("PathSalvar", value); } }
        public string PathSchemas { get { return S("PathSchemas"); } set { W("PathSchemas", value); } }
        public string PathNFe { get { return S("PathNFe"); } set { W("PathNFe", value); } }
        public string PathInu { get { return S("PathInu"); } set { W("PathInu", value); } }
        public string PathEvento { get { return S("PathEvento"); } set { W("PathEvento", value); } }
        public string PathArquivoMunicipios { get { return S("PathArquivoMunicipios"); } set { W("PathArquivoMunicipios", value); } }
        public string QuebradeLinha { get { return S("QuebradeLinha", "|"); } set { W("QuebradeLinha", value); } }
        public int Timeout { get { return I("Timeout", 5000); } set { WI("Timeout", value); } }
        public bool Visualizar { get { return B("Visualizar"); } set { WB("Visualizar", value); } }
        public bool AjustaAguardaConsultaRet { get { return B("AjustaAguardaConsultaRet"); } set { WB("AjustaAguardaConsultaRet", value); } }
        public int AguardarConsultaRet { get { return I("AguardarConsultaRet"); } set { WI("AguardarConsultaRet", value); } }
        public int Tentativas { get { return I("Tentativas", 5); } set { WI("Tentativas", value); } }
        public int IntervaloTentativas { get { return I("IntervaloTentativas", 1000); } set { WI("IntervaloTentativas", value); } }
    }

    public class ACBrNFe : ACBrLibHandle
    {
        private sealed class Carregada
        {
            public NotaFiscal Nota;
            public XmlElement Assinatura;
            public string DigVal;
        }

        private readonly List<Carregada> notas = new List<Carregada>();
        private readonly List<EventoNFeBase> eventos = new List<EventoNFeBase>();

        public ACBrNFe(string eArqConfig = "", string eChaveCrypt = "") : base(eArqConfig, eChaveCrypt)
        {
            Config = new NFeConfig(Ini);
        }

        public NFeConfig Config { get; }

        public string Nome { get { return "ACBrLibNFe"; } }
        /// <summary>
        /// Returns a fixed text, whereas ACBrLib reports the version of the native library it has
        /// loaded.
        /// </summary>
        public string Versao { get { return "1.0.0-standin"; } }

        // ------------------------------------------------------------- the list of notes

        public void LimparLista() { notas.Clear(); }

        public void CarregarNFe(NotaFiscal nota)
        {
            if (nota == null) throw new ArgumentNullException("nota");
            if (nota.Emitente.cUF == 0) nota.Emitente.cUF = NFeXml.CodigoUF(nota.Emitente.UF);
            NFeXml.GerarChave(nota);
            notas.Add(new Carregada { Nota = nota });
        }

        /// <summary>Loads a note from an XML file or from XML text.</summary>
        public void CarregarXML(string eArquivoOuXml)
        {
            string texto = eArquivoOuXml ?? "";
            if (!texto.TrimStart().StartsWith("<"))
            {
                if (!File.Exists(texto)) throw new Exception("Arquivo não encontrado: " + texto);
                texto = File.ReadAllText(texto);
            }
            var nota = NFeXml.Ler(XDocument.Parse(texto));
            var c = new Carregada { Nota = nota };
            if (nota.ProcNFe.cStat != 0) c.DigVal = nota.ProcNFe.digVal;
            notas.Add(c);
        }

        public NotaFiscal ObterNFe(int aIndex)
        {
            if (aIndex < 0 || aIndex >= notas.Count) throw new Exception("Índice " + aIndex + " fora da lista de NF-e carregadas");
            return notas[aIndex].Nota;
        }

        private XmlDocument Documento(Carregada c, bool comAssinatura)
        {
            var xd = NFeXml.Gerar(c.Nota, null);
            var doc = new XmlDocument { PreserveWhitespace = true };
            using (var r = xd.CreateReader()) doc.Load(r);
            if (comAssinatura && c.Assinatura != null)
            {
                var nfe = (XmlElement)doc.GetElementsByTagName("NFe", NFeXml.Ns.NamespaceName)[0];
                nfe.AppendChild(doc.ImportNode(c.Assinatura, true));
            }
            return doc;
        }

        public string ObterXml(int aIndex)
        {
            ObterNFe(aIndex);
            return Documento(notas[aIndex], true).OuterXml;
        }

        public void GravarXml(int aIndex, string eNomeArquivo = "", string ePathArquivo = "")
        {
            var nota = ObterNFe(aIndex);
            string pasta = string.IsNullOrEmpty(ePathArquivo) ? Config.PathNFe : ePathArquivo;
            if (string.IsNullOrEmpty(pasta)) pasta = Environment.CurrentDirectory;
            ACBrUtil.EnsureFolder(pasta);
            string nome = string.IsNullOrEmpty(eNomeArquivo) ? nota.InfNFe.ID.Replace("NFe", "") + "-nfe.xml" : eNomeArquivo;
            File.WriteAllText(ACBrUtil.Join(pasta, nome), ObterXml(aIndex));
        }

        // ------------------------------------------------------------- signing and checks

        public void Assinar()
        {
            if (notas.Count == 0) throw new Exception("Nenhuma NF-e carregada");
            var cert = Assinatura.Certificado(Config.DFe.ArquivoPFX, Config.DFe.Senha, Config.DFe.NumeroSerie);
            foreach (var c in notas)
            {
                if (string.IsNullOrEmpty(c.Nota.InfNFe.ID)) NFeXml.GerarChave(c.Nota);
                var doc = Documento(c, false);
                c.DigVal = Assinatura.Digest(doc, c.Nota.InfNFe.ID);
                c.Assinatura = Assinatura.Assinar(doc, c.Nota.InfNFe.ID, cert);
            }
        }

        /// <summary>Checks the fields that the layout requires; throws with the list of what is missing.</summary>
        public void Validar()
        {
            // Only checks a few required fields by hand and never reads PathSchemas, unlike
            // ACBrLib, which validates the generated XML against the XSD schemas in that folder.
            // So a note that passes here can still fail schema validation in the real library.
            if (notas.Count == 0) throw new Exception("Nenhuma NF-e carregada");
            foreach (var c in notas)
            {
                var n = c.Nota;
                var erros = new List<string>();
                if (ACBrUtil.Digits(n.Emitente.CNPJCPF).Length != 14 && ACBrUtil.Digits(n.Emitente.CNPJCPF).Length != 11) erros.Add("emit/CNPJ");
                if (string.IsNullOrWhiteSpace(n.Emitente.xNome)) erros.Add("emit/xNome");
                if (string.IsNullOrWhiteSpace(n.Emitente.UF)) erros.Add("enderEmit/UF");
                if (string.IsNullOrWhiteSpace(n.Identificacao.natOp)) erros.Add("ide/natOp");
                if (n.Produtos.Count == 0) erros.Add("det");
                foreach (var p in n.Produtos)
                {
                    if (string.IsNullOrWhiteSpace(p.cProd)) erros.Add("det/prod/cProd");
                    if (string.IsNullOrWhiteSpace(p.xProd)) erros.Add("det/prod/xProd");
                    if (ACBrUtil.Digits(p.NCM).Length != 8 && p.NCM != "00") erros.Add("det/prod/NCM (" + p.NCM + ")");
                    if (ACBrUtil.Digits(p.CFOP).Length != 4) erros.Add("det/prod/CFOP (" + p.CFOP + ")");
                    if (string.IsNullOrWhiteSpace(p.uCom)) erros.Add("det/prod/uCom");
                }
                if (n.Identificacao.modelo == ModeloNFe.moNFCe && n.Pagamentos.Count == 0) erros.Add("pag/detPag");
                if (erros.Count > 0)
                    throw new Exception("225-Rejeição: Falha no Schema XML da NFe: " + string.Join(", ", erros.Distinct()));
            }
        }

        /// <summary>The authority's business rules, one "cStat-Rejeição: reason" line per broken rule; empty when none.</summary>
        public string ValidarRegrasdeNegocios()
        {
            if (notas.Count == 0) throw new Exception("Nenhuma NF-e carregada");
            return string.Join(Environment.NewLine, notas.SelectMany(c => Sefaz.Regras(c.Nota)).Select(r => r.CStat + "-" + r.XMotivo));
        }

        // ------------------------------------------------------------- services

        public StatusServicoResposta StatusServico()
        {
            // Builds a fixed answer, always cStat 107 with the current time and reading only
            // Config.Ambiente and Config.DFe.UF, without any request. ACBrLib instead calls the
            // SEFAZ status web service for the configured state and environment, and it can return
            // other codes or fail on a network error.
            var agora = DateTime.Now;
            return new StatusServicoResposta
            {
                TpAmb = Config.Ambiente, VerAplic = Sefaz.VerAplic, CStat = 107, XMotivo = "Serviço em Operação", Msg = "Serviço em Operação",
                CUF = NFeXml.CodigoUF(Config.DFe.UF), DhRecbto = agora, DhRetorno = agora, TMed = 1
            };
        }

        /// <summary>Sends the loaded notes (signing those not yet signed) and answers with the authority's result for each.</summary>
        public EnvioRetornoResposta Enviar(int aLote, bool imprimir = false, bool sincrono = false, bool zipado = false)
        {
            // aLote, imprimir and zipado are ignored here, and sincrono only chooses whether the
            // Envio part repeats the first note's cStat or a fixed 103. ACBrLib sends the batch to
            // SEFAZ, and with imprimir set it also prints the DANFE of the authorised notes.
            if (notas.Count == 0) throw new Exception("Nenhuma NF-e carregada");
            if (notas.Any(c => c.Assinatura == null)) Assinar();
            var itens = new List<RetornoItemResposta>();
            string nRec = "";
            DateTime dh = DateTime.Now;
            int cuf = 0;
            foreach (var c in notas)
            {
                var n = c.Nota;
                string chave = n.InfNFe.ID.Replace("NFe", "");
                cuf = n.Identificacao.cUF;
                string digAtual = Assinatura.Digest(Documento(c, false), n.InfNFe.ID);
                var a = Sefaz.Autorizar(n, chave, c.DigVal, digAtual, Config.Ambiente, () => ProcXml(c));
                nRec = a.NRec; dh = a.DhRecbto;
                string xml = "";
                if (a.CStat == 100)
                {
                    xml = ProcXml(c);
                    if (Config.SalvarArq && !string.IsNullOrEmpty(Config.PathNFe))
                    {
                        ACBrUtil.EnsureFolder(Config.PathNFe);
                        File.WriteAllText(ACBrUtil.Join(Config.PathNFe, chave + "-nfe.xml"), xml);
                    }
                }
                itens.Add(new RetornoItemResposta
                {
                    Id = "ID" + a.NProt, tpAmb = Config.Ambiente, verAplic = Sefaz.VerAplic, chDFe = chave, dhRecbto = a.DhRecbto,
                    nProt = a.NProt, digVal = a.CStat == 100 ? digAtual : "", cStat = a.CStat, xMotivo = a.XMotivo, XML = xml
                });
            }
            var primeiro = itens[0];
            var envio = new EnvioResposta
            {
                TpAmb = Config.Ambiente, VerAplic = Sefaz.VerAplic, CUF = cuf, DhRecbto = dh, TMed = 1, NRec = nRec,
                CStat = sincrono ? primeiro.cStat : 103, XMotivo = sincrono ? primeiro.xMotivo : "Lote recebido com sucesso",
                Msg = sincrono ? primeiro.xMotivo : "Lote recebido com sucesso", NProt = primeiro.nProt, ItemResposta = primeiro
            };
            var retorno = new RetornoResposta
            {
                TpAmb = Config.Ambiente, VerAplic = Sefaz.VerAplic, CUF = cuf, NRec = nRec, CStat = primeiro.cStat, XMotivo = primeiro.xMotivo,
                Msg = primeiro.xMotivo, ChaveDFe = primeiro.chDFe, Protocolo = primeiro.nProt, Items = itens
            };
            return new EnvioRetornoResposta { Envio = envio, Retorno = retorno };
        }

        /// <summary>nfeProc text of a loaded, authorised note (NFe with its Signature, then protNFe).</summary>
        private string ProcXml(Carregada c)
        {
            var doc = Documento(c, true);
            var proc = NFeXml.Gerar(c.Nota, null);
            var prot = proc.Root.Element(NFeXml.Ns + "protNFe");
            if (prot == null) return doc.OuterXml;
            var raiz = doc.CreateElement("nfeProc", NFeXml.Ns.NamespaceName);
            raiz.SetAttribute("versao", "4.00");
            var nfe = doc.GetElementsByTagName("NFe", NFeXml.Ns.NamespaceName)[0];
            var pai = nfe.ParentNode;
            pai.RemoveChild(nfe);
            raiz.AppendChild(nfe);
            using (var r = prot.CreateReader()) { var tmp = new XmlDocument(); tmp.Load(r); raiz.AppendChild(doc.ImportNode(tmp.DocumentElement, true)); }
            if (doc.DocumentElement == null) doc.AppendChild(raiz); else doc.ReplaceChild(raiz, doc.DocumentElement);
            return doc.OuterXml;
        }

        /// <summary>Queries a note by its key (or the key of a loaded XML file).</summary>
        public ConsultaNFeResposta Consultar(string eChaveOuNFe, bool aExtrairEventos = false)
        {
            // aExtrairEventos is ignored in this method. The answer also never carries the note's
            // events, which ACBrLib can return with the query.
            string chave = ACBrUtil.Digits(eChaveOuNFe);
            if (chave.Length != 44 && File.Exists(eChaveOuNFe ?? "")) { CarregarXML(eChaveOuNFe); chave = notas.Last().Nota.InfNFe.ID.Replace("NFe", ""); }
            var r = new ConsultaNFeResposta { TpAmb = Config.Ambiente, VerAplic = Sefaz.VerAplic, ChNFe = chave, DhRecbto = DateTime.Now };
            if (!NFeXml.ChaveValida(chave)) { r.CStat = 236; r.XMotivo = "Rejeição: Chave de Acesso com dígito verificador inválido"; }
            else
            {
                r.CUF = int.Parse(chave.Substring(0, 2));
                var d = Sefaz.Consultar(chave);
                if (d == null) { r.CStat = 217; r.XMotivo = "Rejeição: NF-e não consta na base de dados da SEFAZ"; }
                else
                {
                    r.CStat = (int)d.Attribute("cStat");
                    r.XMotivo = r.CStat == 100 ? "Autorizado o uso da NF-e" : "Cancelamento de NF-e homologado";
                    r.NProt = (string)d.Attribute("nProt"); r.DigVal = (string)d.Attribute("digVal");
                    r.DhRecbto = DateTime.Parse((string)d.Attribute("dhRecbto"), ACBrUtil.Inv);
                }
            }
            r.Msg = r.XMotivo;
            return r;
        }

        /// <summary>Cancels an authorised note; a rejected cancellation raises the authority's reason.</summary>
        public CancelamentoNFeResposta Cancelar(string eChave, string eJustificativa, string eCNPJ, int aLote)
        {
            // aLote is ignored here, and the event is always sent with nSeqEvento 1. The result
            // comes from the local Sefaz class instead of the SEFAZ event web service that ACBrLib
            // calls.
            string chave = ACBrUtil.Digits(eChave);
            string prot;
            var ev = new EventoCancelamento { chNFe = chave, CNPJ = eCNPJ, xJust = eJustificativa, dhEvento = DateTime.Now, nSeqEvento = 1 };
            var r = Sefaz.Evento(ev, eJustificativa, out prot);
            if (r.CStat != 135 && r.CStat != 155) throw new Exception(r.CStat + "-" + r.XMotivo);
            var resp = new CancelamentoNFeResposta
            {
                tpAmb = Config.Ambiente, VerAplic = Sefaz.VerAplic, CStat = r.CStat, XMotivo = r.XMotivo, Msg = r.XMotivo,
                cOrgao = chave.Length >= 2 ? int.Parse(chave.Substring(0, 2)) : 0, chNFe = chave, DhRecbto = DateTime.Now, nProt = prot
            };
            resp.XML = EventoXml(ev, prot, r);
            SalvarEvento(chave, ev, resp.XML);
            return resp;
        }

        public InutilizarNFeResposta Inutilizar(string acnpj, string aJustificativa, int ano, int modelo, int serie, int numeroInicial, int numeroFinal)
        {
            int cuf = NFeXml.CodigoUF(Config.DFe.UF);
            string prot;
            // Unlike ACBrLib, which sends this request to the SEFAZ number-void web service, the
            // answer here comes from the local Sefaz class. The ano argument is only used to build
            // the Id of the returned XML.
            var r = Sefaz.Inutilizar(acnpj, modelo, serie, numeroInicial, numeroFinal, aJustificativa, cuf, out prot);
            var resp = new InutilizarNFeResposta
            {
                TpAmb = Config.Ambiente, VerAplic = Sefaz.VerAplic, CStat = r.CStat, XMotivo = r.XMotivo, Msg = r.XMotivo, CUF = cuf,
                DhRecbto = DateTime.Now, NProt = prot
            };
            if (r.CStat == 102)
            {
                string id = "ID" + cuf.ToString("00") + (ano % 100).ToString("00") + ACBrUtil.Digits(acnpj).PadLeft(14, '0') + modelo.ToString("00") +
                            serie.ToString("000") + numeroInicial.ToString("000000000") + numeroFinal.ToString("000000000");
                resp.Xml = new XElement(NFeXml.Ns + "procInutNFe", new XAttribute("versao", "4.00"),
                    new XElement(NFeXml.Ns + "infInut", new XAttribute("Id", id),
                        new XElement(NFeXml.Ns + "tpAmb", (int)Config.Ambiente), new XElement(NFeXml.Ns + "xJust", aJustificativa),
                        new XElement(NFeXml.Ns + "nNFIni", numeroInicial), new XElement(NFeXml.Ns + "nNFFin", numeroFinal),
                        new XElement(NFeXml.Ns + "cStat", r.CStat), new XElement(NFeXml.Ns + "xMotivo", r.XMotivo), new XElement(NFeXml.Ns + "nProt", prot))).ToString();
                if (!string.IsNullOrEmpty(Config.PathInu))
                {
                    ACBrUtil.EnsureFolder(Config.PathInu);
                    resp.NomeArquivo = ACBrUtil.Join(Config.PathInu, id.Substring(2) + "-procInutNFe.xml");
                    File.WriteAllText(resp.NomeArquivo, resp.Xml);
                }
            }
            return resp;
        }

        // ------------------------------------------------------------- events

        public void LimparListaEventos() { eventos.Clear(); }

        public void CarregarEvento(EventoNFeBase evento)
        {
            if (evento == null) throw new ArgumentNullException("evento");
            eventos.Add(evento);
        }

        public EventoResposta EnviarEvento(int aLote)
        {
            // aLote is only copied into idLote of the answer. The events stay in the list after
            // sending, so a second call sends them again unless LimparListaEventos is called
            // first.
            if (eventos.Count == 0) throw new Exception("Nenhum evento carregado");
            var resp = new EventoResposta { TpAmb = Config.Ambiente, VerAplic = Sefaz.VerAplic, idLote = aLote, CStat = 128, XMotivo = "Lote de Evento Processado" };
            resp.Msg = resp.XMotivo;
            foreach (var ev in eventos)
            {
                string just = ev is EventoCCe ? ((EventoCCe)ev).xCorrecao : ev is EventoCancelamento ? ((EventoCancelamento)ev).xJust : "";
                string prot;
                var r = Sefaz.Evento(ev, just, out prot);
                var item = new EventoItemResposta
                {
                    Id = "ID" + prot, tpAmb = Config.Ambiente, VerAplic = Sefaz.VerAplic, cOrgao = ev.cOrgao, CStat = r.CStat, XMotivo = r.XMotivo,
                    chNFe = ev.chNFe, tpEvento = ev.tpEvento, xEvento = ev.xEvento, nSeqEvento = ev.nSeqEvento, CNPJDest = ACBrUtil.Digits(ev.CNPJ),
                    dhRegEvento = DateTime.Now, nProt = prot
                };
                item.XML = EventoXml(ev, prot, r);
                if (r.CStat == 135 || r.CStat == 136) SalvarEvento(ACBrUtil.Digits(ev.chNFe), ev, item.XML);
                resp.Items.Add(item);
            }
            resp.cOrgao = eventos[0].cOrgao;
            return resp;
        }

        private string EventoXml(EventoNFeBase ev, string prot, Rejeicao r)
        {
            return new XElement(NFeXml.Ns + "procEventoNFe", new XAttribute("versao", "1.00"),
                new XElement(NFeXml.Ns + "evento", new XElement(NFeXml.Ns + "infEvento",
                    new XElement(NFeXml.Ns + "cOrgao", ev.cOrgao), new XElement(NFeXml.Ns + "tpAmb", (int)Config.Ambiente),
                    new XElement(NFeXml.Ns + "CNPJ", ACBrUtil.Digits(ev.CNPJ)), new XElement(NFeXml.Ns + "chNFe", ACBrUtil.Digits(ev.chNFe)),
                    new XElement(NFeXml.Ns + "dhEvento", ACBrUtil.DataHora(ev.dhEvento == DateTime.MinValue ? DateTime.Now : ev.dhEvento)),
                    new XElement(NFeXml.Ns + "tpEvento", (int)ev.tpEvento), new XElement(NFeXml.Ns + "nSeqEvento", ev.nSeqEvento),
                    new XElement(NFeXml.Ns + "verEvento", ev.versaoEvento),
                    new XElement(NFeXml.Ns + "detEvento", new XElement(NFeXml.Ns + "descEvento", ev.xEvento)))),
                new XElement(NFeXml.Ns + "retEvento", new XElement(NFeXml.Ns + "infEvento",
                    new XElement(NFeXml.Ns + "cStat", r.CStat), new XElement(NFeXml.Ns + "xMotivo", r.XMotivo), new XElement(NFeXml.Ns + "nProt", prot)))).ToString();
        }

        private void SalvarEvento(string chave, EventoNFeBase ev, string xml)
        {
            if (!Config.SalvarEvento || string.IsNullOrEmpty(Config.PathEvento)) return;
            ACBrUtil.EnsureFolder(Config.PathEvento);
            File.WriteAllText(ACBrUtil.Join(Config.PathEvento, (int)ev.tpEvento + chave + ev.nSeqEvento.ToString("00") + "-procEventoNFe.xml"), xml);
        }

        // ------------------------------------------------------------- distribution and registry

        public DistribuicaoDFeResposta<TipoEventoNFe> DistribuicaoDFePorUltNSU(int acUFAutor, string eCnpjcpf, long eultNsu)
        {
            // acUFAutor is ignored here, and the documents come from the local Sefaz store instead
            // of the national distribution web service that ACBrLib queries.
            long max;
            var docs = Sefaz.Destinadas(eCnpjcpf, eultNsu, out max);
            var r = new DistribuicaoDFeResposta<TipoEventoNFe> { TpAmb = Config.Ambiente, VerAplic = Sefaz.VerAplic, dhResp = DateTime.Now, maxNSU = max };
            foreach (var d in docs) r.ResDFeResposta.Add(Resumo(d));
            if (docs.Count == 0) { r.CStat = 137; r.XMotivo = "Nenhum documento localizado"; r.ultNSU = max; }
            else { r.CStat = 138; r.XMotivo = "Documento localizado"; r.ultNSU = docs.Max(d => (long)d.Attribute("nsu")); }
            r.Msg = r.XMotivo;
            return r;
        }

        public DistribuicaoDFeResposta<TipoEventoNFe> DistribuicaoDFePorChave(int acUFAutor, string eCnpjcpf, string echNFe)
        {
            // acUFAutor is ignored here. A match on either the recipient or the issuer CNPJ
            // returns the note, and its XML is always written under PathSalvar\NFe, or under the
            // current folder when PathSalvar is empty.
            string chave = ACBrUtil.Digits(echNFe);
            var d = Sefaz.Consultar(chave);
            string cnpj = ACBrUtil.Digits(eCnpjcpf);
            var r = new DistribuicaoDFeResposta<TipoEventoNFe> { TpAmb = Config.Ambiente, VerAplic = Sefaz.VerAplic, dhResp = DateTime.Now };
            if (d == null || ((string)d.Attribute("dest") != cnpj && (string)d.Attribute("cnpj") != cnpj))
            {
                r.CStat = 137; r.XMotivo = "Nenhum documento localizado";
            }
            else
            {
                r.CStat = 138; r.XMotivo = "Documento localizado";
                r.ultNSU = r.maxNSU = (long)d.Attribute("nsu");
                r.ResDFeResposta.Add(Resumo(d));
                r.arquivo = chave + "-nfe.xml";
                string pasta = ACBrUtil.Join(string.IsNullOrEmpty(Config.PathSalvar) ? Environment.CurrentDirectory : Config.PathSalvar, "NFe");
                ACBrUtil.EnsureFolder(pasta);
                File.WriteAllText(ACBrUtil.Join(pasta, r.arquivo), d.Value);
            }
            r.Msg = r.XMotivo;
            return r;
        }

        private static ResDFeResposta Resumo(XElement d)
        {
            int cStat = (int)d.Attribute("cStat");
            return new ResDFeResposta
            {
                NSU = ((long)d.Attribute("nsu")).ToString("000000000000000"), chDFe = (string)d.Attribute("chave"), CNPJCPF = (string)d.Attribute("cnpj"),
                xNome = (string)d.Attribute("xNome"), IE = (string)d.Attribute("ie"), dhEmi = DateTime.Parse((string)d.Attribute("dhEmi"), ACBrUtil.Inv),
                tpNF = (TipoNFe)(int)d.Attribute("tpNF"), vNF = ACBrUtil.ParseDec((string)d.Attribute("vNF")), digVal = (string)d.Attribute("digVal"),
                dhRecbto = DateTime.Parse((string)d.Attribute("dhRecbto"), ACBrUtil.Inv), nProt = (string)d.Attribute("nProt"),
                cSitNFe = cStat == 100 ? SituacaoDFe.sdAutorizada : SituacaoDFe.sdCancelada, XML = d.Value
            };
        }

        /// <summary>Registry query: answers from the issuers whose notes the authority has accepted.</summary>
        public ConsultaCadastroResposta ConsultaCadastro(string cUF, string nDocumento, bool nIE = false)
        {
            // Answers from the last note the local Sefaz class accepted for that issuer, with cSit
            // always 1 and at most one item. ACBrLib queries the SEFAZ registry web service
            // instead. With nIE set, the document is not checked as a CNPJ or CPF.
            var r = new ConsultaCadastroResposta { UF = cUF, CNPJ = ACBrUtil.Digits(nDocumento), DhCons = DateTime.Now };
            if (!nIE && !ACBrUtil.CnpjValido(nDocumento) && !ACBrUtil.CpfValido(nDocumento)) { r.CStat = 489; r.XMotivo = "Rejeição: CNPJ informado inválido (DV ou zeros)"; }
            else
            {
                var d = Sefaz.UltimoDoEmitente(nDocumento);
                if (d == null || (!string.IsNullOrEmpty(cUF) && !string.Equals((string)d.Attribute("uf"), cUF, StringComparison.OrdinalIgnoreCase)))
                { r.CStat = 259; r.XMotivo = "Rejeição: CNPJ da consulta não cadastrado como contribuinte na UF"; }
                else
                {
                    r.CStat = 111; r.XMotivo = "Consulta cadastro com uma ocorrência";
                    r.Items.Add(new InfCadResposta
                    {
                        CNPJ = r.CNPJ, UF = (string)d.Attribute("uf"), cSit = 1, IE = (string)d.Attribute("ie"), xNome = (string)d.Attribute("xNome"),
                        xFant = (string)d.Attribute("xFant"), xLgr = (string)d.Attribute("xLgr"), nro = (string)d.Attribute("nro"),
                        xBairro = (string)d.Attribute("xBairro"), xMun = (string)d.Attribute("xMun"), CEP = (string)d.Attribute("cep")
                    });
                }
            }
            r.Msg = r.XMotivo;
            return r;
        }

        public InfoCertificado[] ObterCertificados()
        {
            var lista = new List<InfoCertificado>();
            if (!string.IsNullOrEmpty(Config.DFe.ArquivoPFX) && File.Exists(Config.DFe.ArquivoPFX))
                lista.Add(Assinatura.Info(Assinatura.Certificado(Config.DFe.ArquivoPFX, Config.DFe.Senha, "")));
            foreach (var c in Assinatura.Loja())
                if (!lista.Any(i => i.NumeroSerie == c.GetSerialNumberString())) lista.Add(Assinatura.Info(c));
            return lista.ToArray();
        }

        // ------------------------------------------------------------- printing (no renderer: a text PDF of the note)

        public void Imprimir(string cImpressora = "", int nNumCopias = 1, string cProtocolo = "", bool? bMostrarPreview = null, bool? cMarcaDagua = null, bool? bViaConsumidor = null, bool? bSimplificado = null)
        {
            // After the empty-list check this does nothing: no printer is used and every argument
            // is ignored. ACBrLib, by contrast, prints the DANFE of the loaded notes.
            if (notas.Count == 0) throw new Exception("Nenhuma NF-e carregada");
        }

        public void ImprimirPDF()
        {
            if (notas.Count == 0) throw new Exception("Nenhuma NF-e carregada");
            // Writes a plain text PDF with header, items, totals and protocol lines, and ignores
            // PathLogo, TipoDANFE, the NFCe settings and UsaSeparadorPathPDF. ACBrLib renders the
            // full DANFE layout through its report engine.
            string pasta = string.IsNullOrEmpty(Config.DANFe.PathPDF) ? Environment.CurrentDirectory : Config.DANFe.PathPDF;
            foreach (var c in notas)
            {
                var n = c.Nota;
                var linhas = new List<string>
                {
                    (n.Identificacao.modelo == ModeloNFe.moNFCe ? "DANFE NFC-e" : "DANFE") + " - Documento Auxiliar da Nota Fiscal Eletronica",
                    n.Emitente.xNome + "  CNPJ " + n.Emitente.CNPJCPF,
                    "Numero " + n.Identificacao.nNF + "  Serie " + n.Identificacao.Serie + "  Emissao " + n.Identificacao.dhEmi.ToString("dd/MM/yyyy HH:mm:ss"),
                    "Chave de acesso " + n.InfNFe.ID.Replace("NFe", ""),
                    ""
                };
                foreach (var p in n.Produtos)
                    linhas.Add(p.cProd + " " + p.xProd + "  " + ACBrUtil.Dec(p.qCom, 3) + " " + p.uCom + " x " + ACBrUtil.Dec(p.vUnCom, 2) + " = " + ACBrUtil.Dec(p.vProd, 2));
                linhas.Add("");
                linhas.Add("Total R$ " + ACBrUtil.Dec(n.Total.vNF, 2) + "  Desconto R$ " + ACBrUtil.Dec(n.Total.vDesc, 2));
                if (n.ProcNFe.cStat == 100) linhas.Add("Protocolo de autorizacao " + n.ProcNFe.nProt + " " + n.ProcNFe.dhRecbto.ToString("dd/MM/yyyy HH:mm:ss"));
                PdfSimples.Gravar(ACBrUtil.Join(pasta, n.InfNFe.ID.Replace("NFe", "") + "-nfe.pdf"), linhas);
            }
        }
    }
}
