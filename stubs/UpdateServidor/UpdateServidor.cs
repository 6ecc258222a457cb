// Stand-in for the vendor's update server: a small HTTP server on 127.0.0.1 that answers a GET for GwUpdate.zip
// (any path that names it) with the zip file that was placed (ArquivoZip), and 404 for anything else or when no
// zip is placed.
using System;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace UpdateServidor
{
    public sealed class ServidorUpdate : IDisposable
    {
        private readonly TcpListener _ouvinte;
        private volatile bool _parar;
        private readonly List<string> _pedidos = new List<string>();

        public ServidorUpdate(int porta = 0)
        {
            _ouvinte = new TcpListener(IPAddress.Loopback, porta);
            _ouvinte.Start();
            Porta = ((IPEndPoint)_ouvinte.LocalEndpoint).Port;
            new Thread(Aceitar) { IsBackground = true, Name = "ServidorUpdate" }.Start();
        }

        public int Porta { get; }

        /// <summary>The address that GwUpdate's provider setting ([URLS] UPDATE of Gwconfig.ini) takes.</summary>
        public string Url => "http://127.0.0.1:" + Porta + "/download";

        /// <summary>The zip served as GwUpdate.zip; null or a missing file: 404.</summary>
        public string ArquivoZip { get; set; }

        /// <summary>The requests answered so far: "METHOD path".</summary>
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
                    while (!string.IsNullOrEmpty(LerLinha(rede))) { }
                    string[] partes = pedido.Split(' ');
                    string metodo = partes.Length > 0 ? partes[0] : "";
                    string caminho = partes.Length > 1 ? Uri.UnescapeDataString(partes[1]) : "";
                    lock (_pedidos) _pedidos.Add(metodo + " " + caminho);

                    string zip = ArquivoZip;
                    bool serve = metodo == "GET" && caminho.IndexOf("GwUpdate.zip", StringComparison.OrdinalIgnoreCase) >= 0 &&
                                 !string.IsNullOrEmpty(zip) && File.Exists(zip);
                    byte[] dados = serve ? File.ReadAllBytes(zip) : Encoding.UTF8.GetBytes("Arquivo não encontrado");
                    string cabecalho = (serve ? "HTTP/1.1 200 OK\r\nContent-Type: application/zip" : "HTTP/1.1 404 Not Found\r\nContent-Type: text/plain; charset=utf-8") +
                                       "\r\nContent-Length: " + dados.Length + "\r\nConnection: close\r\n\r\n";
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

        public void Dispose()
        {
            _parar = true;
            _ouvinte.Stop();
        }
    }

    public static class Programa
    {
        /// <summary>UpdateServidor.exe GwUpdate.zip [porta]: serves the zip until Enter or the process ends (default 8091).</summary>
        public static void Main(string[] args)
        {
            if (args.Length < 1)
            {
                Console.WriteLine("Uso: UpdateServidor.exe caminho/GwUpdate.zip [porta]");
                return;
            }
            int porta = args.Length > 1 ? int.Parse(args[1]) : 8091;
            using (var s = new ServidorUpdate(porta) { ArquivoZip = Path.GetFullPath(args[0]) })
            {
                Console.WriteLine("Servidor de update em " + s.Url + " (GwUpdate.zip = " + s.ArquivoZip + ")");
                if (Console.IsInputRedirected) Thread.Sleep(Timeout.Infinite);
                Console.ReadLine();
            }
        }
    }
}
