// Stand-in for the other delivery apps that 040 polls beside iFood, on the same listener: Anota AI's partner API
// (/partnerauth/), Rappi's restaurants API (/restaurants/auth/oauth/token, /api/v2/restaurants-integrations-public-api/),
// Neemo/Delivery Direto's integration API (/api/integration/v1/order), an Open Delivery server (under /opendelivery, the
// address an app row names) and the GW Mobile order service (/mobile/api/). Each holds the orders placed on it in the app's
// own JSON, lists them to the store that polls with its key, and records the status changes the store sends.
using System;
using System.Collections.Generic;
using System.Linq;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;

namespace Marketplaces
{
    public sealed partial class MarketplacesServico
    {
        /// <summary>An order placed on one of the other apps: its app, the store key it was placed for, id and JSON.</summary>
        private sealed class PedidoApp
        {
            public string App, Loja, Id;
            public JObject Dados;
        }

        private readonly List<PedidoApp> _pedidosApps = new List<PedidoApp>();
        private readonly List<JObject> _eventosOpenDelivery = new List<JObject>();

        /// <summary>
        /// Places an order on an app ("ifood", "anotaai", "rappi", "neemo", "opendelivery", "gwmobile") in that app's JSON;
        /// loja is the store key the app lists it to (Anota AI's token, Neemo's token_account); returns the order's id.
        /// </summary>
        public string ColocarPedidoApp(string app, string pedidoJson, string loja = null)
        {
            var pedido = JObject.Parse(pedidoJson);
            lock (_trava)
            {
                string id;
                switch (app)
                {
                    case "ifood":
                        ColocarPedido(pedidoJson);
                        return (string)pedido["id"];
                    case "anotaai": id = (string)pedido["_id"]; pedido["check"] = 0; break;
                    case "rappi": id = (string)pedido.SelectToken("order_detail.order_id"); pedido["state"] = "SENT"; break;
                    case "neemo": id = (string)pedido["id"]; pedido["status"] = 0; break;
                    case "opendelivery": id = (string)pedido["id"]; break;
                    case "gwmobile": id = (string)pedido["numero_pedido"]; loja = (string)pedido["idloja"]; pedido["baixado"] = false; break;
                    default: throw new ArgumentException("aplicativo desconhecido: " + app);
                }
                if (string.IsNullOrEmpty(id)) throw new ArgumentException("pedido sem id");
                _pedidosApps.Add(new PedidoApp { App = app, Loja = loja ?? "", Id = id, Dados = pedido });
                if (app == "opendelivery") EventoOpenDelivery(id, "CREATED");
                return id;
            }
        }

        /// <summary>The order's status on its app: Anota AI's check, Rappi's state, Neemo's status, Open Delivery's last event.</summary>
        public string StatusPedidoApp(string app, string id)
        {
            lock (_trava)
            {
                var p = _pedidosApps.FirstOrDefault(x => x.App == app && x.Id == id);
                if (p == null) return null;
                switch (app)
                {
                    case "anotaai": return (string)p.Dados["check"];
                    case "rappi": return (string)p.Dados["state"];
                    case "neemo": return (string)p.Dados["status"];
                    case "gwmobile": return (bool)p.Dados["baixado"] ? "BAIXADO" : "NOVO";
                    default: return (string)_eventosOpenDelivery.LastOrDefault(e => (string)e["orderId"] == id)?["eventType"];
                }
            }
        }

        private PedidoApp PedidoDe(string app, string id, string loja = null) =>
            _pedidosApps.FirstOrDefault(x => x.App == app && x.Id == id && (loja == null || x.Loja == loja));

        private void EventoOpenDelivery(string orderId, string tipo)
        {
            _eventosOpenDelivery.Add(new JObject
            {
                ["eventId"] = Guid.NewGuid().ToString(), ["eventType"] = tipo, ["orderId"] = orderId,
                ["orderURL"] = Url + "/opendelivery/v1/orders/" + orderId, ["createdAt"] = DateTime.UtcNow, ["sourceAppId"] = "marketplaces", ["_ack"] = false
            });
        }

        /// <summary>A body sent as JSON, or as a JSON string holding JSON (RestSharp's AddBody of an already serialized text).</summary>
        private static JToken Json(string corpo)
        {
            if (string.IsNullOrWhiteSpace(corpo)) return new JObject();
            var t = JToken.Parse(corpo);
            return t.Type == JTokenType.String ? JToken.Parse((string)t) : t;
        }

        private static string Formulario(string corpo, string chave)
        {
            foreach (var par in (corpo ?? "").Split('&'))
            {
                int i = par.IndexOf('=');
                if (i > 0 && Uri.UnescapeDataString(par.Substring(0, i)) == chave)
                    return Uri.UnescapeDataString(par.Substring(i + 1).Replace('+', ' '));
            }
            return "";
        }

        private string NovoToken()
        {
            string t = Guid.NewGuid().ToString("N");
            // Tokens made here are never removed, so the expires_in of 3600 that the Rappi and
            // Open Delivery token answers give is not enforced and a token keeps working for the
            // whole run, unlike an OAuth server, which refuses a token once it has expired.
            _tokens.Add(t);
            return t;
        }

        /// <summary>The other apps' routes; false when the path is none of theirs.</summary>
        private bool ResponderAplicativo(string metodo, string caminho, string consulta, Dictionary<string, string> cab, string corpo, out int status, out string resposta)
        {
            status = 200;
            resposta = null;
            string[] p = caminho.Trim('/').Split('/');

            // A run places an order: POST /pedidos/{app}?loja=<store key>, body the order's JSON.
            if (metodo == "POST" && p.Length == 2 && p[0] == "pedidos")
            {
                string loja = consulta.Split('&').Where(x => x.StartsWith("loja=")).Select(x => Uri.UnescapeDataString(x.Substring(5))).FirstOrDefault();
                try { resposta = JsonConvert.SerializeObject(new { id = ColocarPedidoApp(p[1], corpo, loja) }); }
                catch (Exception ex) when (ex is ArgumentException || ex is JsonException) { status = 400; resposta = Erro("BadRequest", ex.Message); }
                return true;
            }

            // A run opens a cancellation dispute on a placed iFood order: POST /disputas/{orderId}, body {"motivo": ...,
            // "alternativas": {id: type}} (optional).
            if (metodo == "POST" && p.Length == 2 && p[0] == "disputas")
            {
                try
                {
                    var c = Json(corpo);
                    var alts = c["alternativas"]?.ToObject<Dictionary<string, string>>();
                    resposta = JsonConvert.SerializeObject(new { id = AbrirDisputa(p[1], (string)c["motivo"] ?? "", alts) });
                }
                catch (Exception ex) when (ex is ArgumentException || ex is JsonException) { status = 400; resposta = Erro("BadRequest", ex.Message); }
                return true;
            }

            if (p[0] == "partnerauth") { resposta = AnotaAi(metodo, p, consulta, cab, corpo, out status); return true; }
            if (caminho == "/restaurants/auth/oauth/token" || caminho.StartsWith("/api/v2/restaurants-integrations-public-api/"))
            { resposta = Rappi(metodo, p, caminho, cab, corpo, out status); return true; }
            if (caminho == "/api/integration/v1/order" && metodo == "POST" || p.Length == 5 && caminho.StartsWith("/api/integration/v1/order/") && (metodo == "POST" || metodo == "PUT"))
            { resposta = Neemo(metodo, p, corpo, out status); return true; }
            if (p[0] == "opendelivery") { resposta = OpenDelivery(metodo, p, cab, corpo, out status); return true; }
            if (caminho == "/mobile/api/" && metodo == "POST") { resposta = GwMobile(corpo, out status); return true; }
            return false;
        }

        // Anota AI: the Authorization header is the store's integration key; check 0 in analysis, 1 in production, 2 ready,
        // 3 finished, 4 cancelled.
        private string AnotaAi(string metodo, string[] p, string consulta, Dictionary<string, string> cab, string corpo, out int status)
        {
            cab.TryGetValue("Authorization", out var chave);
            if (string.IsNullOrEmpty(chave)) { status = 401; return Erro("Unauthorized", "chave de integração ausente"); }
            _chamadas.Add(new Chamada { Metodo = metodo, Caminho = "/" + string.Join("/", p), Corpo = corpo });
            status = 200;
            if (metodo == "GET" && p.Length == 3 && p[1] == "ping" && p[2] == "list")
            {
                int? check = consulta.Contains("inAnalysis=true") ? 0 : consulta.Contains("inProduction=true") ? 1 : consulta.Contains("inFinished=true") ? 3 : (int?)null;
                var docs = _pedidosApps.Where(x => x.App == "anotaai" && x.Loja == chave && (check == null || (int)x.Dados["check"] == check))
                    .Select(x => new JObject { ["_id"] = x.Id, ["check"] = x.Dados["check"], ["salesChannel"] = x.Dados["salesChannel"] ?? "anotaai", ["schedule_order"] = x.Dados["schedule_order"] })
                    .ToList();
                return new JObject
                {
                    ["success"] = true,
                    ["info"] = new JObject { ["docs"] = new JArray(docs), ["count"] = docs.Count, ["limit"] = 100, ["currentpage"] = 1 }
                }.ToString(Formatting.None);
            }
            var pedido = p.Length == 4 ? PedidoDe("anotaai", p[3], chave) : null;
            if (pedido == null) { status = 404; return Erro("NotFound", "pedido não encontrado"); }
            if (metodo == "GET" && p[1] == "ping" && p[2] == "get")
                return new JObject { ["success"] = true, ["info"] = pedido.Dados }.ToString(Formatting.None);
            if (metodo == "POST" && p[1] == "order")
            {
                int atual = (int)pedido.Dados["check"];
                int novo = p[2] == "accept" ? 1 : p[2] == "ready" ? 2 : p[2] == "finalize" ? 3 : p[2] == "cancel" ? 4 : -1;
                if (novo < 0) { status = 404; return Erro("NotFound", p[2]); }
                if (atual >= 3) { status = 400; return Erro("BadRequest", "pedido já encerrado"); }
                pedido.Dados["check"] = novo;
                return new JObject { ["success"] = true }.ToString(Formatting.None);
            }
            status = 404; return Erro("NotFound", string.Join("/", p));
        }

        // Rappi: a token for the stand-in's client credentials (x-authorization: bearer), the orders not yet taken, take.
        private string Rappi(string metodo, string[] p, string caminho, Dictionary<string, string> cab, string corpo, out int status)
        {
            status = 200;
            if (caminho == "/restaurants/auth/oauth/token")
            {
                var c = Json(corpo);
                if (metodo != "POST" || (string)c["client_id"] != _clientId || (string)c["client_secret"] != _clientSecret)
                { status = 401; return Erro("Unauthorized", "credenciais recusadas"); }
                return JsonConvert.SerializeObject(new { access_token = NovoToken(), scope = "restaurants", expires_in = 3600, token_type = "Bearer" });
            }
            cab.TryGetValue("x-authorization", out var aut);
            string token = aut != null && aut.StartsWith("bearer ", StringComparison.OrdinalIgnoreCase) ? aut.Substring(7).Trim() : null;
            if (token == null || !_tokens.Contains(token)) { status = 401; return Erro("Unauthorized", "token inválido ou ausente"); }
            _chamadas.Add(new Chamada { Metodo = metodo, Caminho = caminho, Corpo = corpo });
            if (metodo == "GET" && p.Length == 4 && p[3] == "orders")
                return new JArray(_pedidosApps.Where(x => x.App == "rappi" && (string)x.Dados["state"] == "SENT").Select(x => x.Dados)).ToString(Formatting.None);
            var pedido = p.Length == 6 && p[3] == "orders" ? PedidoDe("rappi", p[4]) : null;
            if (pedido == null) { status = 404; return Erro("NotFound", "pedido não encontrado"); }
            if (metodo == "PUT" && p[5] == "take")
            {
                if ((string)pedido.Dados["state"] != "SENT") { status = 400; return Erro("BadRequest", "pedido já " + pedido.Dados["state"]); }
                pedido.Dados["state"] = "TAKEN";
                return "{}";
            }
            status = 404; return Erro("NotFound", caminho);
        }

        // Neemo / Delivery Direto: every call carries token_account; status 0 new, 1 confirmed, 2 delivered, 3 cancelled,
        // 4 dispatched.
        private string Neemo(string metodo, string[] p, string corpo, out int status)
        {
            var c = Json(corpo);
            string conta = (string)c["token_account"];
            status = 200;
            if (string.IsNullOrEmpty(conta)) { status = 401; return new JObject { ["code"] = 401, ["name"] = "token_account ausente" }.ToString(Formatting.None); }
            _chamadas.Add(new Chamada { Metodo = metodo, Caminho = "/" + string.Join("/", p), Corpo = corpo });
            if (p.Length == 4)
            {
                int? filtro = (int?)c["status"];
                var lista = _pedidosApps.Where(x => x.App == "neemo" && x.Loja == conta && (filtro == null || (int)x.Dados["status"] == filtro)).Select(x => x.Dados);
                return new JObject { ["code"] = 200, ["name"] = "OK", ["Orders"] = new JArray(lista) }.ToString(Formatting.None);
            }
            var pedido = PedidoDe("neemo", p[4], conta);
            if (pedido == null) { status = 404; return new JObject { ["code"] = 404, ["name"] = "Pedido não encontrado" }.ToString(Formatting.None); }
            if (metodo == "PUT")
            {
                int? novo = (int?)c["status"];
                if (novo == null || novo < 0 || novo > 4) { status = 400; return new JObject { ["code"] = 400, ["name"] = "status inválido" }.ToString(Formatting.None); }
                pedido.Dados["status"] = novo;
                return new JObject { ["code"] = 200, ["name"] = "Status alterado", ["prder_id"] = pedido.Id }.ToString(Formatting.None);
            }
            return new JObject { ["code"] = 200, ["name"] = "OK", ["Order"] = pedido.Dados }.ToString(Formatting.None);
        }

        // Open Delivery: a token for the stand-in's client credentials, events polled and acknowledged as iFood's, order
        // actions that add their event.
        private string OpenDelivery(string metodo, string[] p, Dictionary<string, string> cab, string corpo, out int status)
        {
            status = 200;
            if (metodo == "POST" && p.Length == 3 && p[1] == "oauth" && p[2] == "token")
            {
                if (Formulario(corpo, "client_id") != _clientId || Formulario(corpo, "client_secret") != _clientSecret)
                { status = 401; return Erro("Unauthorized", "credenciais recusadas"); }
                return JsonConvert.SerializeObject(new { access_token = NovoToken(), token_type = "bearer", expires_in = 3600 });
            }
            cab.TryGetValue("Authorization", out var aut);
            string token = aut != null && aut.StartsWith("bearer ", StringComparison.OrdinalIgnoreCase) ? aut.Substring(7).Trim() : null;
            if (token == null || !_tokens.Contains(token)) { status = 401; return Erro("Unauthorized", "token inválido ou ausente"); }
            string rota = "/" + string.Join("/", p);
            _chamadas.Add(new Chamada { Metodo = metodo, Caminho = rota, Corpo = corpo });
            if (metodo == "GET" && rota == "/opendelivery/v1/events:polling")
            {
                var pendentes = _eventosOpenDelivery.Where(e => !(bool)e["_ack"]).Select(e => { var c = (JObject)e.DeepClone(); c.Remove("_ack"); return c; }).ToList();
                if (pendentes.Count == 0) { status = 204; return ""; }
                return new JArray(pendentes).ToString(Formatting.None);
            }
            if (metodo == "POST" && rota == "/opendelivery/v1/events/acknowledgment")
            {
                foreach (var e in Json(corpo))
                    foreach (var ev in _eventosOpenDelivery.Where(x => (string)x["eventId"] == (string)e["id"])) ev["_ack"] = true;
                status = 202; return "";
            }
            var pedido = p.Length >= 4 && p[2] == "orders" ? PedidoDe("opendelivery", p[3]) : null;
            if (pedido == null) { status = 404; return Erro("NotFound", "pedido não encontrado"); }
            if (metodo == "GET" && p.Length == 4) return pedido.Dados.ToString(Formatting.None);
            string tipo;
            switch (p.Length == 5 && metodo == "POST" ? p[4] : "")
            {
                case "confirm": tipo = "CONFIRMED"; break;
                case "readyForPickup": tipo = "READY_FOR_PICKUP"; break;
                case "dispatch": tipo = "DISPATCHED"; break;
                case "delivered": tipo = "DELIVERED"; break;
                case "requestCancellation":
                    var c = Json(corpo);
                    if (string.IsNullOrEmpty((string)c["reason"]) || string.IsNullOrEmpty((string)c["code"]))
                    { status = 400; return Erro("BadRequest", "reason e code são obrigatórios"); }
                    tipo = "CANCELLED"; break;
                default: status = 404; return Erro("NotFound", rota);
            }
            if (StatusPedidoApp("opendelivery", pedido.Id) == "CANCELLED") { status = 400; return Erro("BadRequest", "pedido já cancelado"); }
            EventoOpenDelivery(pedido.Id, tipo);
            status = 202; return "";
        }

        // GW Mobile: {"dr":{"idloja","solicitacao","pedidos"}}: RETORNO PEDIDOS NEW lists the store's orders not yet taken
        // in, BAIXA DE PEDIDO takes one in.
        private string GwMobile(string corpo, out int status)
        {
            var dr = Json(corpo)["dr"] ?? new JObject();
            string loja = (string)dr["idloja"], solicitacao = (string)dr["solicitacao"];
            _chamadas.Add(new Chamada { Metodo = "POST", Caminho = "/mobile/api/", Corpo = corpo });
            status = 200;
            var daLoja = _pedidosApps.Where(x => x.App == "gwmobile" && x.Loja == loja).ToList();
            if (solicitacao == "RETORNO PEDIDOS NEW")
                return new JObject { ["identificacao"] = new JArray(daLoja.Where(x => !(bool)x.Dados["baixado"]).Select(x => x.Dados)), ["retorno"] = "sucesso" }.ToString(Formatting.None);
            if (solicitacao == "BAIXA DE PEDIDO")
            {
                var pedido = daLoja.FirstOrDefault(x => x.Id == (string)dr["pedidos"]);
                if (pedido == null) return new JObject { ["retorno"] = "pedido não encontrado" }.ToString(Formatting.None);
                pedido.Dados["baixado"] = true;
                return new JObject { ["retorno"] = "sucesso" }.ToString(Formatting.None);
            }
            status = 400; return new JObject { ["retorno"] = "solicitação desconhecida: " + solicitacao }.ToString(Formatting.None);
        }
    }
}
