// Stand-in for two outside web services of the sales program: the store's web server (its root is [SERVIDOR]
// SERVER:PORTAWAMP) and the provider's SMS gateway. It answers only these routes, each with its own method, and refuses the
// rest (404 for another path, 405 for another method):
//   POST /GwFuncoes/Gw/gw.php?acao=PROCURA CLIENTES CLUBE&identificacaoCliente=  the club member search, from the members put in
//   POST /GwApiPdv/api/util/UpLoadFile/?diretorio=D       a form's file kept as D/<file's name> of the web folder
//   POST /GwFuncoes/sat/salvaraquivo.php?caminho=C       a form's file kept as sat/C<file's name>
//   GET  /GwApiPdv/api/util/download/?arquivo=F          a kept file, F from the web folder (GwFuncoes)
//   GET  /GwFuncoes/F                                    the same file, as the web server serves its folder
//   GET  /GwApiPdv/api/util/criardiretorio/["a","b",...] makes the folder a/b/... of the web folder (048's fiscal XML
//                                                        before its upload); {"retorno":"0","chave":"a/b/..."}
//   POST /GwApiPdv/api/mensagempdv/enviarmensagem        the PDV API's app notification, kept
//   POST /office/api/sistema/EnviarSms                   the SMS gateway, which keeps every message instead of delivering it
// Paths are matched whole, without regard to case, as the Windows server does.
using System;
using System.Collections.Generic;
using System.Linq;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;
using ServidorLocal;

namespace ServidorClubeSms
{
    /// <summary>A club member as the club's register holds it.</summary>
    public sealed class Socio
    {
        public string Codigo { get; set; }
        public string Nome { get; set; }
        public string Titulo { get; set; }
        public string Documento { get; set; }
        public string Foto { get; set; } = "";
    }

    /// <summary>An SMS as the gateway received it (the JSON fields of CytaRio.cls_sms_envio).</summary>
    public sealed class SmsRecebido
    {
        public int IdLoja { get; set; }
        public string Ddd { get; set; }
        public string Telefone { get; set; }
        public string Mensagem { get; set; }
        public string NomeOperador { get; set; }
    }

    /// <summary>An app notification as the PDV API received it (the fields of GwEnum.Model.msgNotificacao that are read).</summary>
    public sealed class Notificacao
    {
        public string Room { get; set; }
        public string User { get; set; }
        public string Msg { get; set; }
        public string Comanda { get; set; }
    }

    public sealed class Servidor : ServidorHttpLocal
    {
        private readonly List<Socio> _socios = new List<Socio>();
        private readonly List<SmsRecebido> _sms = new List<SmsRecebido>();
        private readonly List<Notificacao> _notificacoes = new List<Notificacao>();
        private readonly Dictionary<string, byte[]> _arquivos = new Dictionary<string, byte[]>(StringComparer.OrdinalIgnoreCase);
        private readonly HashSet<string> _pastas = new HashSet<string>(StringComparer.OrdinalIgnoreCase);

        public Servidor(int porta = 0) : base(porta) { }

        /// <summary>The provider base address that [URLS] PROVEDOR takes.</summary>
        public string UrlProvedor => "http://127.0.0.1:" + Porta + "/office";

        public void AdicionaSocio(Socio socio) { lock (_socios) _socios.Add(socio); }

        public IList<SmsRecebido> Sms { get { lock (_sms) return _sms.ToList(); } }

        public IList<Notificacao> Notificacoes { get { lock (_notificacoes) return _notificacoes.ToList(); } }

        /// <summary>A file kept by the web server, by its path under GwFuncoes/ (e.g. imagens/logo/1.jpg); null when none.</summary>
        public byte[] Arquivo(string caminho) { lock (_arquivos) return _arquivos.TryGetValue(Normaliza(caminho), out byte[] d) ? d : null; }

        /// <summary>The folders made by criardiretorio, as a/b/c.</summary>
        public IList<string> Pastas { get { lock (_pastas) return _pastas.ToList(); } }

        /// <summary>The routes of the header, each with its method; any other path under /GwFuncoes/ is a kept file of the web folder (GET).</summary>
        private static readonly Dictionary<string, string> Rotas = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase)
        {
            { "/GwFuncoes/Gw/gw.php", "POST" }, { "/GwApiPdv/api/util/UpLoadFile/", "POST" }, { "/GwApiPdv/api/util/UpLoadFile", "POST" },
            { "/GwFuncoes/sat/salvaraquivo.php", "POST" }, { "/GwApiPdv/api/util/download/", "GET" }, { "/GwApiPdv/api/util/download", "GET" },
            { "/GwApiPdv/api/mensagempdv/enviarmensagem", "POST" }, { "/office/api/sistema/EnviarSms", "POST" },
        };

        protected override RespostaHttp Responder(PedidoHttp pedido)
        {
            const string criaPasta = "/GwApiPdv/api/util/criardiretorio/";
            if (pedido.Rota.StartsWith(criaPasta, StringComparison.OrdinalIgnoreCase))
                return pedido.Metodo != "GET" ? Json(405, new JObject(new JProperty("status", 0), new JProperty("msgerror", "Método inválido")))
                                              : CriaPasta(pedido.Rota.Substring(criaPasta.Length));
            bool pastaWeb = pedido.Rota.StartsWith("/GwFuncoes/", StringComparison.OrdinalIgnoreCase);
            if (!Rotas.TryGetValue(pedido.Rota, out string metodo))
            {
                if (!pastaWeb || Arquivo(pedido.Rota.Substring("/GwFuncoes/".Length)) == null)
                    return Json(404, new JObject(new JProperty("status", 0), new JProperty("msgerror", "Rota desconhecida: " + pedido.Rota)));
                metodo = "GET";
            }
            if (pedido.Metodo != metodo) return Json(405, new JObject(new JProperty("status", 0), new JProperty("msgerror", "Método inválido")));
            switch (pedido.Rota.TrimEnd('/').ToLowerInvariant())
            {
                case "/gwfuncoes/gw/gw.php":
                    return Json(200, ProcuraSocios(Parametro(pedido.Consulta, "acao"), Parametro(pedido.Consulta, "identificacaoCliente")));
                case "/office/api/sistema/enviarsms":
                    return Json(200, RecebeSms(pedido.Corpo));
                case "/gwapipdv/api/mensagempdv/enviarmensagem":
                    return RecebeNotificacao(pedido.Corpo);
                case "/gwapipdv/api/util/uploadfile":
                    return Guarda(pedido, (Parametro(pedido.Consulta, "diretorio") ?? "") + "/");
                case "/gwfuncoes/sat/salvaraquivo.php":
                    return Guarda(pedido, "sat/" + Parametro(pedido.Consulta, "caminho"));
            }
            byte[] dados = Arquivo(pastaWeb ? pedido.Rota.Substring("/GwFuncoes/".Length) : Parametro(pedido.Consulta, "arquivo") ?? "");
            return dados == null ? new RespostaHttp(404, "text/plain", "Arquivo não encontrado") : new RespostaHttp(200, "application/octet-stream", dados);
        }

        /// <summary>Makes the folder whose parts the JSON array names (none empty, none "." or ".."); 400 with retorno 1 otherwise.</summary>
        private RespostaHttp CriaPasta(string partes)
        {
            List<string> lista;
            try { lista = JArray.Parse(partes).Select(p => (string)p).ToList(); }
            catch (Exception e) when (e is JsonException || e is ArgumentException || e is InvalidCastException) { lista = null; }
            if (lista == null || lista.Count == 0 || lista.Any(p => string.IsNullOrWhiteSpace(p) || p == "." || p == ".." || p.IndexOfAny(new[] { '/', '\\' }) >= 0))
                return Json(400, new JObject(new JProperty("retorno", "1"), new JProperty("msgerror", "Diretório inválido: " + partes)));
            string pasta = string.Join("/", lista);
            lock (_pastas) _pastas.Add(pasta);
            return Json(200, new JObject(new JProperty("retorno", "0"), new JProperty("chave", pasta)));
        }

        /// <summary>Keeps the form's file as pasta followed by its name (without the sender's folders); 400 when the form holds none.</summary>
        private RespostaHttp Guarda(PedidoHttp pedido, string pasta)
        {
            byte[] dados = ConteudoDoArquivo(pedido, out string nome);
            if (dados == null || nome == "") return new RespostaHttp(400, "text/plain", "Arquivo não recebido");
            string caminho = Normaliza(pasta + nome);
            lock (_arquivos) _arquivos[caminho] = dados;
            return Json(200, new JObject(new JProperty("retorno", "0"), new JProperty("chave", caminho)));
        }

        /// <summary>The first file of a multipart/form-data body and its name without the sender's folders; null when the body holds none.</summary>
        private static byte[] ConteudoDoArquivo(PedidoHttp pedido, out string nome)
        {
            nome = "";
            pedido.Cabecalhos.TryGetValue("Content-Type", out string tipo);
            int b = (tipo ?? "").IndexOf("boundary=", StringComparison.OrdinalIgnoreCase);
            if (b < 0) return null;
            var latin1 = System.Text.Encoding.GetEncoding("ISO-8859-1");
            var parte = System.Text.RegularExpressions.Regex.Match(latin1.GetString(pedido.Dados), "filename=\"([^\"]*)\"[^\r]*\r\n(?:[^\r]+\r\n)*\r\n");
            if (!parte.Success) return null;
            nome = parte.Groups[1].Value.Substring(parte.Groups[1].Value.LastIndexOfAny(new[] { '/', '\\' }) + 1);
            int inicio = parte.Index + parte.Length;
            int final = Procura(pedido.Dados, latin1.GetBytes("\r\n--" + tipo.Substring(b + 9).Trim('"')), inicio);
            if (final < 0) return null;
            var dados = new byte[final - inicio];
            Array.Copy(pedido.Dados, inicio, dados, 0, dados.Length);
            return dados;
        }

        private static int Procura(byte[] dados, byte[] trecho, int desde)
        {
            for (int i = desde; i <= dados.Length - trecho.Length; i++)
            {
                int j = 0;
                while (j < trecho.Length && dados[i + j] == trecho[j]) j++;
                if (j == trecho.Length) return i;
            }
            return -1;
        }

        /// <summary>A path under GwFuncoes/ without repeated or leading slashes.</summary>
        private static string Normaliza(string caminho) =>
            string.Join("/", (caminho ?? "").Replace('\\', '/').Split(new[] { '/' }, StringSplitOptions.RemoveEmptyEntries));

        private JToken ProcuraSocios(string acao, string identificacao)
        {
            if (acao != "PROCURA CLIENTES CLUBE") return Erro("Ação desconhecida: " + acao);
            string procura = (identificacao ?? "").Trim();
            if (procura == "") return Erro("Identificação não informada!");
            List<Socio> achados;
            lock (_socios)
                achados = _socios.Where(s => s.Codigo == procura || s.Titulo == procura || s.Documento == procura ||
                                             (s.Nome ?? "").IndexOf(procura, StringComparison.OrdinalIgnoreCase) >= 0).ToList();
            if (achados.Count == 0) return Erro("Cliente não encontrado no clube!");
            return new JArray(achados.Select(s => new JObject(new JProperty("retorno", "success"), new JProperty("nome", s.Nome),
                new JProperty("titulo", s.Titulo), new JProperty("foto", s.Foto), new JProperty("codigo", s.Codigo))));
        }

        private JToken RecebeSms(string corpo)
        {
            SmsRecebido sms;
            try { sms = JsonConvert.DeserializeObject<SmsRecebido>(corpo); }
            catch (JsonException) { sms = null; }
            if (sms == null) return new JObject(new JProperty("status", 0), new JProperty("msgerror", "Conteúdo inválido"));
            string numero = new string((sms.Ddd ?? "").Concat(sms.Telefone ?? "").Where(char.IsDigit).ToArray());
            if (numero.Length < 10 || numero.Length > 11)
                return new JObject(new JProperty("status", 0), new JProperty("msgerror", "Telefone inválido: " + sms.Ddd + " " + sms.Telefone));
            if (string.IsNullOrWhiteSpace(sms.Mensagem)) return new JObject(new JProperty("status", 0), new JProperty("msgerror", "Mensagem vazia"));
            lock (_sms) _sms.Add(sms);
            return new JObject(new JProperty("status", 1), new JProperty("retorno", "success"), new JProperty("msg", "Sms enviado para " + numero));
        }

        /// <summary>A notice for the app's room: kept and answered 200; a 500 with the API's error (ExceptionMessage) otherwise.</summary>
        private RespostaHttp RecebeNotificacao(string corpo)
        {
            Notificacao n;
            try { n = JsonConvert.DeserializeObject<Notificacao>(corpo); }
            catch (JsonException) { n = null; }
            string erro = n == null ? "Conteúdo inválido" : string.IsNullOrWhiteSpace(n.Msg) ? "Mensagem vazia" :
                          string.IsNullOrWhiteSpace(n.Room) ? "Sala não informada" : null;
            if (erro != null)
                return Json(500, new JObject(new JProperty("Message", "An error has occurred."), new JProperty("ExceptionMessage", erro)));
            lock (_notificacoes) _notificacoes.Add(n);
            return Json(200, new JObject(new JProperty("status", 1), new JProperty("msg", "Mensagem enviada para " + n.Room)));
        }

        private static JArray Erro(string mensagem) =>
            new JArray(new JObject(new JProperty("retorno", "error"), new JProperty("msgerror", mensagem)));

        private static RespostaHttp Json(int status, JToken corpo) =>
            new RespostaHttp(status, "application/json; charset=utf-8", corpo.ToString(Formatting.None));

        /// <summary>One value of a query string, unescaped ('+' as a space).</summary>
        private static string Parametro(string consulta, string nome)
        {
            foreach (var par in (consulta ?? "").Split('&'))
            {
                int igual = par.IndexOf('=');
                string chave = Uri.UnescapeDataString((igual < 0 ? par : par.Substring(0, igual)).Replace('+', ' '));
                if (string.Equals(chave, nome, StringComparison.OrdinalIgnoreCase))
                    return igual < 0 ? "" : Uri.UnescapeDataString(par.Substring(igual + 1).Replace('+', ' '));
            }
            return null;
        }
    }
}

namespace ServidorClubeSms
{
    /// <summary>
    /// mono ServidorClubeSms.exe [port=0] [code;name;title;document ...]: serves on 127.0.0.1 until it is stopped (or its
    /// console input ends, when it has one), printing the settings that point the program at it and each SMS and app notice
    /// it receives.
    /// </summary>
    public static class Programa
    {
        public static void Main(string[] args)
        {
            int porta = args.Length > 0 && int.TryParse(args[0], out int p) ? p : 0;
            using (var servidor = new Servidor(porta))
            {
                foreach (var socio in args.Skip(1))
                {
                    string[] c = socio.Split(';');
                    servidor.AdicionaSocio(new Socio { Codigo = c[0], Nome = c.Length > 1 ? c[1] : "", Titulo = c.Length > 2 ? c[2] : "", Documento = c.Length > 3 ? c[3] : "" });
                }
                Console.WriteLine("[SERVIDOR] PORTAWAMP=" + servidor.Porta);
                Console.WriteLine("[URLS] PROVEDOR=" + servidor.UrlProvedor);
                int vistos = 0, avisos = 0;
                ServidorHttpLocal.EsperaAteParar(() =>
                {
                    var sms = servidor.Sms;
                    for (; vistos < sms.Count; vistos++)
                        Console.WriteLine("SMS " + sms[vistos].Ddd + " " + sms[vistos].Telefone + ": " + sms[vistos].Mensagem.Replace("\r\n", " / "));
                    var notificacoes = servidor.Notificacoes;
                    for (; avisos < notificacoes.Count; avisos++)
                        Console.WriteLine("NOTIFICACAO " + notificacoes[avisos].Room + " " + notificacoes[avisos].User + ": " + notificacoes[avisos].Msg);
                });
            }
        }
    }
}
