// Stand-in for what the framework's Win and Web modules 012, 013 and 056 use of the controls' utilities: the localizer base (a table of built-in texts per id and a replaceable active localizer), menu items and popup menus, commands, and the SVG-images setting.
using System;
using System.Collections.Generic;
using System.Linq;

namespace DevExpress.Utils.Localization {
    /// <summary>The built-in text of a string id given by name (for localizers whose id type their caller does not know).</summary>
    public interface IXtraLocalizerDefaults {
        string GetDefaultString(string idName);
    }
    /// <summary>Texts of an enum of string ids. The built-in texts come from PopulateStringTable; GetLocalizedString may be overridden.</summary>
    public abstract class XtraLocalizer<T> : IXtraLocalizerDefaults where T : struct {
        static ActiveLocalizerProvider<T> provider;
        readonly Dictionary<T, string> table = new Dictionary<T, string>();
        bool populated;
        /// <summary>The localizer the controls ask; the provider's choice.</summary>
        public static XtraLocalizer<T> Active {
            get { return provider != null ? provider.GetActiveLocalizer() : null; }
            set {
                if(provider == null) provider = new ActiveLocalizerProvider<T>(null);
                provider.SetActiveLocalizer(value);
            }
        }
        public static ActiveLocalizerProvider<T> GetActiveLocalizerProvider() { return provider; }
        public static void SetActiveLocalizerProvider(ActiveLocalizerProvider<T> value) { provider = value; }
        protected void AddString(T id, string text) { table[id] = text; }
        protected virtual void PopulateStringTable() { }
        /// <summary>The built-in text of the id (the id's name when the table has none).</summary>
        public string GetDefaultString(T id) {
            if(!populated) { PopulateStringTable(); populated = true; }
            string text;
            return table.TryGetValue(id, out text) ? text : id.ToString();
        }
        public virtual string GetLocalizedString(T id) { return GetDefaultString(id); }
        string IXtraLocalizerDefaults.GetDefaultString(string idName) {
            T id;
            return Enum.TryParse(idName, out id) ? GetDefaultString(id) : idName;
        }
    }
    /// <summary>A localizer whose texts a resource manager gives by name; the manager is made once by CreateResourceManagerCore.</summary>
    public abstract class XtraResXLocalizer<T> : XtraLocalizer<T> where T : struct {
        System.Resources.ResourceManager manager;
        public System.Resources.ResourceManager Manager { get { return manager ?? (manager = CreateResourceManagerCore()); } }
        protected abstract System.Resources.ResourceManager CreateResourceManagerCore();
        public override string GetLocalizedString(T id) { return Manager.GetString(id.ToString()) ?? GetDefaultString(id); }
    }
    /// <summary>Keeps the active localizer of an id enum; the default one until another is set.</summary>
    public class ActiveLocalizerProvider<T> where T : struct {
        readonly XtraLocalizer<T> defaultLocalizer;
        XtraLocalizer<T> active;
        public ActiveLocalizerProvider(XtraLocalizer<T> defaultLocalizer) { this.defaultLocalizer = defaultLocalizer; }
        protected XtraLocalizer<T> DefaultLocalizer { get { return defaultLocalizer; } }
        public XtraLocalizer<T> GetActiveLocalizer() { return GetActiveLocalizerCore(); }
        public void SetActiveLocalizer(XtraLocalizer<T> localizer) { SetActiveLocalizerCore(localizer); }
        protected virtual XtraLocalizer<T> GetActiveLocalizerCore() { return active ?? defaultLocalizer; }
        protected virtual void SetActiveLocalizerCore(XtraLocalizer<T> localizer) { active = localizer; }
    }
}

namespace DevExpress.Utils.Localization.Internal {
    internal static class NamespaceDoc { }
}

namespace DevExpress.Utils.Menu {
    public class DXMenuItemImageOptions {
        public System.Drawing.Image Image { get; set; }
        public DevExpress.Utils.Svg.SvgImage SvgImage { get; set; }
        public System.Drawing.Size SvgImageSize { get; set; }
    }
    /// <summary>An item of a popup menu; Click runs when the user picks it.</summary>
    public class DXMenuItem {
        public DXMenuItem() : this("") { }
        public DXMenuItem(string caption) { Caption = caption; ImageOptions = new DXMenuItemImageOptions(); Enabled = true; Visible = true; }
        public string Caption { get; set; }
        public bool Enabled { get; set; }
        public bool Visible { get; set; }
        public bool BeginGroup { get; set; }
        public DXMenuItemImageOptions ImageOptions { get; private set; }
        public event EventHandler Click;
        /// <summary>Does what picking the item does.</summary>
        public void GenerateClickEvent() { if(Enabled && Click != null) Click(this, EventArgs.Empty); }
        public override string ToString() { return Caption; }
    }
    public class DXMenuItemCollection : List<DXMenuItem> { }
    public class DXPopupMenu : DXMenuItem {
        public DXPopupMenu() { Items = new DXMenuItemCollection(); }
        public DXMenuItemCollection Items { get; private set; }
    }
}

namespace DevExpress.Utils.Commands {
    public enum CommandSourceType { Unknown, Menu, Keyboard, Mouse }
    /// <summary>A command: Execute runs ExecuteCore.</summary>
    public abstract class Command {
        public CommandSourceType CommandSourceType { get; set; }
        public void Execute() { ExecuteCore(); }
        protected abstract void ExecuteCore();
    }
}

namespace DevExpress.XtraEditors {
    public static class WindowsFormsSettings {
        /// <summary>Whether the controls draw their default SVG images (Default: they do).</summary>
        public static DevExpress.Utils.DefaultBoolean AllowDefaultSvgImages { get; set; }
    }
}
