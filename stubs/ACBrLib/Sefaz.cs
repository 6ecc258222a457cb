// Stand-in for the tax authority's NF-e/NFC-e web services: it checks what it is sent, numbers receipts and protocols from
// counters kept in a file in the working folder (ACBrLib.sefaz.xml), and remembers the documents, voids and events it accepted.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Threading;
using System.Xml.Linq;
using ACBrLib.Core;
using ACBrLib.Core.DFe;
using ACBrLib.Core.NFe;

namespace ACBrLib.NFe
{
    internal sealed class Rejeicao
    {
        public int CStat;
        public string XMotivo;
        public Rejeicao(int cStat, string xMotivo) { CStat = cStat; XMotivo = xMotivo; }
    }

    internal static class Sefaz
    {
        /// <summary>
        /// A fixed application version, unlike the tax authority, whose answers carry the version
        /// of its own service.
        /// </summary>
        internal const string VerAplic = "SVRS-STANDIN";
        private static readonly object Trava = new object();

        internal static string Arquivo { get { return Path.Combine(Environment.CurrentDirectory, "ACBrLib.sefaz.xml"); } }

        /// <summary>Runs a change on the stored state under a lock (the file is opened exclusively, so other processes wait).</summary>
        internal static T Com<T>(Func<XElement, T> acao)
        {
            lock (Trava)
            {
                for (int tentativa = 0; ; tentativa++)
                {
                    try
                    {
                        // The state is kept in a local XML file that is opened without sharing and
                        // rewritten in full on every call, whereas the real authority is a remote
                        // web service with its own database. If the file is locked by another
                        // process, the call retries up to 50 times, 100 ms apart.
                        using (var fs = new FileStream(Arquivo, FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.None))
                        {
                            XElement raiz;
                            if (fs.Length == 0) raiz = new XElement("sefaz");
                            else raiz = XElement.Load(fs);
                            var r = acao(raiz);
                            fs.SetLength(0);
                            raiz.Save(fs);
                            return r;
                        }
                    }
                    catch (IOException) when (tentativa < 50) { Thread.Sleep(100); }
                }
            }
        }

        private static long Proximo(XElement raiz, string contador)
        {
            long v = (raiz.Attribute(contador) == null ? 0 : (long)raiz.Attribute(contador)) + 1;
            raiz.SetAttributeValue(contador, v);
            return v;
        }

        private static string Protocolo(XElement raiz, int cuf)
        {
            return "1" + cuf.ToString("00") + DateTime.Now.ToString("yy") + Proximo(raiz, "prot").ToString("0000000000");
        }

        internal static string Recibo(XElement raiz, int cuf)
        {
            return cuf.ToString("00") + "1" + Proximo(raiz, "rec").ToString("000000000000");
        }

        private static XElement Doc(XElement raiz, string chave)
        {
            return raiz.Elements("nfe").FirstOrDefault(e => (string)e.Attribute("chave") == chave);
        }

        /// <summary>The business rules that the authority applies to a note, in the order it checks them.</summary>
        internal static List<Rejeicao> Regras(NotaFiscal n)
        {
            // Only these few checks are made, and schema failures are reduced to code 225 for a
            // missing item or a missing number. The real authority validates the full XML schema
            // and applies a far longer list of rules.
            var r = new List<Rejeicao>();
            if (!ACBrUtil.CnpjValido(n.Emitente.CNPJCPF)) r.Add(new Rejeicao(207, "Rejeição: CNPJ do emitente inválido"));
            if (n.Produtos.Count == 0) r.Add(new Rejeicao(225, "Rejeição: Falha no Schema XML da NFe (nenhum item informado)"));
            if (n.Identificacao.nNF <= 0) r.Add(new Rejeicao(225, "Rejeição: Falha no Schema XML da NFe (número da nota não informado)"));
            var itens = n.Produtos.Where(p => p.indTot == IndicadorTotal.itSomaTotalNFe).ToList();
            if (Math.Abs(itens.Sum(p => p.vProd) - n.Total.vProd) > 0.01m)
                r.Add(new Rejeicao(564, "Rejeição: Total do Produto / Serviço difere do somatório dos itens"));
            if (Math.Abs(n.Produtos.Sum(p => p.ICMS.vBC) - n.Total.vBC) > 0.01m)
                r.Add(new Rejeicao(531, "Rejeição: Total da BC ICMS difere do somatório dos itens"));
            if (Math.Abs(n.Produtos.Sum(p => p.ICMS.vICMS) - n.Total.vICMS) > 0.01m)
                r.Add(new Rejeicao(532, "Rejeição: Total do ICMS difere do somatório dos itens"));
            var t = n.Total;
            decimal esperado = t.vProd - t.vDesc + t.vST + (t.vFCPST ?? 0) + t.vFrete + t.vSeg + t.vOutro + t.vII + t.vIPI + (t.vIPIDevol ?? 0);
            if (Math.Abs(esperado - t.vNF) > 0.01m)
                r.Add(new Rejeicao(610, "Rejeição: Total da NF difere do somatório dos Valores compõe o valor Total da NF."));
            if (n.Identificacao.modelo == ModeloNFe.moNFCe)
            {
                decimal pago = n.Pagamentos.Where(p => p.tPag != FormaPagamento.fpSemPagamento).Sum(p => p.vPag) - (n.Pagamentos.Count > 0 ? n.Pagamentos[0].vTroco : 0);
                if (n.Pagamentos.Count == 0 || pago + 0.01m < t.vNF)
                    r.Add(new Rejeicao(865, "Rejeição: Total dos pagamentos menor que o total da nota"));
            }
            return r;
        }

        internal sealed class Autorizacao
        {
            public int CStat;
            public string XMotivo;
            public string NProt = "";
            public string NRec = "";
            public DateTime DhRecbto;
        }

        /// <summary>Receives one signed note: checks it and, when it passes, records it as authorised.</summary>
        internal static Autorizacao Autorizar(NotaFiscal n, string chave, string digValAssinado, string digValAtual, TipoAmbiente ambiente, Func<string> xmlProc)
        {
            return Com(raiz =>
            {
                var a = new Autorizacao { DhRecbto = DateTime.Now };
                int cuf = n.Identificacao.cUF;
                a.NRec = Recibo(raiz, cuf);
                Rejeicao rej = null;
                if (n.Identificacao.tpAmb != ambiente) rej = new Rejeicao(252, "Rejeição: Ambiente informado diverge do Ambiente de recebimento");
                else if (digValAssinado != digValAtual) rej = new Rejeicao(297, "Rejeição: Assinatura difere do calculado");
                if (rej == null) rej = Regras(n).FirstOrDefault();
                if (rej == null)
                {
                    var mesma = Doc(raiz, chave);
                    if (mesma != null)
                        rej = new Rejeicao(204, "Rejeição: Duplicidade de NF-e [chNFe:" + chave + "][nRec:" + (string)mesma.Attribute("nRec") + "]");
                }
                if (rej == null)
                {
                    string cnpj = ACBrUtil.Digits(n.Emitente.CNPJCPF);
                    int mod = (int)n.Identificacao.modelo;
                    var outra = raiz.Elements("nfe").FirstOrDefault(e => (string)e.Attribute("cnpj") == cnpj && (int)e.Attribute("mod") == mod &&
                                                                         (int)e.Attribute("serie") == n.Identificacao.Serie && (int)e.Attribute("nNF") == n.Identificacao.nNF);
                    if (outra != null)
                        rej = new Rejeicao(539, "Rejeição: Duplicidade de NF-e com diferença na Chave de Acesso [chNFe:" + (string)outra.Attribute("chave") + "][nRec:" + (string)outra.Attribute("nRec") + "]");
                    else if (raiz.Elements("inut").Any(e => (string)e.Attribute("cnpj") == cnpj && (int)e.Attribute("mod") == mod && (int)e.Attribute("serie") == n.Identificacao.Serie &&
                                                             (int)e.Attribute("ini") <= n.Identificacao.nNF && (int)e.Attribute("fim") >= n.Identificacao.nNF))
                        rej = new Rejeicao(206, "Rejeição: NF-e já está inutilizada na Base de dados da SEFAZ");
                }
                if (rej != null) { a.CStat = rej.CStat; a.XMotivo = rej.XMotivo; return a; }

                a.CStat = 100;
                a.XMotivo = "Autorizado o uso da NF-e";
                a.NProt = Protocolo(raiz, cuf);
                n.ProcNFe.tpAmb = ambiente; n.ProcNFe.verAplic = VerAplic; n.ProcNFe.chNFe = chave; n.ProcNFe.dhRecbto = a.DhRecbto;
                n.ProcNFe.nProt = a.NProt; n.ProcNFe.digVal = digValAtual; n.ProcNFe.cStat = 100; n.ProcNFe.xMotivo = a.XMotivo;
                raiz.Add(new XElement("nfe",
                    new XAttribute("chave", chave), new XAttribute("cnpj", ACBrUtil.Digits(n.Emitente.CNPJCPF)), new XAttribute("mod", (int)n.Identificacao.modelo),
                    new XAttribute("serie", n.Identificacao.Serie), new XAttribute("nNF", n.Identificacao.nNF), new XAttribute("dest", ACBrUtil.Digits(n.Destinatario.CNPJCPF)),
                    new XAttribute("cStat", 100), new XAttribute("nProt", a.NProt), new XAttribute("nRec", a.NRec), new XAttribute("dhRecbto", a.DhRecbto.ToString("s")),
                    new XAttribute("digVal", digValAtual ?? ""), new XAttribute("nsu", Proximo(raiz, "nsu")), new XAttribute("vNF", ACBrUtil.Dec(n.Total.vNF, 2)),
                    new XAttribute("dhEmi", n.Identificacao.dhEmi.ToString("s")), new XAttribute("tpNF", (int)n.Identificacao.tpNF),
                    new XAttribute("xNome", n.Emitente.xNome ?? ""), new XAttribute("xFant", n.Emitente.xFant ?? ""), new XAttribute("ie", n.Emitente.IE ?? ""),
                    new XAttribute("uf", n.Emitente.UF ?? ""), new XAttribute("xLgr", n.Emitente.xLgr ?? ""), new XAttribute("nro", n.Emitente.nro ?? ""),
                    new XAttribute("xBairro", n.Emitente.xBairro ?? ""), new XAttribute("xMun", n.Emitente.xMun ?? ""), new XAttribute("cep", n.Emitente.CEP ?? ""),
                    new XCData(xmlProc())));
                return a;
            });
        }

        internal static XElement Consultar(string chave)
        {
            return Com(raiz => { var d = Doc(raiz, chave); return d == null ? null : new XElement(d); });
        }

        /// <summary>Registers one event; answers cStat and reason, and the protocol when accepted.</summary>
        internal static Rejeicao Evento(EventoNFeBase ev, string justificativa, out string nProt)
        {
            string prot = "";
            var r = Com(raiz =>
            {
                string chave = ACBrUtil.Digits(ev.chNFe);
                if (!NFeXml.ChaveValida(chave)) return new Rejeicao(236, "Rejeição: Chave de Acesso com dígito verificador inválido");
                var d = Doc(raiz, chave);
                bool manifestacao = ev.tpEvento != TipoEventoNFe.teCCe && ev.tpEvento != TipoEventoNFe.teCancelamento;
                if (raiz.Elements("evento").Any(e => (string)e.Attribute("chave") == chave && (int)e.Attribute("tpEvento") == (int)ev.tpEvento && (int)e.Attribute("nSeq") == ev.nSeqEvento))
                    return new Rejeicao(573, "Rejeição: Duplicidade de Evento");
                if (!manifestacao)
                {
                    if (d == null) return new Rejeicao(217, "Rejeição: NF-e não consta na base de dados da SEFAZ");
                    // For a cancellation, the authority also checks that the protocol given in the
                    // event matches the note's authorisation protocol. No such comparison is made
                    // here.
                    if ((int)d.Attribute("cStat") != 100) return new Rejeicao(218, "Rejeição: NF-e já está cancelada na base de dados da SEFAZ");
                    if (ACBrUtil.Digits(ev.CNPJ) != "" && ACBrUtil.Digits(ev.CNPJ) != (string)d.Attribute("cnpj"))
                        return new Rejeicao(574, "Rejeição: O autor do evento diverge do emissor da NF-e");
                    if ((justificativa ?? "").Trim().Length < 15)
                        return new Rejeicao(225, "Rejeição: Falha no Schema XML do evento (texto com menos de 15 caracteres)");
                }
                prot = Protocolo(raiz, int.Parse(chave.Substring(0, 2)));
                raiz.Add(new XElement("evento", new XAttribute("chave", chave), new XAttribute("tpEvento", (int)ev.tpEvento),
                    new XAttribute("nSeq", ev.nSeqEvento), new XAttribute("nProt", prot), new XAttribute("cnpj", ACBrUtil.Digits(ev.CNPJ))));
                if (ev.tpEvento == TipoEventoNFe.teCancelamento) d.SetAttributeValue("cStat", 101);
                if (manifestacao && d == null) return new Rejeicao(136, "Evento registrado, mas não vinculado a NF-e");
                return new Rejeicao(135, "Evento registrado e vinculado a NF-e");
            });
            nProt = prot;
            return r;
        }

        internal static Rejeicao Inutilizar(string cnpj, int modelo, int serie, int inicio, int fim, string justificativa, int cuf, out string nProt)
        {
            string prot = "";
            var r = Com(raiz =>
            {
                cnpj = ACBrUtil.Digits(cnpj);
                if (!ACBrUtil.CnpjValido(cnpj)) return new Rejeicao(207, "Rejeição: CNPJ do emitente inválido");
                if (inicio <= 0 || fim < inicio) return new Rejeicao(225, "Rejeição: Falha no Schema XML (faixa de numeração inválida)");
                if ((justificativa ?? "").Trim().Length < 15) return new Rejeicao(225, "Rejeição: Falha no Schema XML (justificativa com menos de 15 caracteres)");
                if (raiz.Elements("nfe").Any(e => (string)e.Attribute("cnpj") == cnpj && (int)e.Attribute("mod") == modelo && (int)e.Attribute("serie") == serie &&
                                                  (int)e.Attribute("nNF") >= inicio && (int)e.Attribute("nNF") <= fim))
                    return new Rejeicao(241, "Rejeição: Um número da faixa já foi utilizado");
                if (raiz.Elements("inut").Any(e => (string)e.Attribute("cnpj") == cnpj && (int)e.Attribute("mod") == modelo && (int)e.Attribute("serie") == serie &&
                                                   (int)e.Attribute("ini") <= fim && (int)e.Attribute("fim") >= inicio))
                    return new Rejeicao(256, "Rejeição: Uma NF-e da faixa já está inutilizada na Base de dados da SEFAZ");
                prot = Protocolo(raiz, cuf);
                raiz.Add(new XElement("inut", new XAttribute("cnpj", cnpj), new XAttribute("mod", modelo), new XAttribute("serie", serie),
                    new XAttribute("ini", inicio), new XAttribute("fim", fim), new XAttribute("nProt", prot)));
                return new Rejeicao(102, "Inutilização de número homologado");
            });
            nProt = prot;
            return r;
        }

        internal static List<XElement> Destinadas(string cnpj, long ultNsu, out long maxNsu)
        {
            long max = 0;
            var lista = Com(raiz =>
            {
                max = raiz.Attribute("nsu") == null ? 0 : (long)raiz.Attribute("nsu");
                return raiz.Elements("nfe").Where(e => (string)e.Attribute("dest") == ACBrUtil.Digits(cnpj) && (long)e.Attribute("nsu") > ultNsu)
                    .OrderBy(e => (long)e.Attribute("nsu")).Take(50).Select(e => new XElement(e)).ToList();
            });
            maxNsu = max;
            return lista;
        }

        internal static XElement UltimoDoEmitente(string cnpj)
        {
            return Com(raiz => raiz.Elements("nfe").Where(e => (string)e.Attribute("cnpj") == ACBrUtil.Digits(cnpj)).Select(e => new XElement(e)).LastOrDefault());
        }
    }
}
