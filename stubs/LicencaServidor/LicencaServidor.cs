// Stand-in for the vendor's licence server: a small HTTP server on 127.0.0.1 that refuses every call. The legacy
// key look-up (funcoes/classe/operacoes.php) answers "Licenca nao encontrada!"; the api/sistema calls answer
// {"retorno":{"status":1,"msg":...}} (status 1 = TiposRetornos.Erro), GetAllFranquias with HTTP 403.
using System;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace LicencaServidor
{
    public sealed class ServidorLicenca : IDisposable
    {
        public const string MensagemRecusa = "Licença não autorizada: o servidor de licenças recusou o pedido.";
        public const string LicencaNaoEncontrada = "Licenca nao encontrada!";

        private readonly TcpListener _ouvinte;
        private volatile bool _parar;
        private readonly List<string> _pedidos = new List<string>();

        public ServidorLicenca(int porta = 0)
        {
            _ouvinte = new TcpListener(IPAddress.Loopback, porta);
            _ouvinte.Start();
            Porta = ((IPEndPoint)_ouvinte.LocalEndpoint).Port;
            new Thread(Aceitar) { IsBackground = true, Name = "ServidorLicenca" }.Start();
        }

        public int Porta { get; }

        /// <summary>The address that the code's provider setting ([URLS] PROVEDOR of Gwconfig.ini) takes.</summary>
        public string Url => "http://127.0.0.1:" + Porta;

        /// <summary>The requests answered so far: "METHOD path body".</summary>
        public IList<string> Pedidos { get { lock (_pedidos) return _pedidos.ToArray(); } }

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
                    string pedido = LerLinha(rede);
                    if (pedido == null) return;
                    int tamanho = 0;
                    string linha;
                    while (!string.IsNullOrEmpty(linha = LerLinha(rede)))
                    {
                        int dp = linha.IndexOf(':');
                        if (dp > 0 && linha.Substring(0, dp).Trim().Equals("Content-Length", StringComparison.OrdinalIgnoreCase))
                            int.TryParse(linha.Substring(dp + 1).Trim(), out tamanho);
                    }
                    var corpoPedido = new byte[tamanho];
                    int lidos = 0;
                    while (lidos < tamanho)
                    {
                        int n = rede.Read(corpoPedido, lidos, tamanho - lidos);
                        if (n <= 0) break;
                        lidos += n;
                    }
                    string[] partes = pedido.Split(' ');
                    string caminho = partes.Length > 1 ? Uri.UnescapeDataString(partes[1]) : "";
                    lock (_pedidos) _pedidos.Add((partes.Length > 0 ? partes[0] : "") + " " + caminho + " " + Encoding.UTF8.GetString(corpoPedido, 0, lidos));

                    string tipo;
                    string corpo = Responder(caminho, out int status, out tipo);
                    byte[] dados = Encoding.UTF8.GetBytes(corpo);
                    string cabecalho = "HTTP/1.1 " + status + (status == 200 ? " OK" : " Forbidden") + "\r\n" +
                                       "Content-Type: " + tipo + "; charset=utf-8\r\nContent-Length: " + dados.Length + "\r\nConnection: close\r\n\r\n";
                    byte[] c = Encoding.ASCII.GetBytes(cabecalho);
                    rede.Write(c, 0, c.Length);
                    rede.Write(dados, 0, dados.Length);
                }
                catch (IOException) { }
            }
        }

        /// <summary>One line of the request head (ASCII, up to CRLF); null at the end of the stream.</summary>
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

        /// <summary>The refusal for a path: every call is refused, in the form that its caller reads.</summary>
        private static string Responder(string caminho, out int status, out string tipo)
        {
            string retorno = "{\"retorno\":{\"status\":1,\"msg\":\"" + MensagemRecusa + "\"}}";
            tipo = "application/json";
            if (caminho.IndexOf("operacoes.php", StringComparison.OrdinalIgnoreCase) >= 0)
            {
                status = 200;
                tipo = "text/html";
                return LicencaNaoEncontrada;
            }
            if (caminho.IndexOf("GetAllFranquias", StringComparison.OrdinalIgnoreCase) >= 0)
            {
                status = 403;
                return retorno;
            }
            status = 200;
            return retorno;
        }

        public void Dispose()
        {
            _parar = true;
            _ouvinte.Stop();
        }
    }

    public static class Programa
    {
        /// <summary>LicencaServidor.exe [porta]: refuses until Enter or the process ends (default 8090).</summary>
        public static void Main(string[] args)
        {
            int porta = args.Length > 0 ? int.Parse(args[0]) : 8090;
            using (var s = new ServidorLicenca(porta))
            {
                Console.WriteLine("Servidor de licenças (recusa tudo) em " + s.Url);
                if (Console.IsInputRedirected) Thread.Sleep(Timeout.Infinite);
                Console.ReadLine();
            }
        }
    }
}
