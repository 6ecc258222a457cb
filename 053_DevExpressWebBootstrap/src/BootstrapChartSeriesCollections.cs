/*
 * Defines strongly typed series collections for pie, polar and general Bootstrap charts, along
 * with settings objects for pie small-value grouping, series aggregation and series points. Each
 * collection forwards every operation to its base class, adds overloads typed to its own series
 * type, and hides the wider base-typed overloads from IntelliSense and the property grid.
 * Collections report their item type to the base through GetKnownType. Each settings class keeps
 * its values in the JsonProperties store under a string key with a default, copies itself in
 * Assign, and may add hand-built JSON entries in CollectCustomProperties.
 */
using System;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Collections.Generic;
using System.Web.UI;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Native;
using System.Web.UI.HtmlControls;
using System.Web.UI.WebControls;
using DevExpress.XtraScheduler.UI;
using System.Web;
namespace DevExpress.Web.Bootstrap {
	#region BootstrapPieChartSeriesCollection
	/// <summary>
	/// The design-time editor is named by an assembly-qualified string, so it is resolved only when
	/// a designer needs it and the runtime assembly does not reference the design assembly.
	/// </summary>
	[Editor("DevExpress.Web.Bootstrap.Design.BootstrapChartItemsCommonEditor, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a","System.Drawing.Design.UITypeEditor,System.Drawing"),]
	public class BootstrapPieChartSeriesCollection : BootstrapChartSeriesCollectionBase {
		public BootstrapPieChartSeriesCollection() {
		}
		public BootstrapPieChartSeriesCollection(DevExpress.Web.Internal.IWebControlObject owner)
			: base(owner) {
		}
		[Browsable(false)]
		public BootstrapPieChart Chart { get { return Owner as BootstrapPieChart; } }
		/// <summary>
		/// The getter casts with as and yields null when the item at that index is not a pie
		/// series; the setter hands the value to the base without a type check at this level.
		/// </summary>
		public new BootstrapPieChartSeries this[int index] {
			get { return base[index] as BootstrapPieChartSeries; }
			set { base[index] = value; }
		}
		/// <summary>
		/// This is read-only by name, and as turns a non-pie item into null.
		/// </summary>
		public new BootstrapPieChartSeries this[string seriesName] {
			get { return base[seriesName] as BootstrapPieChartSeries; }
		}
		/// <summary>
		/// The typed overloads only forward to the base; they exist so callers pass pie series
		/// without casting and get compile-time type checks.
		/// </summary>
		public void Add(BootstrapPieChartSeries series) {
			base.Add(series);
		}
		public void AddRange(params BootstrapPieChartSeries[] series) {
			base.AddRange(series);
		}
		public void Insert(int index, BootstrapPieChartSeries series) {
			base.Insert(index, series);
		}
		public bool Remove(BootstrapPieChartSeries series) {
			return base.Remove(series);
		}
		public int IndexOf(BootstrapPieChartSeries series) {
			return base.IndexOf(series);
		}
		/// <summary>
		/// These base-typed overloads stay public but are hidden from IntelliSense and the property
		/// grid. They accept any BootstrapChartCommonSeriesBase, and the typed indexers return null
		/// for an item added this way that is not a pie series.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public void Add(BootstrapChartCommonSeriesBase series) {
			base.Add(series);
		}
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public void AddRange(params BootstrapChartCommonSeriesBase[] series) {
			base.AddRange(series);
		}
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public void Insert(int index, BootstrapChartCommonSeriesBase series) {
			base.Insert(index, series);
		}
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public bool Remove(BootstrapChartCommonSeriesBase series) {
			return base.Remove(series);
		}
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public int IndexOf(BootstrapChartCommonSeriesBase series) {
			return base.IndexOf(series);
		}
		/// <summary>
		/// Creates a pie series with default settings, appends it through the typed Add and returns
		/// it so the caller can configure it in place.
		/// </summary>
		public new BootstrapPieChartSeries Add() {
			BootstrapPieChartSeries series = new BootstrapPieChartSeries();
			Add(series);
			return series;
		}
		/// <summary>
		/// Unlike the indexers, this uses a direct cast: a found item of another type throws
		/// InvalidCastException, while a null result passes through as null.
		/// </summary>
		public new BootstrapPieChartSeries FindByName(string name) {
			return (BootstrapPieChartSeries)base.FindByName(name);
		}
		/// <summary>
		/// Tells the base collection which item type this collection holds.
		/// </summary>
		protected override Type GetKnownType() {
			return typeof(BootstrapPieChartSeries);
		}
	}
	[Editor("DevExpress.Web.Bootstrap.Design.BootstrapChartItemsCommonEditor, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),]
	public class BootstrapPolarChartSeriesCollection : BootstrapCoordinateSystemChartSeriesCollection {
		public BootstrapPolarChartSeriesCollection() {
		}
		public BootstrapPolarChartSeriesCollection(DevExpress.Web.Internal.IWebControlObject owner)
			: base(owner) {
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new BootstrapPolarChart Chart { get { return base.Chart as BootstrapPolarChart; } }
		/// <summary>
		/// The getter returns null through as for items that are not polar series; the setter
		/// forwards without checking.
		/// </summary>
		public new BootstrapPolarChartSeriesBase this[int index] {
			get { return base[index] as BootstrapPolarChartSeriesBase; }
			set { base[index] = value; }
		}
		public new BootstrapPolarChartSeriesBase this[string seriesName] {
			get { return base[seriesName] as BootstrapPolarChartSeriesBase; }
		}
		public void Add(BootstrapPolarChartSeriesBase series) {
			base.Add(series);
		}
		public void AddRange(params BootstrapPolarChartSeriesBase[] series) {
			base.AddRange(series);
		}
		public void Insert(int index, BootstrapPolarChartSeriesBase series) {
			base.Insert(index, series);
		}
		public bool Remove(BootstrapPolarChartSeriesBase series) {
			return base.Remove(series);
		}
		public int IndexOf(BootstrapPolarChartSeriesBase series) {
			return base.IndexOf(series);
		}
		/// <summary>
		/// These hide the base overloads from tooling but still forward any coordinate-system
		/// series to the base unchanged.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new void Add(BootstrapCoordinateSystemChartSeries series) {
			base.Add(series);
		}
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new void AddRange(params BootstrapCoordinateSystemChartSeries[] series) {
			base.AddRange(series);
		}
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new void Insert(int index, BootstrapCoordinateSystemChartSeries series) {
			base.Insert(index, series);
		}
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new bool Remove(BootstrapCoordinateSystemChartSeries series) {
			return base.Remove(series);
		}
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new int IndexOf(BootstrapCoordinateSystemChartSeries series) {
			return base.IndexOf(series);
		}		
		/// <summary>
		/// The return type is the polar base type, but the item created is always the concrete
		/// BootstrapPolarChartSeries.
		/// </summary>
		public new BootstrapPolarChartSeriesBase Add() {
			BootstrapPolarChartSeriesBase series = new BootstrapPolarChartSeries();
			Add(series);
			return series;
		}
		/// <summary>
		/// A direct cast, so a non-polar item found by name throws instead of returning null.
		/// </summary>
		public new BootstrapPolarChartSeriesBase FindByName(string name) {
			return (BootstrapPolarChartSeriesBase)base.FindByName(name);
		}
		/// <summary>
		/// The known type is the polar base type, not the concrete type that Add() creates.
		/// </summary>
		protected override Type GetKnownType() {
			return typeof(BootstrapPolarChartSeriesBase);
		}
	}
	#endregion
	#region BootstrapChartSeries
	/// <summary>
	/// Name is overridden only to hide it from tooling and designer serialization; the value is
	/// still kept by the base.
	/// </summary>
	public class BootstrapChartCommonSeries : BootstrapChartSeries {
		public BootstrapChartCommonSeries() {
		}
		public BootstrapChartCommonSeries(IDataSourceViewSchemaAccessor owner)
			: base(owner) {
		}
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string Name { get { return base.Name; } set { base.Name = value; } }
	}
	#endregion
	#region BootstrapPieChartSmallValuesGroupingSettings
	public class BootstrapPieChartSmallValuesGroupingSettings : DevExpress.Web.Bootstrap.Internal.JsonProperties {
		/// <summary>
		/// TopCount defaults to Int16.MaxValue (32767), which leaves effectively every segment
		/// ungrouped. Threshold defaults to Int16.MinValue (-32768), which matches the string given
		/// in Threshold's DefaultValue attribute.
		/// </summary>
		internal const int DefaultTopCount = Int16.MaxValue, Threshold_DefaultValue = Int16.MinValue;
		internal const string DefaultGroupName = "others";
		internal const DevExpress.Web.SmallValuesGroupingMode DefaultMode = DevExpress.Web.SmallValuesGroupingMode.None;
		public BootstrapPieChartSmallValuesGroupingSettings(IPropertiesOwner owner) : base(owner)
		{ }
		#region properties
		[AutoFormatDisable, Localizable(false), JsonBasicProperty, NotifyParentProperty(true)]
		[DefaultValue(DefaultGroupName), Description("Specifies the name of the grouped chart segment. This name represents the segment in the chart legend.")]
		public string GroupName {
			// Both the getter and the setter pass the same default, so the stored value and the
			// value reported when unset stay consistent.
			get { return GetStringProperty("GroupName", DefaultGroupName); }
			set { SetStringProperty("GroupName", DefaultGroupName, value); }
		}
		[AutoFormatDisable, Localizable(false), JsonBasicProperty, NotifyParentProperty(true)]
		[DefaultValue(DefaultMode), Description("Specifies the segment grouping mode.")]
		public DevExpress.Web.SmallValuesGroupingMode Mode {
			get { return (DevExpress.Web.SmallValuesGroupingMode)GetEnumProperty("Mode", DefaultMode); }
			set { SetEnumProperty("Mode", DefaultMode, value); }
		}
		/// <summary>
		/// Attribute arguments cannot be of type decimal, so the default is given as a type plus
		/// the string "-32768".
		/// </summary>
		[AutoFormatDisable, NotifyParentProperty(true), JsonBasicProperty]
		[DefaultValue(typeof(decimal), "-32768"), Description("Specifies a threshold for segment values.")]
		public decimal Threshold {
			get { return GetDecimalProperty("Threshold", DefaultThreshold); }
			set { SetDecimalProperty("Threshold", DefaultThreshold, value); }
		}
		[AutoFormatDisable, NotifyParentProperty(true), JsonBasicProperty]
		[DefaultValue(DefaultTopCount), Description("Specifies how many segments must not be grouped.")]
		public int TopCount {
			get { return GetIntProperty("TopCount", DefaultTopCount); }
			set {
				// The negative-value check runs before SetIntProperty, so the check sees the value
				// before it reaches the property store.
				DevExpress.Web.Internal.CommonUtils.CheckNegativeValue(value, "TopCount");
				SetIntProperty("TopCount", DefaultTopCount, value);
			}
		}
		#endregion
		/// <summary>
		/// This converts the -32768 constant to decimal once; static initialization completes
		/// before any instance reads it through Threshold.
		/// </summary>
		internal static readonly decimal DefaultThreshold = Threshold_DefaultValue;
		/// <summary>
		/// The base copy runs first. The four properties are then copied only when the source is
		/// the same settings type; any other source gets the base copy alone. Copying through the
		/// setters runs the TopCount check again.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			BootstrapPieChartSmallValuesGroupingSettings smallSettings = source as BootstrapPieChartSmallValuesGroupingSettings;
			if(smallSettings != null) {
				GroupName = smallSettings.GroupName;
				Mode = smallSettings.Mode;
				Threshold = smallSettings.Threshold;
				TopCount = smallSettings.TopCount;
			}
		}
	}
	#endregion
	#region BootstrapChartAggregationSettings
	/// <summary>
	/// Holds the aggregation settings of a series and supplies the argument names for its
	/// client-side calculate handler.
	/// </summary>
	public class BootstrapChartAggregationSettings : DevExpress.Web.Bootstrap.Internal.JsonProperties, IClientCustomModifier
	{
		const ChartSeriesAggregationMethod MethodDefaultValue = ChartSeriesAggregationMethod.NotSet;
		const string DefaultOnCalculate = "";
		public BootstrapChartAggregationSettings(IPropertiesOwner owner) : base(owner)
		{}
		/// <summary>
		/// Wraps the empty default handler as a script value, used as the default of the calculate
		/// entry built in CollectCustomProperties.
		/// </summary>
		DevExpress.Web.Internal.JSONScriptValue GetDefaultCalculateScript() { return new DevExpress.Web.Internal.JSONScriptValue(DefaultOnCalculate); }
		#region Properties
		[AutoFormatDisable, NotifyParentProperty(true), JsonBasicProperty]
		[DefaultValue(false), Description("")]
		public bool Enabled
		{
			get { return GetBoolProperty("Enabled", false); }
			set { SetBoolProperty("Enabled", false, value); }
		}
		[AutoFormatDisable, NotifyParentProperty(true), JsonBasicProperty]
		[DefaultValue(MethodDefaultValue), Description("")]
		public ChartSeriesAggregationMethod Method
		{
			get { return (ChartSeriesAggregationMethod)GetEnumProperty("Method", MethodDefaultValue); }
			set { SetEnumProperty("Method", MethodDefaultValue, value); }
		}
		/// <summary>
		/// Unlike Enabled and Method, this property has no JsonBasicProperty attribute. Its text
		/// reaches the JSON only through CollectCustomProperties, under the key "calculate" and as
		/// a script value.
		/// </summary>
		[AutoFormatDisable, Localizable(false), NotifyParentProperty(true)]
		[DefaultValue(""), Description("")]
		[Editor("DevExpress.Web.Bootstrap.Design.ClientSideCustomizationEventEditor, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing")]
		public string OnCalculate
		{
			get { return GetStringProperty("OnCalculate", DefaultOnCalculate); }
			set { SetStringProperty("OnCalculate", DefaultOnCalculate, value); }
		}
		#endregion

		public override void Assign(PropertiesBase source)
		{
			base.Assign(source);
			// The three properties are copied only when the source is also an aggregation settings
			// object.
			var updateSource = source as BootstrapChartAggregationSettings;
			if(updateSource != null) {
				Enabled = updateSource.Enabled;
				Method = updateSource.Method;
				OnCalculate = updateSource.OnCalculate;
			}
		}
		public override void CollectCustomProperties(List<DevExpress.Web.Bootstrap.Internal.JsonPropertyInfo> jsonPropertiesInfo)
		{
			base.CollectCustomProperties(jsonPropertiesInfo);
			// The value is a lambda, so OnCalculate is read when the entry is evaluated rather
			// than when it is collected.
			jsonPropertiesInfo.Add(new Internal.JsonPropertyInfo("calculate", () => new DevExpress.Web.Internal.JSONScriptValue(OnCalculate), GetDefaultCalculateScript()));
		}

		/// <summary>
		/// Every eventName gets the same three argument names for the client handler:
		/// aggregationInfo, series and component.
		/// </summary>
		string IClientCustomModifier.GetClientHandlerArgumentName(string eventName)
		{
			return "aggregationInfo, series, component";
		}
	}
	#endregion
	#region BootstrapChartPointSettings
	public class BootstrapChartPointSettings : DevExpress.Web.Bootstrap.Internal.JsonProperties {
		/// <summary>
		/// The point diameter defaults to 12 pixels, and the symbol defaults to a circle.
		/// </summary>
		internal const int DefaultSize = 12;
		internal const ChartPointSymbol DefaultSymbol = ChartPointSymbol.Circle;
		public BootstrapChartPointSettings(IPropertiesOwner owner) : base(owner) { }
		#region properties
		[AutoFormatDisable, NotifyParentProperty(true), JsonBasicProperty]
		[DefaultValue(DefaultSize), Description("Specifies the diameter of series points in pixels.")]
		public int Size {
			get { return GetIntProperty("Size", DefaultSize); }
			set {
				// As with TopCount, negative sizes go through CheckNegativeValue before they are
				// stored.
				DevExpress.Web.Internal.CommonUtils.CheckNegativeValue(value, "Size");
				SetIntProperty("Size", DefaultSize, value);
			}
		}
		[AutoFormatDisable, Localizable(false), NotifyParentProperty(true), JsonBasicProperty]
		[DefaultValue(DefaultSymbol), Description("Specifies which symbol should represent series points in scatter, line- and area-like series.")]
		public ChartPointSymbol Symbol {
			get { return (ChartPointSymbol)GetEnumProperty("Symbol", DefaultSymbol); }
			set { SetEnumProperty("Symbol", DefaultSymbol, value); }
		}
		[AutoFormatDisable, NotifyParentProperty(true)]
		[DefaultValue(true), Description("Makes the series points visible.")]
		public bool Visible {
			// Visible is a non-nullable view over VisibleInternal, and an unset value reads as
			// true.
			get { return VisibleInternal ?? true; }
			set { VisibleInternal = value; }
		}
		[NotifyParentProperty(true), AutoFormatEnable]
		[DefaultValue(""), Localizable(false), Description("Gets or sets the name of a CSS class applied to the series element.")]
		public virtual string CssClass {
			// The getter and the setter both use an empty string as the default, so an unset class
			// and an empty class read the same.
			get { return GetStringProperty("CssClass", string.Empty); }
			set { SetStringProperty("CssClass", string.Empty, value); }
		}
		/// <summary>
		/// The nullable backing value tells "not set" (null) apart from an explicit true or false.
		/// </summary>
		internal bool? VisibleInternal {
			get { return GetObjectProperty<bool?>("Visible", null); }
			set { SetObjectProperty("Visible", null, value); }
		}
		#endregion
		public override void CollectCustomProperties(List<DevExpress.Web.Bootstrap.Internal.JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			// Visible has no JsonBasicProperty attribute, so it is emitted here from
			// VisibleInternal with a null default. An unset value can therefore be treated
			// differently from an explicit true.
			jsonPropertiesInfo.Add(new Internal.JsonPropertyInfo("visible", () => VisibleInternal, null));
		}
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			BootstrapChartPointSettings chartPointSettings = source as BootstrapChartPointSettings;
			if(chartPointSettings != null) {
				Size = chartPointSettings.Size;
				Symbol = chartPointSettings.Symbol;
				// Copying through Visible turns an unset source value into an explicit value on
				// the target, because Visible reads null as true.
				Visible = chartPointSettings.Visible;
				CssClass = chartPointSettings.CssClass;
			}
		}
	}
	#endregion
	#region BootstrapChartSeriesCollection
	/// <summary>
	/// This is the series collection for general (non-pie, non-polar) charts; it follows the same
	/// forwarding pattern as the polar collection.
	/// </summary>
	[Editor("DevExpress.Web.Bootstrap.Design.BootstrapChartItemsCommonEditor, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),]
	public class BootstrapChartSeriesCollection : BootstrapCoordinateSystemChartSeriesCollection {
		public BootstrapChartSeriesCollection() {
		}
		public BootstrapChartSeriesCollection(DevExpress.Web.Internal.IWebControlObject owner)
			: base(owner) {
		}
		/// <summary>
		/// This accepts any owner object and casts it with as, so an object that is not an
		/// IWebControlObject reaches the base as a null owner.
		/// </summary>
		public BootstrapChartSeriesCollection(object owner)
			: base(owner as DevExpress.Web.Internal.IWebControlObject) {
		}
		[Browsable(false)]
		public new BootstrapChart Chart { get { return base.Chart as BootstrapChart; } }
		public new BootstrapChartSeriesBase this[int index] {
			get { return base[index] as BootstrapChartSeriesBase; }
			set { base[index] = value; }
		}
		public new BootstrapChartSeriesBase this[string seriesName] {
			get { return base[seriesName] as BootstrapChartSeriesBase; }
		}
		public void Add(BootstrapChartSeriesBase series) {
			base.Add(series);
		}
		public void AddRange(params BootstrapChartSeriesBase[] series) {
			base.AddRange(series);
		}
		public void Insert(int index, BootstrapChartSeriesBase series) {
			base.Insert(index, series);
		}
		public bool Remove(BootstrapChartSeriesBase series) {
			return base.Remove(series);
		}
		public int IndexOf(BootstrapChartSeriesBase series) {
			return base.IndexOf(series);
		}
		/// <summary>
		/// These are hidden from tooling and forward coordinate-system series of any kind to the
		/// base.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new void Add(BootstrapCoordinateSystemChartSeries series) {
			base.Add(series);
		}
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new void AddRange(params BootstrapCoordinateSystemChartSeries[] series) {
			base.AddRange(series);
		}
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new void Insert(int index, BootstrapCoordinateSystemChartSeries series) {
			base.Insert(index, series);
		}
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new bool Remove(BootstrapCoordinateSystemChartSeries series) {
			return base.Remove(series);
		}
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new int IndexOf(BootstrapCoordinateSystemChartSeries series) {
			return base.IndexOf(series);
		}
		/// <summary>
		/// Creates a concrete BootstrapChartSeries, appends it, and returns it typed as the
		/// collection's base series type.
		/// </summary>
		public new BootstrapChartSeriesBase Add() {
			BootstrapChartSeries series = new BootstrapChartSeries();
			Add(series);
			return series;
		}
		/// <summary>
		/// A direct cast, so an item of another type found by name throws.
		/// </summary>
		public new BootstrapChartSeriesBase FindByName(string name) {
			return (BootstrapChartSeriesBase)base.FindByName(name);
		}
		/// <summary>
		/// Reports the base series type, so the collection is known to hold any
		/// BootstrapChartSeriesBase.
		/// </summary>
		protected override Type GetKnownType() {
			return typeof(BootstrapChartSeriesBase);
		}
	}
	#endregion
}
