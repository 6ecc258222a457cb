// The HTTP loop that the local stand-in servers share: it listens on 127.0.0.1, reads each request (request line, headers,
// a Content-Length body; "Expect: 100-continue" answered), hands it to the server's Responder and writes the answer with its
// length, one request per connection.
using System;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace ServidorLocal
{
    /// <summary>One request as it came.</summary>
    public sealed class PedidoHttp
    {
        public string Metodo { get; internal set; }
        /// <summary>The target, unescaped, query included.</summary>
        public string Caminho { get; internal set; }
        /// <summary>The target's path, unescaped, without the query.</summary>
        public string Rota { get; internal set; }
        /// <summary>The query string as sent, without '?'.</summary>
        public string Consulta { get; internal set; }
        public Dictionary<string, string> Cabecalhos { get; } = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
        public byte[] Dados { get; internal set; }
        public string Corpo => Encoding.UTF8.GetString(Dados);
    }

    /// <summary>An answer: status, Content-Type (null: none) and body.</summary>
    public sealed class RespostaHttp
    {
        public RespostaHttp(int status, string tipo, byte[] dados)
        {
            Status = status;
            Tipo = tipo;
            Dados = dados ?? new byte[0];
        }

        public RespostaHttp(int status, string tipo, string texto) : this(status, tipo, Encoding.UTF8.GetBytes(texto ?? "")) { }

        public int Status { get; }
        public string Tipo { get; }
        public byte[] Dados { get; }
    }

    public abstract class ServidorHttpLocal : IDisposable
    {
        private readonly TcpListener _ouvinte;
        private volatile bool _parar;

        /// <summary>porta 0 takes a free port.</summary>
        protected ServidorHttpLocal(int porta)
        {
            _ouvinte = new TcpListener(IPAddress.Loopback, porta);
            _ouvinte.Start();
            Porta = ((IPEndPoint)_ouvinte.LocalEndpoint).Port;
            new Thread(Aceitar) { IsBackground = true, Name = GetType().Name }.Start();
        }

        public int Porta { get; }

        protected abstract RespostaHttp Responder(PedidoHttp pedido);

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
                    string linha = LerLinha(rede);
                    if (string.IsNullOrEmpty(linha)) return;
                    var pedido = new PedidoHttp();
                    string h;
                    while (!string.IsNullOrEmpty(h = LerLinha(rede)))
                    {
                        int dp = h.IndexOf(':');
                        if (dp > 0) pedido.Cabecalhos[h.Substring(0, dp).Trim()] = h.Substring(dp + 1).Trim();
                    }
                    if (pedido.Cabecalhos.TryGetValue("Expect", out string espera) && espera.StartsWith("100"))
                        Escrever(rede, Encoding.ASCII.GetBytes("HTTP/1.1 100 Continue\r\n\r\n"));
                    int tamanho = pedido.Cabecalhos.TryGetValue("Content-Length", out string cl) && int.TryParse(cl, out int t) ? t : 0;
                    var dados = new byte[tamanho];
                    int lidos = 0;
                    while (lidos < tamanho)
                    {
                        int n = rede.Read(dados, lidos, tamanho - lidos);
                        if (n <= 0) break;
                        lidos += n;
                    }
                    if (lidos < tamanho) Array.Resize(ref dados, lidos);
                    pedido.Dados = dados;
                    string[] partes = linha.Split(' ');
                    string alvo = partes.Length > 1 ? partes[1] : "/";
                    int q = alvo.IndexOf('?');
                    pedido.Metodo = partes[0];
                    pedido.Caminho = Uri.UnescapeDataString(alvo);
                    pedido.Rota = Uri.UnescapeDataString(q >= 0 ? alvo.Substring(0, q) : alvo);
                    pedido.Consulta = q >= 0 ? alvo.Substring(q + 1) : "";

                    RespostaHttp resposta = Responder(pedido);
                    string cabecalho = "HTTP/1.1 " + resposta.Status + " " + Razao(resposta.Status) + "\r\n" +
                                       (resposta.Tipo != null ? "Content-Type: " + resposta.Tipo + "\r\n" : "") +
                                       "Content-Length: " + resposta.Dados.Length + "\r\nConnection: close\r\n\r\n";
                    Escrever(rede, Encoding.ASCII.GetBytes(cabecalho));
                    Escrever(rede, resposta.Dados);
                }
                catch (IOException) { }
            }
        }

        private static void Escrever(Stream rede, byte[] dados) => rede.Write(dados, 0, dados.Length);

        /// <summary>One line of the request head (ASCII, up to LF, CR dropped); null at the end of the stream.</summary>
        private static string LerLinha(Stream rede)
        {
            var sb = new StringBuilder();
            int b;
            while ((b = rede.ReadByte()) >= 0)
            {
                if (b == '\n') return sb.ToString().TrimEnd('\r');
                sb.Append((char)b);
            }
            return sb.Length > 0 ? sb.ToString() : null;
        }

        private static string Razao(int status)
        {
            switch (status)
            {
                case 200: return "OK";
                case 202: return "Accepted";
                case 204: return "No Content";
                case 400: return "Bad Request";
                case 401: return "Unauthorized";
                case 403: return "Forbidden";
                case 404: return "Not Found";
                default: return "Method Not Allowed";
            }
        }

        /// <summary>
        /// Blocks until the input typed at a terminal ends, or for good where the input is redirected (a pipe, or closed when
        /// started in the background: "&lt;/dev/null &amp;"), running aCada every half second meanwhile.
        /// </summary>
        public static void EsperaAteParar(Action aCada = null)
        {
            var leitura = new Thread(() =>
            {
                if (Console.IsInputRedirected) Thread.Sleep(Timeout.Infinite);
                while (Console.In.ReadLine() != null) { }
            }) { IsBackground = true };
            leitura.Start();
            while (!leitura.Join(500)) aCada?.Invoke();
        }

        public virtual void Dispose()
        {
            _parar = true;
            _ouvinte.Stop();
        }
    }
}
