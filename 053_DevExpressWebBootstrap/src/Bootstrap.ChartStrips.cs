/*
 * Defines chart strips, which are value ranges with an optional label and CSS class, and the
 * collection that holds them for one axis. Start and end values are converted to the owning axis's
 * value type when they are set while the strip is in a strip collection. They are converted again
 * when the strip is inserted, which catches values set earlier. When JSON properties are gathered,
 * each strip adds a nested label text and a random semi-transparent color drawn from the
 * collection's shared Random.
 */
namespace DevExpress.Web.Bootstrap {
	using System;
	using System.Collections;
	using System.Collections.Generic;
	using System.ComponentModel;
	using System.ComponentModel.Design;
	using System.Drawing.ComponentModel;
	using System.Drawing.Design;
	using DevExpress.Web.Bootstrap;
	using DevExpress.Web.Bootstrap.Internal;
	using DevExpress.Web.Internal;
	using System.Web.UI;
	using DevExpress.Web;
	using System.Linq;
	using DevExpress.Web.Design;

	[ControlBuilder(typeof(BootstrapChartStripBuilder))]
	public class BootstrapChartStrip : JsonCollectionItem {
		internal const object DefaultStartValue = null;
		internal const object DefaultEndValue = null;
		internal const string DefaultLabelText = "";
		public BootstrapChartStrip()
			: base() {
		}
		public BootstrapChartStrip(object startValue, object endValue)
			: this() {
			StartValue = startValue;
			EndValue = endValue;
		}
		public BootstrapChartStrip(object startValue, object endValue, string labelText)
			: this(startValue, endValue) {
			LabelText = labelText;
		}
		[AutoFormatDisable, DefaultValue(DefaultStartValue), JsonBasicProperty, TypeConverter(typeof(StringToObjectTypeConverter)),
		Description("Along with the BootstrapChartStrip.EndValue property, limits the strip."),
		NotifyParentProperty(true)]
		public virtual object StartValue {
			get { return GetObjectProperty("StartValue", DefaultStartValue); }
			// Runs the value through ConvertValueInternal first, so once the strip belongs to a
			// strip collection the stored value already has the axis value type; before that it is
			// stored as given.
			set { SetObjectProperty("StartValue", DefaultStartValue, ConvertValueInternal(value)); }
		}
		[AutoFormatDisable, DefaultValue(DefaultEndValue), DescriptionAttribute("Along with the BootstrapChartStrip.StartValue option, limits the strip."), JsonBasicProperty,
		NotifyParentProperty(true), TypeConverter(typeof(StringToObjectTypeConverter))]
		public virtual object EndValue {
			get { return GetObjectProperty("EndValue", DefaultEndValue); }
			set { SetObjectProperty("EndValue", DefaultEndValue, ConvertValueInternal(value)); }
		}
		[DefaultValue(DefaultLabelText), DescriptionAttribute("Specifies the text of the strip label."), NotifyParentProperty(true),
		Localizable(true), AutoFormatDisable]
		public virtual string LabelText {
			get { return GetStringProperty("LabelText", DefaultLabelText); }
			set { SetStringProperty("LabelText", DefaultLabelText, value); }
		}
		[AutoFormatEnable, Description("Gets or sets the name of a CSS class applied to the strip element."), DefaultValue(""), NotifyParentProperty(true), Localizable(false)]
		public string CssClass {
			get { return GetStringProperty("CssClass", ""); }
			set { SetStringProperty("CssClass", "", value); }
		}
		[Browsable(false), AutoFormatDisable, NotifyParentProperty(true), DefaultValue(""), Localizable(false)]
		public string StartValueString {
			// Always reads as an empty string; the setter passes the text to StartValue, where it
			// is converted like any other assigned value.
			get { return ""; }
			set { StartValue = value; }
		}
		[Browsable(false), AutoFormatDisable, NotifyParentProperty(true), DefaultValue(""), Localizable(false)]
		public string EndValueString {
			get { return ""; }
			set { EndValue = value; }
		}
		/// <summary>
		/// Copies the base state, then the four strip properties only when the source is a strip;
		/// the value setters convert against this strip's collection, not the source's.
		/// </summary>
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			BootstrapChartStrip strip = source as BootstrapChartStrip;
			if(strip != null) {
				StartValue = strip.StartValue;
				EndValue = strip.EndValue;
				LabelText = strip.LabelText;
				CssClass = strip.CssClass;
			}
		}
		public override string ToString() {
			return (LabelText == DefaultLabelText) ? GetType().Name : LabelText;
		}
		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			jsonPropertiesInfo.Add(new JsonPropertyInfo("label",
							new JsonNestedProperties(new List<JsonPropertyInfo>() {
				new JsonPropertyInfo("text", () => LabelText, DefaultLabelText)
							}
			)));

			// Requires the strip to be in a BootstrapChartStripCollection, or the cast fails;
			// every strip in one collection draws from that collection's single Random.
			Random randPart = ((BootstrapChartStripCollection)Collection).RandPart;
			// NextDouble is in [0, 1), so alpha lands in [0, 0.5] after scaling and rounding to
			// two places; for example 0.734 gives 0.37.
			double alpha = Math.Round(randPart.NextDouble() * 0.5, 2);
			// Alpha is fixed for this call, but the three channels are drawn inside the lambda,
			// each time it is evaluated; alpha below 0.2 is raised to 0.2, so 0.13 yields
			// rgba(r,g,b,0.2).
			jsonPropertiesInfo.Add(new JsonPropertyInfo("color",
				() => string.Format("rgba({0},{1},{2},{3})", randPart.Next(256), randPart.Next(256), randPart.Next(256), alpha < 0.2 ? 0.2 : alpha)));
		}

		/// <summary>
		/// Called by the collection after insertion to convert values that were assigned while the
		/// strip had no collection and were therefore stored unconverted.
		/// </summary>
		protected internal virtual void OnAddedToCollection() {
			ConvertStartValue();
			ConvertEndValue();
		}

		protected internal void ConvertStartValue() {
			if(StartValue == null) return;
			object convertedValue = ConvertValueInternal(StartValue);
			// Writes back only when conversion changed the value, which avoids a redundant
			// property write.
			if(!StartValue.Equals(convertedValue))
				StartValue = convertedValue;
		}
		protected internal void ConvertEndValue() {
			if(EndValue == null) return;
			object convertedValue = ConvertValueInternal(EndValue);
			if(!EndValue.Equals(convertedValue))
				EndValue = convertedValue;
		}
		/// <summary>
		/// Returns the value unchanged when the strip is outside a strip collection or when the
		/// owning axis reports object as its value type; otherwise it converts through the shared
		/// helper, with BootstrapChartStrip passed as the context name.
		/// </summary>
		protected internal object ConvertValueInternal(object value) {
			BootstrapChartStripCollection strips = Collection as BootstrapChartStripCollection;
			if(strips == null) return value;
			// Expects the collection's owner to be axis settings; the cast fails for any other
			// owner.
			Type valueType = ((BootstrapChartCommonAxisSettings)strips.InnerOwner).AxisValueType;
			return valueType != typeof(object) ? CommonUtils.GetConvertedArgumentValue(value, valueType, "BootstrapChartStrip") : value;
		}
	}

	[Editor("DevExpress.Web.Design.CollectionEditor, DevExpress.Web" + AssemblyInfo.VSuffix + ".Design, Version=" + AssemblyInfo.Version + ", Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(UITypeEditor))]
	public class BootstrapChartStripCollection : Collection<BootstrapChartStrip>, IAxisVizElementCollection {
		internal readonly Random RandPart = new Random();
		IWebControlObject innerOwner;
		public BootstrapChartStripCollection()
			: base() {
		}
		public BootstrapChartStripCollection(IWebControlObject owner)
			: this() {
			innerOwner = owner;
		}
		public BootstrapChartStrip Add(object startValue, object endValue) {
			BootstrapChartStrip strip = new BootstrapChartStrip(startValue, endValue);
			base.Add(strip);
			return strip;
		}
		public BootstrapChartStrip Add(object startValue, object endValue, string labelText) {
			BootstrapChartStrip strip = new BootstrapChartStrip(startValue, endValue, labelText);
			base.Add(strip);
			return strip;
		}
		/// <summary>
		/// Adds clones rather than the given instances and skips items that are not strips, so the
		/// source keeps its own objects.
		/// </summary>
		public void AddRange(ICollection collection) {
			foreach(object item in collection) {
				BootstrapChartStrip strip = item as BootstrapChartStrip;
				if(strip != null)
					base.Add(CloneItem(strip));
			}
		}
		/// <summary>
		/// Returns one class per strip, empty strings included, so positions line up with the
		/// strips; if no strip has a class, the list is empty.
		/// </summary>
		public List<string> GetCustomizedCssClasses() {
			if(this.Any(s => !string.IsNullOrEmpty(s.CssClass))) {
				return this.Select(s => s.CssClass).ToList();
			}
			return new List<string>();
		}
		protected internal IWebControlObject InnerOwner { get { return innerOwner; } }
		protected override Type GetKnownType() {
			return typeof(BootstrapChartStrip);
		}
		/// <summary>
		/// Lets the new strip convert its values now that its Collection points here.
		/// </summary>
		protected override void OnInsertComplete(int index, object value) {
			base.OnInsertComplete(index, value);
			BootstrapChartStrip strip = value as BootstrapChartStrip;
			if(strip != null)
				strip.OnAddedToCollection();
		}
	}
}
