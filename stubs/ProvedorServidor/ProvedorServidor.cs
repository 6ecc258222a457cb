// Stand-in for the vendor's server (the provider API of GwGerenciadorWeb): a small HTTP server on 127.0.0.1. Its API
// answers at the address [URLS] PROVEDOR (or the portal's, PORTAL) names, the server's root or its /office/ (the code's own default), only
// these routes, each by POST, and refuses the rest (404 for another path, 405 for another method):
//   api/SetDadosGerenciador                the registrations and closings, kept
//   api/GetCadastrosAgendado               the registrations scheduled for the body's store (put into it by AgendaCadastros)
//   api/SetCadastroAgendamento             confirms them (a store is required)
//   api/GetComandoGerenciador              the external commands queued for the store (AgendaComando), each handed out once
//   api/SetHabilitaFechamento              closings to send again
//   fechamentos/fechamento.php             a closing's file (form POST), kept by its name
//   fechamentos/gravanumerofechamento.php  registers a closing file (?arquivo=) that the closings' folder holds
//   fechamentos/salvararquivo.php          a file (form POST) kept in that folder under ?caminho=
//   fechamentos/gravacadastrospadrao.php   loads a file of registrations (?arquivo=)
//   funcoesgw/gw.php                       the fiscal files (?acao=SALVA ARQUIVO FISCAL: the zip and dadosFiscalJson)
//   api/util/UploadFile/diretorio=D        the portal's images: a form's file kept at the path D of the folder, '|' read as '/'
// and refuses every licence call: api/sistema/GetLicenca, SetAutenticar, GetAllFranquias (403) and the key look-up
// funcoes/classe/operacoes.php by POST, api/sistema/ChaveSat/{store} and GetClientesRevenda/{store} by GET.
// As the vendor's site ([URLS] SITE, the server's root) it serves by GET the tables that GwCadastro downloads:
// download/codigoMunicipio.csv (a few municipalities of its own, in the IBGE layout, Latin-1) and download/cfop.csv.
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
        // The files of the closings' folder (fechamentos/), by their names under it.
        private readonly HashSet<string> _fechamentos = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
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
            if (rota.Equals("/download/codigoMunicipio.csv", StringComparison.OrdinalIgnoreCase))
                return "UF;Nome_UF;Regiao Geografica Intermediaria;Nome Regiao Geografica Intermediaria;Regiao Geografica Imediata;" +
                       "Nome Regiao Geografica Imediata;Municipio;Codigo Municipio Completo;Nome_Municipio\r\n" + string.Join("\r\n", Municipios) + "\r\n";
            if (rota.Equals("/download/cfop.csv", StringComparison.OrdinalIgnoreCase))
                return "CFOP;DESCRICAO\r\n" + string.Join("\r\n", Cfops) + "\r\n";
            return null;
        }

        /// <summary>The API's routes (under the address that [URLS] PROVEDOR names), each taken by POST.</summary>
        private static readonly HashSet<string> Rotas = new HashSet<string>(StringComparer.OrdinalIgnoreCase)
        {
            "/api/SetDadosGerenciador", "/api/GetCadastrosAgendado", "/api/SetCadastroAgendamento", "/api/GetComandoGerenciador",
            "/api/SetHabilitaFechamento", "/fechamentos/fechamento.php", "/fechamentos/gravanumerofechamento.php",
            "/fechamentos/salvararquivo.php", "/fechamentos/gravacadastrospadrao.php", "/funcoesgw/gw.php",
            "/api/sistema/GetLicenca", "/api/sistema/SetAutenticar", "/api/sistema/GetAllFranquias", "/funcoes/classe/operacoes.php",
        };

        private const string RotaImagem = "/api/util/UploadFile/diretorio=";

        protected override RespostaHttp Responder(PedidoHttp pedido)
        {
            string rota = pedido.Caminho.Split('?')[0];
            string planilha = Planilha(rota);
            if (planilha != null && pedido.Metodo == "GET") return new RespostaHttp(200, "text/csv; charset=iso-8859-1", Encoding.GetEncoding("ISO-8859-1").GetBytes(planilha));
            if (rota.StartsWith("/office/", StringComparison.OrdinalIgnoreCase)) rota = rota.Substring("/office".Length);
            bool porGet = Regex.IsMatch(rota, "^/api/sistema/(ChaveSat|GetClientesRevenda)/\\d+$", RegexOptions.IgnoreCase);
            bool imagem = rota.StartsWith(RotaImagem, StringComparison.OrdinalIgnoreCase);
            if (planilha == null && !porGet && !imagem && !Rotas.Contains(rota)) return new RespostaHttp(404, "text/plain; charset=utf-8", "Rota desconhecida: " + pedido.Caminho);
            if (planilha != null || pedido.Metodo != (porGet ? "GET" : "POST")) return new RespostaHttp(405, "text/plain; charset=utf-8", "Método inválido: " + pedido.Metodo);
            string resposta = Responder(pedido.Metodo, rota, pedido.Caminho, pedido.Dados, out int status, out string tipo);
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

        /// <summary>The answer of a route of Rotas (rota without /office), taken by its method.</summary>
        private string Responder(string metodo, string rota, string caminho, byte[] corpo, out int status, out string tipo)
        {
            status = 200;
            tipo = "application/json";
            string texto = Encoding.UTF8.GetString(corpo);
            long idLoja = IdLojaDe(caminho, texto);

            switch (rota.ToLowerInvariant())
            {
                case "/funcoes/classe/operacoes.php":
                    tipo = "text/html";
                    return "Licenca nao encontrada!";
                case "/api/sistema/getallfranquias":
                    status = 403;
                    return Retorno(1, MensagemRecusaLicenca);
                case "/api/getcadastrosagendado":
                    lock (_trava)
                        if (_cadastros.TryGetValue(idLoja, out string agendado)) return agendado;
                    return "{\"setores\":[]," + Retorno(0, "").Substring(1);
                case "/api/setcadastroagendamento":
                    if (idLoja == 0) return Retorno(1, "Loja não informada!");
                    lock (_trava)
                    {
                        _cadastros.Remove(idLoja);
                        _confirmados.Add(idLoja);
                    }
                    return Retorno(0, "OK");
                case "/api/getcomandogerenciador":
                    string comando = "";
                    lock (_trava)
                        if (_comandos.TryGetValue(idLoja, out var fila) && fila.Count > 0) comando = fila.Dequeue();
                    return Retorno(0, comando);
            }
            if (rota.StartsWith("/api/sistema/", StringComparison.OrdinalIgnoreCase)) return Retorno(1, MensagemRecusaLicenca);

            // An upload: registrations or closings (api/SetDadosGerenciador), or a file posted to one of the scripts.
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
            if (rota.StartsWith(RotaImagem, StringComparison.OrdinalIgnoreCase))
            {
                tipo = "text/plain";
                string destino = rota.Substring(RotaImagem.Length).Replace('|', '/').Trim('/');
                if (recebido.NomeArquivo == null || destino == "" || Array.IndexOf(destino.Split('/'), "..") >= 0) { status = 400; return "Arquivo não recebido"; }
                if (_pasta != null)
                    lock (_trava)
                    {
                        Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(_pasta, destino)));
                        File.WriteAllBytes(Path.Combine(_pasta, destino), recebido.Arquivo);
                    }
                return "OK";
            }
            switch (rota.ToLowerInvariant())
            {
                case "/api/setdadosgerenciador":
                    return "{\"status\":0,\"msg\":\"\"}";
                // Closings to send again (gw_abertura_caixa with their numbers): the provider's usual return object.
                case "/api/sethabilitafechamento":
                    return texto.Contains("\"numero_fechamento\"") ? "{\"status\":0,\"msg\":\"\"}" : "{\"status\":1,\"msg\":\"Nenhum fechamento informado!\"}";
                // The closings' scripts (fechamentos/): the file upload answers in JSON, the closing's registration in XML.
                case "/fechamentos/fechamento.php":
                    if (recebido.NomeArquivo == null) return "{\"retorno\":\"erro\",\"msgerror\":\"arquivo não recebido\"}";
                    lock (_trava) _fechamentos.Add(recebido.NomeArquivo);
                    return "{\"retorno\":\"sucesso\",\"msgerror\":\"\"}";
                // The fiscal files (funcoesgw/gw.php?acao=SALVA ARQUIVO FISCAL): the zip and the records' JSON, answered as the closings' upload.
                case "/funcoesgw/gw.php":
                    return recebido.NomeArquivo != null && texto.Contains("dadosFiscalJson") ? "{\"retorno\":\"sucesso\",\"msgerror\":\"\"}" : "{\"retorno\":\"erro\",\"msgerror\":\"arquivo não recebido\"}";
                case "/fechamentos/gravanumerofechamento.php":
                    tipo = "text/html";
                    string arquivo = Regex.Match(caminho, "[?&]arquivo=([^&]*)").Groups[1].Value;
                    lock (_trava)
                        return _fechamentos.Contains(arquivo) ? "<resp>OK</resp>" : "<resp>Arquivo " + arquivo + " não recebido</resp>";
                case "/fechamentos/salvararquivo.php":
                    tipo = "text/plain";
                    if (recebido.NomeArquivo == null) return "Arquivo não recebido";
                    lock (_trava) _fechamentos.Add(Regex.Match(caminho, "[?&]caminho=([^&]*)").Groups[1].Value + recebido.NomeArquivo);
                    return "OK";
                default:
                    tipo = "text/plain";
                    return "OK";
            }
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
