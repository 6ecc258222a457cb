/*
 * Describes a pie-chart series configured through keyed, defaulted properties: argument type,
 * value field, minimal segment size and a nested small-values grouping object. Assign copies these
 * after the base class copies its part. The grouping object is created lazily and added to the
 * base's state-managed objects so its state is tracked with the series.
 */
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using System.ComponentModel;
using System.Web.UI;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapPieChartSeries : BootstrapChartCommonSeriesBase {
		/// <summary>
		/// The new constants hide same-named base members, so the attributes and accessors below
		/// use these defaults.
		/// </summary>
		internal new const string DefaultValueField = "val";
		internal new const ChartDataType DefaultArgumentType = ChartDataType.Auto;
		internal const decimal DefaultMinSegmentSize = 0;
		BootstrapPieChartSmallValuesGroupingSettings smallValuesGrouping;

		public BootstrapPieChartSeries() : base() { }
		public BootstrapPieChartSeries(IDataSourceViewSchemaAccessor owner) : base(owner) { }

		#region design
		[
		AutoFormatDisable,
		NotifyParentProperty(true),
		DefaultValue(DefaultArgumentType),
		Category("Misc"),
		Localizable(false),
		Description("Specifies the required type for series arguments."),
		JsonBasicProperty
		]
		public ChartDataType ArgumentType {
			// ArgumentType is stored through the object helpers and cast back to ChartDataType on
			// read.
			get { return (ChartDataType)GetObjectProperty("ArgumentType", DefaultArgumentType); }
			set { SetObjectProperty("ArgumentType", DefaultArgumentType, value); }
		}
		#endregion
		#region design
		[
		AutoFormatDisable,
		NotifyParentProperty(true),
		TypeConverter(typeof(System.Web.UI.Design.DataSourceViewSchemaConverter)),
		DefaultValue(DefaultValueField),
		Category("Data"),
		Localizable(false),
		Description("Specifies the data source field that provides values for series points."),
		JsonBasicProperty
		]
		public string ValueField {
			get { return GetStringProperty("ValueField", DefaultValueField); }
			set { SetStringProperty("ValueField", DefaultValueField, value); }
		}
		#endregion
		#region design
		[
		AutoFormatEnable,
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Layout"),
		Description("Specifies chart segment grouping options."),
		JsonBasicProperty
		]
		public BootstrapPieChartSmallValuesGroupingSettings SmallValuesGrouping {
			get {
				// The object is created on first read with this series as owner. Assign and
				// GetStateManagedObjects read the property and so create it.
				if(smallValuesGrouping == null)
					smallValuesGrouping = new BootstrapPieChartSmallValuesGroupingSettings(this);
				return smallValuesGrouping;
			}
		}
		#endregion
		#region design
		/// <summary>
		/// C# does not allow decimal constants as attribute arguments, so the default is given as a
		/// type plus the string "0" instead of DefaultMinSegmentSize.
		/// </summary>
		[
		NotifyParentProperty(true),
		DefaultValue(typeof(decimal), "0"),
		Category("Settings"),
		AutoFormatDisable,
		Description("Specifies a minimal size of a displayed pie segment."),
		JsonBasicProperty
		]
		public decimal MinSegmentSize {
			get { return GetDecimalProperty("MinSegmentSize", DefaultMinSegmentSize); }
			set {
				// The decimal is converted to double only for the negative check, and the original
				// decimal is what gets stored. For example, 0.5m passes the check as 0.5.
				CommonUtils.CheckNegativeValue((double)value, "MinSegmentSize");
				SetDecimalProperty("MinSegmentSize", DefaultMinSegmentSize, value);
			}
		}
		#endregion
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			// A source of another type keeps only what base.Assign copied. The grouping settings
			// are copied into this series' own instance by its Assign.
			BootstrapPieChartSeries sourceSeries = source as BootstrapPieChartSeries;
			if(sourceSeries != null) {
				ArgumentType = sourceSeries.ArgumentType;
				MinSegmentSize = sourceSeries.MinSegmentSize;
				SmallValuesGrouping.Assign(sourceSeries.SmallValuesGrouping);
				ValueField = sourceSeries.ValueField;
			}
		}
		protected override IStateManager[] GetStateManagedObjects() {
			// The grouping object is added after the base's state objects.
			return ViewStateUtils.GetMergedStateManagedObjects(
				base.GetStateManagedObjects(), SmallValuesGrouping);
		}
	}
}
