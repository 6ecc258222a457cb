// Stand-in for the delivery marketplaces (iFood merchant API, older iFood POS API): a small HTTP server on 127.0.0.1.
// It issues tokens only for the client credentials it was given, holds the orders a test or a run places (POST /pedidos/ifood)
// and the disputes a run opens on them (POST /disputas/{orderId}),
// answers polling with their unacknowledged events, and records acknowledgements, order actions, dispute answers (each
// settled with an event whose id and status it answers), store pauses and product status changes, which change what it
// answers next; it gives a store's user code for linking (POST /authentication/v1.0/oauth/userCode) and, as the merchant's
// portal at the code's address (GET /autorizacao/{userCode}), the authorization code the merchant grants. PosIfood.cs adds the
// older POS API's routes, Aplicativos.cs the other delivery apps.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;
using System.Threading;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;
using ServidorLocal;

namespace Marketplaces
{
    /// <summary>One request the stand-in accepted: method, path (without query) and body.</summary>
    public sealed class Chamada
    {
        public string Metodo { get; set; }
        public string Caminho { get; set; }
        public string Corpo { get; set; }
        public override string ToString() => Metodo + " " + Caminho;
    }

    public sealed partial class MarketplacesServico : ServidorHttpLocal
    {
        private readonly object _trava = new object();
        private readonly string _clientId, _clientSecret;
        private readonly HashSet<string> _tokens = new HashSet<string>();
        private readonly HashSet<string> _refreshTokens = new HashSet<string>();
        private readonly Dictionary<string, string> _codigosAutorizacao = new Dictionary<string, string>();
        private readonly Dictionary<string, string> _usuariosPos = new Dictionary<string, string>();
        private readonly Dictionary<string, string> _lojasPos = new Dictionary<string, string>();
        private readonly Dictionary<string, string> _lojasTokens = new Dictionary<string, string>();
        private readonly Dictionary<string, string> _usuariosCodigo = new Dictionary<string, string>();
        private readonly Dictionary<string, JObject> _pedidos = new Dictionary<string, JObject>();
        private readonly Dictionary<string, string> _statusPedidos = new Dictionary<string, string>();
        private readonly List<JObject> _eventos = new List<JObject>();
        private readonly Dictionary<string, string> _disputas = new Dictionary<string, string>();
        private readonly Dictionary<string, JArray> _alternativas = new Dictionary<string, JArray>();
        private readonly Dictionary<string, string> _pedidosDisputas = new Dictionary<string, string>();
        private readonly Dictionary<string, List<JObject>> _interrupcoes = new Dictionary<string, List<JObject>>();
        private readonly Dictionary<string, string> _statusProdutos = new Dictionary<string, string>();
        private readonly List<Chamada> _chamadas = new List<Chamada>();

        public MarketplacesServico(string clientId, string clientSecret, int porta = 0) : base(porta)
        {
            _clientId = clientId;
            _clientSecret = clientSecret;
        }

        /// <summary>The base address the code's IFOOD_MERCHANT / IFOOD_POS settings take.</summary>
        public string Url => "http://127.0.0.1:" + Porta;

        /// <summary>An authorization code the merchant granted (the pair the code sends in the authorization_code grant).</summary>
        public void AutorizarCodigo(string codigoVerificador, string codigo) { lock (_trava) _codigosAutorizacao[codigoVerificador] = codigo; }

        /// <summary>A store login of the older POS API (password grant); its token answers for that store's (merchant id's) orders only.</summary>
        public void CadastrarUsuarioPos(string usuario, string senha, string loja = null)
        {
            lock (_trava) { _usuariosPos[usuario] = senha; _lojasPos[usuario] = loja; }
        }

        /// <summary>Places an order (the merchant API's order JSON, with its "id" and merchant.id): a PLACED event follows.</summary>
        public void ColocarPedido(string pedidoJson)
        {
            var pedido = JObject.Parse(pedidoJson);
            string id = (string)pedido["id"];
            lock (_trava)
            {
                _pedidos[id] = pedido;
                NovoEvento("PLC", "PLACED", id, null);
            }
        }

        /// <summary>
        /// Opens a cancellation dispute (HANDSHAKE_DISPUTE) on a placed order, offering the given alternatives (type per id,
        /// e.g. "alt-1" -> "ADDITIONAL_TIME"); returns the dispute id.
        /// </summary>
        public string AbrirDisputa(string orderId, string motivo, IDictionary<string, string> alternativas = null)
        {
            lock (_trava)
            {
                if (!_pedidos.ContainsKey(orderId)) throw new ArgumentException("pedido desconhecido: " + orderId);
                string id = Guid.NewGuid().ToString();
                _disputas[id] = "OPEN";
                _pedidosDisputas[id] = orderId;
                var alts = new JArray();
                foreach (var a in alternativas ?? new Dictionary<string, string>())
                    alts.Add(new JObject { ["id"] = a.Key, ["type"] = a.Value });
                _alternativas[id] = alts;
                var meta = new JObject
                {
                    ["disputeId"] = id, ["parentOrderId"] = orderId, ["action"] = "CANCELLATION", ["message"] = motivo,
                    ["handshakeType"] = "PREPARATION_TIME", ["handshakeGroup"] = "CUSTOMER_ORDER_SUPPORT",
                    ["createdAt"] = DateTime.UtcNow, ["expiresAt"] = DateTime.UtcNow.AddMinutes(5), ["timeoutAction"] = "ACCEPT_CANCELLATION",
                    ["alternatives"] = alts
                };
                NovoEvento("HSD", "HANDSHAKE_DISPUTE", orderId, meta);
                return id;
            }
        }

        public IList<Chamada> Chamadas { get { lock (_trava) return _chamadas.ToList(); } }
        public string StatusPedido(string orderId) { lock (_trava) return _statusPedidos.TryGetValue(orderId, out var s) ? s : null; }
        public string StatusDisputa(string disputeId) { lock (_trava) return _disputas.TryGetValue(disputeId, out var s) ? s : null; }
        public string StatusProduto(string merchantId, string sku) { lock (_trava) return _statusProdutos.TryGetValue(merchantId + "/" + sku, out var s) ? s : null; }
        public int EventosPendentes { get { lock (_trava) return _eventos.Count(e => !(bool)e["_ack"]); } }
        public IList<string> Interrupcoes(string merchantId)
        {
            lock (_trava) return _interrupcoes.TryGetValue(merchantId, out var l) ? l.Select(i => (string)i["description"]).ToList() : new List<string>();
        }

        private void NovoEvento(string code, string fullCode, string orderId, JObject metadata)
        {
            var pedido = _pedidos[orderId];
            _eventos.Add(new JObject
            {
                ["id"] = Guid.NewGuid().ToString(), ["code"] = code, ["fullCode"] = fullCode, ["orderId"] = orderId,
                ["merchantId"] = (string)pedido.SelectToken("merchant.id") ?? "", ["createdAt"] = DateTime.UtcNow,
                ["metadata"] = metadata, ["_ack"] = false
            });
            _statusPedidos[orderId] = fullCode;
        }

        protected override RespostaHttp Responder(PedidoHttp pedido)
        {
            int status;
            string resposta;
            lock (_trava) resposta = Responder(pedido.Metodo, pedido.Rota, pedido.Consulta, pedido.Cabecalhos, pedido.Corpo, out status);
            return new RespostaHttp(status, string.IsNullOrEmpty(resposta) ? null : "application/json; charset=utf-8", resposta);
        }

        private static string Erro(string codigo, string mensagem) =>
            JsonConvert.SerializeObject(new { error = new { code = codigo, message = mensagem } });

        private string Responder(string metodo, string caminho, string consulta, Dictionary<string, string> cab, string corpo, out int status)
        {
            if (ResponderAplicativo(metodo, caminho, consulta, cab, corpo, out status, out var doAplicativo)) return doAplicativo;
            if (metodo == "POST" && (caminho == "/authentication/v1.0/oauth/token" || caminho == "/oauth/token"))
                return Token(corpo, out status);
            if (metodo == "POST" && caminho == "/authentication/v1.0/oauth/userCode")
            {
                _chamadas.Add(new Chamada { Metodo = metodo, Caminho = caminho, Corpo = corpo });
                if (Formulario(corpo, "clientId") == "") { status = 400; return Erro("BadRequest", "clientId ausente"); }
                string codigo = Guid.NewGuid().ToString("N").Substring(0, 8).ToUpperInvariant(), verificador = Guid.NewGuid().ToString("N");
                _usuariosCodigo[codigo] = verificador;
                status = 200;
                return JsonConvert.SerializeObject(new
                {
                    userCode = codigo, authorizationCodeVerifier = verificador, verificationUrl = Url + "/autorizacao/",
                    verificationUrlComplete = Url + "/autorizacao/" + codigo, expiresIn = 600
                });
            }
            // The merchant's portal: the merchant who opens the user code's address grants it and is shown the authorization code.
            if (metodo == "GET" && caminho.StartsWith("/autorizacao/") && _usuariosCodigo.TryGetValue(caminho.Substring(13), out var verif))
            {
                string codigo = Guid.NewGuid().ToString("N").Substring(0, 10);
                _codigosAutorizacao[verif] = codigo;
                status = 200; return JsonConvert.SerializeObject(new { authorizationCode = codigo });
            }

            cab.TryGetValue("Authorization", out var aut);
            string token = aut != null && aut.StartsWith("bearer ", StringComparison.OrdinalIgnoreCase) ? aut.Substring(7).Trim() : null;
            if (token == null || !_tokens.Contains(token)) { status = 401; return Erro("Unauthorized", "token inválido ou ausente"); }

            _chamadas.Add(new Chamada { Metodo = metodo, Caminho = caminho, Corpo = corpo });
            string[] p = caminho.Trim('/').Split('/');
            if (ResponderPos(metodo, p, caminho, cab, corpo, _lojasTokens.TryGetValue(token, out var lojaPos) ? lojaPos : null, out status, out var pos)) return pos;

            // Older POS API: PATCH /v1.0/merchants/{id}/skus/{sku} {"status": ...}
            if (metodo == "PATCH" && p.Length == 5 && p[0] == "v1.0" && p[1] == "merchants" && p[3] == "skus")
            {
                string s = (string)JObject.Parse(corpo)["status"];
                if (string.IsNullOrEmpty(s)) { status = 400; return Erro("BadRequest", "status ausente"); }
                _statusProdutos[p[2] + "/" + p[4]] = s;
                status = 200; return "{}";
            }

            if (metodo == "GET" && caminho == "/order/v1.0/events:polling")
            {
                cab.TryGetValue("x-polling-merchants", out var lojas);
                var filtroLojas = string.IsNullOrEmpty(lojas) ? null : lojas.Split(',').Select(x => x.Trim()).ToList();
                string tipos = consulta.Split('&').Where(x => x.StartsWith("types=")).Select(x => Uri.UnescapeDataString(x.Substring(6))).FirstOrDefault();
                var filtroTipos = string.IsNullOrEmpty(tipos) ? null : tipos.Split(',').Select(x => x.Trim()).ToList();
                var pendentes = _eventos.Where(e => !(bool)e["_ack"])
                    .Where(e => filtroLojas == null || filtroLojas.Contains((string)e["merchantId"]))
                    .Where(e => filtroTipos == null || filtroTipos.Contains((string)e["code"]) || filtroTipos.Contains((string)e["fullCode"]))
                    .Select(e => { var c = (JObject)e.DeepClone(); c.Remove("_ack"); return c; }).ToList();
                if (pendentes.Count == 0) { status = 204; return ""; }
                status = 200; return new JArray(pendentes).ToString(Formatting.None);
            }
            if (metodo == "POST" && caminho == "/order/v1.0/events/acknowledgment")
            {
                foreach (var e in JArray.Parse(corpo))
                    foreach (var ev in _eventos.Where(x => (string)x["id"] == (string)e["id"])) ev["_ack"] = true;
                status = 202; return "";
            }
            if (p.Length >= 4 && p[0] == "order" && p[1] == "v1.0" && p[2] == "orders")
            {
                if (!_pedidos.TryGetValue(p[3], out var pedido)) { status = 404; return Erro("NotFound", "pedido não encontrado"); }
                if (p.Length == 4 && metodo == "GET") { status = 200; return pedido.ToString(Formatting.None); }
                if (p.Length == 5 && metodo == "POST") return AcaoPedido(p[3], p[4], corpo, out status);
            }
            if (metodo == "POST" && p.Length >= 5 && p[0] == "order" && p[2] == "disputes")
            {
                if (!_disputas.TryGetValue(p[3], out var sd)) { status = 404; return Erro("NotFound", "disputa não encontrada"); }
                if (sd != "OPEN") { status = 400; return Erro("BadRequest", "disputa já respondida: " + sd); }
                if (p[4] == "accept") _disputas[p[3]] = "ACCEPTED";
                else if (p[4] == "reject") _disputas[p[3]] = "REJECTED";
                else if (p[4] == "alternatives" && p.Length == 6)
                {
                    if (!_alternativas[p[3]].Any(a => (string)a["id"] == p[5])) { status = 404; return Erro("NotFound", "alternativa não encontrada"); }
                    _disputas[p[3]] = "ALTERNATIVE " + p[5];
                }
                else { status = 404; return Erro("NotFound", caminho); }
                // The answer is settled with an event of the order (the accepted one also cancels it): its id and the status.
                string pedidoDisputa = _pedidosDisputas[p[3]], situacao = p[4] == "accept" ? "ACCEPTED" : p[4] == "reject" ? "REJECTED" : "ALTERNATIVE_REPLIED";
                NovoEvento("HSS", "HANDSHAKE_SETTLEMENT", pedidoDisputa, new JObject
                {
                    ["id"] = Guid.NewGuid().ToString(), ["disputeId"] = p[3], ["status"] = situacao,
                    ["selectedDisputeAlternative"] = p.Length == 6 ? new JObject { ["id"] = p[5] } : null
                });
                string evento = (string)_eventos.Last()["id"];
                if (p[4] == "accept") NovoEvento("CAN", "CANCELLED", pedidoDisputa, null);
                status = 200; return new JObject { ["id"] = evento, ["status"] = situacao }.ToString(Formatting.None);
            }
            if (p.Length >= 3 && p[0] == "merchant" && p[1] == "v1.0" && p[2] == "merchants")
                return Loja(metodo, p, corpo, out status);

            status = 404; return Erro("NotFound", caminho);
        }

        private string Token(string corpo, out int status)
        {
            var f = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
            foreach (var par in corpo.Split('&'))
            {
                int i = par.IndexOf('=');
                if (i > 0) f[Uri.UnescapeDataString(par.Substring(0, i))] = Uri.UnescapeDataString(par.Substring(i + 1).Replace((char)43, (char)32));
            }
            string V(string k) => f.TryGetValue(k, out var v) ? v : "";
            string tipo = V("grantType") != "" ? V("grantType") : V("grant_type");
            bool ok;
            if (tipo == "password")
                ok = _usuariosPos.TryGetValue(V("username"), out var senha) && senha == V("password");
            else if (V("clientId") != _clientId || V("clientSecret") != _clientSecret)
                ok = false;
            else if (tipo == "client_credentials") ok = true;
            else if (tipo == "authorization_code")
                ok = _codigosAutorizacao.TryGetValue(V("authorizationCodeVerifier"), out var cod) && cod == V("authorizationCode");
            else if (tipo == "refresh_token") ok = _refreshTokens.Contains(V("refreshToken"));
            else ok = false;
            if (!ok) { status = 401; return Erro("Unauthorized", "credenciais recusadas"); }
            string acesso = Guid.NewGuid().ToString("N"), renovacao = Guid.NewGuid().ToString("N");
            // Access and refresh tokens added here are never removed, so the expires_in /
            // expiresIn in the answer is not enforced and a token stays valid for the life of the
            // process, unlike an OAuth server, which refuses an expired access token.
            _tokens.Add(acesso);
            _refreshTokens.Add(renovacao);
            status = 200;
            if (tipo == "password")
            {
                _lojasTokens[acesso] = _lojasPos[V("username")];
                return JsonConvert.SerializeObject(new { access_token = acesso, token_type = "bearer", expires_in = 3600, scope = "merchant" });
            }
            return JsonConvert.SerializeObject(new { accessToken = acesso, refreshToken = renovacao, type = "bearer", expiresIn = 21600 });
        }

        private string AcaoPedido(string id, string acao, string corpo, out int status)
        {
            string atual = _statusPedidos[id];
            string fullCode, code;
            switch (acao)
            {
                case "confirm": code = "CFM"; fullCode = "CONFIRMED"; break;
                case "startPreparation": code = "PRS"; fullCode = "PREPARATION_STARTED"; break;
                case "readyToPickup": code = "RTP"; fullCode = "READY_TO_PICKUP"; break;
                case "dispatch": code = "DSP"; fullCode = "DISPATCHED"; break;
                case "requestCancellation":
                    var c = string.IsNullOrEmpty(corpo) ? new JObject() : JObject.Parse(corpo);
                    if (string.IsNullOrEmpty((string)c["reason"]) || string.IsNullOrEmpty((string)c["cancellationCode"]))
                    { status = 400; return Erro("BadRequest", "reason e cancellationCode são obrigatórios"); }
                    code = "CAN"; fullCode = "CANCELLED"; break;
                case "acceptCancellation": code = "CAN"; fullCode = "CANCELLED"; break;
                case "denyCancellation": code = "CAR"; fullCode = "CANCELLATION_REQUEST_FAILED"; break;
                default: status = 404; return Erro("NotFound", acao);
            }
            if (atual == "CANCELLED") { status = 400; return Erro("BadRequest", "pedido já cancelado"); }
            NovoEvento(code, fullCode, id, null);
            status = 202; return "";
        }

        private string Loja(string metodo, string[] p, string corpo, out int status)
        {
            status = 200;
            if (p.Length == 3 && metodo == "GET")
                return new JArray(_pedidos.Values.Select(x => x["merchant"]).Where(m => m != null).GroupBy(m => (string)m["id"])
                    .Select(g => new JObject { ["id"] = g.Key, ["name"] = g.First()["name"], ["corporateName"] = g.First()["name"] })).ToString(Formatting.None);
            string loja = p[3];
            if (!_interrupcoes.TryGetValue(loja, out var lista)) _interrupcoes[loja] = lista = new List<JObject>();
            var agora = DateTime.UtcNow;
            bool pausada = lista.Any(i => (DateTime)i["start"] <= agora && agora <= (DateTime)i["end"]);
            if (p.Length == 4 && metodo == "GET")
                return new JObject { ["id"] = loja, ["name"] = "Loja " + loja, ["corporateName"] = "Loja " + loja }.ToString(Formatting.None);
            if (p.Length >= 5 && p[4] == "status" && metodo == "GET")
            {
                var st = new JObject
                {
                    ["operation"] = "DELIVERY", ["salesChannel"] = "IFOOD", ["available"] = !pausada, ["state"] = pausada ? "CLOSED" : "OK",
                    ["validations"] = new JArray(new JObject { ["id"] = "is-connected", ["code"] = "is-connected", ["state"] = "OK" },
                        new JObject { ["id"] = "unavailabilities", ["code"] = "unavailabilities", ["state"] = pausada ? "CLOSED" : "OK" })
                };
                if (p.Length == 6) { if (p[5] != "DELIVERY") { status = 404; return Erro("NotFound", p[5]); } return st.ToString(Formatting.None); }
                return new JArray(st).ToString(Formatting.None);
            }
            if (p.Length == 5 && p[4] == "interruptions")
            {
                if (metodo == "GET") return new JArray(lista).ToString(Formatting.None);
                if (metodo == "POST")
                {
                    var leitor = new JsonTextReader(new StringReader(corpo)) { DateParseHandling = DateParseHandling.None };
                    var i = JObject.Load(leitor);
                    DateTime? inicio = Data(i["start"]), fim = Data(i["end"]);
                    if (inicio == null || fim == null || fim <= inicio) { status = 400; return Erro("BadRequest", "start/end inválidos"); }
                    i["start"] = inicio.Value;
                    i["end"] = fim.Value;
                    i["id"] = Guid.NewGuid().ToString();
                    lista.Add(i);
                    status = 200; return i.ToString(Formatting.None);
                }
            }
            if (p.Length == 6 && p[4] == "interruptions" && metodo == "DELETE")
            {
                int n = lista.RemoveAll(i => (string)i["id"] == p[5]);
                if (n == 0) { status = 404; return Erro("NotFound", p[5]); }
                status = 204; return "";
            }
            status = 404; return Erro("NotFound", string.Join("/", p));
        }

        /// <summary>An ISO date as UTC; a doubled zone mark (an offset or Z followed by z) loses its last letter.</summary>
        private static DateTime? Data(JToken t)
        {
            string s = (string)t;
            if (string.IsNullOrEmpty(s)) return null;
            var estilo = System.Globalization.DateTimeStyles.AdjustToUniversal | System.Globalization.DateTimeStyles.AssumeUniversal;
            var cultura = System.Globalization.CultureInfo.InvariantCulture;
            if (DateTime.TryParse(s, cultura, estilo, out var d)) return d;
            if ((s.EndsWith("z") || s.EndsWith("Z")) && DateTime.TryParse(s.Substring(0, s.Length - 1), cultura, estilo, out d)) return d;
            return null;
        }
    }

    public static class Programa
    {
        /// <summary>
        /// Marketplaces.exe [porta] [clientId] [clientSecret] [usuario:senha[:merchantId] ...] (the stores' POS API logins, each
        /// answered for its store's orders; one without its store gets none): answers until
        /// Enter or the process ends (default 8089); a run
        /// places an order with POST /pedidos/{app}[?loja=key] (app: ifood, anotaai, rappi, neemo, opendelivery, gwmobile).
        /// </summary>
        public static void Main(string[] args)
        {
            int porta = args.Length > 0 ? int.Parse(args[0]) : 8089;
            using (var s = new MarketplacesServico(args.Length > 1 ? args[1] : "<IFOOD_CLIENT_ID>", args.Length > 2 ? args[2] : "<IFOOD_CLIENT_SECRET>", porta))
            {
                foreach (var login in args.Skip(3).Select(a => a.Split(new[] { ':' }, 3)).Where(a => a.Length >= 2)) s.CadastrarUsuarioPos(login[0], login[1], login.ElementAtOrDefault(2));
                Console.WriteLine("Marketplaces em " + s.Url);
                if (Console.IsInputRedirected) Thread.Sleep(Timeout.Infinite);
                Console.ReadLine();
            }
        }
    }
}
