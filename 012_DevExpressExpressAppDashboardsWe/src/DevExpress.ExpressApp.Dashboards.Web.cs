/*
 * Supplies the web dashboard with data sources and localized strings. DataSourceStorage is filled
 * once in its constructor with one object data source per type from
 * DashboardsVisibleTypesProvider. It hands out each one as XML, keyed by the type's full name.
 * WebDashboardControlLocalizer reads DashboardWebStringId strings through a XAF resource manager.
 * Its Setup loads those strings from the application model, makes the instance the Active
 * localizer and installs WebDashboardControlLocalizerProvider, which returns that Active instance
 * to the dashboard controls.
 */
using System;
using System.Collections.Generic;
using System.Text;
using DevExpress.DashboardWeb;
using System.Xml.Linq;
using DevExpress.DashboardWeb.Localization;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Web;
using DevExpress.ExpressApp.Web.Editors.ASPx;
using DevExpress.Persistent.Base;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.SystemModule;
using DevExpress.ExpressApp.Utils;
using DevExpress.ExpressApp.Actions;
using DevExpress.DashboardCommon;
using DevExpress.Web;
using DevExpress.Web.Localization;
using DevExpress.ExpressApp.Web.Controls;
using DevExpress.Utils.Localization;
using DevExpress.Utils.Localization.Internal;
using DevExpress.ExpressApp.Localization;
using System.Xml;
using System.Resources;
using System.ComponentModel;
namespace DevExpress.ExpressApp.Dashboards.Web {
	public class DataSourceStorage : IDataSourceStorage {
		/// <summary>
		/// Keyed by Type.FullName; each value is a serialized object data source whose Name is the
		/// type's caption.
		/// </summary>
		private Dictionary<string, XDocument> dataSources = new Dictionary<string, XDocument>();
		public DataSourceStorage() {
			Dictionary<Type, string> typesCaptions = DashboardsVisibleTypesProvider.GetTypesCaptions();
			foreach (Type objectType in typesCaptions.Keys) {
				DashboardObjectDataSource objectDataSource = new DashboardObjectDataSource();
				objectDataSource.DataSource = objectType;
				string caption = typesCaptions[objectType];
				objectDataSource.Name = caption;
				// Dictionary.Add throws ArgumentException if two types share a FullName, so
				// construction fails at that point.
				dataSources.Add(objectType.FullName, new XDocument(objectDataSource.SaveToXml()));
			}
		}
		public IEnumerable<string> GetDataSourcesID() {
			return dataSources.Keys;
		}
		public XDocument GetDataSource(string dataSourceID) {
			// An ID not returned by GetDataSourcesID makes the indexer throw KeyNotFoundException.
			return dataSources[dataSourceID];
		}
	};
	[DisplayName("WebDashboardDesigner Control")]
	public class WebDashboardControlLocalizer : DashboardWebResLocalizer, IXmlResourceLocalizer, IXafResourceLocalizer, IXafResourceManagerParametersProvider {
		ControlXmlResourcesLocalizerLogic<DashboardWebStringId> logic;
		IXafResourceManagerParameters xafResourceManagerParameters;
		public WebDashboardControlLocalizer() {
			logic = new ControlXmlResourcesLocalizerLogic<DashboardWebStringId>(this);
		}
		private string GetStringName(DashboardWebStringId id) {
			// Resource keys are the enum member name after a fixed prefix; a member X maps to
			// "DashboardWebStringId.X", the same prefix given to XafResourceManagerParameters
			// below.
			return "DashboardWebStringId." + id.ToString();
		}
		private ResourceManager Manager { get { return logic.Manager; } }
		public override string GetLocalizedString(DashboardWebStringId id) {
			return Manager.GetString(GetStringName(id));
		}
		public static WebDashboardControlLocalizer Active {
			// Backed by a ValueManager slot under a fixed key rather than a static field; the
			// provider's GetActiveLocalizerCore reads this value.
			get { return ValueManager.GetValueManager<WebDashboardControlLocalizer>("WebDashboardControlLocalizer_WebDashboardControlLocalizer").Value; }
			set { ValueManager.GetValueManager<WebDashboardControlLocalizer>("WebDashboardControlLocalizer_WebDashboardControlLocalizer").Value = value; }
		}
		public void Setup(IModelApplication applicationNode) {
			logic.Setup(applicationNode);
			// The provider is installed only when this instance isn't already active, and Active
			// is set afterwards, so once Setup returns the provider resolves to this instance.
			if (XtraLocalizer<DashboardWebStringId>.Active != this) {
				XtraLocalizer<DashboardWebStringId>.SetActiveLocalizerProvider(new WebDashboardControlLocalizerProvider());
			}
			Active = this;
		}
		public void Reset() {
			logic.Reset();
		}
		public XmlDocument GetXmlResources() {
			return logic.GetXmlResources();
		}
		public IXafResourceManagerParameters XafResourceManagerParameters {
			get {
				if (xafResourceManagerParameters == null) {
					// Created on first access and cached; its prefix must match GetStringName or
					// lookups miss.
					xafResourceManagerParameters = new XafResourceManagerParameters("DevExpress.Dashboard", "DashboardWebStringId.", this);
				}
				return xafResourceManagerParameters;
			}
		}
	}
	public class WebDashboardControlLocalizerProvider : ASPxActiveLocalizerProvider<DashboardWebStringId> {
		public WebDashboardControlLocalizerProvider() : base(null) {
		}
		protected override XtraLocalizer<DashboardWebStringId> GetActiveLocalizerCore() {
			return WebDashboardControlLocalizer.Active;
		}
		/// <summary>
		/// Assignments made through the provider are not stored; the active localizer changes only
		/// through WebDashboardControlLocalizer.Active.
		/// </summary>
		protected override void SetActiveLocalizerCore(XtraLocalizer<DashboardWebStringId> localizer) {
		}
	}
}
