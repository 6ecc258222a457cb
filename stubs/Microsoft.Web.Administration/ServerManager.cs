// Stand-in for Microsoft.Web.Administration: the IIS sites, applications and application pools, read from and committed to
// applicationHost.config in the working folder (a default site and pool when the file does not exist yet).
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Xml.Linq;

namespace Microsoft.Web.Administration
{
    public enum ManagedPipelineMode { Integrated = 0, Classic = 1 }
    public enum ObjectState { Starting = 0, Started = 1, Stopping = 2, Stopped = 3, Unknown = 4 }

    public abstract class ConfigurationElement
    {
        internal readonly XElement Xml;
        internal ConfigurationElement(XElement xml) { Xml = xml; }

        /// <summary>
        /// Always gives the attribute's text, or null when it is absent, where
        /// Microsoft.Web.Administration converts a value to its schema type, such as a bool, a long
        /// or an enum.
        /// </summary>
        public object GetAttributeValue(string attributeName) { return (string)Xml.Attribute(attributeName); }

        public void SetAttributeValue(string attributeName, object value)
        {
            Xml.SetAttributeValue(attributeName, value is bool ? ((bool)value ? "true" : "false") : Convert.ToString(value));
        }

        protected string Get(string nome, string padrao) { return (string)Xml.Attribute(nome) ?? padrao; }
        protected bool GetBool(string nome) { return string.Equals((string)Xml.Attribute(nome), "true", StringComparison.OrdinalIgnoreCase); }
    }

    public abstract class ColecaoBase<T> : IEnumerable<T> where T : ConfigurationElement
    {
        internal readonly XElement Xml;
        private readonly string nomeFilho;
        internal ColecaoBase(XElement xml, string nomeFilho) { Xml = xml; this.nomeFilho = nomeFilho; }
        internal abstract T Criar(XElement e);
        private List<T> Lista() { return Xml.Elements(nomeFilho).Select(Criar).ToList(); }
        public int Count { get { return Xml.Elements(nomeFilho).Count(); } }
        public T this[int index] { get { return Lista()[index]; } }
        public T this[string name]
        {
            get
            {
                var e = Xml.Elements(nomeFilho).FirstOrDefault(x => string.Equals((string)x.Attribute("name") ?? (string)x.Attribute("path"), name, StringComparison.OrdinalIgnoreCase));
                return e == null ? null : Criar(e);
            }
        }
        public IEnumerator<T> GetEnumerator() { return Lista().GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }

    public sealed class Application : ConfigurationElement
    {
        internal Application(XElement xml) : base(xml) { }
        public string Path { get { return Get("path", "/"); } set { Xml.SetAttributeValue("path", value); } }
        public string ApplicationPoolName { get { return Get("applicationPool", "DefaultAppPool"); } set { Xml.SetAttributeValue("applicationPool", value); } }
        public string PhysicalPath
        {
            get { var v = Xml.Element("virtualDirectory"); return v == null ? "" : (string)v.Attribute("physicalPath"); }
        }
    }

    public sealed class ApplicationCollection : ColecaoBase<Application>
    {
        internal ApplicationCollection(XElement site) : base(site, "application") { }
        internal override Application Criar(XElement e) { return new Application(e); }

        public Application Add(string path, string physicalPath)
        {
            if (this[path] != null) throw new InvalidOperationException("Já existe uma aplicação com o caminho " + path);
            var e = new XElement("application", new XAttribute("path", path), new XAttribute("applicationPool", "DefaultAppPool"),
                new XElement("virtualDirectory", new XAttribute("path", "/"), new XAttribute("physicalPath", physicalPath)));
            Xml.Add(e);
            return new Application(e);
        }
    }

    public sealed class Site : ConfigurationElement
    {
        internal Site(XElement xml) : base(xml) { }
        public string Name { get { return Get("name", ""); } set { Xml.SetAttributeValue("name", value); } }
        public long Id { get { return long.Parse(Get("id", "1")); } }
        public ApplicationCollection Applications { get { return new ApplicationCollection(Xml); } }
        /// <summary>
        /// Read from a "state" attribute in the file, so any value but "Stopped" counts as Started,
        /// and Starting, Stopping or Unknown never occur; Start and Stop only write that attribute,
        /// which reaches the file at CommitChanges, while IIS starts or stops the running site at
        /// once.
        /// </summary>
        public ObjectState State { get { return Get("state", "Started") == "Stopped" ? ObjectState.Stopped : ObjectState.Started; } }
        public ObjectState Start() { Xml.SetAttributeValue("state", "Started"); return ObjectState.Started; }
        public ObjectState Stop() { Xml.SetAttributeValue("state", "Stopped"); return ObjectState.Stopped; }
    }

    public sealed class SiteCollection : ColecaoBase<Site>
    {
        internal SiteCollection(XElement xml) : base(xml, "site") { }
        internal override Site Criar(XElement e) { return new Site(e); }
    }

    public sealed class ApplicationPoolProcessModel : ConfigurationElement
    {
        internal ApplicationPoolProcessModel(XElement xml) : base(xml) { }
        public long MaxProcesses { get { return long.Parse(Get("maxProcesses", "1")); } set { Xml.SetAttributeValue("maxProcesses", value); } }
        public bool LoadUserProfile { get { return GetBool("loadUserProfile"); } set { SetAttributeValue("loadUserProfile", value); } }
    }

    public sealed class ApplicationPool : ConfigurationElement
    {
        internal ApplicationPool(XElement xml) : base(xml) { }
        public string Name { get { return Get("name", ""); } }
        /// <summary>
        /// A pool with no autoStart attribute reads false here, while the IIS schema defaults
        /// autoStart to true.
        /// </summary>
        public bool AutoStart { get { return GetBool("autoStart"); } set { SetAttributeValue("autoStart", value); } }
        public bool Enable32BitAppOnWin64 { get { return GetBool("enable32BitAppOnWin64"); } set { SetAttributeValue("enable32BitAppOnWin64", value); } }
        public ManagedPipelineMode ManagedPipelineMode
        {
            get { return Get("managedPipelineMode", "Integrated") == "Classic" ? ManagedPipelineMode.Classic : ManagedPipelineMode.Integrated; }
            set { Xml.SetAttributeValue("managedPipelineMode", value.ToString()); }
        }
        public ApplicationPoolProcessModel ProcessModel
        {
            get
            {
                var pm = Xml.Element("processModel");
                if (pm == null) { pm = new XElement("processModel"); Xml.Add(pm); }
                return new ApplicationPoolProcessModel(pm);
            }
        }
    }

    public sealed class ApplicationPoolCollection : ColecaoBase<ApplicationPool>
    {
        internal ApplicationPoolCollection(XElement xml) : base(xml, "add") { }
        internal override ApplicationPool Criar(XElement e) { return new ApplicationPool(e); }
        public ApplicationPool Add(string name)
        {
            // A second pool with an existing name is added without any check, unlike IIS, which
            // rejects a duplicate collection entry.
            var e = new XElement("add", new XAttribute("name", name));
            Xml.Add(e);
            return new ApplicationPool(e);
        }
    }

    public sealed class ServerManager : IDisposable
    {
        private readonly XDocument doc;

        public static string ArquivoConfiguracao { get { return Path.Combine(Environment.CurrentDirectory, "applicationHost.config"); } }

        public ServerManager()
        {
            if (File.Exists(ArquivoConfiguracao)) doc = XDocument.Load(ArquivoConfiguracao);
            else
                doc = new XDocument(new XElement("configuration", new XElement("system.applicationHost",
                    new XElement("applicationPools", new XElement("add", new XAttribute("name", "DefaultAppPool"))),
                    new XElement("sites", new XElement("site", new XAttribute("name", "Default Web Site"), new XAttribute("id", 1),
                        new XElement("application", new XAttribute("path", "/"), new XAttribute("applicationPool", "DefaultAppPool"),
                            new XElement("virtualDirectory", new XAttribute("path", "/"), new XAttribute("physicalPath", "inetpub/wwwroot"))))))));
        }

        private XElement Host { get { return doc.Root.Element("system.applicationHost"); } }

        public SiteCollection Sites { get { return new SiteCollection(Host.Element("sites")); } }

        public ApplicationPoolCollection ApplicationPools { get { return new ApplicationPoolCollection(Host.Element("applicationPools")); } }

        public void CommitChanges() { doc.Save(ArquivoConfiguracao); }

        public void Dispose() { }
    }
}
