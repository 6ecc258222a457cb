// Stand-in for the vendor's licence server: a small HTTP server on 127.0.0.1 that refuses every call. The legacy
// key look-up (funcoes/classe/operacoes.php) answers "Licenca nao encontrada!"; the api/sistema calls answer
// {"retorno":{"status":1,"msg":...}} (status 1 = TiposRetornos.Erro), GetAllFranquias with HTTP 403.
using System;
using System.Collections.Generic;
using System.Threading;
using ServidorLocal;

namespace LicencaServidor
{
    public sealed class ServidorLicenca : ServidorHttpLocal
    {
        public const string MensagemRecusa = "Licença não autorizada: o servidor de licenças recusou o pedido.";
        public const string LicencaNaoEncontrada = "Licenca nao encontrada!";

        private readonly List<string> _pedidos = new List<string>();

        public ServidorLicenca(int porta = 0) : base(porta) { }

        /// <summary>The address that the code's provider setting ([URLS] PROVEDOR of Gwconfig.ini) takes.</summary>
        public string Url => "http://127.0.0.1:" + Porta;

        /// <summary>The requests answered so far: "METHOD path body".</summary>
        public IList<string> Pedidos { get { lock (_pedidos) return _pedidos.ToArray(); } }

        protected override RespostaHttp Responder(PedidoHttp pedido)
        {
            lock (_pedidos) _pedidos.Add(pedido.Metodo + " " + pedido.Caminho + " " + pedido.Corpo);
            string corpo = Responder(pedido.Caminho, out int status, out string tipo);
            return new RespostaHttp(status, tipo + "; charset=utf-8", corpo);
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
