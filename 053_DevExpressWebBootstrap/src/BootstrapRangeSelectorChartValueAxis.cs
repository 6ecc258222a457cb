/*
 * Holds the settings of a range selector chart's value axis and emits them as JSON properties,
 * most of them named by their attributes and `valueType` added by hand. `ValueType` decides how
 * the `MinValue` and `MaxValue` bounds are stored. Each bound setter runs its value through
 * `ConvertValueInternal`, and changing `ValueType` calls `RefreshValues`, which converts the
 * bounds already stored to the new type. The string-typed properties let markup give bounds as
 * text that is parsed with the current `ValueType`.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Web.UI;
using System.ComponentModel.DataAnnotations;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	[ControlBuilder(typeof(BootstrapChartAxisBuilder))]
	public class BootstrapRangeSelectorChartValueAxis : JsonProperties {
		/// <summary>
		/// Both bounds default to null, meaning unset; the conversion helpers skip null bounds.
		/// </summary>
		internal const object DefaultMaxValue = null;
		internal const object DefaultMinValue = null;
		internal const int DefaultLogarithmBase = 10;
		internal const RangeSelectorChartAxisScaleType DefaultType = RangeSelectorChartAxisScaleType.Auto;
		public BootstrapRangeSelectorChartValueAxis() : base() { }
		[NotifyParentProperty(true)]
		[Description("Coupled with the BootstrapRangeSelectorChartValueAxis.MinValue option, focuses the widget on a specific chart segment. Applies only to the axes of the \"continuous\" and \"logarithmic\" type.")]
		[DefaultValue(DefaultMaxValue)]
		[AutoFormatDisable]
		[TypeConverter(typeof(StringToObjectTypeConverter))]
		[JsonBasicProperty("max")]
		public virtual object MaxValue {
			get { return GetObjectProperty("MaxValue", DefaultMaxValue); }
			// Every value stored here has already been converted for the current `ValueType`.
			set { SetObjectProperty("MaxValue", DefaultMaxValue, ConvertValueInternal(value)); }
		}
		[JsonBasicProperty("min")]
		[NotifyParentProperty(true)]
		[Description("Coupled with the BootstrapRangeSelectorChartValueAxis.MaxValue option, focuses the widget on a specific chart segment. Applies only to the axes of the \"continuous\" and \"logarithmic\" type.")]
		[DefaultValue(DefaultMinValue)]
		[AutoFormatDisable]
		[TypeConverter(typeof(StringToObjectTypeConverter))]
		public virtual object MinValue {
			get { return GetObjectProperty("MinValue", DefaultMinValue); }
			set { SetObjectProperty("MinValue", DefaultMinValue, ConvertValueInternal(value)); }
		}
		[NotifyParentProperty(true)]
		[DefaultValue(DefaultLogarithmBase)]
		[Description("Specifies the value to be raised to a power when generating ticks for an axis of the logarithmic type.")]
		[AutoFormatDisable]
		[System.ComponentModel.DataAnnotations.Range(2, Int32.MaxValue)]
		[JsonBasicProperty()]
		public int LogarithmBase {
			get { return GetIntProperty("LogarithmBase", DefaultLogarithmBase); }
			set { SetIntProperty("LogarithmBase", DefaultLogarithmBase, value); }
		}
		[Description("Inverts the axis.")]
		[DefaultValue(false)]
		[NotifyParentProperty(true)]
		[AutoFormatDisable]
		[JsonBasicProperty()]
		public bool Inverted {
			get { return GetBoolProperty("Inverted", false); }
			set { SetBoolProperty("Inverted", false, value); }
		}
		[AutoFormatDisable]
		[Description("Gets or sets the chart's axis scale type.")]
		[DefaultValue(RangeSelectorChartAxisScaleType.Auto)]
		[Localizable(false)]
		[NotifyParentProperty(true)]
		[JsonBasicProperty()]
		public RangeSelectorChartAxisScaleType Type {
			get { return (RangeSelectorChartAxisScaleType)GetEnumProperty("Type", DefaultType); }
			set { SetEnumProperty("Type", DefaultType, value); }
		}
		[NotifyParentProperty(true)]
		[DefaultValue(typeof(object))]
		[AutoFormatDisable]
		[TypeConverter(typeof(ChartAxisValueTypeTypeConverter))]
		[Browsable(false)]
		public System.Type ValueType {
			// `typeof(object)` is the default and means "no conversion": `ConvertValueInternal`
			// then passes values through unchanged.
			get { return (System.Type)GetObjectProperty("ValueType", typeof(object)); }
			set {
				SetObjectProperty("ValueType", typeof(object), value);
				// Bounds stored under the previous type are converted again so they match the new
				// one.
				RefreshValues();
			}
		}
		[Browsable(false)]
		[AutoFormatDisable]
		[DefaultValue("")]
		[Localizable(false)]
		[NotifyParentProperty(true)]
		public string MaxValueString {
			// The getter always returns an empty string, so this only acts as a write-only entry
			// point for markup text.
			get { return ""; }
			// The text is parsed with the `ValueType` in effect at this moment, and the `MaxValue`
			// setter then converts the result once more.
			set { MaxValue = CommonUtils.ConvertToType(value, ValueType, false); }
		}
		[Browsable(false)]
		[AutoFormatDisable]
		[DefaultValue("")]
		[Localizable(false)]
		[NotifyParentProperty(true)]
		public string MinValueString {
			get { return ""; }
			set { MinValue = CommonUtils.ConvertToType(value, ValueType, false); }
		}
		/// <summary>
		/// `ValueType` is copied last, so its setter reconverts the bounds that were just copied
		/// over.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			BootstrapRangeSelectorChartValueAxis sourceValue = source as BootstrapRangeSelectorChartValueAxis;
			if(sourceValue != null) {
				MaxValue = sourceValue.MaxValue;
				MinValue = sourceValue.MinValue;
				LogarithmBase = sourceValue.LogarithmBase;
				Inverted = sourceValue.Inverted;
				Type = sourceValue.Type;
				ValueType = sourceValue.ValueType;
			}
		}
		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			// The lambda defers `GetJsonValueType` until serialization, so it reflects the
			// `ValueType` in effect then; `Auto` is passed as the entry's default.
			jsonPropertiesInfo.Add(new JsonPropertyInfo("valueType", () => GetJsonValueType(), ChartDataType.Auto));
		}
		/// <summary>
		/// Maps `ValueType` to a chart data type: `decimal`, `int` and `double` give `Numeric`,
		/// `string` gives `String`, and `DateTime` gives `DateTime`. Anything else, for example
		/// `float`, `long` or the default `object`, gives `Auto`.
		/// </summary>
		protected internal ChartDataType GetJsonValueType() {
			if(ValueType == typeof(decimal) || ValueType == typeof(int) || ValueType == typeof(double)) {
				return ChartDataType.Numeric;
			}
			if(ValueType == typeof(string)) {
				return ChartDataType.String;
			}
			if(ValueType == typeof(DateTime)) {
				return ChartDataType.DateTime;
			}
			return ChartDataType.Auto;
		}
		/// <summary>
		/// A null bound is left alone. The value is written back only when conversion produces
		/// something not `Equal` to the stored value, which avoids a redundant set.
		/// </summary>
		protected internal void ConvertMaxValue() {
			if(this.MaxValue == null) return;
			object value = ConvertValueInternal(this.MaxValue);
			if(!this.MaxValue.Equals(value))
				this.MaxValue = value;
		}
		protected internal void ConvertMinValue() {
			if(this.MinValue == null) return;
			object value = ConvertValueInternal(this.MinValue);
			if(!this.MinValue.Equals(value))
				this.MinValue = value;
		}
		/// <summary>
		/// The class name is passed to the conversion helper along with the value and target type.
		/// </summary>
		protected internal object ConvertValueInternal(object value) {
			return ValueType == typeof(object) ? value : CommonUtils.GetConvertedArgumentValue(value, ValueType, "BootstrapRangeSelectorChartValueAxis");
		}
		protected void RefreshValues() {
			ConvertMaxValue();
			ConvertMinValue();
		}
	}
}
