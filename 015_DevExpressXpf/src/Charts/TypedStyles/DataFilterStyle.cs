/*
 * Typed style for a chart data filter, which is a non-visual chart element. It exposes the
 * filter's column name, condition, data type and value. Each setting appears as a typed member and
 * as a markup-extension source, both keyed by the matching DataFilter dependency property.
 */
using System;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Charts;
using DevExpress.XtraCharts;
namespace DevExpress.Xpf.Charts.TypedStyles {
	public class DataFilterStyle : ChartNonVisualElementStyle {
		/// <summary>
		/// Names DataFilter as the type this style targets.
		/// </summary>
		protected override System.Type GetTargetType() {
			return typeof(DataFilter);
		}
			/// <summary>
			/// All four filter settings sit in the Common category, so designers group them
			/// together.
			/// </summary>
			[DXTypedStyleDescription(typeof(DataFilter), "ColumnName"), System.ComponentModel.Category("Common")]
		public string ColumnName {
			get {return GetValue<string>(DataFilter.ColumnNameProperty, typeof(DataFilter)); }
			set { SetValue(DataFilter.ColumnNameProperty, value); }
		}
		/// <summary>
		/// Uses the same property as ColumnName but takes a markup extension instead of a literal
		/// string; the other three settings repeat this pairing.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataFilter), "ColumnName"), System.ComponentModel.Category("Common")]
		public MarkupExtension ColumnName_Source {
			get { return GetSource_(DataFilter.ColumnNameProperty); }
			set { SetSource(DataFilter.ColumnNameProperty, value); }
		}
		/// <summary>
		/// Typed as DataFilterCondition, so only values of that type are accepted by this member.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataFilter), "Condition"), System.ComponentModel.Category("Common")]
		public DataFilterCondition Condition {
			get {return GetValue<DataFilterCondition>(DataFilter.ConditionProperty, typeof(DataFilter)); }
			set { SetValue(DataFilter.ConditionProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DataFilter), "Condition"), System.ComponentModel.Category("Common")]
		public MarkupExtension Condition_Source {
			get { return GetSource_(DataFilter.ConditionProperty); }
			set { SetSource(DataFilter.ConditionProperty, value); }
		}
		/// <summary>
		/// Typed as System.Type, so the style holds a Type object, not a type name.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataFilter), "DataType"), System.ComponentModel.Category("Common")]
		public System.Type DataType {
			get {return GetValue<System.Type>(DataFilter.DataTypeProperty, typeof(DataFilter)); }
			set { SetValue(DataFilter.DataTypeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DataFilter), "DataType"), System.ComponentModel.Category("Common")]
		public MarkupExtension DataType_Source {
			get { return GetSource_(DataFilter.DataTypeProperty); }
			set { SetSource(DataFilter.DataTypeProperty, value); }
		}
		/// <summary>
		/// Typed as object, so the style places no constraint on the filter value's type.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataFilter), "Value"), System.ComponentModel.Category("Common")]
		public object Value {
			get {return GetValue<object>(DataFilter.ValueProperty, typeof(DataFilter)); }
			set { SetValue(DataFilter.ValueProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DataFilter), "Value"), System.ComponentModel.Category("Common")]
		public MarkupExtension Value_Source {
			get { return GetSource_(DataFilter.ValueProperty); }
			set { SetSource(DataFilter.ValueProperty, value); }
		}
		
	}
	
}
