/*
 * Wraps the Strategy property declared by BaseBarManagerSerializationStrategy, whose value is a
 * BaseBarManagerSerializationStrategy instance, so a style or trigger can assign it. The style
 * pairs the typed member with Strategy_Source, which takes a markup extension instead of an object
 * instance.
 */
using DevExpress.Xpf.Bars.Serialization;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;
namespace DevExpress.Xpf.Bars.TypedStyles {
	public class BaseBarManagerSerializationStrategyStyle : TypedStyleBase {
		[DXTypedStyleDescription(typeof(BaseBarManagerSerializationStrategy), "Strategy")]
		public BaseBarManagerSerializationStrategy Strategy {
			// Reads and writes the value by StrategyProperty together with its declaring type; no
			// check is made here on the assigned instance.
			get { return GetValue<BaseBarManagerSerializationStrategy>(BaseBarManagerSerializationStrategy.StrategyProperty, typeof(BaseBarManagerSerializationStrategy)); }
			set { SetValue(BaseBarManagerSerializationStrategy.StrategyProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BaseBarManagerSerializationStrategy), "Strategy")]
		public MarkupExtension Strategy_Source {
			get { return GetSource_(BaseBarManagerSerializationStrategy.StrategyProperty); }
			set { SetSource(BaseBarManagerSerializationStrategy.StrategyProperty, value); }
		}
	}

	/// <summary>
	/// Trigger form with only the typed Strategy member and no markup-extension counterpart.
	/// </summary>
	public class BaseBarManagerSerializationStrategyTriggerExtension : TypedTriggerBaseExtension {
		[DXTypedStyleDescription(typeof(BaseBarManagerSerializationStrategy), "Strategy")]
		public BaseBarManagerSerializationStrategy Strategy {
			get { return GetValue<BaseBarManagerSerializationStrategy>(BaseBarManagerSerializationStrategy.StrategyProperty, typeof(BaseBarManagerSerializationStrategy)); }
			set { SetValue(BaseBarManagerSerializationStrategy.StrategyProperty, value); }
		}
	}
}
