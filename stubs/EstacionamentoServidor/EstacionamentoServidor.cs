// Stand-in for the parking operator's system that GwValetDLL.cls_valet calls ([URLS] ESTACIONAMENTO): the tickets that
// entered its car park (ticket or plate, entry time; the gate posts them to entradas), a fee from the time parked at its own
// hourly rate (a started hour is charged whole, the first minutes of tolerance free), the agreements that discount it by a
// percentage (convenios), and the vehicle requests of the tickets (tickets/solicitacao), kept in order.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;
using ServidorLocal;

namespace EstacionamentoServidor
{
    /// <summary>An agreement of the car park: its name and the percentage it takes off the fee.</summary>
    public sealed class Convenio
    {
        public string Id { get; set; }
        public string Nome { get; set; }
        public decimal Porcentagem { get; set; }
    }

    /// <summary>A vehicle request as the operator's system received it.</summary>
    public sealed class Solicitacao
    {
        public string TicketPlaca { get; set; }
        public long NumeroPedido { get; set; }
    }

    public sealed class Servidor : ServidorHttpLocal
    {
        private readonly Dictionary<string, DateTime> _entradas = new Dictionary<string, DateTime>(StringComparer.OrdinalIgnoreCase);
        private readonly List<Convenio> _convenios = new List<Convenio>();
        private readonly List<Solicitacao> _solicitacoes = new List<Solicitacao>();

        /// <param name="valorHora">the fee of each started hour</param>
        /// <param name="toleranciaMinutos">the minutes parked free of charge</param>
        public Servidor(int porta = 0, decimal valorHora = 10m, int toleranciaMinutos = 15) : base(porta)
        {
            ValorHora = valorHora;
            ToleranciaMinutos = toleranciaMinutos;
        }

        public decimal ValorHora { get; }
        public int ToleranciaMinutos { get; }
        public string Url => "http://127.0.0.1:" + Porta;

        /// <summary>A vehicle entering the car park (what the gate records).</summary>
        public void Entrada(string ticketPlaca, DateTime entrada) { lock (_entradas) _entradas[ticketPlaca.Trim()] = entrada; }

        public void AdicionaConvenio(Convenio convenio) { lock (_convenios) _convenios.Add(convenio); }

        public IList<Solicitacao> Solicitacoes { get { lock (_solicitacoes) return _solicitacoes.ToList(); } }

        protected override RespostaHttp Responder(PedidoHttp pedido)
        {
            string rota = pedido.Rota.TrimEnd('/');
            JObject corpo = null;
            if (pedido.Metodo == "POST")
            {
                try { corpo = JObject.Parse(pedido.Corpo); }
                catch (JsonException) { return Json(400, new JObject(new JProperty("json", "Conteúdo inválido"))); }
            }
            if (rota.EndsWith("/convenios", StringComparison.OrdinalIgnoreCase) && pedido.Metodo == "GET")
                lock (_convenios)
                    return Json(200, new JObject(new JProperty("convenios", new JArray(_convenios.Select(c => new JObject(
                        new JProperty("id_convenio", c.Id), new JProperty("nome", c.Nome), new JProperty("tipo", "PORCENTAGEM"),
                        new JProperty("porcentagem", c.Porcentagem), new JProperty("tolerancia", ToleranciaMinutos.ToString())))))));
            if (corpo == null) return Json(404, new JObject(new JProperty("json", "Rota desconhecida: " + pedido.Rota)));
            string ticket = ((string)corpo["ticket_placa"] ?? "").Trim();
            if (ticket == "") return Json(400, new JObject(new JProperty("calculado", 0), new JProperty("json", "Ticket ou placa não informado")));
            if (rota.EndsWith("/entradas", StringComparison.OrdinalIgnoreCase))
            {
                DateTime entrada = corpo["datahora_entrada"] != null ? (DateTime)corpo["datahora_entrada"] : DateTime.Now;
                Entrada(ticket, entrada);
                return Json(200, new JObject(new JProperty("ticket_placa", ticket), new JProperty("datahora_entrada", entrada)));
            }
            DateTime desde;
            bool conhecido;
            lock (_entradas) conhecido = _entradas.TryGetValue(ticket, out desde);
            if (!conhecido) return Json(404, new JObject(new JProperty("ticket_placa", ticket), new JProperty("calculado", 0), new JProperty("json", "Ticket não encontrado")));
            if (rota.EndsWith("/tickets/calculo", StringComparison.OrdinalIgnoreCase)) return Calcula(ticket, desde, corpo);
            if (rota.EndsWith("/tickets/solicitacao", StringComparison.OrdinalIgnoreCase))
            {
                lock (_solicitacoes)
                    _solicitacoes.Add(new Solicitacao { TicketPlaca = ticket, NumeroPedido = long.TryParse((string)corpo["numero_pedido"], out long numero) ? numero : 0 });
                return Json(200, new JObject(new JProperty("ticket_placa", ticket), new JProperty("json", "Veículo solicitado")));
            }
            return Json(404, new JObject(new JProperty("json", "Rota desconhecida: " + pedido.Rota)));
        }

        /// <summary>The ticket's fee now: each started hour past the tolerance at the rate, less the agreement named.</summary>
        private RespostaHttp Calcula(string ticket, DateTime entrada, JObject corpo)
        {
            DateTime saida = DateTime.Now;
            int minutos = Math.Max(0, (int)Math.Ceiling((saida - entrada).TotalMinutes));
            decimal subtotal = minutos <= ToleranciaMinutos ? 0m : Math.Ceiling(minutos / 60m) * ValorHora;
            string nomeConvenio = ((string)corpo["nome_convenio"] ?? "").Trim();
            Convenio convenio = null;
            if (nomeConvenio != "")
            {
                lock (_convenios) convenio = _convenios.FirstOrDefault(c => string.Equals(c.Nome, nomeConvenio, StringComparison.OrdinalIgnoreCase));
                if (convenio == null)
                    return Json(404, new JObject(new JProperty("ticket_placa", ticket), new JProperty("calculado", 0), new JProperty("json", "Convênio não encontrado: " + nomeConvenio)));
            }
            decimal desconto = convenio == null ? 0m : Math.Round(subtotal * convenio.Porcentagem / 100m, 2);
            return Json(200, new JObject(
                new JProperty("ticket_placa", ticket), new JProperty("nome_convenio", convenio?.Nome ?? ""), new JProperty("datahora_entrada", entrada), new JProperty("datahora_saida", saida),
                new JProperty("datahora_tolerancia", entrada.AddMinutes(ToleranciaMinutos)), new JProperty("permanencia_minutos", minutos),
                new JProperty("valor_subtotal", subtotal), new JProperty("desconto", desconto), new JProperty("valor_total", subtotal - desconto),
                new JProperty("calculado", 1), new JProperty("json", "")));
        }

        private static RespostaHttp Json(int status, JToken corpo) =>
            new RespostaHttp(status, "application/json; charset=utf-8", corpo.ToString(Formatting.None));
    }

    /// <summary>
    /// mono EstacionamentoServidor.exe [port=0] [hourly rate=10] [tolerance minutes=15] ["name;percent" agreement ...]: serves on
    /// 127.0.0.1 until stopped (or its console input ends, when it has one), printing the [URLS] setting and each vehicle request.
    /// A vehicle enters with POST /entradas {"ticket_placa":"ABC1D23","datahora_entrada":"2026-01-31T10:00:00"} (entry time
    /// optional: now).
    /// </summary>
    public static class Programa
    {
        public static void Main(string[] args)
        {
            int porta = args.Length > 0 && int.TryParse(args[0], out int p) ? p : 0;
            decimal valor = args.Length > 1 && decimal.TryParse(args[1], NumberStyles.Number, CultureInfo.InvariantCulture, out decimal v) ? v : 10m;
            int tolerancia = args.Length > 2 && int.TryParse(args[2], out int t) ? t : 15;
            using (var servidor = new Servidor(porta, valor, tolerancia))
            {
                int n = 0;
                foreach (var convenio in args.Skip(3))
                {
                    string[] c = convenio.Split(';');
                    servidor.AdicionaConvenio(new Convenio { Id = (++n).ToString(), Nome = c[0], Porcentagem = c.Length > 1 ? decimal.Parse(c[1], CultureInfo.InvariantCulture) : 0m });
                }
                Console.WriteLine("[URLS] ESTACIONAMENTO=" + servidor.Url);
                int vistos = 0;
                ServidorHttpLocal.EsperaAteParar(() =>
                {
                    var pedidos = servidor.Solicitacoes;
                    for (; vistos < pedidos.Count; vistos++)
                        Console.WriteLine("VEICULO SOLICITADO " + pedidos[vistos].TicketPlaca + " (pedido " + pedidos[vistos].NumeroPedido + ")");
                });
            }
        }
    }
}
