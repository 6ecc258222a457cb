// Stand-in for the dashboard model (DevExpress.DashboardCommon.Dashboard) that the framework's dashboards modules 012 and 056 load and save: title, parameters and object and SQL data sources, read from and written to the dashboard's XML; the data layer's loading behaviour and SQL connection.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Xml.Linq;

namespace DevExpress.DashboardCommon {
    public class DashboardTitle {
        public DashboardTitle() { Visible = true; }
        public string Text { get; set; }
        public bool Visible { get; set; }
    }
    public class DashboardParameterCollection : List<DashboardParameter> { }
    /// <summary>A data source of a dashboard.</summary>
    public interface IDashboardDataSource {
        string ComponentName { get; set; }
        string Name { get; set; }
    }
    /// <summary>A data source that reads a database through a named connection.</summary>
    public class DashboardSqlDataSource : IDashboardDataSource {
        public DashboardSqlDataSource() { Connection = new DevExpress.DataAccess.Sql.SqlDataConnection(); }
        public DashboardSqlDataSource(string name, string connectionName) : this() { Name = name; Connection.Name = connectionName; }
        public string ComponentName { get; set; }
        public string Name { get; set; }
        public DevExpress.DataAccess.Sql.SqlDataConnection Connection { get; private set; }
    }
    /// <summary>An object data source: a class (or an object) whose members the dashboard's items bind to.</summary>
    public class DashboardObjectDataSource : IDashboardDataSource {
        public DashboardObjectDataSource() { }
        public DashboardObjectDataSource(string name) { Name = name; }
        public string ComponentName { get; set; }
        public string Name { get; set; }
        /// <summary>A Type, or an object whose type is the source's class.</summary>
        public object DataSource { get; set; }
        public string DataMember { get; set; }
        public Type DataSourceType { get { return DataSource as Type ?? (DataSource != null ? DataSource.GetType() : null); } }
        /// <summary>&lt;ObjectDataSource ComponentName=".." Name=".."&gt;&lt;DataSource Type="full name"/&gt;&lt;/ObjectDataSource&gt;</summary>
        public XElement SaveToXml() {
            var element = new XElement("ObjectDataSource", new XAttribute("ComponentName", ComponentName ?? CreateComponentName(Name)));
            if(Name != null) element.Add(new XAttribute("Name", Name));
            if(DataMember != null) element.Add(new XAttribute("DataMember", DataMember));
            if(DataSourceType != null) element.Add(new XElement("DataSource", new XAttribute("Type", DataSourceType.AssemblyQualifiedName)));
            return element;
        }
        public void LoadFromXml(XElement element) {
            ComponentName = (string)element.Attribute("ComponentName");
            Name = (string)element.Attribute("Name");
            DataMember = (string)element.Attribute("DataMember");
            XElement source = element.Element("DataSource");
            string typeName = source != null ? (string)source.Attribute("Type") : null;
            DataSource = typeName != null ? Type.GetType(typeName, false) : null;
        }
        static string CreateComponentName(string name) {
            string letters = new string((name ?? "").Where(char.IsLetterOrDigit).ToArray());
            return "dashboardObjectDataSource" + letters;
        }
    }
    /// <summary>The dashboard model: its title, parameters and data sources, kept as the dashboard's XML (&lt;Dashboard&gt;&lt;Title Text=".." Visible=".."/&gt;&lt;DataSources/&gt;&lt;Parameters/&gt;...).</summary>
    public partial class Dashboard : IDisposable {
        XElement other = new XElement("Dashboard");
        public Dashboard() {
            Title = new DashboardTitle();
            Parameters = new DashboardParameterCollection();
            DataSources = new List<IDashboardDataSource>();
        }
        public DashboardTitle Title { get; private set; }
        public DashboardParameterCollection Parameters { get; private set; }
        public List<IDashboardDataSource> DataSources { get; private set; }
        /// <summary>Reads title, parameters and object data sources; other elements are kept as they are and written back by SaveToXDocument.</summary>
        public void LoadFromXDocument(XDocument document) {
            XElement root = document.Root;
            if(root == null || root.Name.LocalName != "Dashboard") throw new FormatException("The XML is not a dashboard: its root is not <Dashboard>.");
            other = new XElement(root);
            XElement title = other.Element("Title");
            Title = new DashboardTitle();
            if(title != null) {
                Title.Text = (string)title.Attribute("Text");
                Title.Visible = (bool?)title.Attribute("Visible") ?? true;
                title.Remove();
            }
            Parameters.Clear();
            XElement parameters = other.Element("Parameters");
            if(parameters != null) {
                foreach(XElement parameter in parameters.Elements("Parameter")) Parameters.Add(new DashboardParameter());
            }
            DataSources.Clear();
            XElement dataSources = other.Element("DataSources");
            if(dataSources != null) {
                foreach(XElement source in dataSources.Elements("ObjectDataSource")) {
                    var dataSource = new DashboardObjectDataSource();
                    dataSource.LoadFromXml(source);
                    DataSources.Add(dataSource);
                }
                foreach(XElement source in dataSources.Elements("SqlDataSource")) {
                    XElement connection = source.Element("Connection");
                    var dataSource = new DashboardSqlDataSource((string)source.Attribute("Name"), connection != null ? (string)connection.Attribute("Name") : null) { ComponentName = (string)source.Attribute("ComponentName") };
                    if(connection != null) dataSource.Connection.StoreConnectionNameOnly = (bool?)connection.Attribute("FromAppConfig") ?? false;
                    DataSources.Add(dataSource);
                }
                dataSources.Elements("ObjectDataSource").Remove();
                dataSources.Elements("SqlDataSource").Remove();
            }
        }
        public XDocument SaveToXDocument() {
            var root = new XElement(other);
            var title = new XElement("Title", new XAttribute("Visible", Title.Visible));
            if(Title.Text != null) title.Add(new XAttribute("Text", Title.Text));
            root.AddFirst(title);
            XElement dataSources = root.Element("DataSources");
            if(dataSources == null && DataSources.Count > 0) root.Add(dataSources = new XElement("DataSources"));
            foreach(IDashboardDataSource dataSource in DataSources) {
                var objectSource = dataSource as DashboardObjectDataSource;
                var sqlSource = dataSource as DashboardSqlDataSource;
                if(objectSource != null) dataSources.Add(objectSource.SaveToXml());
                else if(sqlSource != null) dataSources.Add(new XElement("SqlDataSource", new XAttribute("ComponentName", sqlSource.ComponentName ?? ""), new XAttribute("Name", sqlSource.Name ?? ""),
                    new XElement("Connection", new XAttribute("Name", sqlSource.Connection.Name ?? ""), new XAttribute("FromAppConfig", sqlSource.Connection.StoreConnectionNameOnly))));
            }
            return new XDocument(root);
        }
        public void LoadFromXml(Stream stream) { LoadFromXDocument(XDocument.Load(stream)); }
        public void LoadFromXml(string fileName) { LoadFromXDocument(XDocument.Load(fileName)); }
        public void SaveToXml(Stream stream) { SaveToXDocument().Save(stream); }
        public void SaveToXml(string fileName) { SaveToXDocument().Save(fileName); }
        public void Dispose() { }
    }
}

namespace DevExpress.DataAccess {
    /// <summary>How a document's data sources are loaded: as they are, or after the user (or a safe default) decides.</summary>
    public enum DocumentLoadingBehavior { Prompt, LoadAsIs, LoadSafely }
}

namespace DevExpress.DataAccess.Sql {
    /// <summary>A named database connection; StoreConnectionNameOnly keeps only the name (the parameters come from the application's configuration).</summary>
    public class SqlDataConnection {
        public string Name { get; set; }
        public bool StoreConnectionNameOnly { get; set; }
    }
}

namespace DevExpress.DataAccess.Native.Dashboard {
    /// <summary>A fill service of object data sources: GetData gives a source's rows; AllowObjectSpaceDisposing lets it drop what it read from after each fill, Refresh drops it at once.</summary>
    public abstract class DashboardObjectDataSourceFillServiceBase : DevExpress.DashboardCommon.IObjectDataSourceCustomFillService {
        protected DashboardObjectDataSourceFillServiceBase() { AllowObjectSpaceDisposing = true; }
        public bool AllowObjectSpaceDisposing { get; set; }
        public abstract System.Collections.IList GetData(DevExpress.DashboardCommon.DashboardObjectDataSource dataSource);
        public abstract void Refresh();
    }
}
