// Stand-in for the older iFood POS API (GwEnum.UrlIfoodPos, [URLS] IFOOD_POS) that 040's FuncoesPedidosIFOOD calls for an
// app row IFOOD, on the same listener and orders as the merchant API, a store login (its token) answered for the orders of
// its own store (the merchant id given with it; an order of a store with no POS login is the merchant API's): events polled
// (GET /v1.0/events:polling) and acknowledged by event or order id (POST /v1.0/events/acknowledgment), an order's details as
// placed (GET /v3.0/orders/{id}),
// its status changes (POST /v1.0/orders/{id}/statuses/integration|confirmation|dispatch|rejection|delivery,
// /v2.0/orders/{id}/statuses/readyToDeliver), each adding its event, the store's open/closed status
// (PUT /v1.0/merchants/{id}/statuses), sku prices (PATCH /v1.0/skus/{code}/prices) and the menu: categories
// (POST/PUT /v1.0/categories, GET /v1.0/merchants/{id}/menus/categories[/{id}]), skus (POST /v1.0/skus, PATCH /v1.0/skus/{code},
// the sku as a form field "sku"), option groups (POST /v1.0/option-groups, PUT /v1.0/option-groups/{code}) and their links
// (POST .../skus:link|unlink, /v1.0/skus/{code}/option-groups:link|unlink).
using System;
using System.Collections.Generic;
using System.Linq;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;

namespace Marketplaces
{
    public sealed partial class MarketplacesServico
    {
        private static readonly string[] CodigosPos = { "PLACED", "CONFIRMED", "INTEGRATED", "CANCELLED", "DISPATCHED", "DELIVERED", "CONCLUDED" };
        private readonly Dictionary<string, JObject> _categorias = new Dictionary<string, JObject>();
        private readonly Dictionary<string, JObject> _skus = new Dictionary<string, JObject>();
        private readonly Dictionary<string, JObject> _gruposOpcao = new Dictionary<string, JObject>();

        /// <summary>The POS API's routes (token already checked); false when the path is none of them.</summary>
        private bool ResponderPos(string metodo, string[] p, string caminho, Dictionary<string, string> cab, string corpo, string loja, out int status, out string resposta)
        {
            status = 200;
            resposta = "";
            // A login answers for its own store's orders only (an order of a store with no POS login is the merchant API's).
            bool DaLoja(string pedidoId) => loja != null && _pedidos.TryGetValue(pedidoId, out var x) && (string)x.SelectToken("merchant.id") == loja;
            if (metodo == "GET" && caminho == "/v1.0/events:polling")
            {
                var pendentes = _eventos.Where(e => !(bool)e["_ack"] && CodigosPos.Contains((string)e["fullCode"]) && DaLoja((string)e["orderId"]))
                    .Select(e => new JObject { ["id"] = e["id"], ["code"] = e["fullCode"], ["correlationId"] = e["orderId"], ["createdAt"] = e["createdAt"] }).ToList();
                if (pendentes.Count == 0) status = 404;
                else resposta = new JArray(pendentes).ToString(Formatting.None);
                return true;
            }
            if (metodo == "POST" && caminho == "/v1.0/events/acknowledgment")
            {
                foreach (var e in JArray.Parse(corpo))
                    foreach (var ev in _eventos.Where(x => ((string)x["id"] == (string)e["id"] || (string)x["orderId"] == (string)e["id"]) && DaLoja((string)x["orderId"]))) ev["_ack"] = true;
                status = 202; return true;
            }
            if (metodo == "GET" && p.Length == 3 && p[0] == "v3.0" && p[1] == "orders")
            {
                if (DaLoja(p[2])) resposta = _pedidos[p[2]].ToString(Formatting.None);
                else { status = 404; resposta = Erro("NotFound", "pedido não encontrado"); }
                return true;
            }
            if (metodo == "POST" && p.Length == 5 && p[1] == "orders" && p[3] == "statuses" && (p[0] == "v1.0" || p[0] == "v2.0" && p[4] == "readyToDeliver"))
            {
                string code, fullCode;
                switch (p[4])
                {
                    case "integration": code = "INT"; fullCode = "INTEGRATED"; break;
                    case "confirmation": code = "CFM"; fullCode = "CONFIRMED"; break;
                    case "dispatch": code = "DSP"; fullCode = "DISPATCHED"; break;
                    case "rejection": code = "CAN"; fullCode = "CANCELLED"; break;
                    case "delivery": code = "DLV"; fullCode = "DELIVERED"; break;
                    case "readyToDeliver": code = "RTD"; fullCode = "READY_TO_DELIVER"; break;
                    default: status = 404; resposta = Erro("NotFound", caminho); return true;
                }
                if (!DaLoja(p[2])) { status = 404; resposta = Erro("NotFound", "pedido não encontrado"); }
                else if (_statusPedidos[p[2]] == "CANCELLED") { status = 400; resposta = Erro("BadRequest", "pedido já cancelado"); }
                else { NovoEvento(code, fullCode, p[2], null); status = 202; }
                return true;
            }
            if (metodo == "PUT" && p.Length == 4 && p[0] == "v1.0" && p[1] == "merchants" && p[3] == "statuses")
            {
                if (string.IsNullOrEmpty((string)JObject.Parse(corpo)["status"])) { status = 400; resposta = Erro("BadRequest", "status ausente"); }
                return true;
            }
            if (metodo == "PATCH" && p.Length == 4 && p[0] == "v1.0" && p[1] == "skus" && p[3] == "prices") return true;
            if (metodo == "GET" && p.Length >= 5 && p.Length <= 6 && p[0] == "v1.0" && p[1] == "merchants" && p[3] == "menus" && p[4] == "categories")
            {
                var daLoja = _categorias.Values.Where(c => (string)c["merchantId"] == p[2]).Select(Categoria);
                if (p.Length == 5) { resposta = new JArray(daLoja).ToString(Formatting.None); return true; }
                var categoria = daLoja.FirstOrDefault(c => (string)c["id"] == p[5] || (string)c["externalCode"] == p[5]);
                if (categoria == null) { status = 404; resposta = Erro("NotFound", "categoria não encontrada"); }
                else resposta = categoria.ToString(Formatting.None);
                return true;
            }
            if (p[0] != "v1.0" || p.Length < 2 || p.Length > 4 || !(p[1] == "categories" || p[1] == "skus" || p[1] == "option-groups")) return false;
            // The menu: a category, sku or option group written whole (POST new, PUT/PATCH by its code), or linked to a sku.
            var tabela = p[1] == "categories" ? _categorias : p[1] == "skus" ? _skus : _gruposOpcao;
            if (p.Length == 4)
            {
                int dp = p[3].IndexOf(':');
                string lista = dp > 0 ? p[3].Substring(0, dp) : "", acao = dp > 0 ? p[3].Substring(dp + 1) : "";
                var alvo = lista == "skus" && p[1] != "skus" ? _skus : lista == "option-groups" && p[1] == "skus" ? _gruposOpcao : null;
                if (metodo != "POST" || alvo == null || acao != "link" && acao != "unlink") return false;
                string codigo = (string)JObject.Parse(corpo)["externalCode"];
                if (!tabela.TryGetValue(p[2], out var item) || codigo == null || !alvo.ContainsKey(codigo))
                { status = 404; resposta = Erro("NotFound", "código não encontrado"); return true; }
                var links = (JArray)item["_links"];
                foreach (var l in links.Where(l => (string)l == codigo).ToList()) l.Remove();
                if (acao == "link") links.Add(codigo);
                return true;
            }
            if (!(metodo == "POST" && p.Length == 2 || metodo == "PUT" && p[1] != "skus" || metodo == "PATCH" && p[1] == "skus" && p.Length == 3)) return false;
            var dados = JObject.Parse(p[1] == "skus" ? CampoFormulario(corpo, cab, "sku") : corpo);
            string chave = p.Length == 3 ? p[2] : (string)dados["externalCode"];
            if (string.IsNullOrEmpty(chave)) { status = 400; resposta = Erro("BadRequest", "externalCode ausente"); return true; }
            if (metodo == "POST" && tabela.ContainsKey(chave)) { status = 409; resposta = Erro("Conflict", chave); return true; }
            if (metodo != "POST" && !tabela.ContainsKey(chave)) { status = 404; resposta = Erro("NotFound", chave); return true; }
            dados["externalCode"] = chave;
            dados["id"] = metodo == "POST" ? Guid.NewGuid().ToString() : tabela[chave]["id"];
            dados["_links"] = metodo == "POST" ? new JArray() : tabela[chave]["_links"];
            tabela[chave] = dados;
            status = metodo == "POST" ? 201 : 200;
            return true;
        }

        /// <summary>A category as the menu lists it, with its skus.</summary>
        private JObject Categoria(JObject c)
        {
            var r = (JObject)c.DeepClone();
            r.Remove("_links");
            r["skus"] = new JArray(((JArray)c["_links"]).Select(s => _skus[(string)s]).Select(s => { var x = (JObject)s.DeepClone(); x.Remove("_links"); return x; }));
            return r;
        }

        /// <summary>A field of a form body, url-encoded or multipart.</summary>
        private static string CampoFormulario(string corpo, Dictionary<string, string> cab, string nome)
        {
            cab.TryGetValue("Content-Type", out var tipo);
            if (tipo == null || !tipo.StartsWith("multipart/")) return Formulario(corpo, nome);
            string limite = "--" + tipo.Substring(tipo.IndexOf("boundary=") + 9).Trim('"');
            foreach (var parte in corpo.Split(new[] { limite }, StringSplitOptions.None))
            {
                int fim = parte.IndexOf("\r\n\r\n");
                if (fim > 0 && parte.Substring(0, fim).Contains("name=\"" + nome + "\"")) return parte.Substring(fim + 4).TrimEnd('\r', '\n');
            }
            return "";
        }
    }
}
