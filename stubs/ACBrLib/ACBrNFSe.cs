// Stand-in for ACBrLib.NFSe.ACBrNFSe: reads the RPS INI, and answers as the city's NFS-e service would (note number and
// verification code on acceptance, an error otherwise; cancellation of known notes), keeping its notes in ACBrLib.sefaz.xml.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Security.Cryptography;
using System.Text;
using System.Xml.Linq;
using ACBrLib.Core;
using ACBrLib.Core.DFe;
using ACBrLib.NFe;

namespace ACBrLib.Core.NFSe
{
    /// <summary>
    /// Configuration groups read and write keys of the shared INI store by section, while ACBrNFSe
    /// loads an RPS from INI text or a file, decides issue and cancel requests against a local note
    /// store reached through Sefaz.Com, and answers with INI text whose XmlRetorno holds the reply
    /// XML.
    /// </summary>
    public enum LayoutNFSe { lnfsProvedor = 0, lnfsPadraoNacionalv1 = 1 }
    public enum TipoPessoaNFSe { PF = 0, PJ = 1, FisicoFora = 2, JuridicoFora = 3 }

    public sealed class EmitenteDadosNFSeConfig : ConfigGrupo
    {
        public EmitenteDadosNFSeConfig(IniStore s) : base(s, "Emitente") { }
        public string Endereco { get { return S("Endereco"); } set { W("Endereco", value); } }
        public string Numero { get { return S("Numero"); } set { W("Numero", value); } }
        public string Complemento { get { return S("Complemento"); } set { W("Complemento", value); } }
        public string Bairro { get { return S("Bairro"); } set { W("Bairro", value); } }
        public string CEP { get { return S("CEP"); } set { W("CEP", value); } }
        public string Municipio { get { return S("Municipio"); } set { W("Municipio", value); } }
        public string UF { get { return S("UF"); } set { W("UF", value); } }
        public string Telefone { get { return S("Telefone"); } set { W("Telefone", value); } }
        public string Email { get { return S("Email"); } set { W("Email", value); } }
    }

    public sealed class EmitenteNFSeConfig : ConfigGrupo
    {
        public EmitenteNFSeConfig(IniStore s) : base(s, "Emitente") { Dados = new EmitenteDadosNFSeConfig(s); }
        public string CNPJ { get { return S("CNPJ"); } set { W("CNPJ", value); } }
        public string InscMun { get { return S("InscMun"); } set { W("InscMun", value); } }
        public string RazSocial { get { return S("RazSocial"); } set { W("RazSocial", value); } }
        public string WSUser { get { return S("WSUser"); } set { W("WSUser", value); } }
        public string WSSenha { get { return S("WSSenha"); } set { W("WSSenha", value); } }
        public EmitenteDadosNFSeConfig Dados { get; }
    }

    public sealed class DANFSeConfig : ConfigGrupo
    {
        public DANFSeConfig(IniStore s) : base(s, "DANFSe") { }
        public string PathPDF { get { return S("PathPDF"); } set { W("PathPDF", value); } }
        public string PathLogo { get { return S("PathLogo"); } set { W("PathLogo", value); } }
        public string Prefeitura { get { return S("Prefeitura"); } set { W("Prefeitura", value); } }
    }

    public sealed class NFSeConfig : ConfigGrupo
    {
        public NFSeConfig(IniStore s) : base(s, "NFSe")
        {
            DFe = new DFeConfig(s); Emissor = new EmissorConfig(s); Emitente = new EmitenteNFSeConfig(s); DANFSe = new DANFSeConfig(s);
            Principal = new PrincipalConfig(s); Proxy = new ProxyConfig(s);
        }

        public DFeConfig DFe { get; }
        public EmissorConfig Emissor { get; }
        public EmitenteNFSeConfig Emitente { get; }
        public DANFSeConfig DANFSe { get; }
        public PrincipalConfig Principal { get; }
        public ProxyConfig Proxy { get; }
        public TipoAmbiente Ambiente { get { return E("Ambiente", TipoAmbiente.taHomologacao); } set { WE("Ambiente", value); } }
        public int CodigoMunicipio { get { return I("CodigoMunicipio"); } set { WI("CodigoMunicipio", value); } }
        public LayoutNFSe LayoutNFSe { get { return E("LayoutNFSe", LayoutNFSe.lnfsProvedor); } set { WE("LayoutNFSe", value); } }
        public bool AdicionarLiteral { get { return B("AdicionarLiteral"); } set { WB("AdicionarLiteral", value); } }
        public bool ConsultaAposCancelar { get { return B("ConsultaAposCancelar"); } set { WB("ConsultaAposCancelar", value); } }
        public bool ConsultaLoteAposEnvio { get { return B("ConsultaLoteAposEnvio"); } set { WB("ConsultaLoteAposEnvio", value); } }
        public bool SalvarArq { get { return B("SalvarArq"); } set { WB("SalvarArq", value); } }
        public string PathSalvar { get { return S("PathSalvar"); } set { W("PathSalvar", value); } }
        public string PathSchemas { get { return S("PathSchemas"); } set { W("PathSchemas", value); } }
        public string PathNFSe { get { return S("PathNFSe"); } set { W("PathNFSe", value); } }
    }
}

namespace ACBrLib.NFSe
{
    using ACBrLib.Core.NFSe;

    public class ACBrNFSe : ACBrLibHandle
    {
        private readonly IniStore rps = new IniStore();
        private XElement ultimaNota;

        public ACBrNFSe(string eArqConfig = "", string eChaveCrypt = "") : base(eArqConfig, eChaveCrypt)
        {
            Config = new NFSeConfig(Ini);
        }

        public NFSeConfig Config { get; }

        /// <summary>Loads the RPS (sections Prestador, Tomador, IdentificacaoRps, Servico, Valores) from a file or INI text.</summary>
        public void CarregarINI(string eArquivoOuIni)
        {
            rps.Clear();
            if (!(eArquivoOuIni ?? "").Contains("\n") && !File.Exists(eArquivoOuIni)) throw new Exception("Arquivo não encontrado: " + eArquivoOuIni);
            rps.Load(eArquivoOuIni);
        }

        public void LimparLista() { rps.Clear(); }

        private static string Codigo(string texto)
        {
            using (var sha = SHA1.Create())
                return BitConverter.ToString(sha.ComputeHash(Encoding.UTF8.GetBytes(texto))).Replace("-", "").Substring(0, 8);
        }

        private string PastaNotas
        {
            get { return string.IsNullOrEmpty(Config.DANFSe.PathPDF) ? ACBrUtil.Join(string.IsNullOrEmpty(Config.PathNFSe) ? Environment.CurrentDirectory : Config.PathNFSe, "Notas") : Config.DANFSe.PathPDF; }
        }

        /// <summary>Sends the loaded RPS as lot aLote; the answer is also saved as "&lt;lote&gt;-rec.xml" in PathSalvar.</summary>
        public string Emitir(int aLote, int aModoEnvio, bool aImprimir)
        {
            // Unlike the real ACBrLib, which sends the lot to the city's NFS-e web service through
            // its native library, this stub only checks the provider CNPJ, RPS number, service
            // value, description and taker name, and ignores aModoEnvio and aImprimir.
            string cnpj = ACBrUtil.Digits(rps.Get("Prestador", "CNPJ", Config.Emitente.CNPJ));
            decimal valor = ACBrUtil.ParseDec(rps.Get("Valores", "ValorServicos"));
            string numeroRps = rps.Get("IdentificacaoRps", "Numero");
            string serieRps = rps.Get("IdentificacaoRps", "Serie");
            string erro = null; int codErro = 0;
            if (!ACBrUtil.CnpjValido(cnpj)) { codErro = 206; erro = "CNPJ do prestador inválido"; }
            else if (string.IsNullOrWhiteSpace(numeroRps)) { codErro = 203; erro = "Número do RPS não informado"; }
            else if (valor <= 0) { codErro = 220; erro = "Valor dos serviços deve ser maior que zero"; }
            else if (string.IsNullOrWhiteSpace(rps.Get("Servico", "Discriminacao"))) { codErro = 221; erro = "Discriminação do serviço não informada"; }
            else if (string.IsNullOrWhiteSpace(rps.Get("Tomador", "RazaoSocial"))) { codErro = 222; erro = "Tomador não informado"; }

            var agora = DateTime.Now;
            var cab = new XElement("Cabecalho", new XAttribute("Versao", 1),
                new XElement("Sucesso", erro == null ? "true" : "false"),
                new XElement("InformacoesLote",
                    new XElement("NumeroLote", aLote), new XElement("InscricaoPrestador", ACBrUtil.Digits(Config.Emitente.InscMun)),
                    new XElement("CPFCNPJRemetente", new XElement("CNPJ", cnpj)), new XElement("DataEnvioLote", agora.ToString("s")),
                    new XElement("QtdNotasProcessadas", erro == null ? 1 : 0), new XElement("TempoProcessamento", 0),
                    new XElement("ValorTotalServicos", ACBrUtil.Dec(valor, 2))));
            var ret = new XElement("RetornoEnvioLoteRPS", cab);
            var chaveRps = new XElement("ChaveRPS", new XElement("InscricaoPrestador", ACBrUtil.Digits(Config.Emitente.InscMun)),
                new XElement("SerieRPS", serieRps), new XElement("NumeroRPS", numeroRps));
            if (erro == null)
            {
                ultimaNota = Sefaz.Com(raiz =>
                {
                    var existente = raiz.Elements("nfse").FirstOrDefault(e => (string)e.Attribute("cnpj") == cnpj && (string)e.Attribute("rps") == numeroRps && (string)e.Attribute("serie") == serieRps);
                    if (existente != null) return new XElement(existente);
                    long numero = raiz.Elements("nfse").Where(e => (string)e.Attribute("cnpj") == cnpj).Select(e => (long)e.Attribute("numero")).DefaultIfEmpty(0).Max() + 1;
                    var nota = new XElement("nfse", new XAttribute("cnpj", cnpj), new XAttribute("numero", numero),
                        new XAttribute("codigo", Codigo(cnpj + "|" + numero + "|" + numeroRps)), new XAttribute("rps", numeroRps), new XAttribute("serie", serieRps),
                        new XAttribute("lote", aLote), new XAttribute("valor", ACBrUtil.Dec(valor, 2)), new XAttribute("status", "NORMAL"),
                        new XAttribute("tomador", rps.Get("Tomador", "RazaoSocial")), new XAttribute("servico", rps.Get("Servico", "Discriminacao")),
                        new XAttribute("data", agora.ToString("s")));
                    raiz.Add(nota);
                    return new XElement(nota);
                });
                ret.Add(new XElement("ChaveNFeRPS",
                    new XElement("ChaveNFe", new XElement("InscricaoPrestador", ACBrUtil.Digits(Config.Emitente.InscMun)),
                        new XElement("NumeroNFe", (long)ultimaNota.Attribute("numero")), new XElement("CodigoVerificacao", (string)ultimaNota.Attribute("codigo"))),
                    chaveRps));
                var pasta = PastaNotas;
                ACBrUtil.EnsureFolder(pasta);
                File.WriteAllText(ACBrUtil.Join(pasta, (long)ultimaNota.Attribute("numero") + "-nfse.xml"),
                    new XElement("NFSe", new XElement("Numero", (long)ultimaNota.Attribute("numero")), new XElement("CodigoVerificacao", (string)ultimaNota.Attribute("codigo")),
                        new XElement("DataEmissao", agora.ToString("s")), new XElement("Prestador", new XElement("CNPJ", cnpj), new XElement("RazaoSocial", rps.Get("Prestador", "RazaoSocial"))),
                        new XElement("Tomador", new XElement("CNPJCPF", rps.Get("Tomador", "CNPJCPF")), new XElement("RazaoSocial", rps.Get("Tomador", "RazaoSocial"))),
                        new XElement("Discriminacao", rps.Get("Servico", "Discriminacao")), new XElement("ValorServicos", ACBrUtil.Dec(valor, 2)), chaveRps).ToString());
            }
            else ret.Add(new XElement("Erro", new XElement("Codigo", codErro), new XElement("Descricao", erro), chaveRps));

            if (!string.IsNullOrEmpty(Config.PathSalvar))
            {
                ACBrUtil.EnsureFolder(Config.PathSalvar);
                File.WriteAllText(ACBrUtil.Join(Config.PathSalvar, aLote + "-rec.xml"), new XDocument(new XDeclaration("1.0", "UTF-8", null), ret).ToString());
            }
            var ini = new IniStore();
            ini.Set("Envio", "Sucesso", erro == null ? "1" : "0");
            ini.Set("Envio", "NumeroLote", aLote.ToString());
            ini.Set("Envio", "XmlRetorno", ret.ToString(SaveOptions.DisableFormatting));
            return ini.ToString();
        }

        /// <summary>Writes the DANFSe of the last note issued, as "&lt;numero&gt;-nfse.pdf" in DANFSe.PathPDF.</summary>
        public void ImprimirPDF()
        {
            if (ultimaNota == null) throw new Exception("Nenhuma NFS-e emitida para imprimir");
            // The real library renders a laid-out DANFSe report, while this stub writes only a few
            // text lines and never uses PathLogo or Prefeitura.
            PdfSimples.Gravar(ACBrUtil.Join(PastaNotas, (long)ultimaNota.Attribute("numero") + "-nfse.pdf"), new[]
            {
                "NFS-e - Nota Fiscal de Servicos Eletronica",
                "Numero " + (long)ultimaNota.Attribute("numero") + "  Codigo de verificacao " + (string)ultimaNota.Attribute("codigo"),
                "Prestador CNPJ " + (string)ultimaNota.Attribute("cnpj"),
                "Tomador " + (string)ultimaNota.Attribute("tomador"),
                "Servico " + (string)ultimaNota.Attribute("servico"),
                "Valor R$ " + (string)ultimaNota.Attribute("valor")
            });
        }

        public string LinkNFSe(long aNumeroNFSe, string aCodigoVerificacao, string aChaveAcesso, string aValorServico)
        {
            // This stub returns a link on a fixed example host and ignores aChaveAcesso, while the
            // real library builds the link from the city provider's settings.
            return "LinkNFSe: https://nfse.municipio.example/consulta?cnpj=" + ACBrUtil.Digits(Config.Emitente.CNPJ) + "&numero=" + aNumeroNFSe +
                   "&codigo=" + aCodigoVerificacao + "&valor=" + aValorServico;
        }

        /// <summary>Cancels the note that the INI's [CancelarNFSe] section names; answers INI text whose XmlRetorno holds the reply.</summary>
        public string Cancelar(string eArquivoOuIni)
        {
            var pedido = new IniStore();
            pedido.Load(eArquivoOuIni);
            string numero = pedido.Get("CancelarNFSe", "NumeroNFSe").Trim();
            string codigo = pedido.Get("CancelarNFSe", "CodVerificacao").Trim();
            string motivo = pedido.Get("CancelarNFSe", "MotCancelamento");
            // Cancellation is decided only against the local note store, unlike the real library,
            // which forwards the request to the city's service. An unknown number and code pair,
            // an already cancelled note or an empty reason each give error 1305 here.
            string erro = Sefaz.Com(raiz =>
            {
                var nota = raiz.Elements("nfse").FirstOrDefault(e => ((long)e.Attribute("numero")).ToString() == numero && (string)e.Attribute("codigo") == codigo);
                if (nota == null) return "NFS-e não encontrada para o número e código de verificação informados";
                if ((string)nota.Attribute("status") == "CANCELADA") return "NFS-e já está cancelada";
                if (string.IsNullOrWhiteSpace(motivo)) return "Motivo do cancelamento não informado";
                nota.SetAttributeValue("status", "CANCELADA");
                return null;
            });
            var ret = new XElement("RetornoCancelamentoNFe",
                new XElement("Cabecalho", new XAttribute("Versao", 1), new XElement("Sucesso", erro == null ? "true" : "false")));
            if (erro != null) ret.Add(new XElement("Erro", new XElement("Codigo", 1305), new XElement("Descricao", erro)));
            var ini = new IniStore();
            ini.Set("CancelarNFSe", "Sucesso", erro == null ? "1" : "0");
            ini.Set("CancelarNFSe", "Msg", erro ?? "NFS-e cancelada");
            ini.Set("CancelarNFSe", "XmlRetorno", ret.ToString(SaveOptions.DisableFormatting));
            return ini.ToString();
        }
    }
}
