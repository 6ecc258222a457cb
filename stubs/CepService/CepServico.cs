// Stand-in for the outside CEP look-up service: a small HTTP server on 127.0.0.1 that answers GET /ws/<cep>/json/
// from its own table of addresses; an unknown CEP gives {"erro": true}, a malformed one HTTP 400.
using System;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace CepService
{
    public sealed class CepServico : IDisposable
    {
        // cep, logradouro, complemento, bairro, localidade, uf, ibge
        private static readonly string[][] Tabela =
        {
            new[] { "01001000", "Praça da Sé", "lado ímpar", "Sé", "São Paulo", "SP", "3550308" },
            new[] { "20040002", "Rua da Assembleia", "", "Centro", "Rio de Janeiro", "RJ", "3304557" },
            new[] { "30130010", "Praça Sete de Setembro", "", "Centro", "Belo Horizonte", "MG", "3106200" },
            new[] { "70040010", "Esplanada dos Ministérios", "", "Zona Cívico-Administrativa", "Brasília", "DF", "5300108" },
        };

        private readonly TcpListener _ouvinte;
        private volatile bool _parar;
        private int _consultas;

        public CepServico(int porta = 0)
        {
            _ouvinte = new TcpListener(IPAddress.Loopback, porta);
            _ouvinte.Start();
            Porta = ((IPEndPoint)_ouvinte.LocalEndpoint).Port;
            new Thread(Aceitar) { IsBackground = true, Name = "CepServico" }.Start();
        }

        public int Porta { get; }

        /// <summary>The base address that the code's CEP setting takes: http://127.0.0.1:porta/ws/</summary>
        public string Url => "http://127.0.0.1:" + Porta + "/ws/";

        /// <summary>How many look-ups have been answered.</summary>
        public int Consultas => _consultas;

        private void Aceitar()
        {
            while (!_parar)
            {
                TcpClient cliente;
                try { cliente = _ouvinte.AcceptTcpClient(); }
                catch (Exception) { if (_parar) return; continue; }
                new Thread(() => Atender(cliente)) { IsBackground = true }.Start();
            }
        }

        private void Atender(TcpClient cliente)
        {
            using (cliente)
            using (var rede = cliente.GetStream())
            {
                try
                {
                    var leitor = new StreamReader(rede, Encoding.ASCII, false);
                    string pedido = leitor.ReadLine();
                    string linha;
                    while (!string.IsNullOrEmpty(linha = leitor.ReadLine())) { }
                    if (pedido == null) return;
                    string[] partes = pedido.Split(' ');
                    int status;
                    string corpo;
                    if (partes.Length < 2 || partes[0] != "GET") { status = 405; corpo = "{\"erro\": true}"; }
                    else corpo = Responder(partes[1], out status);
                    Interlocked.Increment(ref _consultas);
                    byte[] dados = Encoding.UTF8.GetBytes(corpo);
                    string cabecalho = "HTTP/1.1 " + status + (status == 200 ? " OK" : status == 400 ? " Bad Request" : status == 404 ? " Not Found" : " Method Not Allowed") + "\r\n" +
                                       "Content-Type: application/json; charset=utf-8\r\nContent-Length: " + dados.Length + "\r\nConnection: close\r\n\r\n";
                    byte[] c = Encoding.ASCII.GetBytes(cabecalho);
                    rede.Write(c, 0, c.Length);
                    rede.Write(dados, 0, dados.Length);
                }
                catch (IOException) { }
            }
        }

        /// <summary>The answer for a path /ws/&lt;cep&gt;/json/.</summary>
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

        public void Dispose()
        {
            _parar = true;
            _ouvinte.Stop();
        }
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
