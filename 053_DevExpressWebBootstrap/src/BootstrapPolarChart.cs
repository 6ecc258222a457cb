/*
 * Configures a server-side polar chart control and turns its options into JSON for the client
 * object named by GetClientObjectClassName. Along with its scalar settings, it owns two axis
 * objects that are created with the control and never replaced, plus common axis settings exposed
 * through SettingsCommonAxisInternal. GetStateManagedObjects adds both axes and the common axis
 * settings to the base state objects, so their nested settings take part in state tracking.
 * CollectCustomProperties adds the customized CSS classes of the strip and constant-line
 * collections to the base cssClasses entry, but only for collections that have items.
 */
using System.Web.UI;
using System.ComponentModel;
using System.ComponentModel.DataAnnotations;
using System;
using DevExpress.Utils.Design;
using DevExpress.Utils;
using DevExpress.Web.Bootstrap;
using DevExpress.Web;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using System.Drawing;
using System.Collections.Generic;
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// Registers the control with the toolbox and designer, and names the license provider that
	/// goes with the ValidateLicense call in the constructor.
	/// </summary>
	[
	ToolboxTabName("DX.18.1: Bootstrap Controls"),
	ToolboxBitmap(typeof(DralaBexBitmapAccess), "Bitmaps256.BootstrapPolarChart.bmp"),
	DXClientDocumentationProviderWeb("BootstrapPolarChart")
	]
	[Designer("DevExpress.Web.Bootstrap.Design.BootstrapPolarChartDesigner, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a")]
	[LicenseProvider(typeof(Internal.BootstrapLicenseProvider))]
	[DXWebToolboxItem(true)]
	public class BootstrapPolarChart : BootstrapCoordinateSystemChart {
		/// <summary>
		/// The three constants build the icon resource name at compile time, giving
		/// "DevExpress.Web.Bootstrap.DesignTimeImages.BootstrapPolarChartDesignTimeIcon.png".
		/// </summary>
		internal const string DesignTimeImagesResourcePath = "DevExpress.Web.Bootstrap.DesignTimeImages.";
		internal const string DesignTimeIconName = "BootstrapPolarChart" + "DesignTimeIcon";
		internal const string DesignTimeIconFullName = BootstrapPolarChart.DesignTimeImagesResourcePath + BootstrapPolarChart.DesignTimeIconName + ".png";


		/// <summary>
		/// Uses the general ChartResolveLabelOverlapping enum, not the pie-specific one.
		/// </summary>
		internal const ChartResolveLabelOverlapping DefaultResolveLabelOverlapping = ChartResolveLabelOverlapping.None;
		/// <summary>
		/// Each control instance creates its own axis objects once. ArgumentAxis and ValueAxis
		/// return these same instances, and GetStateManagedObjects registers them for state
		/// tracking.
		/// </summary>
		BootstrapPolarChartValueAxis valueAxis = new BootstrapPolarChartValueAxis();
		BootstrapPolarChartArgumentAxis argumentAxis = new BootstrapPolarChartArgumentAxis();
		/// <summary>
		/// Checks the license each time a control is constructed, after the base constructor has
		/// run.
		/// </summary>
		public BootstrapPolarChart()
			: base() {
			LicenseUtils.ValidateLicense(typeof(BootstrapPolarChart));
		}
		/// <summary>
		/// Gives the base class this concrete type for its license handling.
		/// </summary>
		protected override Type GetLicenseType() {
			return typeof(BootstrapPolarChart);
		}

		/// <summary>
		/// Stored under the key "UseSpiderWeb", with false as the default in both accessors.
		/// </summary>
		[Description("Indicates whether to display a \"spider web\".")]
		[DefaultValue(false)]
		[JsonBasicProperty]
		[Category("Appearance")]
		[AutoFormatDisable]
		public bool UseSpiderWeb {
			get { return GetBoolProperty("UseSpiderWeb", false); }
			set { SetBoolProperty("UseSpiderWeb", false, value); }
		}

		/// <summary>
		/// Has no setter: markup and the designer fill the existing instance as inner-property
		/// content instead of assigning a new one.
		/// </summary>
		[Description("Specifies argument axis options for the Polar Chart control.")]
		[JsonBasicProperty]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[Category("Misc")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[MergableProperty(false)]
		[AutoFormatEnable]
		public BootstrapPolarChartArgumentAxis ArgumentAxis { get { return argumentAxis; } }

		/// <summary>
		/// Same pattern as ArgumentAxis: one fixed instance that is filled in place and serialized
		/// by its property name.
		/// </summary>
		[Description("Specifies value axis options for the Polar Chart control.")]
		[JsonBasicProperty]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[Category("Misc")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[MergableProperty(false)]
		[AutoFormatEnable]
		public BootstrapPolarChartValueAxis ValueAxis { get { return valueAxis; } }

		/// <summary>
		/// Serialized as "series". The cast expects the base collection to be the
		/// BootstrapPolarChartSeriesCollection built by CreateSeriesCollection.
		/// </summary>
		[Category("Misc")]
		[Description("Specifies options for Polar Chart widget series.")]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[MergableProperty(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[JsonBasicProperty("series")]
		[AutoFormatEnable]
		public new BootstrapPolarChartSeriesCollection SeriesCollection { get { return (BootstrapPolarChartSeriesCollection)base.SeriesCollection; } }

		/// <summary>
		/// Read and written through the enum helpers, with DefaultResolveLabelOverlapping passed to
		/// both.
		/// </summary>
		[Description("Specifies how the chart must behave when series point labels overlap.")]
		[JsonBasicProperty]
		[DefaultValue(ChartResolveLabelOverlapping.None)]
		[Category("Appearance")]
		[AutoFormatDisable]
		public ChartResolveLabelOverlapping ResolveLabelOverlapping {
			get { return (ChartResolveLabelOverlapping)GetEnumProperty("ResolveLabelOverlapping", DefaultResolveLabelOverlapping); }
			set { SetEnumProperty("ResolveLabelOverlapping", DefaultResolveLabelOverlapping, value); }
		}

		/// <summary>
		/// Serialized as "commonSeriesSettings". The cast expects the object built by
		/// CreateSettingsCommonSeries.
		/// </summary>
		[Description("Provides access to settings applied to all series displayed by the Polar Chart control.")]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[Category("Settings")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[JsonBasicProperty("commonSeriesSettings")]
		[AutoFormatEnable]
		public new BootstrapPolarChartCommonSeries SettingsCommonSeries { get { return (BootstrapPolarChartCommonSeries)base.SettingsCommonSeries; } }
		
		/// <summary>
		/// Hides the base member of the same name and returns SettingsCommonAxisInternal,
		/// serialized as "commonAxisSettings".
		/// </summary>
		[JsonBasicProperty("commonAxisSettings")]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[Category("Settings")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[Description("Contains settings related to charts axis.")]
		[AutoFormatEnable]
		public new BootstrapChartCommonAxisSettings SettingsCommonAxis { get { return SettingsCommonAxisInternal; } }

		/// <summary>
		/// Supplies a BootstrapPolarChartAxisSettingsBase, returned under the base type
		/// BootstrapChartCommonAxisSettings.
		/// </summary>
		protected override BootstrapChartCommonAxisSettings CreateSettingsCommonAxis() {
			return new BootstrapPolarChartAxisSettingsBase();
		}


		/// <summary>
		/// The cast expects the base object to be the BootstrapPolarChartCssClasses built by
		/// GetCssClasses.
		/// </summary>
		[Description("Provides access to CSS classes applied to visual elements of the Polar Chart control.")]
		[Category("Appearance")]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[AutoFormatEnable]
		public new BootstrapPolarChartCssClasses CssClasses {
			get { return (BootstrapPolarChartCssClasses)base.CssClasses; }
		}

		/// <summary>
		/// Creates the polar CSS class container bound to this control.
		/// </summary>
		protected override BootstrapUIWidgetCssClasses GetCssClasses() {
			return new BootstrapPolarChartCssClasses(this);
		}
		/// <summary>
		/// Each entry is added only when its collection has at least one item. For example, a chart
		/// with two value-axis strips and nothing else gets only valueAxisStripCollection.
		/// GetCustomizedCssClasses is passed as a delegate, so the classes are gathered when the
		/// entry is evaluated. As with the pie chart, Find returns null if the base added no
		/// cssClasses entry.
		/// </summary>
		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			JsonPropertyInfo cssclassesProp = jsonPropertiesInfo.Find(p => p.Name == "cssClasses");
			if (this.ArgumentAxis.StripCollection.Count > 0)
				cssclassesProp.NestedProperties.PropertiesInfo.Add(new JsonPropertyInfo("argumentAxisStripCollection", this.ArgumentAxis.StripCollection.GetCustomizedCssClasses));
			if (this.ArgumentAxis.ConstantLineCollection.Count > 0)
				cssclassesProp.NestedProperties.PropertiesInfo.Add(new JsonPropertyInfo("argumentAxisConstantLineCollection", this.ArgumentAxis.ConstantLineCollection.GetCustomizedCssClasses));
			if (this.ValueAxis.StripCollection.Count > 0)
				cssclassesProp.NestedProperties.PropertiesInfo.Add(new JsonPropertyInfo("valueAxisStripCollection", this.ValueAxis.StripCollection.GetCustomizedCssClasses));
			if (this.ValueAxis.ConstantLineCollection.Count > 0)
				cssclassesProp.NestedProperties.PropertiesInfo.Add(new JsonPropertyInfo("valueAxisConstantLineCollection", this.ValueAxis.ConstantLineCollection.GetCustomizedCssClasses));
		}
		/// <summary>
		/// Client-side class name used for the polar chart widget.
		/// </summary>
		protected override string GetClientObjectClassName() {
			return "dx.BootstrapClientPolarChart";
		}
		/// <summary>
		/// Adds both axes and the common axis settings to the base state-managed objects, so
		/// changes to those nested objects are tracked together with the control's own state.
		/// </summary>
		protected override System.Web.UI.IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), this.ArgumentAxis, this.ValueAxis, this.SettingsCommonAxis);
		}
		/// <summary>
		/// Factory overrides that return polar-specific objects bound to this control through their
		/// constructor argument.
		/// </summary>
		protected override BootstrapChartSeriesCollectionBase CreateSeriesCollection() {
			return new BootstrapPolarChartSeriesCollection(this);
		}
		protected override BootstrapChartCommonSeriesBase CreateSettingsCommonSeries() {
			return new BootstrapPolarChartCommonSeries(this);
		}
	}
}
