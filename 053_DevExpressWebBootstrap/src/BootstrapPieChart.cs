/*
 * Configures a server-side pie or doughnut chart control and turns its settings into the JSON
 * options of the client object named by GetClientObjectClassName. Each scalar setting is read and
 * written through the base class's keyed Get/Set helpers, and the getter and setter pass the same
 * default constant declared at the top of the class. The series collection and common-series
 * settings come from the factory overrides at the end and are re-exposed with narrower types by
 * the new properties. CollectCustomProperties runs after the base collection so it can add the
 * legend-marker class to the cssClasses entry the base produced.
 */
using System.Web.UI;
using System.ComponentModel;
using System.ComponentModel.DataAnnotations;
using System;
using System.Collections.Generic;
using System.Drawing;
using DevExpress.Utils.Design;
using DevExpress.Utils;
using DevExpress.Web.Bootstrap;
using DevExpress.Web;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using System.Web.UI.WebControls;
using DevExpress.Data.Utils;

namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// Registers the control with the toolbox and designer, and names the license provider that
	/// goes with the ValidateLicense call in the constructor.
	/// </summary>
	[
	ToolboxTabName("DX.18.1: Bootstrap Controls"),
	ToolboxBitmap(typeof(DralaBexBitmapAccess), "Bitmaps256.BootstrapPieChart.bmp"),
	DXClientDocumentationProviderWeb("BootstrapPieChart")
	]
	[Designer("DevExpress.Web.Bootstrap.Design.BootstrapPieChartDesigner, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a")]
	[LicenseProvider(typeof(Internal.BootstrapLicenseProvider))]
	[DXWebToolboxItem(true)]
	public class BootstrapPieChart : BootstrapChartBase {
		/// <summary>
		/// The three constants build the design-time icon resource name at compile time: prefix,
		/// then icon name, then extension, giving
		/// "DevExpress.Web.Bootstrap.DesignTimeImages.BootstrapPieChartDesignTimeIcon.png".
		/// </summary>
		internal const string DesignTimeImagesResourcePath = "DevExpress.Web.Bootstrap.DesignTimeImages.";
		internal const string DesignTimeIconName = "BootstrapPieChart" + "DesignTimeIcon";
		internal const string DesignTimeIconFullName = BootstrapPieChart.DesignTimeImagesResourcePath + BootstrapPieChart.DesignTimeIconName + ".png";

		/// <summary>
		/// These defaults match the DefaultValue attributes on the properties (1 for Diameter, 0.5
		/// for InnerRadius), so the designer and the property helpers agree on what counts as
		/// unchanged.
		/// </summary>
		internal static readonly decimal DefaultMaxDiameter = 1M;
		/// <summary>
		/// Declared as int and widened to decimal when StartAngle passes it to the decimal helpers.
		/// </summary>
		internal const int DefaultStartAngle = 0;
		internal static readonly decimal DefaultInnerRadius = 0.5M;
		internal const PieChartType DefaultType = PieChartType.Pie;
		internal const PieChartSegmentsDirection DefaultSegmentsDirection = PieChartSegmentsDirection.Clockwise;
		internal const PieChartResolveLabelOverlapping DefaultResolveLabelOverlapping = PieChartResolveLabelOverlapping.None;
		/// <summary>
		/// Checks the license each time a control is constructed, after the base constructor has
		/// run.
		/// </summary>
		public BootstrapPieChart()
			: base() {
			LicenseUtils.ValidateLicense(typeof(BootstrapPieChart));
		}
		/// <summary>
		/// Gives the base class this concrete type for its license handling.
		/// </summary>
		protected override Type GetLicenseType() {
			return typeof(BootstrapPieChart);
		}

		/// <summary>
		/// Re-exposes the base CssClasses with a narrower static type; the cast expects the base
		/// object to be a BootstrapChartCssClassesBase.
		/// </summary>
		[Category("Appearance")]
		[Description("Provides access to CSS classes applied to visual elements of the Pie Chart control.")]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[AutoFormatEnable]
		public new BootstrapChartCssClassesBase CssClasses { get { return (BootstrapChartCssClassesBase)base.CssClasses; } }

		/// <summary>
		/// Stored under the key "Diameter". The Range attribute declares 0 to 1 as the valid span.
		/// </summary>
		[DefaultValue(typeof(decimal), "1")]
		[Description("Specifies the ratio of the Pie Chart diameter to the smallest widget's side length.")]
		[Category("Appearance")]
		[Range(typeof(decimal), "0", "1")]
		[JsonBasicProperty]
		[AutoFormatDisable]
		public decimal Diameter {
			get { return GetDecimalProperty("Diameter", DefaultMaxDiameter); }
			set { SetDecimalProperty("Diameter", DefaultMaxDiameter, value); }
		}

		/// <summary>
		/// For example, 0.5 in a doughnut series makes the hole half of the outer radius. The Range
		/// attribute declares 0 to 1.
		/// </summary>
		[Description("Specifies the fraction of the inner radius relative to the total radius in the series of the \"doughnut\" type. The value should be between 0 and 1.")]
		[DefaultValue(typeof(decimal), "0.5")]
		[JsonBasicProperty]
		[Range(typeof(decimal), "0", "1")]
		[Category("Appearance")]
		[AutoFormatDisable]
		public decimal InnerRadius {
			get { return GetDecimalProperty("InnerRadius", DefaultInnerRadius); }
			set { SetDecimalProperty("InnerRadius", DefaultInnerRadius, value); }
		}

		/// <summary>
		/// Decimal, so fractional degrees can be given; the default 0 comes from the int constant
		/// DefaultStartAngle.
		/// </summary>
		[Description("Specifies the angle in arc degrees from which the first segment of a pie chart should start.")]
		[DefaultValue(typeof(decimal), "0")]
		[JsonBasicProperty]
		[Category("Appearance")]
		[AutoFormatDisable]
		public decimal StartAngle {
			get { return GetDecimalProperty("StartAngle", DefaultStartAngle); }
			set { SetDecimalProperty("StartAngle", DefaultStartAngle, value); }
		}
		/// <summary>
		/// This property has no JsonBasicProperty attribute. Its value reaches the client only
		/// through the legendMarkers entry that CollectCustomProperties adds. The default is the
		/// empty string.
		/// </summary>
		[DefaultValue("")]
		[Localizable(false)]
		[Description("Provides access to CSS classes applied to legend markers of the Pie Chart control.")]
		[Category("Appearance")]
		[NotifyParentProperty(true)]
		[AutoFormatEnable]
		public virtual string LegendMarkerCssClass {
			get { return GetStringProperty("LegendMarkerCssClass", ""); }
			set { SetStringProperty("LegendMarkerCssClass", "", value); }
		}

		/// <summary>
		/// Uses the enum helpers, whereas SegmentsDirection and Type use the object helpers. In
		/// each case the getter and setter pass the same default.
		/// </summary>
		[Description("Specifies options for displaying the overlapping labels.")]
		[DefaultValue(PieChartResolveLabelOverlapping.None)]
		[JsonBasicProperty]
		[Category("Appearance")]
		[AutoFormatDisable]
		public PieChartResolveLabelOverlapping ResolveLabelOverlapping {
			get { return (PieChartResolveLabelOverlapping)GetEnumProperty("ResolveLabelOverlapping", DefaultResolveLabelOverlapping); }
			set { SetEnumProperty("ResolveLabelOverlapping", DefaultResolveLabelOverlapping, value); }
		}

		[Description("Specifies the direction that the pie chart segments will occupy.")]
		[DefaultValue(PieChartSegmentsDirection.Clockwise)]
		[JsonBasicProperty]
		[Category("Layout")]
		[AutoFormatDisable]
		public PieChartSegmentsDirection SegmentsDirection {
			get { return (PieChartSegmentsDirection)GetObjectProperty("SegmentsDirection", DefaultSegmentsDirection); }
			set { SetObjectProperty("SegmentsDirection", DefaultSegmentsDirection, value); }
		}

		/// <summary>
		/// Serialized under the client key "series". The cast expects the base collection to be the
		/// BootstrapPieChartSeriesCollection built by CreateSeriesCollection.
		/// </summary>
		[Category("Misc")]
		[Description("Specifies options for the series of the Pie Chart widget.")]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[MergableProperty(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[JsonBasicProperty("series")]
		[AutoFormatEnable]
		public new BootstrapPieChartSeriesCollection SeriesCollection { get { return (BootstrapPieChartSeriesCollection)base.SeriesCollection; } }
		[DefaultValue(PieChartType.Pie)]
		[JsonBasicProperty]
		[Category("Settings")]
		[Description("Specifies the type of the pie chart series.")]
		[AutoFormatDisable]
		public PieChartType Type {
			get { return (PieChartType)GetObjectProperty("Type", DefaultType); }
			set { SetObjectProperty("Type", DefaultType, value); }
		}
		/// <summary>
		/// Serialized as "commonSeriesSettings". The cast expects the object built by
		/// CreateSettingsCommonSeries.
		/// </summary>
		[Description("Provides access to settings applied to all series displayed by the Pie Chart control.")]
		[Category("Settings")]
		[JsonBasicProperty("commonSeriesSettings")]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[AutoFormatEnable]
		public new BootstrapPieChartCommonSeries SettingsCommonSeries { get { return (BootstrapPieChartCommonSeries)base.SettingsCommonSeries; } }

		/// <summary>
		/// Adds legendMarkers to the nested properties of the cssClasses entry. Find returns null
		/// when no such entry exists, so this needs the base call to have added it first. The
		/// lambda delays reading LegendMarkerCssClass until the entry is evaluated, and
		/// string.Empty is given as its default value.
		/// </summary>
		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			JsonPropertyInfo cssclassesProp = jsonPropertiesInfo.Find(p => p.Name == "cssClasses");
			cssclassesProp.NestedProperties.PropertiesInfo.Add(new JsonPropertyInfo("legendMarkers", () => LegendMarkerCssClass, string.Empty));
		}

		/// <summary>
		/// Client-side class name used for the pie chart widget.
		/// </summary>
		protected override string GetClientObjectClassName() {
			return "dx.BootstrapClientPieChart";
		}
		/// <summary>
		/// Factory overrides that return pie-specific objects bound to this control through their
		/// constructor argument.
		/// </summary>
		protected override BootstrapChartSeriesCollectionBase CreateSeriesCollection() {
			return new BootstrapPieChartSeriesCollection(this);
		}
		protected override BootstrapChartCommonSeriesBase CreateSettingsCommonSeries() {
			return new BootstrapPieChartCommonSeries(this);
		}
	}
}
