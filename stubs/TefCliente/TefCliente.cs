// Stand-in for the card terminal's client: answers the intpos.001 requests of GwTef by files, computed from each request.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Text;
using System.Threading;

namespace TefCliente
{
    /// <summary>
    /// mono TefCliente.exe &lt;request folder&gt; &lt;response folder&gt;
    /// A request is the text "NNN-NNN = value" per line. ATV (activation) and CNF (confirmation) get the status file
    /// only; CRT/CARTDIGI (sale) and ADM (administrative) get the status file and, once the caller has taken it away,
    /// the reply: a sale of a positive amount is approved with an authorisation number, a zero, negative or missing
    /// amount is declined.
    /// </summary>
    public static class Programa
    {
        public static int Main(string[] args)
        {
            string req = args.Length > 0 ? args[0] : "req";
            string resp = args.Length > 1 ? args[1] : "resp";
            Directory.CreateDirectory(req);
            Directory.CreateDirectory(resp);
            var cliente = new Cliente(req, resp);
            Console.WriteLine("TefCliente: pedidos em " + Path.GetFullPath(req) + ", respostas em " + Path.GetFullPath(resp));
            while (true)
            {
                if (!cliente.AtendeProximo()) Thread.Sleep(100);
            }
        }
    }

    public class Cliente : IDisposable
    {
        readonly string _req;
        readonly string _resp;
        int _nsu;
        Thread _vigia;
        volatile bool _parar;

        /// <summary>The header and number of each request answered ("CRT 123"), in order.</summary>
        public List<string> Pedidos { get; } = new List<string>();

        /// <summary>Answers requests on a thread of its own until Dispose.</summary>
        public void Inicia()
        {
            _vigia = new Thread(() => { while (!_parar) { if (!AtendeProximo()) Thread.Sleep(50); } }) { IsBackground = true };
            _vigia.Start();
        }

        public void Dispose()
        {
            _parar = true;
            _vigia?.Join(2000);
        }

        public Cliente(string req, string resp)
        {
            _req = req;
            _resp = resp;
            _nsu = (int)(DateTime.Now.Ticks % 100000);
        }

        /// <summary>Answers one request when there is one; false when the request folder holds none.</summary>
        public bool AtendeProximo()
        {
            string arquivo = Path.Combine(_req, "intpos.001");
            if (!File.Exists(arquivo)) return false;
            string texto;
            try
            {
                texto = File.ReadAllText(arquivo, Encoding.UTF8);
                File.Delete(arquivo);
            }
            catch (IOException)
            {
                return false; // still being written
            }
            var pedido = Le(texto);
            string comando = Campo(pedido, "000-000");
            string id = Campo(pedido, "001-000");
            Console.WriteLine("TefCliente: " + comando + " " + id);
            lock (Pedidos) Pedidos.Add(comando + " " + id);

            Escreve("IntPos.Sts", new List<string> { "000-000 = " + comando, "001-000 = " + id });

            List<string> resposta = null;
            switch (comando)
            {
                case "CRT":
                case "CARTDIGI":
                    resposta = Venda(pedido, comando, id);
                    break;
                case "ADM":
                    resposta = Administrativa(id);
                    break;
            }
            if (resposta != null)
            {
                // The caller clears the response folder once it has seen the status: the reply comes after that.
                var limite = DateTime.Now.AddSeconds(30);
                while (File.Exists(Path.Combine(_resp, "IntPos.Sts")) && DateTime.Now < limite) Thread.Sleep(50);
                Escreve("IntPos.001", resposta);
            }
            return true;
        }

        List<string> Venda(Dictionary<string, string> pedido, string comando, string id)
        {
            long centavos = Centavos(Campo(pedido, "003-000"));
            var linhas = new List<string> { "000-000 = " + comando, "001-000 = " + id };
            string documento = Campo(pedido, "002-000");
            if (documento != "") linhas.Add("002-000 = " + documento);
            linhas.Add("003-000 = " + Campo(pedido, "003-000"));
            if (centavos <= 0)
            {
                linhas.Add("009-000 = FF");
                linhas.Add("030-000 = TRANSACAO NEGADA - VALOR INVALIDO");
                linhas.Add("999-999 = 0");
                return linhas;
            }
            int nsu = Interlocked.Increment(ref _nsu);
            DateTime agora = DateTime.Now;
            string rede = Campo(pedido, "010-000");
            if (rede == "") rede = "REDE TESTE";
            string valor = (centavos / 100m).ToString("N2", new CultureInfo("pt-BR"));
            string autorizacao = Autorizacao(id, centavos, nsu);
            linhas.Add("009-000 = 0");
            linhas.Add("010-000 = " + rede);
            linhas.Add("010-001 = 1");
            linhas.Add("011-000 = " + (Campo(pedido, "011-000") == "" ? "10" : Campo(pedido, "011-000")));
            linhas.Add("012-000 = " + nsu.ToString("000000"));
            linhas.Add("013-000 = " + autorizacao);
            linhas.Add("022-000 = " + agora.ToString("ddMMyyyy"));
            linhas.Add("023-000 = " + agora.ToString("HHmmss"));
            linhas.Add("027-000 = " + id + "." + nsu.ToString("000000"));
            var comprovante = new[] { "\"" + rede + "\"", "\"VENDA APROVADA\"", "\"VALOR: R$ " + valor + "\"", "\"NSU: " + nsu.ToString("000000") + "  AUT: " + autorizacao + "\"" };
            linhas.Add("028-000 = " + comprovante.Length);
            for (int i = 0; i < comprovante.Length; i++) linhas.Add("029-" + (i + 1).ToString("000") + " = " + comprovante[i]);
            linhas.Add("030-000 = TRANSACAO APROVADA");
            linhas.Add("999-999 = 0");
            return linhas;
        }

        List<string> Administrativa(string id)
        {
            int nsu = Interlocked.Increment(ref _nsu);
            return new List<string>
            {
                "000-000 = ADM", "001-000 = " + id, "009-000 = 0", "010-000 = REDE TESTE",
                "012-000 = " + nsu.ToString("000000"), "027-000 = " + id + "." + nsu.ToString("000000"),
                "028-000 = 1", "029-001 = \"OPERACAO ADMINISTRATIVA\"",
                "030-000 = OPERACAO ADMINISTRATIVA CONCLUIDA", "999-999 = 0"
            };
        }

        /// <summary>Six digits taken from the request's number, amount and sequence.</summary>
        static string Autorizacao(string id, long centavos, int nsu)
        {
            long h = 17;
            foreach (char c in id + ":" + centavos + ":" + nsu) h = (h * 31 + c) % 1000003;
            return (h % 1000000).ToString("000000");
        }

        /// <summary>The amount in cents: "1050" (no separators) and "10,50" / "1.234,56" both read.</summary>
        static long Centavos(string valor)
        {
            valor = valor.Trim();
            if (valor == "") return 0;
            bool negativo = valor.StartsWith("-");
            string digitos = valor.TrimStart('-').Replace(".", "").Replace(",", "");
            if (!long.TryParse(digitos, NumberStyles.None, CultureInfo.InvariantCulture, out long centavos)) return 0;
            if (valor.Contains(",") && valor.Length - valor.LastIndexOf(',') - 1 == 1) centavos *= 10;
            return negativo ? -centavos : centavos;
        }

        static Dictionary<string, string> Le(string texto)
        {
            var campos = new Dictionary<string, string>();
            foreach (var linha in texto.Split(new[] { "\r\n", "\n" }, StringSplitOptions.RemoveEmptyEntries))
            {
                if (linha.Length < 7) continue;
                int igual = linha.IndexOf('=');
                campos[linha.Substring(0, 7)] = igual < 0 ? "" : linha.Substring(igual + 1).Trim();
            }
            return campos;
        }

        static string Campo(Dictionary<string, string> campos, string chave) => campos.TryGetValue(chave, out var v) ? v : "";

        /// <summary>Written under a temporary name and then renamed, so the caller never reads half a file.</summary>
        void Escreve(string nome, List<string> linhas)
        {
            string temp = Path.Combine(_resp, nome + ".tmp");
            File.WriteAllText(temp, string.Join("\r\n", linhas) + "\r\n", new UTF8Encoding(false));
            string destino = Path.Combine(_resp, nome);
            if (File.Exists(destino)) File.Delete(destino);
            File.Move(temp, destino);
        }
    }
}
