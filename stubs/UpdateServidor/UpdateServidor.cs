// Stand-in for the vendor's update server: a small HTTP server on 127.0.0.1 that answers a GET for GwUpdate.zip
// (any path that names it) with the zip file that was placed (ArquivoZip), and 404 for anything else or when no
// zip is placed.
using System;
using System.Collections.Generic;
using System.IO;
using System.Threading;
using ServidorLocal;

namespace UpdateServidor
{
    public sealed class ServidorUpdate : ServidorHttpLocal
    {
        private readonly List<string> _pedidos = new List<string>();

        public ServidorUpdate(int porta = 0) : base(porta) { }

        /// <summary>The address that GwUpdate's provider setting ([URLS] UPDATE of Gwconfig.ini) takes.</summary>
        public string Url => "http://127.0.0.1:" + Porta + "/download";

        /// <summary>The zip served as GwUpdate.zip; null or a missing file: 404.</summary>
        public string ArquivoZip { get; set; }

        /// <summary>The requests answered so far: "METHOD path".</summary>
        public IList<string> Pedidos { get { lock (_pedidos) return _pedidos.ToArray(); } }

        protected override RespostaHttp Responder(PedidoHttp pedido)
        {
            lock (_pedidos) _pedidos.Add(pedido.Metodo + " " + pedido.Caminho);
            string zip = ArquivoZip;
            if (pedido.Metodo == "GET" && pedido.Caminho.IndexOf("GwUpdate.zip", StringComparison.OrdinalIgnoreCase) >= 0 &&
                !string.IsNullOrEmpty(zip) && File.Exists(zip))
                return new RespostaHttp(200, "application/zip", File.ReadAllBytes(zip));
            return new RespostaHttp(404, "text/plain; charset=utf-8", "Arquivo não encontrado");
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
