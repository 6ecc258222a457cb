/*
 * Adds settings for value-axis binding, pane placement and data aggregation to coordinate-system
 * chart series. These settings are kept in step when a series is copied and when view state is
 * tracked.
 */
namespace DevExpress.Web.Bootstrap {
	using System.ComponentModel;
	using DevExpress.Web;
	using DevExpress.Web.Bootstrap.Internal;
	using DevExpress.Web.Design;
	using DevExpress.Web.Internal;
	using System.Web.UI;
	using DevExpress.Utils.Serializing;
	using DevExpress.Utils.Serializing.Helpers;
	using DevExpress.Data;
	using DevExpress.Web.Bootstrap.Utils;

	public abstract class BootstrapChartSeriesBase : BootstrapCoordinateSystemChartSeries {
		BootstrapChartAggregationSettings aggregationSettings;
		public BootstrapChartSeriesBase()
			: base() {
		}
		public BootstrapChartSeriesBase(IDataSourceViewSchemaAccessor owner)
			: base(owner) {
		}
		[
		Category("Settings"),
		AutoFormatEnable,
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		JsonBasicProperty,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Description("")
		]
		public BootstrapChartAggregationSettings Aggregation {
			// Created lazily with this series as owner, so the getter never returns null.
			get {
				if(aggregationSettings == null)
					aggregationSettings = new BootstrapChartAggregationSettings(this);
				return aggregationSettings;
			}
		}
		[
		JsonBasicProperty,
		DefaultValue(""),
		DescriptionAttribute("Binds the series to a value axis."),
		Category("Settings"),
		NotifyParentProperty(true),
		AutoFormatDisable,
		Localizable(false)
		]
		public string Axis {
			get { return GetStringProperty("Axis", ""); }
			set { SetStringProperty("Axis", "", value); }
		}
		[JsonBasicProperty,
		DefaultValue(""),
		NotifyParentProperty(true),
		AutoFormatDisable,
		Category("Settings"),
		Description("Gets or sets the pane which should display the current series."),
		Localizable(false)
		]
		public string Pane {
			get { return GetStringProperty("Pane", ""); }
			set { SetStringProperty("Pane", "", value); }
		}
		/// <summary>
		/// Copies Axis and Pane, and assigns aggregation into this series' own settings object so
		/// the two series never share one instance; sources of other types get only the base copy.
		/// </summary>
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			BootstrapChartSeriesBase series = source as BootstrapChartSeriesBase;
			if(series != null) {
				Axis = series.Axis;
				Pane = series.Pane;
				Aggregation.Assign(series.Aggregation);
			}
		}
		/// <summary>
		/// Prepends the aggregation settings to the base list so their view state is tracked, saved
		/// and loaded with the series; reading Aggregation here creates it if needed.
		/// </summary>
		protected override IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(new IStateManager[] { Aggregation }, base.GetStateManagedObjects());
		}
	}
}
