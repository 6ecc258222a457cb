// Stand-in for the response objects of ACBrLib.Core.DFe and ACBrLib.NFe; each one can render itself as the library's INI answer.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Text;
using ACBrLib.Core;
using ACBrLib.Core.NFe;
using ACBrLib.NFe;

namespace ACBrLib.Core.DFe
{
    /// <summary>Base of the answers: Resposta holds the INI text made from the public fields.</summary>
    public abstract class RespostaBase
    {
        public string Versao { get; set; } = "4.00";
        public string Msg { get; set; } = "";

        /// <summary>The answer as INI text: one section named after the class, one key per simple property.</summary>
        public string Resposta { get { return ParaIni(); } }

        /// <summary>
        /// In this stub, Resposta has no stored text. Each read builds the INI afresh from the
        /// current public property values by reflection, through ParaIni and Escrever. ACBrLib
        /// instead keeps the answer text that its native library returned and fills the properties
        /// by parsing it.
        /// </summary>
        internal string ParaIni()
        {
            var ini = new IniStore();
            Escrever(ini, GetType().Name, this);
            return ini.ToString();
        }

        private static void Escrever(IniStore ini, string secao, object obj)
        {
            int item = 0;
            foreach (var p in obj.GetType().GetProperties(BindingFlags.Public | BindingFlags.Instance))
            {
                if (p.Name == "Resposta" || p.GetIndexParameters().Length > 0) continue;
                var v = p.GetValue(obj, null);
                if (v == null) continue;
                if (v is string || v.GetType().IsPrimitive || v is decimal || v is Enum) ini.Set(secao, p.Name, Convert.ToString(v is Enum ? (object)Convert.ToInt32(v) : v, ACBrUtil.Inv));
                else if (v is DateTime) ini.Set(secao, p.Name, ((DateTime)v).ToString("dd/MM/yyyy HH:mm:ss", ACBrUtil.Inv));
                else if (v is IEnumerable) foreach (var x in (IEnumerable)v) { item++; Escrever(ini, secao + item.ToString("000"), x); }
                else Escrever(ini, p.Name, v);
            }
        }
    }

    public class InfoCertificado
    {
        public string NumeroSerie { get; set; } = "";
        public string RazaoSocial { get; set; } = "";
        public string CNPJ { get; set; } = "";
        public DateTime Vencimento { get; set; }
        public string Certificadora { get; set; } = "";
    }

    public class RetornoItemResposta
    {
        public string Id { get; set; } = "";
        public TipoAmbiente tpAmb { get; set; }
        public string verAplic { get; set; } = "";
        public string chDFe { get; set; } = "";
        public DateTime dhRecbto { get; set; }
        public string nProt { get; set; } = "";
        public string digVal { get; set; } = "";
        public int cStat { get; set; }
        public string xMotivo { get; set; } = "";
        public string XML { get; set; } = "";
    }

    public class EnvioResposta : RespostaBase
    {
        public TipoAmbiente TpAmb { get; set; }
        public string VerAplic { get; set; } = "";
        public int CStat { get; set; }
        public string XMotivo { get; set; } = "";
        public int CUF { get; set; }
        public string NRec { get; set; } = "";
        public DateTime DhRecbto { get; set; }
        public int TMed { get; set; }
        public string NProt { get; set; } = "";
        public RetornoItemResposta ItemResposta { get; set; }
    }

    public class RetornoResposta : RespostaBase
    {
        public TipoAmbiente TpAmb { get; set; }
        public string VerAplic { get; set; } = "";
        public int CStat { get; set; }
        public string XMotivo { get; set; } = "";
        public int CUF { get; set; }
        public string NRec { get; set; } = "";
        public string ChaveDFe { get; set; } = "";
        public string Protocolo { get; set; } = "";
        public List<RetornoItemResposta> Items { get; set; } = new List<RetornoItemResposta>();
    }

    public class EnvioRetornoResposta
    {
        public EnvioResposta Envio { get; set; }
        public RetornoResposta Retorno { get; set; }
    }

    public class StatusServicoResposta : RespostaBase
    {
        public TipoAmbiente TpAmb { get; set; }
        public string VerAplic { get; set; } = "";
        public int CStat { get; set; }
        public string XMotivo { get; set; } = "";
        public int CUF { get; set; }
        public DateTime DhRecbto { get; set; }
        public int TMed { get; set; }
        public DateTime DhRetorno { get; set; }
        public string XObs { get; set; } = "";
    }

    /// <summary>One taxpayer found by the registry query (infCad).</summary>
    public class InfCadResposta
    {
        public string IE { get; set; } = "";
        public string CNPJ { get; set; } = "";
        public string UF { get; set; } = "";
        public int cSit { get; set; }
        public string xNome { get; set; } = "";
        public string xFant { get; set; } = "";
        public string xRegApur { get; set; } = "";
        public string xLgr { get; set; } = "";
        public string nro { get; set; } = "";
        public string xCpl { get; set; } = "";
        public string xBairro { get; set; } = "";
        public string xMun { get; set; } = "";
        public string CEP { get; set; } = "";
    }

    public class ConsultaCadastroResposta : RespostaBase
    {
        public int CStat { get; set; }
        public string XMotivo { get; set; } = "";
        public string UF { get; set; } = "";
        public string CNPJ { get; set; } = "";
        public DateTime DhCons { get; set; }
        public List<InfCadResposta> Items { get; set; } = new List<InfCadResposta>();
    }

    /// <summary>Summary of a document found by distribution (resNFe).</summary>
    public class ResDFeResposta
    {
        public string NSU { get; set; } = "";
        public string chDFe { get; set; } = "";
        public string CNPJCPF { get; set; } = "";
        public string xNome { get; set; } = "";
        public string IE { get; set; } = "";
        public DateTime dhEmi { get; set; }
        public TipoNFe tpNF { get; set; }
        public decimal vNF { get; set; }
        public string digVal { get; set; } = "";
        public DateTime dhRecbto { get; set; }
        public string nProt { get; set; } = "";
        public SituacaoDFe cSitNFe { get; set; }
        public string XML { get; set; } = "";
    }

    public class DistribuicaoDFeResposta<TEvento> : RespostaBase
    {
        public TipoAmbiente TpAmb { get; set; }
        public string VerAplic { get; set; } = "";
        public int CStat { get; set; }
        public string XMotivo { get; set; } = "";
        public DateTime dhResp { get; set; }
        public long ultNSU { get; set; }
        public long maxNSU { get; set; }
        /// <summary>File name (in the "NFe" folder under PathSalvar) of the XML that a query by key saved.</summary>
        public string arquivo { get; set; } = "";
        public List<ResDFeResposta> ResDFeResposta { get; set; } = new List<ResDFeResposta>();
    }
}

namespace ACBrLib.NFe
{
    using ACBrLib.Core.DFe;

    public class EventoItemResposta
    {
        public string Id { get; set; } = "";
        public TipoAmbiente tpAmb { get; set; }
        public string VerAplic { get; set; } = "";
        public int cOrgao { get; set; }
        public int CStat { get; set; }
        public string XMotivo { get; set; } = "";
        public string chNFe { get; set; } = "";
        public TipoEventoNFe tpEvento { get; set; }
        public string xEvento { get; set; } = "";
        public int nSeqEvento { get; set; }
        public string CNPJDest { get; set; } = "";
        public string emailDest { get; set; } = "";
        public DateTime dhRegEvento { get; set; }
        public string nProt { get; set; } = "";
        public string XML { get; set; } = "";
    }

    public class EventoResposta : RespostaBase
    {
        public TipoAmbiente TpAmb { get; set; }
        public string VerAplic { get; set; } = "";
        public int CStat { get; set; }
        public string XMotivo { get; set; } = "";
        public int idLote { get; set; }
        public int cOrgao { get; set; }
        public List<EventoItemResposta> Items { get; set; } = new List<EventoItemResposta>();
    }

    public class CancelamentoNFeResposta : RespostaBase
    {
        public TipoAmbiente tpAmb { get; set; }
        public string VerAplic { get; set; } = "";
        public int CStat { get; set; }
        public string XMotivo { get; set; } = "";
        public int cOrgao { get; set; }
        public string chNFe { get; set; } = "";
        public DateTime DhRecbto { get; set; }
        public string nProt { get; set; } = "";
        public TipoEventoNFe tpEvento { get; set; } = TipoEventoNFe.teCancelamento;
        public string xEvento { get; set; } = "Cancelamento";
        public int nSeqEvento { get; set; } = 1;
        public string XML { get; set; } = "";
    }

    public class InutilizarNFeResposta : RespostaBase
    {
        public TipoAmbiente TpAmb { get; set; }
        public string VerAplic { get; set; } = "";
        public int CStat { get; set; }
        public string XMotivo { get; set; } = "";
        public int CUF { get; set; }
        public DateTime DhRecbto { get; set; }
        public string NProt { get; set; } = "";
        public string Xml { get; set; } = "";
        public string NomeArquivo { get; set; } = "";
    }

    public class ConsultaNFeResposta : RespostaBase
    {
        public TipoAmbiente TpAmb { get; set; }
        public string VerAplic { get; set; } = "";
        public int CStat { get; set; }
        public string XMotivo { get; set; } = "";
        public int CUF { get; set; }
        public string ChNFe { get; set; } = "";
        public DateTime DhRecbto { get; set; }
        public string NProt { get; set; } = "";
        public string DigVal { get; set; } = "";
    }

    /// <summary>Base of the events that CarregarEvento takes.</summary>
    public abstract class EventoNFeBase
    {
        public string chNFe { get; set; } = "";
        public string CNPJ { get; set; } = "";
        public int cOrgao { get; set; }
        public DateTime dhEvento { get; set; }
        public int nSeqEvento { get; set; } = 1;
        public string versaoEvento { get; set; } = "1.00";
        public abstract TipoEventoNFe tpEvento { get; }
        public abstract string xEvento { get; }
    }

    public class EventoCCe : EventoNFeBase
    {
        public string xCorrecao { get; set; } = "";
        public override TipoEventoNFe tpEvento { get { return TipoEventoNFe.teCCe; } }
        public override string xEvento { get { return "Carta de Correcao"; } }
    }

    public class EventoCancelamento : EventoNFeBase
    {
        public string nProt { get; set; } = "";
        public string xJust { get; set; } = "";
        public override TipoEventoNFe tpEvento { get { return TipoEventoNFe.teCancelamento; } }
        public override string xEvento { get { return "Cancelamento"; } }
    }

    public class EventoManifDestCiencia : EventoNFeBase
    {
        public override TipoEventoNFe tpEvento { get { return TipoEventoNFe.teCienciaOperacao; } }
        public override string xEvento { get { return "Ciencia da Operacao"; } }
    }

    public class EventoManifDestConfirmacao : EventoNFeBase
    {
        public override TipoEventoNFe tpEvento { get { return TipoEventoNFe.teConfirmacaoOperacao; } }
        public override string xEvento { get { return "Confirmacao da Operacao"; } }
    }

    public class EventoManifDestDesconhecimento : EventoNFeBase
    {
        public override TipoEventoNFe tpEvento { get { return TipoEventoNFe.teDesconhecimentoOperacao; } }
        public override string xEvento { get { return "Desconhecimento da Operacao"; } }
    }

    public class EventoManifDestOperNaoRealizada : EventoNFeBase
    {
        public string xJust { get; set; } = "";
        public override TipoEventoNFe tpEvento { get { return TipoEventoNFe.teOperacaoNaoRealizada; } }
        public override string xEvento { get { return "Operacao nao Realizada"; } }
    }
}
