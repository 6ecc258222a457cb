// Stand-in for an outside SMTP server (the one of gw_email_configuracao): a plain SMTP listener on 127.0.0.1 that
// accepts any login, keeps each message it receives and refuses nothing else. Not a mail relay: nothing is forwarded.
using System;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace SmtpServer
{
    /// <summary>One message as received: the envelope and the raw DATA text.</summary>
    public sealed class MensagemRecebida
    {
        public string Remetente { get; internal set; }
        public List<string> Destinatarios { get; } = new List<string>();
        public string Usuario { get; internal set; }
        public string Dados { get; internal set; }

        /// <summary>The value of a header of the message (first occurrence), or null.</summary>
        public string Cabecalho(string nome)
        {
            foreach (var linha in Dados.Split(new[] { "\r\n" }, StringSplitOptions.None))
            {
                if (linha.Length == 0) break;
                int p = linha.IndexOf(':');
                if (p > 0 && string.Equals(linha.Substring(0, p).Trim(), nome, StringComparison.OrdinalIgnoreCase))
                    return linha.Substring(p + 1).Trim();
            }
            return null;
        }
    }

    public sealed class SmtpServidor : IDisposable
    {
        private readonly TcpListener _ouvinte;
        private readonly string _pasta;
        private readonly List<MensagemRecebida> _mensagens = new List<MensagemRecebida>();
        private volatile bool _parar;

        /// <summary>Listens on 127.0.0.1:porta (0 = any free port); with a folder, each message is also written there.</summary>
        public SmtpServidor(int porta = 0, string pasta = null)
        {
            _pasta = pasta;
            if (_pasta != null) Directory.CreateDirectory(_pasta);
            _ouvinte = new TcpListener(IPAddress.Loopback, porta);
            _ouvinte.Start();
            Porta = ((IPEndPoint)_ouvinte.LocalEndpoint).Port;
            new Thread(Aceitar) { IsBackground = true, Name = "SmtpServidor" }.Start();
        }

        public int Porta { get; }

        public List<MensagemRecebida> Mensagens
        {
            get { lock (_mensagens) return new List<MensagemRecebida>(_mensagens); }
        }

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
                var leitor = new StreamReader(rede, new UTF8Encoding(false), false);
                var escritor = new StreamWriter(rede, new UTF8Encoding(false)) { NewLine = "\r\n", AutoFlush = true };
                var atual = new MensagemRecebida();
                try
                {
                    escritor.WriteLine("220 127.0.0.1 SMTP pronto");
                    string linha;
                    while ((linha = leitor.ReadLine()) != null)
                    {
                        string comando = linha.Length >= 4 ? linha.Substring(0, 4).ToUpperInvariant() : linha.ToUpperInvariant();
                        switch (comando)
                        {
                            case "EHLO":
                                escritor.WriteLine("250-127.0.0.1");
                                escritor.WriteLine("250-AUTH LOGIN PLAIN");
                                escritor.WriteLine("250 8BITMIME");
                                break;
                            case "HELO":
                                escritor.WriteLine("250 127.0.0.1");
                                break;
                            case "AUTH":
                                // Authentication is never checked here: Autenticar accepts any
                                // user and password and always replies 235, whereas an SMTP server
                                // that checks credentials replies 535 when they are wrong. The
                                // user name it returns is kept for later messages on this
                                // connection.
                                atual.Usuario = Autenticar(linha, leitor, escritor);
                                break;
                            case "MAIL":
                                atual = new MensagemRecebida { Usuario = atual.Usuario, Remetente = Endereco(linha) };
                                escritor.WriteLine("250 OK");
                                break;
                            case "RCPT":
                                atual.Destinatarios.Add(Endereco(linha));
                                escritor.WriteLine("250 OK");
                                break;
                            case "DATA":
                                // Only a missing RCPT is refused here. An SMTP server answers 503
                                // to DATA without a prior MAIL, but in this stub RCPT alone is
                                // enough, and the message is then kept with a null Remetente.
                                if (atual.Destinatarios.Count == 0) { escritor.WriteLine("503 sem destinatario"); break; }
                                escritor.WriteLine("354 Envie a mensagem; termine com <CRLF>.<CRLF>");
                                atual.Dados = LerDados(leitor);
                                Guardar(atual);
                                escritor.WriteLine("250 OK recebida");
                                break;
                            case "RSET":
                                atual = new MensagemRecebida { Usuario = atual.Usuario };
                                escritor.WriteLine("250 OK");
                                break;
                            case "NOOP":
                                escritor.WriteLine("250 OK");
                                break;
                            case "QUIT":
                                escritor.WriteLine("221 Tchau");
                                return;
                            default:
                                escritor.WriteLine("502 comando nao implementado");
                                break;
                        }
                    }
                }
                catch (IOException) { }
            }
        }

        private static string Autenticar(string linha, StreamReader leitor, StreamWriter escritor)
        {
            string[] partes = linha.Split(' ');
            string usuario = "";
            if (partes.Length > 1 && partes[1].ToUpperInvariant() == "PLAIN")
            {
                string dados = partes.Length > 2 ? partes[2] : null;
                if (dados == null) { escritor.WriteLine("334 "); dados = leitor.ReadLine(); }
                string[] campos = Encoding.UTF8.GetString(Convert.FromBase64String(dados)).Split('\0');
                usuario = campos.Length > 1 ? campos[1] : "";
            }
            else
            {
                string dados = partes.Length > 2 ? partes[2] : null;
                if (dados == null) { escritor.WriteLine("334 VXNlcm5hbWU6"); dados = leitor.ReadLine(); }
                usuario = Encoding.UTF8.GetString(Convert.FromBase64String(dados));
                escritor.WriteLine("334 UGFzc3dvcmQ6");
                // In this stub, the password sent in AUTH LOGIN is read and thrown away.
                leitor.ReadLine();
            }
            escritor.WriteLine("235 Autenticado");
            return usuario;
        }

        private static string Endereco(string linha)
        {
            int a = linha.IndexOf('<'), b = linha.IndexOf('>');
            if (a >= 0 && b > a) return linha.Substring(a + 1, b - a - 1);
            int p = linha.IndexOf(':');
            return p >= 0 ? linha.Substring(p + 1).Trim() : "";
        }

        private static string LerDados(StreamReader leitor)
        {
            var sb = new StringBuilder();
            string linha;
            while ((linha = leitor.ReadLine()) != null && linha != ".")
            {
                if (linha.StartsWith("..")) linha = linha.Substring(1);
                sb.Append(linha).Append("\r\n");
            }
            return sb.ToString();
        }

        private void Guardar(MensagemRecebida m)
        {
            int numero;
            lock (_mensagens) { _mensagens.Add(m); numero = _mensagens.Count; }
            if (_pasta != null)
                File.WriteAllText(Path.Combine(_pasta, DateTime.Now.ToString("yyyyMMddHHmmss") + "_" + numero + ".eml"), m.Dados);
        }

        public void Dispose()
        {
            _parar = true;
            _ouvinte.Stop();
        }
    }

    public static class Programa
    {
        /// <summary>SmtpServer.exe [porta] [pasta]: listens until Enter or the process ends (default 2525, ./emails).</summary>
        public static void Main(string[] args)
        {
            int porta = args.Length > 0 ? int.Parse(args[0]) : 2525;
            string pasta = args.Length > 1 ? args[1] : "emails";
            using (var s = new SmtpServidor(porta, pasta))
            {
                Console.WriteLine("SMTP em 127.0.0.1:" + s.Porta + ", mensagens em " + Path.GetFullPath(pasta));
                if (Console.IsInputRedirected) Thread.Sleep(Timeout.Infinite);
                Console.ReadLine();
            }
        }
    }
}
