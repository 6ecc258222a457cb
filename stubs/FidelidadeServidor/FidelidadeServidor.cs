// Stand-in for the loyalty app that GwFidelidadeDll.Classes.Cls_fidelidade calls ([URLS] FIDELIDADE): customers registered by
// CPF/CNPJ (clientes), points credited from the purchases the store sends (creditos) at the app's own cashback percentage,
// vouchers a customer takes from his points (vouchers: what the customer does in the app) and their redemption at the store
// (vouchers/resgate), once each. Answers carry the fields of GwFidelidadeDll.Models.GwResponseJson (mensagem, pontos, ...).
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;
using ServidorLocal;

namespace FidelidadeServidor
{
    /// <summary>A customer of the app: his data and his point balance.</summary>
    public sealed class Cliente
    {
        public string CpfCnpj { get; set; }
        public string NomeCliente { get; set; }
        public decimal Pontos { get; set; }
    }

    /// <summary>A voucher: its number, owner, value and, once redeemed, the order that took it.</summary>
    public sealed class Voucher
    {
        public string NumVoucher { get; set; }
        public string CpfCnpj { get; set; }
        public decimal Valor { get; set; }
        public bool Resgatado { get; set; }
        public long NumeroPedido { get; set; }
    }

    public sealed class Servidor : ServidorHttpLocal
    {
        private readonly object _trava = new object();
        private readonly Dictionary<string, Cliente> _clientes = new Dictionary<string, Cliente>();
        private readonly Dictionary<string, Voucher> _vouchers = new Dictionary<string, Voucher>(StringComparer.OrdinalIgnoreCase);
        private int _ultimoVoucher = 100000;

        /// <param name="percentual">the points credited for each 100 of a purchase</param>
        public Servidor(int porta = 0, decimal percentual = 5m) : base(porta) { Percentual = percentual; }

        public decimal Percentual { get; }
        public string Url => "http://127.0.0.1:" + Porta;

        public Cliente Cliente(string cpfCnpj) { lock (_trava) return _clientes.TryGetValue(Digitos(cpfCnpj), out Cliente c) ? c : null; }

        protected override RespostaHttp Responder(PedidoHttp pedido)
        {
            JObject d;
            try { d = pedido.Metodo == "POST" ? JObject.Parse(pedido.Corpo) : null; }
            catch (JsonException) { d = null; }
            if (d == null) return Resposta(400, "Requisição inválida!");
            string rota = pedido.Rota.TrimEnd('/');
            string cpf = Digitos((string)d["CpfCnpj"]);
            lock (_trava)
            {
                if (rota.EndsWith("/vouchers/resgate", StringComparison.OrdinalIgnoreCase)) return Resgata(d);
                if (cpf.Length != 11 && cpf.Length != 14) return Resposta(400, "CPF/CNPJ inválido!");
                _clientes.TryGetValue(cpf, out Cliente cliente);
                if (rota.EndsWith("/clientes", StringComparison.OrdinalIgnoreCase))
                {
                    if (string.IsNullOrWhiteSpace((string)d["NomeCliente"])) return Resposta(400, "Nome do cliente não informado!");
                    if (cliente != null && !((bool?)d["Atualizar"] ?? false)) return Resposta(400, "Cliente já cadastrado no fidelidade!");
                    string mensagem = cliente == null ? "Cliente cadastrado no fidelidade!" : "Cliente atualizado no fidelidade!";
                    if (cliente == null) _clientes[cpf] = cliente = new Cliente { CpfCnpj = cpf };
                    cliente.NomeCliente = (string)d["NomeCliente"];
                    return Resposta(200, mensagem, cliente);
                }
                if (cliente == null) return Resposta(404, "Cliente não cadastrado no fidelidade!");
                if (rota.EndsWith("/creditos", StringComparison.OrdinalIgnoreCase))
                {
                    decimal compra = (decimal?)d["ValorCompra"] ?? 0m;
                    if (compra <= 0) return Resposta(400, "Valor da compra inválido!");
                    decimal pontos = Math.Round(compra * Percentual / 100m, 2);
                    cliente.Pontos += pontos;
                    return Resposta(200, "Crédito de " + pontos.ToString("N2", new CultureInfo("pt-BR")) + " pontos registrado.", cliente, pontos);
                }
                if (rota.EndsWith("/vouchers", StringComparison.OrdinalIgnoreCase))
                {
                    decimal valor = (decimal?)d["Valor"] ?? 0m;
                    var voucher = EmiteVoucher(cpf, valor);
                    if (voucher == null) return Resposta(400, "Saldo de pontos insuficiente!", cliente, cliente.Pontos);
                    var r = Corpo("Voucher emitido.", cliente, valor);
                    r["NumVoucher"] = voucher.NumVoucher;
                    return Json(200, r);
                }
            }
            return Resposta(404, "Rota desconhecida: " + pedido.Rota);
        }

        /// <summary>A voucher of valor taken from the points of the customer (what he does in the app); null when he has not so many.</summary>
        public Voucher EmiteVoucher(string cpfCnpj, decimal valor)
        {
            lock (_trava)
            {
                if (!_clientes.TryGetValue(Digitos(cpfCnpj), out Cliente cliente) || valor <= 0 || valor > cliente.Pontos) return null;
                cliente.Pontos -= valor;
                var voucher = new Voucher { NumVoucher = (++_ultimoVoucher).ToString(), CpfCnpj = cliente.CpfCnpj, Valor = valor };
                _vouchers[voucher.NumVoucher] = voucher;
                return voucher;
            }
        }

        private RespostaHttp Resgata(JObject d)
        {
            string numero = ((string)d["NumVoucher"] ?? "").Trim();
            if (!_vouchers.TryGetValue(numero, out Voucher voucher)) return Resposta(404, "Voucher não encontrado!");
            _clientes.TryGetValue(voucher.CpfCnpj, out Cliente dono);
            if (voucher.Resgatado)
                return Resposta(400, "Voucher já utilizado no pedido " + voucher.NumeroPedido + "!", dono);
            voucher.Resgatado = true;
            voucher.NumeroPedido = long.TryParse((string)d["NumeroPedido"], out long numeroPedido) ? numeroPedido : 0;
            return Resposta(200, "Voucher resgatado.", dono, voucher.Valor);
        }

        private static string Digitos(string texto) => new string((texto ?? "").Where(char.IsDigit).ToArray());

        private static JObject Corpo(string mensagem, Cliente cliente, decimal pontos) =>
            new JObject(new JProperty("mensagem", mensagem), new JProperty("pontos", pontos),
                        new JProperty("CpfCnpj", cliente?.CpfCnpj ?? ""), new JProperty("NomeCliente", cliente?.NomeCliente ?? ""));

        private static RespostaHttp Resposta(int status, string mensagem, Cliente cliente = null, decimal pontos = 0m) =>
            Json(status, Corpo(mensagem, cliente, pontos));

        private static RespostaHttp Json(int status, JToken corpo) =>
            new RespostaHttp(status, "application/json; charset=utf-8", corpo.ToString(Formatting.None));
    }

    /// <summary>
    /// mono FidelidadeServidor.exe [port=0] [cashback percent=5]: serves on 127.0.0.1 until stopped (or its console input ends,
    /// when it has one), printing the [URLS] setting. A customer takes a voucher from his points with
    /// POST /vouchers {"CpfCnpj":"...","Valor":5}; the answer names it (NumVoucher).
    /// </summary>
    public static class Programa
    {
        public static void Main(string[] args)
        {
            int porta = args.Length > 0 && int.TryParse(args[0], out int p) ? p : 0;
            decimal percentual = args.Length > 1 && decimal.TryParse(args[1], NumberStyles.Number, CultureInfo.InvariantCulture, out decimal v) ? v : 5m;
            using (var servidor = new Servidor(porta, percentual))
            {
                Console.WriteLine("[URLS] FIDELIDADE=" + servidor.Url);
                ServidorHttpLocal.EsperaAteParar();
            }
        }
    }
}
