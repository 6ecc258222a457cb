/*
 * Holds the value-axis settings of a polar chart: ShowZero, ValueType and AxisDivisionFactor, each
 * read and written by a string key with a default. Setting ValueType re-runs the value conversion
 * for constant lines and strips that already hold values. CollectCustomProperties adds the
 * valueType entry to the JSON, since ValueType carries no JsonBasicProperty mark.
 */
using DevExpress.Utils;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Web.UI;

// ReSharper disable once CheckNamespace
namespace DevExpress.Web.Bootstrap {
	public class BootstrapPolarChartValueAxis : BootstrapPolarChartAxisSettingsBase, IValueAxis {
		internal const int DefaultValueAxisDivisionFactor = 30;
		public BootstrapPolarChartValueAxis() { }
		[AutoFormatDisable, NotifyParentProperty(true), JsonBasicProperty, Category("Appearance"), DefaultValue(DefaultBoolean.Default), LocalizableAttribute(false), Description("Specifies whether or not to indicate a zero value on the value axis.")]
		public DefaultBoolean ShowZero {
			get { return (DefaultBoolean)GetEnumProperty("ShowZero", DefaultBoolean.Default); }
			set { SetEnumProperty("ShowZero", DefaultBoolean.Default, value); }
		}
		[AutoFormatDisable, NotifyParentProperty(true), Category("Misc"), DefaultValue(typeof(object)), TypeConverter(typeof(ChartAxisValueTypeTypeConverter)), Description("Gets or sets the type of values.")]
		public Type ValueType {
			get { return (Type)GetObjectProperty("ValueType", typeof(object)); }
			set {
				SetObjectProperty("ValueType", typeof(object), value);
				RefreshValues();
			}
		}
		/// <summary>
		/// Both zero and negative values go to CheckNegativeOrZeroValue before the value is stored.
		/// The default, 30, is smaller than the argument axis's 50.
		/// </summary>
		[AutoFormatDisable, NotifyParentProperty(true), JsonBasicProperty, Category("Layout"), DefaultValue(DefaultValueAxisDivisionFactor), Description("")]
		public int AxisDivisionFactor {
			get { return GetIntProperty("AxisDivisionFactor", DefaultValueAxisDivisionFactor); }
			set {
				CommonUtils.CheckNegativeOrZeroValue(value, "AxisDivisionFactor");
				SetIntProperty("AxisDivisionFactor", DefaultValueAxisDivisionFactor, value);
			}
		}
		/// <summary>
		/// Null values are skipped, and each strip end is converted on its own, so a strip with
		/// only EndValue set gets just ConvertEndValue.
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
			protected internal override Type AxisValueType { get { return ValueType; } }
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			var src = source as BootstrapPolarChartValueAxis;
			if(src != null) {
				ShowZero = src.ShowZero;
				// Assigning ValueType runs RefreshValues on this axis's own lines and strips after
				// base.Assign has finished.
				ValueType = src.ValueType;
				AxisDivisionFactor = src.AxisDivisionFactor;
			}
		}
		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			// The lambda is evaluated at serialization time, so it reflects the ValueType current
			// then.
			jsonPropertiesInfo.Add(new JsonPropertyInfo("valueType", () => {
				return GetJsonAxisValueType(ValueType);
			}, ChartDataType.Auto));
		}
	}
}
