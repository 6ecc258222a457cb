/*
 * Holds the argument-axis settings of a polar chart, each read and written by a string key with a
 * matching default. Properties marked JsonBasicProperty are serialized directly, and
 * CollectCustomProperties adds ArgumentType, which carries no such mark. Changing ArgumentType
 * makes RefreshValues walk the axis's constant lines and strips and re-run their value conversion.
 * Assign copies every option from another axis, giving this axis its own Categories array.
 */
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using System;
using System.Collections.Generic;
using System.Drawing.Design;
using System.ComponentModel;

using System.Web.UI;
using DevExpress.Web;
// ReSharper disable once CheckNamespace
namespace DevExpress.Web.Bootstrap {
	public class BootstrapPolarChartArgumentAxis : BootstrapPolarChartAxisSettingsBase, IArgumentAxis {
		internal const int DefaultArgumentAxisDivisionFactor = 50;
		internal const ArgumentAxisHoverMode DefaultHoverMode = ArgumentAxisHoverMode.None;
		internal static readonly decimal DefaultStartAngle = (decimal)0;
		internal static readonly decimal DefaultPeriod = (decimal)0;
		/// <summary>
		/// Default origin; it must stay equal to the "-32768" in the DefaultValue attribute on
		/// OriginValue.
		/// </summary>
		internal static readonly decimal DefaultOriginValue = (decimal)(-32768);
		public BootstrapPolarChartArgumentAxis() {
		}
		[AutoFormatDisable, NotifyParentProperty(true), DefaultValue(typeof(object)), Category("Misc"), Description("Gets or sets the type of argument values."),
		TypeConverter(typeof(ChartAxisValueTypeTypeConverter))]
		public Type ArgumentType {
			get { return (Type)GetObjectProperty("ArgumentType", typeof(object)); }
			// The type is stored before RefreshValues runs, so a conversion that reads
			// AxisValueType (which returns ArgumentType) sees the new type.
			set {
				SetObjectProperty("ArgumentType", typeof(object), value);
				RefreshValues();
			}
		}
		/// <summary>
		/// Re-converts values that are already set: a constant line is converted only when its
		/// Value is non-null, and each end of a strip is converted on its own, so a strip with only
		/// StartValue set gets just ConvertStartValue.
		/// </summary>
		protected void RefreshValues() {
			foreach(BootstrapChartConstantLine line in ConstantLineCollection)
				if(line.Value != null)
					line.ConvertValue();
			foreach(BootstrapChartStrip strip in StripCollection) {
				if(strip.StartValue != null)
					strip.ConvertStartValue();
				if(strip.EndValue != null)
					strip.ConvertEndValue();
			}
		}
		[LocalizableAttribute(false), AutoFormatDisable, NotifyParentProperty(true), Category("Misc"), TypeConverter(typeof(StringListConverter)), JsonBasicProperty,
		Description("Specifies the order in which arguments (categories) are arranged on the discrete argument axis.")]
		public string[] Categories {
			// With nothing stored, the getter returns whatever GetDefaultCategories builds, which
			// is an empty array unless a subclass overrides it.
			get { return (string[])GetObjectProperty("Categories", GetDefaultCategories()); }
			set {
				// Nothing is stored when the new array equals the current one according to
				// CommonUtils.AreEqualsArrays.
				if(CommonUtils.AreEqualsArrays(Categories, value)) return;
				SetObjectProperty("Categories", GetDefaultCategories(), value);
			}
		}
		[AutoFormatDisable, NotifyParentProperty(true), JsonBasicProperty, Category("Appearance"), DefaultValue(false), Description("Specifies whether to display the first point at the angle specified by the BootstrapPolarChartArgumentAxis.StartAngle option.")]
		public bool FirstPointOnStartAngle {
			get { return GetBoolProperty("FirstPointOnStartAngle", false); }
			set { SetBoolProperty("FirstPointOnStartAngle", false, value); }
		}
		[LocalizableAttribute(false), AutoFormatDisable, NotifyParentProperty(true), JsonBasicProperty, Category("Appearance"), DefaultValue(ArgumentAxisHoverMode.None), Description("Specifies the elements that will be highlighted when the argument axis is hovered over.")]
		public ArgumentAxisHoverMode HoverMode {
			get { return (ArgumentAxisHoverMode)GetEnumProperty("HoverMode", ArgumentAxisHoverMode.None); }
			set { SetEnumProperty("HoverMode", ArgumentAxisHoverMode.None, value); }
		}
		[AutoFormatDisable, NotifyParentProperty(true), JsonBasicProperty, Category("Layout"), DefaultValue(typeof(decimal), "0"), Description("Specifies the angle in arc degrees to which the argument axis should be rotated. The positive values rotate the axis clockwise.")]
		public decimal StartAngle {
			get { return GetDecimalProperty("StartAngle", DefaultStartAngle); }
			set { SetDecimalProperty("StartAngle", DefaultStartAngle, value); }
		}
		[AutoFormatDisable, NotifyParentProperty(true), JsonBasicProperty, Category("Layout"), DefaultValue(typeof(decimal), "0"), Description("Specifies the period of the argument values in the data source.")]
		public decimal Period {
			get { return GetDecimalProperty("Period", DefaultPeriod); }
			set {
				// The decimal is cast to double only for the negativity check, and nothing is
				// stored until that check has run.
				CommonUtils.CheckNegativeValue((double)value, "Period");
				SetDecimalProperty("Period", DefaultPeriod, value);
			}
		}
		[AutoFormatDisable, NotifyParentProperty(true), JsonBasicProperty, Category("Settings"), DefaultValue(typeof(decimal), "-32768"), Description("Specifies the value to be used as the origin for the argument axis.")]
		public decimal OriginValue {
			get { return GetDecimalProperty("OriginValue", DefaultOriginValue); }
			set { SetDecimalProperty("OriginValue", DefaultOriginValue, value); }
		}
		[AutoFormatDisable, NotifyParentProperty(true), JsonBasicProperty, Category("Layout"), DefaultValue(DefaultArgumentAxisDivisionFactor), Description("Specifies the minimum distance between two neighboring major ticks in pixels. Applies only to the axes of the \"continuous\" and \"logarithmic\" types.")]
		public int AxisDivisionFactor {
			get { return GetIntProperty("AxisDivisionFactor", DefaultArgumentAxisDivisionFactor); }
			set {
				// Both zero and negative values go to CheckNegativeOrZeroValue before the value is
				// stored; the default is 50 pixels.
				CommonUtils.CheckNegativeOrZeroValue(value, "AxisDivisionFactor");
				SetIntProperty("AxisDivisionFactor", DefaultArgumentAxisDivisionFactor, value);
			}
		}
		protected internal override Type AxisValueType { get { return ArgumentType; } }
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			BootstrapPolarChartArgumentAxis src = source as BootstrapPolarChartArgumentAxis;
			if(src != null) {
				// Assigning ArgumentType runs RefreshValues on this axis's own constant lines and
				// strips, which base.Assign has already handled.
				this.ArgumentType = src.ArgumentType;
				this.FirstPointOnStartAngle = src.FirstPointOnStartAngle;
				this.HoverMode = src.HoverMode;
				this.StartAngle = src.StartAngle;
				this.Period = src.Period;
				this.OriginValue = src.OriginValue;
				// This stores a new array of the source's length, then fills it in place through
				// the getter, so the two axes never share one array. It relies on the getter
				// returning the array that was just stored. With an empty source, the copy does
				// nothing.
				this.Categories = new string[src.Categories.Length];
				src.Categories.CopyTo(this.Categories, 0);
				this.AxisDivisionFactor = src.AxisDivisionFactor;
			}
		}
		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			// The lambda runs only when the JSON is built, so it uses the ArgumentType current at
			// that moment.
			jsonPropertiesInfo.Add(new JsonPropertyInfo("argumentType", () => {
				return GetJsonAxisValueType(ArgumentType);
			}, ChartDataType.Auto));
		}
		/// <summary>
		/// Builds a new empty array on each call, so callers that get the default never share one
		/// instance.
		/// </summary>
		protected virtual string[] GetDefaultCategories() {
			return new string[] { };
		}
	}
}
