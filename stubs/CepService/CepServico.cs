// Stand-in for the outside CEP look-up service: a small HTTP server on 127.0.0.1 that answers GET /ws/<cep>/json/
// from its own table of addresses; an unknown CEP gives {"erro": true}, a malformed one HTTP 400.
using System;
using System.Collections.Generic;
using System.Threading;
using ServidorLocal;

namespace CepService
{
    public sealed class CepServico : ServidorHttpLocal
    {
        // cep, logradouro, complemento, bairro, localidade, uf, ibge
        private static readonly string[][] Tabela =
        {
            new[] { "01001000", "Praça da Sé", "lado ímpar", "Sé", "São Paulo", "SP", "3550308" },
            new[] { "20040002", "Rua da Assembleia", "", "Centro", "Rio de Janeiro", "RJ", "3304557" },
            new[] { "30130010", "Praça Sete de Setembro", "", "Centro", "Belo Horizonte", "MG", "3106200" },
            new[] { "70040010", "Esplanada dos Ministérios", "", "Zona Cívico-Administrativa", "Brasília", "DF", "5300108" },
        };

        private int _consultas;

        public CepServico(int porta = 0) : base(porta) { }

        /// <summary>The base address that the code's CEP setting takes: http://127.0.0.1:porta/ws/</summary>
        public string Url => "http://127.0.0.1:" + Porta + "/ws/";

        /// <summary>How many look-ups have been answered.</summary>
        public int Consultas => _consultas;

        protected override RespostaHttp Responder(PedidoHttp pedido)
        {
            int status;
            string corpo;
            if (pedido.Metodo != "GET") { status = 405; corpo = "{\"erro\": true}"; }
            else corpo = Responder(pedido.Caminho, out status);
            Interlocked.Increment(ref _consultas);
            return new RespostaHttp(status, "application/json; charset=utf-8", corpo);
        }

        private static string Responder(string caminho, out int status)
        {
            string[] p = caminho.Trim('/').Split('/');
            if (p.Length != 3 || p[0] != "ws" || p[2] != "json") { status = 404; return "{\"erro\": true}"; }
            string cep = p[1].Replace("-", "");
            if (cep.Length != 8 || !ulong.TryParse(cep, out _)) { status = 400; return "{\"erro\": true}"; }
            status = 200;
            foreach (var r in Tabela)
            {
                if (r[0] != cep) continue;
                var campos = new List<string>
                {
                    Par("cep", cep.Substring(0, 5) + "-" + cep.Substring(5)), Par("logradouro", r[1]), Par("complemento", r[2]),
                    Par("bairro", r[3]), Par("localidade", r[4]), Par("uf", r[5]), Par("unidade", ""), Par("ibge", r[6]), Par("gia", "")
                };
                return "{\n  " + string.Join(",\n  ", campos) + "\n}";
            }
            return "{\n  \"erro\": true\n}";
        }

        private static string Par(string nome, string valor) =>
            "\"" + nome + "\": \"" + valor.Replace("\\", "\\\\").Replace("\"", "\\\"") + "\"";
    }

    public static class Programa
    {
        /// <summary>CepService.exe [porta]: answers until Enter or the process ends (default 8088).</summary>
        public static void Main(string[] args)
        {
            int porta = args.Length > 0 ? int.Parse(args[0]) : 8088;
            using (var s = new CepServico(porta))
            {
                Console.WriteLine("CEP em " + s.Url);
                if (Console.IsInputRedirected) Thread.Sleep(Timeout.Infinite);
                Console.ReadLine();
            }
        }
    }
}
