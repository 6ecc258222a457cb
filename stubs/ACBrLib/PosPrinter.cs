// Stand-in for the ACBr POS printer (ACBrLib.Core.PosPrinter): the device's output, with its tags decoded, is appended to posprinter_impressao.txt in the run folder.
using System;
using System.IO;
using System.Text;
using System.Text.RegularExpressions;

namespace ACBrLib.Core.PosPrinter
{
    /// <summary>
    /// A thermal POS printer reached by port or address. Between Ativar and Desativar it takes tagged text
    /// (double/single lines, bold, wide, centred), cuts, beeps and opens the drawer; what it would print is
    /// written as plain lines of its column width.
    /// </summary>
    public sealed class ACBrPosPrinter : IDisposable
    {
        public const string Arquivo = "posprinter_impressao.txt";
        private static readonly object trava = new object();
        private StringBuilder pagina;

        public string Modelo { get; set; } = "";
        public string Porta { get; set; } = "";
        public int Colunas { get; set; } = 48;
        public bool Ativo { get { return pagina != null; } }

        public void Ativar()
        {
            if (string.IsNullOrWhiteSpace(Porta)) throw new InvalidOperationException("Porta da impressora não informada.");
            pagina = new StringBuilder();
        }

        public void Imprimir(string texto)
        {
            Exige();
            pagina.Append(Decodifica(texto ?? "", Colunas > 0 ? Colunas : 48));
        }

        public void CortarPapel()
        {
            Exige();
            pagina.Append("--- corte ---").Append("\r\n");
        }

        public void Bipe()
        {
            Exige();
            pagina.Append("--- bip ---").Append("\r\n");
        }

        public void AbrirGaveta()
        {
            Exige();
            pagina.Append("--- gaveta aberta ---").Append("\r\n");
        }

        /// <summary>Ends the session: the page goes to the device (the file), under a line naming model and port.</summary>
        public void Desativar()
        {
            if (pagina == null) return;
            lock (trava)
            {
                File.AppendAllText(Arquivo, "=== " + Modelo + " " + Porta + " " + DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") + " ===\r\n" + pagina);
            }
            pagina = null;
        }

        public void Dispose() { Desativar(); }

        private void Exige()
        {
            if (pagina == null) throw new InvalidOperationException("Impressora não ativada.");
        }

        /// <summary>Lines become rows of '=' or '-'; a line closed by &lt;/ce&gt; is centred; other tags only style the print.</summary>
        private static string Decodifica(string texto, int colunas)
        {
            var saida = new StringBuilder();
            var linhas = texto.Replace("\r\n", "\n").Replace('\r', '\n').Split('\n');
            for (int i = 0; i < linhas.Length; i++)
            {
                string linha = linhas[i];
                bool centro = linha.Contains("<ce>") || linha.Contains("</ce>");
                linha = linha.Replace("</linha_dupla>", new string('=', colunas)).Replace("</linha_simples>", new string('-', colunas));
                linha = Regex.Replace(linha, "</?[A-Za-z_]+[0-9]*>", "");
                if (centro && linha.Length < colunas) linha = new string(' ', (colunas - linha.Length) / 2) + linha;
                if (i < linhas.Length - 1 || linha.Length > 0) saida.Append(linha).Append("\r\n");
            }
            return saida.ToString();
        }
    }
}
