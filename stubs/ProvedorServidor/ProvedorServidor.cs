// Stand-in for the vendor's server (the provider API of GwGerenciadorWeb): a small HTTP server on 127.0.0.1 that keeps
// every upload it receives (api/SetDadosGerenciador with the registrations and closings, any other POST such as a file,
// whose multipart file it also keeps by name; fechamentos/fechamento.php and gravanumerofechamento.php answered as 014 reads them),
// serves the scheduled registrations (api/GetCadastrosAgendado, confirmed by api/SetCadastroAgendamento) and the external
// commands (api/GetComandoGerenciador) that were put into it, and refuses every licence call (api/sistema/...).
// As the vendor's site ([URLS] SITE) it serves the tables that GwCadastro downloads: download/codigoMunicipio.csv (a few
// municipalities of its own, in the IBGE layout, Latin-1) and download/cfop.csv.
using System;
using System.Collections.Generic;
using System.IO;
using System.Text;
using System.Text.RegularExpressions;
using System.Threading;
using ServidorLocal;

namespace ProvedorServidor
{
    /// <summary>One request that the server kept: its path, its body and the store id that the body names (0: none).</summary>
    public sealed class Recebido
    {
        public string Metodo { get; internal set; }
        public string Caminho { get; internal set; }
        public byte[] Dados { get; internal set; }
        public long IdLoja { get; internal set; }
        public string Corpo => Encoding.UTF8.GetString(Dados);
        /// <summary>A file sent as multipart/form-data: its name (without folders) and its bytes; null when the body holds none.</summary>
        public string NomeArquivo { get; internal set; }
        public byte[] Arquivo { get; internal set; }
    }

    public sealed class ServidorProvedor : ServidorHttpLocal
    {
        public const string MensagemRecusaLicenca = "Licença não autorizada: o servidor de licenças recusou o pedido.";

        private readonly object _trava = new object();
        private readonly List<Recebido> _recebidos = new List<Recebido>();
        private readonly Dictionary<long, string> _cadastros = new Dictionary<long, string>();
        private readonly Dictionary<long, Queue<string>> _comandos = new Dictionary<long, Queue<string>>();
        private readonly List<long> _confirmados = new List<long>();
        private readonly string _pasta;

        /// <summary>porta 0 takes a free port; pasta, when given, also receives each upload as a file.</summary>
        public ServidorProvedor(int porta = 0, string pasta = null) : base(porta)
        {
            _pasta = pasta;
            if (_pasta != null) Directory.CreateDirectory(_pasta);
        }

        /// <summary>The address that the code's provider setting ([URLS] PROVEDOR of Gwconfig.ini) takes.</summary>
        public string Url => "http://127.0.0.1:" + Porta;

        /// <summary>The uploads kept so far, oldest first.</summary>
        public IList<Recebido> Recebidos { get { lock (_trava) return _recebidos.ToArray(); } }

        /// <summary>The stores whose scheduled registrations were confirmed (api/SetCadastroAgendamento).</summary>
        public IList<long> Confirmados { get { lock (_trava) return _confirmados.ToArray(); } }

        /// <summary>Schedules registrations for a store: json is the reply of api/GetCadastrosAgendado (keys are the tables).</summary>
        public void AgendaCadastros(long idLoja, string json)
        {
            lock (_trava) _cadastros[idLoja] = json;
        }

        /// <summary>Queues an external command for a store (e.g. ABRIR_GERADORBD), handed out once.</summary>
        public void AgendaComando(long idLoja, string comando)
        {
            lock (_trava)
            {
                if (!_comandos.ContainsKey(idLoja)) _comandos[idLoja] = new Queue<string>();
                _comandos[idLoja].Enqueue(comando);
            }
        }

        // The municipalities: state code, state, (regions left empty), municipality, its full IBGE code, name.
        private static readonly string[] Municipios =
        {
            "35;São Paulo;;;;;50308;3550308;São Paulo", "35;São Paulo;;;;;09502;3509502;Campinas",
            "35;São Paulo;;;;;48708;3548708;São Bernardo do Campo", "33;Rio de Janeiro;;;;;04557;3304557;Rio de Janeiro",
            "33;Rio de Janeiro;;;;;03302;3303302;Niterói", "31;Minas Gerais;;;;;06200;3106200;Belo Horizonte",
            "41;Paraná;;;;;06902;4106902;Curitiba", "53;Distrito Federal;;;;;00108;5300108;Brasília",
        };

        private static readonly string[] Cfops =
        {
            "1.102;Compra para comercializacao", "5.102;Venda de mercadoria adquirida ou recebida de terceiros",
            "5.405;Venda de mercadoria sujeita ao regime de substituicao tributaria", "6.102;Venda de mercadoria adquirida ou recebida de terceiros",
        };

        /// <summary>A table of the site's download/ folder as the vendor's files come (header line, CR LF); null for any other address.</summary>
        private static string Planilha(string rota)
        {
            if (rota.EndsWith("/download/codigoMunicipio.csv", StringComparison.OrdinalIgnoreCase))
                return "UF;Nome_UF;Regiao Geografica Intermediaria;Nome Regiao Geografica Intermediaria;Regiao Geografica Imediata;" +
                       "Nome Regiao Geografica Imediata;Municipio;Codigo Municipio Completo;Nome_Municipio\r\n" + string.Join("\r\n", Municipios) + "\r\n";
            if (rota.EndsWith("/download/cfop.csv", StringComparison.OrdinalIgnoreCase))
                return "CFOP;DESCRICAO\r\n" + string.Join("\r\n", Cfops) + "\r\n";
            return null;
        }

        protected override RespostaHttp Responder(PedidoHttp pedido)
        {
            string planilha = pedido.Metodo == "GET" ? Planilha(pedido.Caminho.Split('?')[0]) : null;
            if (planilha != null) return new RespostaHttp(200, "text/csv; charset=iso-8859-1", Encoding.GetEncoding("ISO-8859-1").GetBytes(planilha));
            string resposta = Responder(pedido.Metodo, pedido.Caminho, pedido.Dados, out int status, out string tipo);
            return new RespostaHttp(status, tipo + "; charset=utf-8", resposta);
        }

        /// <summary>The store id that a JSON body ("idloja": n) or a query string (idloja=n) names; 0 when none.</summary>
        private static long IdLojaDe(string caminho, string corpo)
        {
            var m = Regex.Match(corpo ?? "", "\"idloja\"\\s*:\\s*\"?(\\d+)");
            if (!m.Success) m = Regex.Match(caminho ?? "", "[?&]idloja=(\\d+)");
            return m.Success ? long.Parse(m.Groups[1].Value) : 0;
        }

        private static string Retorno(int status, string msg) =>
            "{\"retorno\":{\"status\":" + status + ",\"msg\":\"" + msg.Replace("\\", "\\\\").Replace("\"", "\\\"") + "\"}}";

        private string Responder(string metodo, string caminho, byte[] corpo, out int status, out string tipo)
        {
            status = 200;
            tipo = "application/json";
            string texto = Encoding.UTF8.GetString(corpo);
            long idLoja = IdLojaDe(caminho, texto);
            string rota = caminho.Split('?')[0];

            if (rota.IndexOf("/api/sistema/", StringComparison.OrdinalIgnoreCase) >= 0 || rota.EndsWith("operacoes.php", StringComparison.OrdinalIgnoreCase))
            {
                if (rota.EndsWith("GetAllFranquias", StringComparison.OrdinalIgnoreCase)) status = 403;
                if (rota.EndsWith("operacoes.php", StringComparison.OrdinalIgnoreCase)) { tipo = "text/html"; return "Licenca nao encontrada!"; }
                return Retorno(1, MensagemRecusaLicenca);
            }
            if (rota.EndsWith("/api/GetCadastrosAgendado", StringComparison.OrdinalIgnoreCase))
            {
                lock (_trava)
                    if (_cadastros.TryGetValue(idLoja, out string agendado)) return agendado;
                return "{\"setores\":[]," + Retorno(0, "").Substring(1);
            }
            if (rota.EndsWith("/api/SetCadastroAgendamento", StringComparison.OrdinalIgnoreCase))
            {
                lock (_trava)
                {
                    _cadastros.Remove(idLoja);
                    _confirmados.Add(idLoja);
                }
                return Retorno(0, "OK");
            }
            if (rota.EndsWith("/api/GetComandoGerenciador", StringComparison.OrdinalIgnoreCase))
            {
                string comando = "";
                lock (_trava)
                    if (_comandos.TryGetValue(idLoja, out var fila) && fila.Count > 0) comando = fila.Dequeue();
                return Retorno(0, comando);
            }
            if (!metodo.Equals("POST", StringComparison.OrdinalIgnoreCase))
            {
                status = 404;
                tipo = "text/plain";
                return "";
            }

            // An upload: registrations or closings (api/SetDadosGerenciador), or a file posted to any other address.
            var recebido = new Recebido { Metodo = metodo, Caminho = caminho, Dados = corpo, IdLoja = idLoja };
            ArquivoDe(recebido);
            lock (_trava)
            {
                _recebidos.Add(recebido);
                if (_pasta != null)
                    File.WriteAllBytes(Path.Combine(_pasta, _recebidos.Count.ToString("0000") + "_" + Regex.Replace(rota.Trim('/'), "[^A-Za-z0-9._-]", "_") + ".txt"), corpo);
                if (_pasta != null && recebido.NomeArquivo != null)
                    File.WriteAllBytes(Path.Combine(_pasta, Regex.Replace(recebido.NomeArquivo, "[^A-Za-z0-9._-]", "_")), recebido.Arquivo);
            }
            if (rota.EndsWith("/api/SetDadosGerenciador", StringComparison.OrdinalIgnoreCase)) return "{\"status\":0,\"msg\":\"\"}";
            // Closings to send again (api/SetHabilitaFechamento, gw_abertura_caixa with their numbers): the provider's usual return object.
            if (rota.EndsWith("/api/SetHabilitaFechamento", StringComparison.OrdinalIgnoreCase))
                return texto.Contains("\"numero_fechamento\"") ? "{\"status\":0,\"msg\":\"\"}" : "{\"status\":1,\"msg\":\"Nenhum fechamento informado!\"}";
            // The closings' endpoints (…/fechamentos/): the file upload answers in JSON, the closing's registration in XML.
            if (rota.EndsWith("/fechamentos/fechamento.php", StringComparison.OrdinalIgnoreCase))
                return recebido.NomeArquivo != null ? "{\"retorno\":\"sucesso\",\"msgerror\":\"\"}" : "{\"retorno\":\"erro\",\"msgerror\":\"arquivo não recebido\"}";
            // The fiscal files (funcoesgw/gw.php?acao=SALVA ARQUIVO FISCAL): the zip and the records' JSON, answered as the closings' upload.
            if (rota.EndsWith("/funcoesgw/gw.php", StringComparison.OrdinalIgnoreCase))
                return recebido.NomeArquivo != null && texto.Contains("dadosFiscalJson") ? "{\"retorno\":\"sucesso\",\"msgerror\":\"\"}" : "{\"retorno\":\"erro\",\"msgerror\":\"arquivo não recebido\"}";
            tipo = "text/plain";
            if (rota.EndsWith("/fechamentos/gravanumerofechamento.php", StringComparison.OrdinalIgnoreCase)) return "<resp>OK</resp>";
            return "OK";
        }

        /// <summary>Takes the first file part of a multipart/form-data body (its boundary is the body's first line).</summary>
        private static void ArquivoDe(Recebido recebido)
        {
            string texto = Encoding.GetEncoding("ISO-8859-1").GetString(recebido.Dados);
            int fimLinha = texto.IndexOf("\r\n", StringComparison.Ordinal);
            if (!texto.StartsWith("--") || fimLinha < 0) return;
            var parte = Regex.Match(texto, "filename=\"([^\"]*)\"[^\r]*\r\n(?:[^\r]+\r\n)*\r\n");
            if (!parte.Success) return;
            int inicio = parte.Index + parte.Length;
            int fim = texto.IndexOf("\r\n" + texto.Substring(0, fimLinha), inicio, StringComparison.Ordinal);
            if (fim < 0) return;
            string nome = parte.Groups[1].Value;
            recebido.NomeArquivo = nome.Substring(Math.Max(nome.LastIndexOf('/'), nome.LastIndexOf('\\')) + 1);
            recebido.Arquivo = new byte[fim - inicio];
            Array.Copy(recebido.Dados, inicio, recebido.Arquivo, 0, fim - inicio);
        }
    }

    public static class Programa
    {
        /// <summary>ProvedorServidor.exe [porta] [pasta]: serves until Enter or the process ends (default 5000); uploads go to pasta.</summary>
        public static void Main(string[] args)
        {
            int porta = args.Length > 0 ? int.Parse(args[0]) : 5000;
            using (var s = new ServidorProvedor(porta, args.Length > 1 ? args[1] : null))
            {
                Console.WriteLine("Servidor do provedor em " + s.Url);
                if (Console.IsInputRedirected) Thread.Sleep(Timeout.Infinite);
                Console.ReadLine();
            }
        }
    }
}
