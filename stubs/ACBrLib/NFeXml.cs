// Stand-in for the XML side of ACBrLib.NFe: writes a NotaFiscal as NF-e layout 4.00 XML, reads it back, builds the access key.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Reflection;
using System.Xml.Linq;
using ACBrLib.Core;
using ACBrLib.Core.DFe;
using ACBrLib.Core.NFe;

namespace ACBrLib.NFe
{
    internal static class NFeXml
    {
        internal static readonly XNamespace Ns = "http://www.portalfiscal.inf.br/nfe";

        private static readonly Dictionary<string, int> CodigosUF = new Dictionary<string, int>(StringComparer.OrdinalIgnoreCase)
        {
            {"RO",11},{"AC",12},{"AM",13},{"RR",14},{"PA",15},{"AP",16},{"TO",17},{"MA",21},{"PI",22},{"CE",23},{"RN",24},{"PB",25},
            {"PE",26},{"AL",27},{"SE",28},{"BA",29},{"MG",31},{"ES",32},{"RJ",33},{"SP",35},{"PR",41},{"SC",42},{"RS",43},{"MS",50},
            {"MT",51},{"GO",52},{"DF",53}
        };

        internal static int CodigoUF(string uf)
        {
            int c;
            return uf != null && CodigosUF.TryGetValue(uf.Trim(), out c) ? c : 0;
        }

        internal static string SiglaUF(int codigo)
        {
            return CodigosUF.Where(k => k.Value == codigo).Select(k => k.Key).FirstOrDefault() ?? "";
        }

        private static int Cuf(NotaFiscal n)
        {
            if (n.Emitente.cUF > 0) return n.Emitente.cUF;
            if (n.Identificacao.cUF > 0) return n.Identificacao.cUF;
            return CodigoUF(n.Emitente.UF);
        }

        /// <summary>The random code of the key: kept when the caller set one, else derived from the issuer and number.</summary>
        private static int CodigoNumerico(NotaFiscal n)
        {
            if (n.Identificacao.cNF > 0) return n.Identificacao.cNF % 100000000;
            long h = 17;
            foreach (var ch in ACBrUtil.Digits(n.Emitente.CNPJCPF) + "|" + n.Identificacao.Serie + "|" + n.Identificacao.nNF + "|" + n.Identificacao.dhEmi.Ticks)
                h = (h * 31 + ch) % 99999989;
            int c = (int)(h % 100000000);
            return c == n.Identificacao.nNF ? (c + 1) % 100000000 : c;
        }

        /// <summary>Builds the 44-digit access key from the note's fields and stores cNF, cDV, cUF and InfNFe.ID.</summary>
        internal static string GerarChave(NotaFiscal n)
        {
            int cuf = Cuf(n);
            n.Identificacao.cUF = cuf;
            // In this stub an unset cNF is not drawn at random, as ACBr does. It is a hash of the
            // issuer's digits, series, number and issue ticks, so the same inputs always give the
            // same key. The only adjustment is that a result equal to nNF is moved up by one.
            n.Identificacao.cNF = CodigoNumerico(n);
            var emi = n.Identificacao.dhEmi == DateTime.MinValue ? DateTime.Now : n.Identificacao.dhEmi;
            string semDv = cuf.ToString("00") + emi.ToString("yyMM", ACBrUtil.Inv) +
                           ACBrUtil.Digits(n.Emitente.CNPJCPF).PadLeft(14, '0') + ((int)n.Identificacao.modelo).ToString("00") +
                           n.Identificacao.Serie.ToString("000") + n.Identificacao.nNF.ToString("000000000") +
                           ((int)n.Identificacao.tpEmis + 1).ToString() + n.Identificacao.cNF.ToString("00000000");
            int dv = ACBrUtil.Modulo11(semDv);
            n.Identificacao.cDV = dv;
            n.InfNFe.ID = "NFe" + semDv + dv;
            return semDv + dv;
        }

        /// <summary>True when the key has 44 digits and a right check digit.</summary>
        internal static bool ChaveValida(string chave)
        {
            var d = ACBrUtil.Digits(chave);
            return d.Length == 44 && ACBrUtil.Modulo11(d.Substring(0, 43)) == d[43] - '0';
        }

        private static string V(decimal v) { return ACBrUtil.Dec(v, 2); }
        private static string Q(decimal v) { return ACBrUtil.Dec(v, 4); }
        private static string U(decimal v) { return ACBrUtil.Dec(v, 10); }
        private static string Cst(Enum e) { return Convert.ToInt32(e).ToString("00"); }

        private static void Add(XElement parent, string name, object value, bool somenteSePreenchido = false)
        {
            if (value == null) return;
            var s = value as string;
            if (s != null) { if (somenteSePreenchido && s.Trim() == "") return; parent.Add(new XElement(Ns + name, s)); return; }
            if (value is decimal && somenteSePreenchido && (decimal)value == 0) return;
            parent.Add(new XElement(Ns + name, Convert.ToString(value, ACBrUtil.Inv)));
        }

        private static void Documento(XElement parent, string cnpjcpf)
        {
            var d = ACBrUtil.Digits(cnpjcpf);
            if (d.Length == 0) return;
            parent.Add(new XElement(Ns + (d.Length == 11 ? "CPF" : "CNPJ"), d));
        }

        private static XElement Endereco(string nome, PessoaNFe p)
        {
            var e = new XElement(Ns + nome);
            Add(e, "xLgr", p.xLgr); Add(e, "nro", p.nro); Add(e, "xCpl", p.xCpl, true); Add(e, "xBairro", p.xBairro);
            Add(e, "cMun", p.cMun); Add(e, "xMun", p.xMun); Add(e, "UF", p.UF); Add(e, "CEP", ACBrUtil.Digits(p.CEP), true);
            Add(e, "cPais", p.cPais); Add(e, "xPais", p.xPais, true); Add(e, "fone", ACBrUtil.Digits(p.Fone), true);
            return e;
        }

        // Fields of each ICMS group, in layout order; a name ending in '?' is written only when filled.
        private static readonly Dictionary<string, string[]> CamposICMS = new Dictionary<string, string[]>
        {
            {"ICMS00", new[]{"modBC","vBC","pICMS","vICMS","pFCP?","vFCP?"}},
            {"ICMS10", new[]{"modBC","vBC","pICMS","vICMS","vBCFCP?","pFCP?","vFCP?","modBCST","pMVAST?","pRedBCST?","vBCST","pICMSST","vICMSST","vBCFCPST?","pFCPST?","vFCPST?"}},
            {"ICMS20", new[]{"modBC","pRedBC","vBC","pICMS","vICMS","vBCFCP?","pFCP?","vFCP?","vICMSDeson?","motDesICMS?"}},
            {"ICMS30", new[]{"modBCST","pMVAST?","pRedBCST?","vBCST","pICMSST","vICMSST","vBCFCPST?","pFCPST?","vFCPST?","vICMSDeson?","motDesICMS?"}},
            {"ICMS40", new[]{"vICMSDeson?","motDesICMS?"}},
            {"ICMS51", new[]{"modBC?","pRedBC?","vBC?","pICMS?","vICMSOp?","pDif?","vICMSDif?","vICMS?","vBCFCP?","pFCP?","vFCP?"}},
            {"ICMS60", new[]{"vFCPSTRet?"}},
            {"ICMS70", new[]{"modBC","pRedBC","vBC","pICMS","vICMS","modBCST","pMVAST?","pRedBCST?","vBCST","pICMSST","vICMSST","vICMSDeson?","motDesICMS?"}},
            {"ICMS90", new[]{"modBC?","pRedBC?","vBC?","pICMS?","vICMS?","modBCST?","pMVAST?","pRedBCST?","vBCST?","pICMSST?","vICMSST?","vICMSDeson?","motDesICMS?"}},
            {"ICMSSN101", new[]{"pCredSN","vCredICMSSN"}},
            {"ICMSSN102", new string[0]},
            {"ICMSSN201", new[]{"modBCST","pMVAST?","pRedBCST?","vBCST","pICMSST","vICMSST","pCredSN","vCredICMSSN"}},
            {"ICMSSN202", new[]{"modBCST","pMVAST?","pRedBCST?","vBCST","pICMSST","vICMSST"}},
            {"ICMSSN500", new[]{"vFCPSTRet?"}},
            {"ICMSSN900", new[]{"modBC?","vBC?","pRedBC?","pICMS?","vICMS?","pCredSN?","vCredICMSSN?"}},
        };

        private static string GrupoICMS(ICMSProduto i)
        {
            switch (i.CSOSN)
            {
                case CSOSNIcms.csosn101: return "ICMSSN101";
                case CSOSNIcms.csosn102: case CSOSNIcms.csosn103: case CSOSNIcms.csosn300: case CSOSNIcms.csosn400: return "ICMSSN102";
                case CSOSNIcms.csosn201: return "ICMSSN201";
                case CSOSNIcms.csosn202: case CSOSNIcms.csosn203: return "ICMSSN202";
                case CSOSNIcms.csosn500: return "ICMSSN500";
                case CSOSNIcms.csosn900: return "ICMSSN900";
            }
            switch (i.CST)
            {
                case CSTIcms.cst41: case CSTIcms.cst50: return "ICMS40";
                default: return "ICMS" + Cst(i.CST);
            }
        }

        private static XElement ICMS(ICMSProduto i)
        {
            string grupo = GrupoICMS(i);
            var g = new XElement(Ns + grupo);
            Add(g, "orig", i.orig);
            if (grupo.StartsWith("ICMSSN")) Add(g, "CSOSN", ((int)i.CSOSN).ToString()); else Add(g, "CST", Cst(i.CST));
            foreach (var campo in CamposICMS[grupo])
            {
                bool opcional = campo.EndsWith("?");
                string nome = campo.TrimEnd('?');
                object valor = typeof(ICMSProduto).GetProperty(nome).GetValue(i, null);
                if (valor == null) continue;
                if (valor is DeterminacaoBaseIcms)
                {
                    if ((DeterminacaoBaseIcms)valor == DeterminacaoBaseIcms.dbiNenhum) { if (opcional) continue; valor = DeterminacaoBaseIcms.dbiValorOperacao; }
                    Add(g, nome, (int)(DeterminacaoBaseIcms)valor);
                }
                else if (valor is Enum) Add(g, nome, Convert.ToInt32(valor));
                else if (valor is decimal)
                {
                    decimal d = (decimal)valor;
                    if (opcional && d == 0) continue;
                    Add(g, nome, nome.StartsWith("p") ? ACBrUtil.Dec(d, 4) : V(d));
                }
            }
            return new XElement(Ns + "ICMS", g);
        }

        /// <summary>The note as NF-e layout XML; with a protocol it is wrapped in nfeProc.</summary>
        internal static XDocument Gerar(NotaFiscal n, XElement assinatura)
        {
            if (string.IsNullOrEmpty(n.InfNFe.ID)) GerarChave(n);
            var id = n.Identificacao;
            var inf = new XElement(Ns + "infNFe", new XAttribute("versao", "4.00"), new XAttribute("Id", n.InfNFe.ID));

            var ide = new XElement(Ns + "ide");
            Add(ide, "cUF", id.cUF); Add(ide, "cNF", id.cNF.ToString("00000000")); Add(ide, "natOp", id.natOp);
            Add(ide, "mod", (int)id.modelo); Add(ide, "serie", id.Serie); Add(ide, "nNF", id.nNF);
            Add(ide, "dhEmi", ACBrUtil.DataHora(id.dhEmi));
            if (id.dhSaiEnt.HasValue && id.dhSaiEnt.Value != DateTime.MinValue) Add(ide, "dhSaiEnt", ACBrUtil.DataHora(id.dhSaiEnt.Value));
            Add(ide, "tpNF", (int)id.tpNF); Add(ide, "idDest", (int)id.idDest);
            Add(ide, "cMunFG", id.cMunFG > 0 ? id.cMunFG : n.Emitente.cMun);
            Add(ide, "tpImp", (int)id.tpImp); Add(ide, "tpEmis", (int)id.tpEmis + 1); Add(ide, "cDV", id.cDV);
            Add(ide, "tpAmb", (int)id.tpAmb); Add(ide, "finNFe", (int)id.finNFe); Add(ide, "indFinal", (int)id.indFinal);
            Add(ide, "indPres", (int)id.indPres);
            if (id.indPres != PresencaComprador.pcNao && id.indPres != PresencaComprador.pcPresencial) Add(ide, "indIntermed", (int)id.indIntermed);
            Add(ide, "procEmi", (int)id.procEmi); Add(ide, "verProc", id.verProc);
            if (id.tpEmis != TipoEmissao.teNormal && id.dhCont != DateTime.MinValue) { Add(ide, "dhCont", ACBrUtil.DataHora(id.dhCont)); Add(ide, "xJust", id.xJust); }
            // Only references holding a refNFe key are written in this stub, and the other TipoRef
            // kinds are dropped. ACBr also writes the refNF, refNFP, refCTe and refECF groups.
            foreach (var r in id.NFref.Where(r => !string.IsNullOrEmpty(r.refNFe)))
                ide.Add(new XElement(Ns + "NFref", new XElement(Ns + "refNFe", ACBrUtil.Digits(r.refNFe))));
            inf.Add(ide);

            var emit = new XElement(Ns + "emit");
            Documento(emit, n.Emitente.CNPJCPF); Add(emit, "xNome", n.Emitente.xNome); Add(emit, "xFant", n.Emitente.xFant, true);
            emit.Add(Endereco("enderEmit", n.Emitente));
            Add(emit, "IE", ACBrUtil.Digits(n.Emitente.IE) == "" ? n.Emitente.IE : ACBrUtil.Digits(n.Emitente.IE));
            Add(emit, "IEST", n.Emitente.IEST, true); Add(emit, "IM", n.Emitente.IM, true); Add(emit, "CNAE", n.Emitente.CNAE, true);
            Add(emit, "CRT", (int)n.Emitente.CRT);
            inf.Add(emit);

            var d = n.Destinatario;
            if (ACBrUtil.Digits(d.CNPJCPF) != "" || !string.IsNullOrEmpty(d.idEstrangeiro))
            {
                var dest = new XElement(Ns + "dest");
                Documento(dest, d.CNPJCPF); Add(dest, "idEstrangeiro", d.idEstrangeiro, true); Add(dest, "xNome", d.xNome, true);
                if (!string.IsNullOrEmpty(d.xLgr)) dest.Add(Endereco("enderDest", d));
                Add(dest, "indIEDest", (int)d.indIEDest); Add(dest, "IE", ACBrUtil.Digits(d.IE), true); Add(dest, "ISUF", d.ISUF, true);
                Add(dest, "IM", d.IM, true); Add(dest, "email", d.Email, true);
                inf.Add(dest);
            }

            foreach (var a in n.AutXML) { var e = new XElement(Ns + "autXML"); Documento(e, a.CNPJCPF); inf.Add(e); }

            int item = 0;
            foreach (var p in n.Produtos)
            {
                item++;
                p.nItem = item;
                var prod = new XElement(Ns + "prod");
                Add(prod, "cProd", p.cProd); Add(prod, "cEAN", p.cEAN); Add(prod, "xProd", p.xProd); Add(prod, "NCM", p.NCM);
                Add(prod, "CEST", p.CEST, true);
                if (p.indEscala != IndEscala.ieNulo) { Add(prod, "indEscala", p.indEscala == IndEscala.ieRelevante ? "S" : "N"); Add(prod, "CNPJFab", ACBrUtil.Digits(p.CNPJFab), true); }
                Add(prod, "cBenef", p.cBenef, true); Add(prod, "CFOP", p.CFOP); Add(prod, "uCom", p.uCom);
                Add(prod, "qCom", Q(p.qCom)); Add(prod, "vUnCom", U(p.vUnCom)); Add(prod, "vProd", V(p.vProd));
                Add(prod, "cEANTrib", p.cEANTrib); Add(prod, "uTrib", p.uTrib); Add(prod, "qTrib", Q(p.qTrib)); Add(prod, "vUnTrib", U(p.vUnTrib));
                if (p.vFrete != 0) Add(prod, "vFrete", V(p.vFrete));
                if (p.vSeg != 0) Add(prod, "vSeg", V(p.vSeg));
                if (p.vDesc != 0) Add(prod, "vDesc", V(p.vDesc));
                if (p.vOutro != 0) Add(prod, "vOutro", V(p.vOutro));
                Add(prod, "indTot", (int)p.indTot);
                if (!string.IsNullOrEmpty(p.xPed)) { Add(prod, "xPed", p.xPed); Add(prod, "nItemPed", p.nItemPed); }

                var imposto = new XElement(Ns + "imposto");
                if (p.vTotTrib.HasValue && p.vTotTrib.Value != 0) Add(imposto, "vTotTrib", V(p.vTotTrib.Value));
                imposto.Add(ICMS(p.ICMS));
                if (n.Identificacao.modelo == ModeloNFe.moNFe && p.IPI.Informado)
                {
                    var ipi = new XElement(Ns + "IPI");
                    Add(ipi, "CNPJProd", ACBrUtil.Digits(p.IPI.CNPJProd), true); Add(ipi, "cSelo", p.IPI.cSelo, true);
                    if (p.IPI.qSelo > 0) Add(ipi, "qSelo", p.IPI.qSelo);
                    Add(ipi, "cEnq", p.IPI.cEnq.ToString("000"));
                    bool tributado = p.IPI.CST == CSTIPI.ipi00 || p.IPI.CST == CSTIPI.ipi49 || p.IPI.CST == CSTIPI.ipi50 || p.IPI.CST == CSTIPI.ipi99;
                    var g = new XElement(Ns + (tributado ? "IPITrib" : "IPINT"));
                    Add(g, "CST", Cst(p.IPI.CST));
                    if (tributado) { Add(g, "vBC", V(p.IPI.vBC)); Add(g, "pIPI", ACBrUtil.Dec(p.IPI.pIPI, 4)); Add(g, "vIPI", V(p.IPI.vIPI)); }
                    ipi.Add(g);
                    imposto.Add(ipi);
                }
                imposto.Add(PisCofins("PIS", Convert.ToInt32(p.PIS.CST), p.PIS.vBC, p.PIS.pPIS, p.PIS.vPIS));
                imposto.Add(PisCofins("COFINS", Convert.ToInt32(p.COFINS.CST), p.COFINS.vBC, p.COFINS.pCOFINS, p.COFINS.vCOFINS));
                var det = new XElement(Ns + "det", new XAttribute("nItem", item), prod, imposto);
                if (p.vIPIDevol.HasValue && p.vIPIDevol.Value > 0)
                    det.Add(new XElement(Ns + "impostoDevol", new XElement(Ns + "pDevol", V(p.pDevol)),
                        new XElement(Ns + "IPI", new XElement(Ns + "vIPIDevol", V(p.vIPIDevol.Value)))));
                Add(det, "infAdProd", p.infAdProd, true);
                inf.Add(det);
            }

            var t = n.Total;
            var tot = new XElement(Ns + "ICMSTot");
            Add(tot, "vBC", V(t.vBC)); Add(tot, "vICMS", V(t.vICMS)); Add(tot, "vICMSDeson", V(t.vICMSDeson ?? 0)); Add(tot, "vFCP", V(t.vFCP ?? 0));
            Add(tot, "vBCST", V(t.vBCST)); Add(tot, "vST", V(t.vST)); Add(tot, "vFCPST", V(t.vFCPST ?? 0)); Add(tot, "vFCPSTRet", V(t.vFCPSTRet ?? 0));
            Add(tot, "vProd", V(t.vProd)); Add(tot, "vFrete", V(t.vFrete)); Add(tot, "vSeg", V(t.vSeg)); Add(tot, "vDesc", V(t.vDesc));
            Add(tot, "vII", V(t.vII)); Add(tot, "vIPI", V(t.vIPI)); Add(tot, "vIPIDevol", V(t.vIPIDevol ?? 0)); Add(tot, "vPIS", V(t.vPIS));
            Add(tot, "vCOFINS", V(t.vCOFINS)); Add(tot, "vOutro", V(t.vOutro)); Add(tot, "vNF", V(t.vNF));
            if (t.vTotTrib.HasValue && t.vTotTrib.Value != 0) Add(tot, "vTotTrib", V(t.vTotTrib.Value));
            inf.Add(new XElement(Ns + "total", tot));

            // This stub writes only modFrete and the transporta group, while ACBr also writes the
            // vehicle and volume groups of the layout.
            var transp = new XElement(Ns + "transp", new XElement(Ns + "modFrete", (int)n.Transportador.modFrete));
            if (n.Transportador.modFrete != ModalidadeFrete.mfSemFrete && !string.IsNullOrEmpty(n.Transportador.xNome))
            {
                var tr = new XElement(Ns + "transporta");
                Documento(tr, n.Transportador.CNPJCPF); Add(tr, "xNome", n.Transportador.xNome); Add(tr, "IE", n.Transportador.IE, true);
                Add(tr, "xEnder", n.Transportador.xEnder, true); Add(tr, "xMun", n.Transportador.xMun, true); Add(tr, "UF", n.Transportador.UF, true);
                transp.Add(tr);
            }
            inf.Add(transp);

            if (n.Duplicatas.Count > 0 || !string.IsNullOrEmpty(n.Fatura.nFat))
            {
                var cobr = new XElement(Ns + "cobr");
                if (!string.IsNullOrEmpty(n.Fatura.nFat))
                    cobr.Add(new XElement(Ns + "fat", new XElement(Ns + "nFat", n.Fatura.nFat), new XElement(Ns + "vOrig", V(n.Fatura.vOrig)),
                        new XElement(Ns + "vDesc", V(n.Fatura.vDesc)), new XElement(Ns + "vLiq", V(n.Fatura.vLiq))));
                foreach (var dp in n.Duplicatas)
                    cobr.Add(new XElement(Ns + "dup", new XElement(Ns + "nDup", dp.nDup), new XElement(Ns + "dVenc", dp.dVenc.ToString("yyyy-MM-dd", ACBrUtil.Inv)), new XElement(Ns + "vDup", V(dp.vDup))));
                inf.Add(cobr);
            }

            var pag = new XElement(Ns + "pag");
            foreach (var pg in n.Pagamentos)
            {
                var det = new XElement(Ns + "detPag");
                if (pg.indPag != IndicadorPagamento.ipNenhum) Add(det, "indPag", (int)pg.indPag);
                Add(det, "tPag", ((int)pg.tPag).ToString("00"));
                if (pg.tPag == FormaPagamento.fpOutro) Add(det, "xPag", pg.xPag, true);
                Add(det, "vPag", V(pg.tPag == FormaPagamento.fpSemPagamento ? 0 : pg.vPag));
                if (pg.tpIntegra != TpIntegra.tiNaoInformado)
                {
                    var card = new XElement(Ns + "card", new XElement(Ns + "tpIntegra", (int)pg.tpIntegra));
                    Add(card, "CNPJ", ACBrUtil.Digits(pg.CNPJ), true); Add(card, "tBand", pg.tBand, true); Add(card, "cAut", pg.cAut, true);
                    det.Add(card);
                }
                pag.Add(det);
            }
            if (n.Pagamentos.Count > 0 && n.Pagamentos[0].vTroco > 0) Add(pag, "vTroco", V(n.Pagamentos[0].vTroco));
            inf.Add(pag);

            if (!string.IsNullOrEmpty(n.DadosAdicionais.infCpl) || !string.IsNullOrEmpty(n.DadosAdicionais.infAdFisco))
            {
                var adic = new XElement(Ns + "infAdic");
                Add(adic, "infAdFisco", n.DadosAdicionais.infAdFisco, true); Add(adic, "infCpl", n.DadosAdicionais.infCpl, true);
                inf.Add(adic);
            }
            if (!string.IsNullOrEmpty(n.InfRespTec.CNPJ))
            {
                var rt = new XElement(Ns + "infRespTec");
                Add(rt, "CNPJ", ACBrUtil.Digits(n.InfRespTec.CNPJ)); Add(rt, "xContato", n.InfRespTec.xContato);
                Add(rt, "email", n.InfRespTec.email); Add(rt, "fone", ACBrUtil.Digits(n.InfRespTec.fone));
                inf.Add(rt);
            }

            var nfe = new XElement(Ns + "NFe", inf);
            if (assinatura != null) nfe.Add(assinatura);

            if (n.ProcNFe.cStat == 0) return new XDocument(new XDeclaration("1.0", "UTF-8", null), nfe);
            var pr = n.ProcNFe;
            var prot = new XElement(Ns + "protNFe", new XAttribute("versao", "4.00"),
                new XElement(Ns + "infProt",
                    new XElement(Ns + "tpAmb", (int)pr.tpAmb), new XElement(Ns + "verAplic", pr.verAplic), new XElement(Ns + "chNFe", pr.chNFe),
                    new XElement(Ns + "dhRecbto", ACBrUtil.DataHora(pr.dhRecbto)), new XElement(Ns + "nProt", pr.nProt),
                    new XElement(Ns + "digVal", pr.digVal), new XElement(Ns + "cStat", pr.cStat), new XElement(Ns + "xMotivo", pr.xMotivo)));
            return new XDocument(new XDeclaration("1.0", "UTF-8", null), new XElement(Ns + "nfeProc", new XAttribute("versao", "4.00"), nfe, prot));
        }

        private static XElement PisCofins(string tributo, int cst, decimal vBC, decimal aliquota, decimal valor)
        {
            // CST 03 falls into the Outr group here with a base and rate. The NF-e layout, which
            // ACBr follows, puts CST 03 in PISQtde/COFINSQtde with quantity and unit value.
            string sufixo = cst == 1 || cst == 2 ? "Aliq" : (cst >= 4 && cst <= 9 ? "NT" : "Outr");
            var g = new XElement(Ns + (tributo + sufixo), new XElement(Ns + "CST", cst.ToString("00")));
            if (sufixo != "NT")
            {
                g.Add(new XElement(Ns + "vBC", V(vBC)));
                g.Add(new XElement(Ns + ("p" + tributo), ACBrUtil.Dec(aliquota, 4)));
                g.Add(new XElement(Ns + ("v" + tributo), V(valor)));
            }
            return new XElement(Ns + tributo, g);
        }

        // ----------------------------------------------------------------- reading

        private static object Converter(Type tipo, string texto, string nome)
        {
            var alvo = Nullable.GetUnderlyingType(tipo) ?? tipo;
            if (alvo == typeof(string)) return texto;
            if (alvo == typeof(decimal)) return ACBrUtil.ParseDec(texto);
            if (alvo == typeof(int)) return (int)ACBrUtil.ParseDec(texto);
            if (alvo == typeof(long)) return (long)ACBrUtil.ParseDec(texto);
            if (alvo == typeof(DateTime)) return ACBrUtil.ParseData(texto);
            if (alvo == typeof(IndEscala)) return texto == "S" ? IndEscala.ieRelevante : texto == "N" ? IndEscala.ieNaoRelevante : IndEscala.ieNulo;
            if (alvo == typeof(TipoEmissao)) return (TipoEmissao)((int)ACBrUtil.ParseDec(texto) - 1);
            if (alvo.IsEnum) return Enum.ToObject(alvo, (int)ACBrUtil.ParseDec(texto));
            return null;
        }

        /// <summary>Copies every leaf element under grupo onto the same-named property of alvo.</summary>
        private static void Preencher(object alvo, XElement grupo, params string[] ignorar)
        {
            if (grupo == null) return;
            foreach (var e in grupo.Descendants().Where(x => !x.HasElements))
            {
                string nome = e.Name.LocalName;
                if (ignorar.Contains(nome)) continue;
                if (nome == "CNPJ" || nome == "CPF") nome = alvo.GetType().GetProperty("CNPJCPF") != null ? "CNPJCPF" : nome;
                if (nome == "mod") nome = "modelo";
                if (nome == "serie") nome = "Serie";
                if (nome == "fone" && alvo is PessoaNFe) nome = "Fone";
                if (nome == "email" && alvo is DestinatarioNFe) nome = "Email";
                var prop = alvo.GetType().GetProperty(nome, BindingFlags.Public | BindingFlags.Instance);
                if (prop == null || !prop.CanWrite) continue;
                var valor = Converter(prop.PropertyType, e.Value, nome);
                if (valor != null) prop.SetValue(alvo, valor, null);
            }
        }

        private static XElement Filho(XElement e, string nome) { return e == null ? null : e.Element(Ns + nome); }

        /// <summary>Reads NF-e layout XML (NFe or nfeProc) back into a NotaFiscal.</summary>
        internal static NotaFiscal Ler(XDocument doc)
        {
            var root = doc.Root;
            var nfe = root.Name.LocalName == "NFe" ? root : root.Descendants(Ns + "NFe").FirstOrDefault();
            if (nfe == null) throw new Exception("XML não contém uma NF-e");
            var inf = Filho(nfe, "infNFe");
            var n = new NotaFiscal();
            n.InfNFe.ID = (string)inf.Attribute("Id") ?? "";
            var ide = Filho(inf, "ide");
            Preencher(n.Identificacao, ide, "refNFe");
            // As on writing, only refNFe references are read back in this stub.
            foreach (var r in ide.Descendants(Ns + "refNFe")) n.Identificacao.NFref.Add(new NFRef { Tipo = TipoRef.nfe, refNFe = r.Value });
            Preencher(n.Emitente, Filho(inf, "emit"));
            n.Emitente.cUF = n.Identificacao.cUF;
            Preencher(n.Destinatario, Filho(inf, "dest"));
            foreach (var a in inf.Elements(Ns + "autXML")) n.AutXML.Add(new AutXML { CNPJCPF = a.Elements().First().Value });
            foreach (var det in inf.Elements(Ns + "det"))
            {
                var p = new ProdutoNFe();
                Preencher(p, Filho(det, "prod"));
                p.nItem = (int)ACBrUtil.ParseDec((string)det.Attribute("nItem"));
                var imp = Filho(det, "imposto");
                var vtt = Filho(imp, "vTotTrib");
                if (vtt != null) p.vTotTrib = ACBrUtil.ParseDec(vtt.Value);
                var icms = Filho(imp, "ICMS");
                if (icms != null) Preencher(p.ICMS, icms);
                Preencher(p.IPI, Filho(imp, "IPI"));
                Preencher(p.PIS, Filho(imp, "PIS"));
                Preencher(p.COFINS, Filho(imp, "COFINS"));
                var devol = Filho(det, "impostoDevol");
                if (devol != null) { p.pDevol = ACBrUtil.ParseDec((string)Filho(devol, "pDevol")); p.vIPIDevol = ACBrUtil.ParseDec((string)devol.Descendants(Ns + "vIPIDevol").FirstOrDefault()); }
                var adp = Filho(det, "infAdProd");
                if (adp != null) p.infAdProd = adp.Value;
                n.Produtos.Add(p);
            }
            Preencher(n.Total, Filho(Filho(inf, "total"), "ICMSTot"));
            var transp = Filho(inf, "transp");
            Preencher(n.Transportador, transp);
            var cobr = Filho(inf, "cobr");
            if (cobr != null)
            {
                Preencher(n.Fatura, Filho(cobr, "fat"));
                foreach (var dp in cobr.Elements(Ns + "dup")) { var x = new DuplicataNFe(); Preencher(x, dp); n.Duplicatas.Add(x); }
            }
            var pag = Filho(inf, "pag");
            if (pag != null)
            {
                foreach (var dp in pag.Elements(Ns + "detPag")) { var x = new PagamentoNFe(); Preencher(x, dp); n.Pagamentos.Add(x); }
                var troco = Filho(pag, "vTroco");
                if (troco != null && n.Pagamentos.Count > 0) n.Pagamentos[0].vTroco = ACBrUtil.ParseDec(troco.Value);
            }
            Preencher(n.DadosAdicionais, Filho(inf, "infAdic"));
            Preencher(n.InfRespTec, Filho(inf, "infRespTec"));
            var prot = root.Descendants(Ns + "infProt").FirstOrDefault();
            if (prot != null) Preencher(n.ProcNFe, prot);
            return n;
        }
    }
}
