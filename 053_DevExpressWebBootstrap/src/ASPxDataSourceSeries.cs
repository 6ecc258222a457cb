/*
 * Defines the series kinds a Bootstrap chart can hold and how each one is copied, persisted and
 * turned into client JSON. Each series keeps its scalar settings in a property bag through
 * Get/Set*Property calls keyed by name, with a default per key. Assign copies settings from
 * another series, and CollectCustomProperties appends JSON entries. Each override calls its base
 * first, so a concrete class only adds what is new, such as the "type" entry naming its series
 * kind. Nested settings objects (error bars, point settings) are created on first read and merged
 * into GetStateManagedObjects, so their view state travels with the owning series.
 */
using System.Collections.Generic;
using System.ComponentModel;
using System.Web.UI;
using System.Web.UI.Design;
using System.Web.UI.WebControls;
using DevExpress.Data;
using DevExpress.Web;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// Area series that adds value error bars to the shared area settings and reports itself to the
	/// client as an Area series.
	/// </summary>
	public class BootstrapChartAreaSeries: BootstrapChartAreaSeriesBase, IBootstrapChartUncertaintySeries {
		
		/// <summary>
		/// Stays null until ValueErrorBar is first read, then holds the one settings object owned
		/// by this series.
		/// </summary>
		BootstrapChartValueErrorBarSettings valueErrorBarSettings;
		public BootstrapChartAreaSeries() {
		}
		public BootstrapChartAreaSeries(IDataSourceViewSchemaAccessor owner) : base(owner) {
		}

		/// <summary>
		/// Content serialization and InnerProperty make the designer persist the error bar settings
		/// as a nested markup element rather than as an attribute value.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[AutoFormatEnable]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[JsonBasicProperty]
		[NotifyParentProperty(true)]
		[Category("Settings"), Description("Configures error bars for numeric axes.")]
		public BootstrapChartValueErrorBarSettings ValueErrorBar {
			get {
				// Lazy creation means the getter never returns null, and every caller, including
				// Assign and GetStateManagedObjects, shares this one instance.
				if(valueErrorBarSettings == null)
					valueErrorBarSettings = new BootstrapChartValueErrorBarSettings(this);
				return valueErrorBarSettings;
			}
		}

		/// <summary>
		/// Error bar values are copied into this series' own settings object instead of taking the
		/// source's object. A source that is not an area series of this kind leaves the error bars
		/// untouched after base.Assign.
		/// </summary>
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			var s = source as BootstrapChartAreaSeries;
			if(s != null) {
				this.ValueErrorBar.Assign(s.ValueErrorBar);
			}
		}

		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			// The lambda is read when the JSON is built. It always yields Area, so the type entry
			// does not depend on any stored setting.
			jsonPropertiesInfo.Add(new JsonPropertyInfo("type", () => SeriesType.Area));
		}

		protected override IStateManager[] GetStateManagedObjects() {
			// Reading ValueErrorBar here creates the settings if needed, so their state is
			// tracked, saved and loaded together with the series' own state.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), ValueErrorBar);
		}
	}
	/// <summary>
	/// Shared settings for bar-shaped series: corner radius, minimum bar size, value field, and
	/// optional padding and width.
	/// </summary>
	public abstract class BootstrapChartBarSeriesBase: BootstrapChartSeriesBase {
		internal const int DefaultCornerRadius = 0;
		internal const int DefaultMinBarSize = 0;
		internal const string DefaultValueField = "val";
		/// <summary>
		/// -1 is what BarPadding and BarWidth report when nothing is stored; the JSON reads the
		/// nullable backing values instead, so this number is only shown to .NET callers.
		/// </summary>
		internal const int DefaultBarPadding = -1;
		internal const int DefaultBarWidth = -1;
		internal const bool DefaultIgnoreEmptyPoints = false;

		public BootstrapChartBarSeriesBase() {
		}
		public BootstrapChartBarSeriesBase(IDataSourceViewSchemaAccessor owner) : base(owner) {
		}

		 /// <summary>
		 /// Unlike BarPadding and BarWidth, this property carries JsonBasicProperty, so it is sent
		 /// to the client by the attribute-driven serialization.
		 /// </summary>
		 [DefaultValue(DefaultCornerRadius), NotifyParentProperty(true)]
		 [AutoFormatDisable]
		 [JsonBasicProperty]
		 [Category("Appearance"), Description("Makes bar series look rounded.")]
		public int CornerRadius {
			get { return GetIntProperty("CornerRadius", DefaultCornerRadius); }
			set {
				// Validation runs before the store, so a negative radius is checked before it can
				// reach the property bag; zero is accepted and equals the default.
				CommonUtils.CheckNegativeValue(value, "CornerRadius");
				SetIntProperty("CornerRadius", DefaultCornerRadius, value);
			}
		}
		
		[DefaultValue(DefaultValueField), NotifyParentProperty(true),
		AutoFormatDisable,
		TypeConverter(typeof(DataSourceViewSchemaConverter)),
		Category("Data"), Description("Specifies which data source field provides values for series points."),
		JsonBasicProperty,
		Localizable(false)]
		public string ValueField {
			get { return GetStringProperty("ValueField", DefaultValueField); }
			set { SetStringProperty("ValueField", DefaultValueField, value); }
		}
		
		 [DefaultValue(DefaultMinBarSize), NotifyParentProperty(true)]
		 [JsonBasicProperty]
		 [Category("Settings"), Description("Specifies the minimal possible height (or length if the chart is rotated) of a bar in pixels."),
		 AutoFormatDisable]
		public int MinBarSize {
			get { return GetIntProperty("MinBarSize", DefaultMinBarSize); }
			set {
				// Same non-negative check as CornerRadius, applied before the value is stored.
				CommonUtils.CheckNegativeValue(value, "MinBarSize");
				SetIntProperty("MinBarSize", DefaultMinBarSize, value);
			}
		}
		
		/// <summary>
		/// No JsonBasicProperty here: padding reaches the client only through the explicit
		/// barPadding entry in CollectCustomProperties.
		/// </summary>
		[DefaultValue(DefaultBarPadding),
		NotifyParentProperty(true),
		AutoFormatDisable,
		Category("Settings"), Description("")]
		public int BarPadding {
			get {
				// Example: with nothing stored the getter returns -1; after BarPadding = 5 the
				// backing value is 5 and the getter returns 5.
				return BarPaddingInternal.HasValue ? BarPaddingInternal.Value : DefaultBarPadding;
			}
			set {
				// Any int is stored as-is through the nullable backing property, so once set the
				// value counts as explicitly given.
				BarPaddingInternal = value;
			}
		}
		
		/// <summary>
		/// Like BarPadding, width is serialized only by the explicit barWidth entry and not by
		/// attribute.
		/// </summary>
		[DefaultValue(DefaultBarWidth),
		NotifyParentProperty(true),
		AutoFormatDisable,
		Category("Settings"), Description("")]
		public int BarWidth {
			get {
				return BarWidthInternal.HasValue ? BarWidthInternal.Value : DefaultBarWidth;
			}
			set {
				BarWidthInternal = value;
			}
		}
		
		/// <summary>
		/// Null means "not set"; this is the value that CollectCustomProperties sends and Assign
		/// copies.
		/// </summary>
		internal int? BarPaddingInternal {
			get { return GetObjectProperty<int?>("BarPaddingInternal", null); }
			set { SetObjectProperty("BarPaddingInternal", null, value); }
		}
		internal int? BarWidthInternal {
			get { return GetObjectProperty<int?>("BarWidthInternal", null); }
			set { SetObjectProperty("BarWidthInternal", null, value); }
		}
		/// <summary>
		/// Padding and width are copied through the nullable internal values, so an unset source
		/// value stays unset in the target. After Assign, the target writes no barPadding or
		/// barWidth where the source wrote nothing.
		/// </summary>
		public override void Assign(global::DevExpress.Web.CollectionItem source) {
			base.Assign(source);
			var s = source as BootstrapChartBarSeriesBase;
			if(s != null) {
				// Corner radius and minimum size go through the public setters, so the
				// non-negative check runs again on the copied values.
				this.CornerRadius = s.CornerRadius;
				this.MinBarSize = s.MinBarSize;
				this.ValueField = s.ValueField;
				this.BarPaddingInternal = s.BarPaddingInternal;
				this.BarWidthInternal = s.BarWidthInternal;
			}
		}
		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			// Both entries read the nullable values and pass null as their default, so an unset
			// padding or width stays distinct from the -1 the public getters report.
			jsonPropertiesInfo.Add(new JsonPropertyInfo("barPadding", () => BarPaddingInternal, null));
			jsonPropertiesInfo.Add(new JsonPropertyInfo("barWidth", () => BarWidthInternal, null));
		}
	}
	/// <summary>
	/// Bar series that adds value error bars and reports itself as a Bar series. Full-stacked bars
	/// derive from the bar base, not from this class, so they have no error bars.
	/// </summary>
	public class BootstrapChartBarSeries: BootstrapChartBarSeriesBase, IBootstrapChartUncertaintySeries {
		
		BootstrapChartValueErrorBarSettings valueErrorBarSettings;
		public BootstrapChartBarSeries() {
		}
		public BootstrapChartBarSeries(IDataSourceViewSchemaAccessor owner) : base(owner) {
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[AutoFormatEnable]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[JsonBasicProperty]
		[NotifyParentProperty(true)]
		[Category("Settings"), Description("Configures error bars for numeric axes.")]
		public BootstrapChartValueErrorBarSettings ValueErrorBar {
			get {
				if(valueErrorBarSettings == null)
					valueErrorBarSettings = new BootstrapChartValueErrorBarSettings(this);
				return valueErrorBarSettings;
			}
		}

		public override void Assign(CollectionItem source) {
			base.Assign(source);
			// The cast matches only this class or its subclasses; for any other bar source only
			// the base bar settings are copied.
			var s = source as BootstrapChartBarSeries;
			if(s != null) {
				this.ValueErrorBar.Assign(s.ValueErrorBar);
			}
		}

		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			// Bar is appended after the base entries, the same ordering every concrete series here
			// follows.
			jsonPropertiesInfo.Add(new JsonPropertyInfo("type", () => SeriesType.Bar));
		}

		protected override IStateManager[] GetStateManagedObjects() {
			// Merging the error bar settings into the base list keeps their view state in step
			// with the series.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), ValueErrorBar);
		}
	}

	/// <summary>
	/// Bubble series bound to two data fields: one for point values and one for bubble size. It has
	/// no nested settings, so it keeps the base state-managed objects.
	/// </summary>
	public class BootstrapChartBubbleSeries: BootstrapChartSeriesBase {
		internal const string DefaultValueField = "val";
		/// <summary>
		/// The size field defaults to "size"; only the field name is stored, and reading the data
		/// is left to code that consumes the series.
		/// </summary>
		internal const string DefaultSizeField = "size";

		public BootstrapChartBubbleSeries() {
		}
		public BootstrapChartBubbleSeries(IDataSourceViewSchemaAccessor owner) : base(owner) {
		}

		[DefaultValue(DefaultValueField), NotifyParentProperty(true),
		AutoFormatDisable,
		JsonBasicProperty,
		TypeConverter(typeof(DataSourceViewSchemaConverter)),
		Category("Data"), Description("Specifies which data source field provides values for series points."),
		Localizable(false)]
		public string ValueField {
			get { return GetStringProperty("ValueField", DefaultValueField); }
			set { SetStringProperty("ValueField", DefaultValueField, value); }
		}

		[DefaultValue(DefaultSizeField), NotifyParentProperty(true),
		AutoFormatDisable,
		JsonBasicProperty,
		TypeConverter(typeof(DataSourceViewSchemaConverter)),
		Category("Data"), Description("Specifies which data source field provides size values for bubbles."),
		Localizable(false)]
		public string SizeField {
			get { return GetStringProperty("SizeField", DefaultSizeField); }
			set { SetStringProperty("SizeField", DefaultSizeField, value); }
		}

		public override void Assign(CollectionItem source) {
			base.Assign(source);
			// Field names are copied only from another bubble series; other kinds keep this
			// series' fields after base.Assign.
			var s = source as BootstrapChartBubbleSeries;
			if(s != null) {
				this.ValueField = s.ValueField;
				this.SizeField = s.SizeField;
			}
		}

		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			jsonPropertiesInfo.Add(new JsonPropertyInfo("type", () => SeriesType.Bubble));
		}
	}
	/// <summary>
	/// Shared base for price series bound to four data fields for low, high, open and close values,
	/// plus a reduction level.
	/// </summary>
	public abstract class BootstrapChartFinancialSeriesBase: BootstrapChartSeriesBase {
		internal const string DefaultLowValueField = "low";
		internal const string DefaultHighValueField = "high";
		internal const string DefaultOpenValueField = "open";
		internal const string DefaultCloseValueField = "close";
		/// <summary>
		/// With no level set, the close price is used for comparison.
		/// </summary>
		internal const FinancialChartReductionLevel DefaultReductionLevel = FinancialChartReductionLevel.Close;

		public BootstrapChartFinancialSeriesBase() {
		}
		public BootstrapChartFinancialSeriesBase(IDataSourceViewSchemaAccessor owner) : base(owner) {
		}

		[DefaultValue(DefaultCloseValueField), NotifyParentProperty(true),
		AutoFormatDisable,
		JsonBasicProperty,
		TypeConverter(typeof(DataSourceViewSchemaConverter)),
		Category("Data"), Description("Specifies which data source field provides close values for points of a financial series."),
		Localizable(false)]
		public string CloseValueField {
			get { return GetStringProperty("CloseValueField", DefaultCloseValueField); }
			set { SetStringProperty("CloseValueField", DefaultCloseValueField, value); }
		}

		[DefaultValue(DefaultHighValueField), NotifyParentProperty(true),
		AutoFormatDisable,
		JsonBasicProperty,
		TypeConverter(typeof(DataSourceViewSchemaConverter)),
		Category("Data"), Description("Specifies which data source field provides high values for points of a financial series."),
		Localizable(false)]
		public string HighValueField {
			get { return GetStringProperty("HighValueField", DefaultHighValueField); }
			set { SetStringProperty("HighValueField", DefaultHighValueField, value); }
		}

		[DefaultValue(DefaultLowValueField), NotifyParentProperty(true),
		AutoFormatDisable,
		JsonBasicProperty,
		TypeConverter(typeof(DataSourceViewSchemaConverter)),
		Category("Data"), Description("Specifies which data source field provides low values for points of a financial series."),
		Localizable(false)]
		public string LowValueField {
			get { return GetStringProperty("LowValueField", DefaultLowValueField); }
			set { SetStringProperty("LowValueField", DefaultLowValueField, value); }
		}

		[DefaultValue(DefaultOpenValueField), NotifyParentProperty(true),
		AutoFormatDisable,
		JsonBasicProperty,
		TypeConverter(typeof(DataSourceViewSchemaConverter)),
		Category("Data"), Description("Specifies which data source field provides open values for points of a financial series."),
		Localizable(false)]
		public string OpenValueField {
			get { return GetStringProperty("OpenValueField", DefaultOpenValueField); }
			set { SetStringProperty("OpenValueField", DefaultOpenValueField, value); }
		}

		/// <summary>
		/// ReductionLevel has no JsonBasicProperty; it reaches the client only as the nested
		/// reduction.level entry built in CollectCustomProperties.
		/// </summary>
		[DefaultValue(DefaultReductionLevel),
		AutoFormatDisable,
		NotifyParentProperty(true)]
		[Localizable(false)]
		[Category("Layout")]
		[Description("Specifies whether high, low, open or close prices of points should be compared.")]
		public FinancialChartReductionLevel ReductionLevel {
			// The enum value is stored in the property bag by key, and the getter casts the result
			// back to FinancialChartReductionLevel.
			get { return (FinancialChartReductionLevel)GetEnumProperty("ReductionLevel", DefaultReductionLevel); }
			set { SetEnumProperty("ReductionLevel", DefaultReductionLevel, value); }
		}

		public override void Assign(CollectionItem source) {
			base.Assign(source);
			// Any financial series can be the source, so candle-stick settings can be copied
			// between financial kinds through this base.
			var s = source as BootstrapChartFinancialSeriesBase;
			if(s != null) {
				this.CloseValueField = s.CloseValueField;
				this.HighValueField = s.HighValueField;
				this.LowValueField = s.LowValueField;
				this.OpenValueField = s.OpenValueField;
				this.ReductionLevel = s.ReductionLevel;
			}
		}

		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			// Builds an object entry "reduction" holding one "level" value, whose default is
			// passed as DefaultReductionLevel. For example, a level of High yields reduction: {
			// level: High } in the client settings.
			jsonPropertiesInfo.Add(new JsonPropertyInfo("reduction", new JsonNestedProperties(new List<JsonPropertyInfo>() { new JsonPropertyInfo("level", () => ReductionLevel, DefaultReductionLevel) })));
		}
	}
	/// <summary>
	/// Candle-stick series: all data fields and reduction settings come from the financial base; it
	/// only adds its type.
	/// </summary>
	public class BootstrapChartCandleStickSeries: BootstrapChartFinancialSeriesBase {
		public BootstrapChartCandleStickSeries() {
		}
		public BootstrapChartCandleStickSeries(IDataSourceViewSchemaAccessor owner) : base(owner) {
		}

		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			jsonPropertiesInfo.Add(new JsonPropertyInfo("type", () => SeriesType.CandleStick));
		}
	}

	/// <summary>
	/// Full-stacked area series that adds only its type to the shared area settings; it has no
	/// error bars.
	/// </summary>
	public class BootstrapChartFullStackedAreaSeries: BootstrapChartAreaSeriesBase {
		public BootstrapChartFullStackedAreaSeries() {
		}
		public BootstrapChartFullStackedAreaSeries(IDataSourceViewSchemaAccessor owner) : base(owner) {
		}

		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			jsonPropertiesInfo.Add(new JsonPropertyInfo("type", () => SeriesType.FullStackedArea));
		}
	}
	/// <summary>
	/// Full-stacked bar series that adds a Stack name to the bar settings.
	/// </summary>
	public class BootstrapChartFullStackedBarSeries: BootstrapChartBarSeriesBase {
		internal const string DefaultStack = "default";
		public BootstrapChartFullStackedBarSeries() {
		}
		public BootstrapChartFullStackedBarSeries(IDataSourceViewSchemaAccessor owner) : base(owner) {
		}

		 /// <summary>
		 /// Series that share the same Stack string are grouped into one stack; the default name is
		 /// "default".
		 /// </summary>
		 [DefaultValue(DefaultStack), NotifyParentProperty(true),
		 AutoFormatDisable,
		 JsonBasicProperty,
		 Category("Layout"), Description("Specifies which stack the series should belongs to."),
		 Localizable(false)]
		public string Stack {
			get { return GetStringProperty("Stack", DefaultStack); }
			set { SetStringProperty("Stack", DefaultStack, value); }
		}

		public override void Assign(CollectionItem source) {
			base.Assign(source);
			// Stack is copied only when the source is also a full-stacked bar series.
			var s = source as BootstrapChartFullStackedBarSeries;
			if(s != null) {
				this.Stack = s.Stack;
			}
		}

		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			jsonPropertiesInfo.Add(new JsonPropertyInfo("type", () => SeriesType.FullStackedBar));
		}
	}

	/// <summary>
	/// Base for line-like series: one value field and a point settings object shared by the Line
	/// and full-stacked line and spline kinds.
	/// </summary>
	public abstract class BootstrapChartPointSeriesBase: BootstrapChartSeriesBase, IBootstrapChartPointSeries {
		internal const string DefaultValueField = "val";

		public BootstrapChartPointSeriesBase() {
		}
		public BootstrapChartPointSeriesBase(IDataSourceViewSchemaAccessor owner) : base(owner) {
		}

		[DefaultValue(DefaultValueField), NotifyParentProperty(true),
		AutoFormatDisable,
		 JsonBasicProperty,
		TypeConverter(typeof(DataSourceViewSchemaConverter)),
		Category("Data"), Description("Specifies which data source field provides values for series points."),
		Localizable(false)]
		public string ValueField {
			get { return GetStringProperty("ValueField", DefaultValueField); }
			set { SetStringProperty("ValueField", DefaultValueField, value); }
		}
		
		/// <summary>
		/// Created on first read of Point with this series as owner, and the same object is
		/// returned after that.
		/// </summary>
		private BootstrapChartPointSettings pointSettings;
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[AutoFormatEnable]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[JsonBasicProperty]
		[NotifyParentProperty(true)]
		[Category("Settings"), Description("Configures series points in Line and Point series.")]
		public BootstrapChartPointSettings Point {
			get {
				if(pointSettings == null)
					pointSettings = new BootstrapChartPointSettings(this);
				return pointSettings;
			}
		}

		public override void Assign(CollectionItem source) {
			base.Assign(source);
			var s = source as BootstrapChartPointSeriesBase;
			if(s != null) {
				this.ValueField = s.ValueField;
				// Point values are copied into this series' own settings object, so the source and
				// the target never share a point settings instance.
				this.Point.Assign(s.Point);
			}
		}

		protected override IStateManager[] GetStateManagedObjects() {
			// Point settings are merged into state management here, so subclasses that add more
			// nested settings merge onto this list.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), Point);
		}
	}
	/// <summary>
	/// Full-stacked line series that uses the point base settings and adds only its type.
	/// </summary>
	public class BootstrapChartFullStackedLineSeries: BootstrapChartPointSeriesBase {
		public BootstrapChartFullStackedLineSeries() {
		}
		public BootstrapChartFullStackedLineSeries(IDataSourceViewSchemaAccessor owner) : base(owner) {
		}

		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			jsonPropertiesInfo.Add(new JsonPropertyInfo("type", () => SeriesType.FullStackedLine));
		}
	}
	/// <summary>
	/// Full-stacked spline area series that adds only its type to the area settings.
	/// </summary>
	public class BootstrapChartFullStackedSplineAreaSeries: BootstrapChartAreaSeriesBase {
		internal const string DefaultStack = "default";
		public BootstrapChartFullStackedSplineAreaSeries() {
		}
		public BootstrapChartFullStackedSplineAreaSeries(IDataSourceViewSchemaAccessor owner) : base(owner) {
		}

		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			jsonPropertiesInfo.Add(new JsonPropertyInfo("type", () => SeriesType.FullStackedSplineArea));
		}
	}
	/// <summary>
	/// Full-stacked spline series built on the point base, adding only its type.
	/// </summary>
	public class BootstrapChartFullStackedSplineSeries: BootstrapChartPointSeriesBase {
		internal const string DefaultStack = "default";
		public BootstrapChartFullStackedSplineSeries() {
		}
		public BootstrapChartFullStackedSplineSeries(IDataSourceViewSchemaAccessor owner) : base(owner) {
		}

		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			jsonPropertiesInfo.Add(new JsonPropertyInfo("type", () => SeriesType.FullStackedSpline));
		}
	}
	/// <summary>
	/// Line series that combines the point settings from its base with value error bars, and
	/// reports itself as a Line series.
	/// </summary>
	public class BootstrapChartLineSeries: BootstrapChartPointSeriesBase, IBootstrapChartUncertaintySeries {
		
		BootstrapChartValueErrorBarSettings valueErrorBarSettings;
		public BootstrapChartLineSeries() {
		}
		public BootstrapChartLineSeries(IDataSourceViewSchemaAccessor owner) : base(owner) {
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[AutoFormatEnable]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[JsonBasicProperty]
		[NotifyParentProperty(true)]
		[Category("Settings"), Description("Configures error bars for numeric axes.")]
		public BootstrapChartValueErrorBarSettings ValueErrorBar {
			get {
				if(valueErrorBarSettings == null)
					valueErrorBarSettings = new BootstrapChartValueErrorBarSettings(this);
				return valueErrorBarSettings;
			}
		}

		public override void Assign(CollectionItem source) {
			base.Assign(source);
			// base.Assign has already copied ValueField and Point; this step adds only the error
			// bars when the source is also a line series.
			var s = source as BootstrapChartLineSeries;
			if(s != null) {
				this.ValueErrorBar.Assign(s.ValueErrorBar);
			}
		}

		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			jsonPropertiesInfo.Add(new JsonPropertyInfo("type", () => SeriesType.Line));
		}

		protected override IStateManager[] GetStateManagedObjects() {
			// The base list already contains Point, so the merged result tracks both point and
			// error bar settings with the series.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), ValueErrorBar);
		}
	}
}
