/*
 * Defines constant lines for a chart axis and the collection that holds them. A line's Value is
 * converted to the owning axis's value type whenever the line sits in a collection whose owner is
 * axis settings. A value set before the line joins a collection is stored as is, and the
 * collection converts it once the insert completes. Label text and visibility are read from and
 * written to the inherited label settings object. The collection can also clone lines in bulk and
 * report per-line CSS classes.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using DevExpress.Utils;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Data.Filtering;

namespace DevExpress.Web.Bootstrap {
	[ControlBuilder(typeof(BootstrapChartConstantLineBuilder))]
	public class BootstrapChartConstantLine : ConstantLineStyle<BootstrapChartConstantLineLabelSettings> {
		internal const object DefaultValue = null;
		internal const string DefaultLabelText = "";
		internal const bool DefaultLabelVisible = true;

		public BootstrapChartConstantLine() { }
		public BootstrapChartConstantLine(object value)
			: this() {
			this.Value = value;
		}
		public BootstrapChartConstantLine(object value, string labelText)
			: this(value) {
			this.LabelText = labelText;
		}

		[
		JsonBasicProperty, DefaultValue(DefaultValue), NotifyParentProperty(true),
		Description("Specifies the value indicated by a constant line. Setting this option is required."),
		AutoFormatDisable, TypeConverter(typeof(StringToObjectTypeConverter))
		]
		public virtual object Value {
			get { return GetObjectProperty("Value", DefaultValue); }
			set {
				// Every assignment goes through ConvertValueInternal, so once the line is in a
				// collection the stored value already has the axis type.
				SetObjectProperty("Value", DefaultValue, ConvertValueInternal(value));
			}
		}

		[
		DefaultValue(DefaultLabelText), Browsable(false), NotifyParentProperty(true), EditorBrowsable(EditorBrowsableState.Never),
		Description("Specifies the text of a constant line label. By default, equals to the value of the constant line."),
		AutoFormatDisable, Localizable(true)
		]
		public virtual string LabelText {
			// Kept on the label settings, not on the line itself.
			get { return Label.Text; }
			set {
				Label.Text = value;
			}
		}

		[
		DefaultValue(DefaultLabelVisible), Browsable(false), EditorBrowsable(EditorBrowsableState.Never), NotifyParentProperty(true),
		Description("Specifies whether constant line labels are visible."), AutoFormatDisable
		]
		public virtual bool LabelVisible {
			get { return Label.Visible; }
			set { Label.Visible = value; }
		}

		[
		DefaultValue(""), NotifyParentProperty(true),
		Description("Gets or sets the name of a CSS class applied to the constant line element."),
		AutoFormatEnable, Localizable(false)
		]
		public string CssClass {
			get { return GetStringProperty("CssClass", ""); }
			set { SetStringProperty("CssClass", "", value); }
		}
		[
		Browsable(false), DefaultValue(""), Localizable(false), AutoFormatDisable, NotifyParentProperty(true)
		]
		public string ValueString {
			get { return ""; }
			// Setting it assigns the string to Value, where axis conversion applies, so a string
			// such as "5" is converted when the axis type requires it; reading always returns an
			// empty string.
			set { Value = value; }
		}

		public override void Assign(CollectionItem source) {
			base.Assign(source);
			BootstrapChartConstantLine src = source as BootstrapChartConstantLine;
			if(src != null) {
				// Value is reassigned through its setter, so it is converted to this line's axis
				// type rather than the source's.
				this.Value = src.Value;
				this.CssClass = src.CssClass;
			}
		}
		public override string ToString() {
			// Falls back to the runtime type name when no label text is set.
			return (LabelText != "") ? LabelText : base.GetType().Name;
		}

		protected internal virtual void OnAddedToCollection() {
			ConvertValue();
		}
		/// <summary>
		/// Runs conversion again on the stored value. A null value is left alone, and Value is
		/// reassigned only when the converted result does not Equal it.
		/// </summary>
		protected internal void ConvertValue() {
			if(Value == null)
				return;
			object newValue = ConvertValueInternal(Value);
			if(!Value.Equals(newValue)) {
				Value = newValue;
			}
		}
		/// <summary>
		/// Returns the input unchanged outside a BootstrapChartConstantLineCollection or when the
		/// axis value type is object. Otherwise CommonUtils.GetConvertedArgumentValue converts it
		/// to the type read from the collection's InnerOwner, cast to
		/// BootstrapChartCommonAxisSettings.
		/// </summary>
		protected internal object ConvertValueInternal(object value) {
			BootstrapChartConstantLineCollection collection = Collection as BootstrapChartConstantLineCollection;
			if(collection == null)
				return value;
			Type axisValueType = ((BootstrapChartCommonAxisSettings)collection.InnerOwner).AxisValueType;
			return (axisValueType == typeof(object)) ? value : CommonUtils.GetConvertedArgumentValue(value, axisValueType, "BootstrapChartConstantLine");
		}
	}

	[Editor("DevExpress.Web.Design.CollectionEditor, "+AssemblyInfo.SRAssemblyWebDesign, "System.Drawing.Design.UITypeEditor,System.Drawing")]
	public class BootstrapChartConstantLineCollection : Collection<BootstrapChartConstantLine>, IAxisVizElementCollection {
		IWebControlObject innerOwner;

		public BootstrapChartConstantLineCollection() : base() { }
		public BootstrapChartConstantLineCollection(IWebControlObject owner)
			: this() {
			this.innerOwner = owner;
		}

		/// <summary>
		/// The constructor sets Value before the line has a collection, so conversion happens when
		/// Add completes the insert.
		/// </summary>
		public BootstrapChartConstantLine Add(object value, string labelText) {
			var newConstantLine = new BootstrapChartConstantLine(value, labelText);
			Add(newConstantLine);
			return newConstantLine;
		}
		/// <summary>
		/// Items that are not constant lines are skipped; each accepted line is added as the result
		/// of CloneItem rather than as the instance itself.
		/// </summary>
		public void AddRange(System.Collections.ICollection collection) {
			foreach (object de in collection) {
				var line = de as BootstrapChartConstantLine;
				if (line != null) Add((BootstrapChartConstantLine)CloneItem(line));
			}
		}
		public List<string> GetCustomizedCssClasses() {
			// Returns one entry per line, in order, including empty ones, but only when at least
			// one line has a CSS class; otherwise it returns an empty list. For two lines with
			// classes "a" and "", the result is ["a", ""].
			return this.Any(c => !string.IsNullOrEmpty(c.CssClass)) ? this.Select(c => c.CssClass).ToList() : new List<string>();
		}

		protected internal IWebControlObject InnerOwner { get { return innerOwner; } }

		protected override Type GetKnownType() {
			return typeof(BootstrapChartConstantLine);
		}
		/// <summary>
		/// Converts the new line's value now that its Collection, and with it the axis type, is
		/// known.
		/// </summary>
		protected override void OnInsertComplete(int index, object value) {
			base.OnInsertComplete(index, value);
			BootstrapChartConstantLine line = value as BootstrapChartConstantLine;
			if(line != null) {
				line.OnAddedToCollection();
			}
		}
	}
}
