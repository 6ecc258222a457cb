/*
 * Trigger counterpart of DataFilterStyle. It exposes the same four filter settings (column name,
 * condition, data type and value) as typed members over the DataFilter dependency properties, with
 * no markup-extension sources.
 */
using System;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Charts;
using DevExpress.XtraCharts;
namespace DevExpress.Xpf.Charts.TypedStyles {
	public class DataFilterTriggerExtension : ChartNonVisualElementTriggerExtension {
			/// <summary>
			/// The getter passes typeof(DataFilter) with the property, as the style's members do,
			/// so both classes address the same dependency properties.
			/// </summary>
			[DXTypedStyleDescription(typeof(DataFilter), "ColumnName"), System.ComponentModel.Category("Common")]
		public string ColumnName {
			get {return GetValue<string>(DataFilter.ColumnNameProperty, typeof(DataFilter)); }
			set { SetValue(DataFilter.ColumnNameProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DataFilter), "Condition"), System.ComponentModel.Category("Common")]
		public DataFilterCondition Condition {
			get {return GetValue<DataFilterCondition>(DataFilter.ConditionProperty, typeof(DataFilter)); }
			set { SetValue(DataFilter.ConditionProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DataFilter), "DataType"), System.ComponentModel.Category("Common")]
		public System.Type DataType {
			get {return GetValue<System.Type>(DataFilter.DataTypeProperty, typeof(DataFilter)); }
			set { SetValue(DataFilter.DataTypeProperty, value); }
		}
		/// <summary>
		/// Object-typed like the style's Value, so no value type is enforced here.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataFilter), "Value"), System.ComponentModel.Category("Common")]
		public object Value {
			get {return GetValue<object>(DataFilter.ValueProperty, typeof(DataFilter)); }
			set { SetValue(DataFilter.ValueProperty, value); }
		}
		
	}
	
}
