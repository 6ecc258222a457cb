// Stand-in for ACBrLib.Core: the INI-style configuration store shared by the library objects, and its sections.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;

namespace ACBrLib.Core
{
    /// <summary>Sections of the library configuration (ConfigGravarValor/ConfigLerValor).</summary>
    public enum ACBrSessao
    {
        Principal, Versao, Sistema, Email, SoftwareHouse, Emissor, Proxy, PosPrinter, DFe, NFe, DANFE, NFCe, NFSe, DANFSe, BAL, Boleto
    }

    /// <summary>An INI document kept in memory: sections of key/value pairs, read from and written to text.</summary>
    public sealed class IniStore
    {
        private readonly Dictionary<string, Dictionary<string, string>> sections =
            new Dictionary<string, Dictionary<string, string>>(StringComparer.OrdinalIgnoreCase);
        private readonly List<string> order = new List<string>();

        public string Get(string section, string key, string padrao = "")
        {
            Dictionary<string, string> s;
            string v;
            if (sections.TryGetValue(section, out s) && s.TryGetValue(key, out v)) return v;
            return padrao;
        }

        public void Set(string section, string key, string value)
        {
            Dictionary<string, string> s;
            if (!sections.TryGetValue(section, out s))
            {
                s = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
                sections[section] = s;
                order.Add(section);
            }
            s[key] = value ?? "";
        }

        public bool HasSection(string section) { return sections.ContainsKey(section); }

        public IEnumerable<string> Sections { get { return order.ToArray(); } }

        public IEnumerable<string> Keys(string section)
        {
            Dictionary<string, string> s;
            return sections.TryGetValue(section, out s) ? s.Keys.ToArray() : new string[0];
        }

        public void Clear() { sections.Clear(); order.Clear(); }

        /// <summary>Reads INI text (or, when the text names an existing file, that file) into this store.</summary>
        public void Load(string textOrPath)
        {
            if (string.IsNullOrEmpty(textOrPath)) return;
            string text = textOrPath;
            if (textOrPath.IndexOf('\n') < 0 && File.Exists(textOrPath)) text = File.ReadAllText(textOrPath, Encoding.UTF8);
            string current = "";
            foreach (var raw in text.Split('\n'))
            {
                var line = raw.TrimEnd('\r');
                var t = line.Trim();
                if (t.Length == 0 || t.StartsWith(";")) continue;
                if (t.StartsWith("[") && t.EndsWith("]")) { current = t.Substring(1, t.Length - 2).Trim(); if (!HasSection(current)) { sections[current] = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase); order.Add(current); } continue; }
                int eq = line.IndexOf('=');
                if (eq <= 0) continue;
                Set(current, line.Substring(0, eq).Trim(), line.Substring(eq + 1));
            }
        }

        public override string ToString()
        {
            var sb = new StringBuilder();
            foreach (var name in order)
            {
                sb.Append('[').Append(name).Append("]\r\n");
                foreach (var kv in sections[name]) sb.Append(kv.Key).Append('=').Append(kv.Value).Append("\r\n");
                sb.Append("\r\n");
            }
            return sb.ToString();
        }

        public void Save(string path)
        {
            var dir = Path.GetDirectoryName(path);
            if (!string.IsNullOrEmpty(dir) && !Directory.Exists(dir)) Directory.CreateDirectory(dir);
            File.WriteAllText(path, ToString(), Encoding.UTF8);
        }
    }

    /// <summary>Helpers shared by the stand-in: value formatting and paths named the way the callers name them.</summary>
    public static class ACBrUtil
    {
        public static readonly CultureInfo Inv = CultureInfo.InvariantCulture;

        /// <summary>Joins a folder and a file name with the separator the folder already uses (the callers build
        /// Windows-style paths, which under Mono are plain file names).</summary>
        public static string Join(string folder, string file)
        {
            if (string.IsNullOrEmpty(folder)) return file;
            if (folder.EndsWith("\\") || folder.EndsWith("/")) return folder + file;
            return folder + (folder.Contains("\\") ? "\\" : Path.DirectorySeparatorChar.ToString()) + file;
        }

        public static void EnsureFolder(string folder)
        {
            if (!string.IsNullOrEmpty(folder) && !Directory.Exists(folder)) Directory.CreateDirectory(folder);
        }

        public static string Digits(string s)
        {
            return s == null ? "" : new string(s.Where(char.IsDigit).ToArray());
        }

        public static string Dec(decimal v, int casas) { return Math.Round(v, casas).ToString("0." + new string('0', casas), Inv); }

        public static decimal ParseDec(string s)
        {
            decimal d;
            if (string.IsNullOrWhiteSpace(s)) return 0;
            s = s.Trim();
            if (s.Contains(",") && !s.Contains(".")) s = s.Replace(',', '.');
            return decimal.TryParse(s, NumberStyles.Any, Inv, out d) ? d : 0;
        }

        public static string DataHora(DateTime d) { return d.ToString("yyyy-MM-dd'T'HH:mm:ss", Inv) + "-03:00"; }

        public static DateTime ParseData(string s)
        {
            DateTime d;
            if (string.IsNullOrWhiteSpace(s)) return DateTime.MinValue;
            var t = s.Trim();
            if (t.Length > 19 && (t[19] == '-' || t[19] == '+')) t = t.Substring(0, 19);
            if (DateTime.TryParse(t, Inv, DateTimeStyles.None, out d)) return d;
            if (DateTime.TryParse(t, new CultureInfo("pt-BR"), DateTimeStyles.None, out d)) return d;
            return DateTime.MinValue;
        }

        /// <summary>True when the CNPJ has 14 digits, not all equal, with both check digits right.</summary>
        public static bool CnpjValido(string cnpj)
        {
            var d = Digits(cnpj);
            if (d.Length != 14 || d.Distinct().Count() == 1) return false;
            int[] p1 = { 5, 4, 3, 2, 9, 8, 7, 6, 5, 4, 3, 2 };
            int[] p2 = { 6, 5, 4, 3, 2, 9, 8, 7, 6, 5, 4, 3, 2 };
            int s = 0;
            for (int i = 0; i < 12; i++) s += (d[i] - '0') * p1[i];
            int dv1 = s % 11 < 2 ? 0 : 11 - s % 11;
            s = 0;
            for (int i = 0; i < 13; i++) s += (d[i] - '0') * p2[i];
            int dv2 = s % 11 < 2 ? 0 : 11 - s % 11;
            return d[12] - '0' == dv1 && d[13] - '0' == dv2;
        }

        /// <summary>True when the CPF has 11 digits, not all equal, with both check digits right.</summary>
        public static bool CpfValido(string cpf)
        {
            var d = Digits(cpf);
            if (d.Length != 11 || d.Distinct().Count() == 1) return false;
            for (int n = 9; n <= 10; n++)
            {
                int s = 0;
                for (int i = 0; i < n; i++) s += (d[i] - '0') * (n + 1 - i);
                int dv = (s * 10) % 11 % 10;
                if (d[n] - '0' != dv) return false;
            }
            return true;
        }

        /// <summary>Modulo-11 check digit (weights 2..9 from the right) used by the access keys.</summary>
        public static int Modulo11(string numero)
        {
            int peso = 2, soma = 0;
            for (int i = numero.Length - 1; i >= 0; i--)
            {
                soma += (numero[i] - '0') * peso;
                peso = peso == 9 ? 2 : peso + 1;
            }
            int resto = soma % 11;
            return resto < 2 ? 0 : 11 - resto;
        }
    }

    /// <summary>Base of the configuration groups: each property is one key of one section of the owner's store.</summary>
    public abstract class ConfigGrupo
    {
        protected readonly IniStore Store;
        protected readonly string Secao;

        protected ConfigGrupo(IniStore store, string secao) { Store = store; Secao = secao; }

        protected string S(string key, string padrao = "") { return Store.Get(Secao, key, padrao); }
        protected void W(string key, string value) { Store.Set(Secao, key, value); }
        protected bool B(string key, bool padrao = false) { var v = Store.Get(Secao, key, ""); return v == "" ? padrao : v == "1" || v.Equals("true", StringComparison.OrdinalIgnoreCase); }
        protected void WB(string key, bool value) { Store.Set(Secao, key, value ? "1" : "0"); }
        protected int I(string key, int padrao = 0) { int i; return int.TryParse(Store.Get(Secao, key, ""), out i) ? i : padrao; }
        protected void WI(string key, int value) { Store.Set(Secao, key, value.ToString(ACBrUtil.Inv)); }
        protected T E<T>(string key, T padrao) where T : struct { int i; return int.TryParse(Store.Get(Secao, key, ""), out i) ? (T)Enum.ToObject(typeof(T), i) : padrao; }
        protected void WE<T>(string key, T value) where T : struct { Store.Set(Secao, key, Convert.ToInt32(value).ToString(ACBrUtil.Inv)); }
    }

    public sealed class ProxyConfig : ConfigGrupo
    {
        public ProxyConfig(IniStore s) : base(s, "Proxy") { }
        public string Servidor { get { return S("Servidor"); } set { W("Servidor", value); } }
        public string Porta { get { return S("Porta"); } set { W("Porta", value); } }
        public string Usuario { get { return S("Usuario"); } set { W("Usuario", value); } }
        public string Senha { get { return S("Senha"); } set { W("Senha", value); } }
    }

    public sealed class EmailConfig : ConfigGrupo
    {
        public EmailConfig(IniStore s) : base(s, "Email") { }
        public string Nome { get { return S("Nome"); } set { W("Nome", value); } }
        public string Conta { get { return S("Conta"); } set { W("Conta", value); } }
        public string Usuario { get { return S("Usuario"); } set { W("Usuario", value); } }
        public string Senha { get { return S("Senha"); } set { W("Senha", value); } }
        public string Servidor { get { return S("Servidor"); } set { W("Servidor", value); } }
        public string Porta { get { return S("Porta"); } set { W("Porta", value); } }
        public bool SSL { get { return B("SSL"); } set { WB("SSL", value); } }
        public bool TLS { get { return B("TLS"); } set { WB("TLS", value); } }
    }

    public sealed class SistemaConfig : ConfigGrupo
    {
        public SistemaConfig(IniStore s) : base(s, "Sistema") { }
        public DateTime Data { get { return ACBrUtil.ParseData(S("Data")); } set { W("Data", value.ToString("dd/MM/yyyy HH:mm:ss", ACBrUtil.Inv)); } }
        public string Descricao { get { return S("Descricao"); } set { W("Descricao", value); } }
        public string Nome { get { return S("Nome"); } set { W("Nome", value); } }
        public string Versao { get { return S("Versao"); } set { W("Versao", value); } }
    }

    public sealed class SoftwareHouseConfig : ConfigGrupo
    {
        public SoftwareHouseConfig(IniStore s) : base(s, "SoftwareHouse") { }
        public string CNPJ { get { return S("CNPJ"); } set { W("CNPJ", value); } }
        public string Email { get { return S("Email"); } set { W("Email", value); } }
        public string NomeFantasia { get { return S("NomeFantasia"); } set { W("NomeFantasia", value); } }
        public string RazaoSocial { get { return S("RazaoSocial"); } set { W("RazaoSocial", value); } }
        public string Responsavel { get { return S("Responsavel"); } set { W("Responsavel", value); } }
        public string Telefone { get { return S("Telefone"); } set { W("Telefone", value); } }
        public string WebSite { get { return S("WebSite"); } set { W("WebSite", value); } }
    }

    public sealed class EmissorConfig : ConfigGrupo
    {
        public EmissorConfig(IniStore s) : base(s, "Emissor") { }
        public string CNPJ { get { return S("CNPJ"); } set { W("CNPJ", value); } }
        public string Email { get { return S("Email"); } set { W("Email", value); } }
        public string NomeFantasia { get { return S("NomeFantasia"); } set { W("NomeFantasia", value); } }
        public string RazaoSocial { get { return S("RazaoSocial"); } set { W("RazaoSocial", value); } }
        public string Telefone { get { return S("Telefone"); } set { W("Telefone", value); } }
        public string WebSite { get { return S("WebSite"); } set { W("WebSite", value); } }
    }

    public enum NivelLog { logNenhum = 0, logSimples = 1, logNormal = 2, logCompleto = 3, logParanoico = 4 }

    public sealed class PrincipalConfig : ConfigGrupo
    {
        public PrincipalConfig(IniStore s) : base(s, "Principal") { }
        public NivelLog LogNivel { get { return E("LogNivel", NivelLog.logNenhum); } set { WE("LogNivel", value); } }
        public string LogPath { get { return S("LogPath"); } set { W("LogPath", value); } }
    }

    /// <summary>Common part of the library objects: the configuration store, its file, and the open/closed state.</summary>
    public abstract class ACBrLibHandle : IDisposable
    {
        protected readonly IniStore Ini = new IniStore();
        protected string ArquivoConfig;

        /// <summary>
        /// This stub ignores eChaveCrypt, which ACBrLib passes to its native initialisation as the
        /// key for encrypting values it stores in the configuration; here every value is kept and
        /// saved as given.
        /// </summary>
        protected ACBrLibHandle(string eArqConfig, string eChaveCrypt)
        {
            ArquivoConfig = string.IsNullOrEmpty(eArqConfig) ? "ACBrLib.ini" : eArqConfig;
            if (File.Exists(ArquivoConfig)) Ini.Load(ArquivoConfig);
        }

        public bool IsClosed { get; private set; }

        /// <summary>
        /// In this stub, closing only sets IsClosed: no native library is finalised, and the
        /// configuration methods keep working after Close or Dispose.
        /// </summary>
        public void Close() { IsClosed = true; }

        public void Dispose() { Close(); }

        public void ConfigGravar(string eArqConfig = "")
        {
            if (!string.IsNullOrEmpty(eArqConfig)) ArquivoConfig = eArqConfig;
            Ini.Save(ArquivoConfig);
        }

        public void ConfigLer(string eArqConfig = "")
        {
            if (!string.IsNullOrEmpty(eArqConfig)) ArquivoConfig = eArqConfig;
            if (File.Exists(ArquivoConfig)) Ini.Load(ArquivoConfig);
        }

        public void ConfigGravarValor(ACBrSessao eSessao, string eChave, object value)
        {
            Ini.Set(eSessao.ToString(), eChave, Convert.ToString(value, ACBrUtil.Inv));
        }

        public string ConfigLerValor(ACBrSessao eSessao, string eChave)
        {
            return Ini.Get(eSessao.ToString(), eChave);
        }

        public T ConfigLerValor<T>(ACBrSessao eSessao, string eChave)
        {
            var v = Ini.Get(eSessao.ToString(), eChave);
            if (typeof(T).IsEnum) return (T)Enum.ToObject(typeof(T), int.Parse(v == "" ? "0" : v, ACBrUtil.Inv));
            return (T)Convert.ChangeType(v, typeof(T), ACBrUtil.Inv);
        }

        public void ConfigImportar(string eArqConfig) { Ini.Load(eArqConfig); }

        public string ConfigExportar() { return Ini.ToString(); }
    }
}
