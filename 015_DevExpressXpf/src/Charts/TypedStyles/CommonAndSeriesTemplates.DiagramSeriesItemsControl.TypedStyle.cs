/*
 * Lets a typed style or trigger set the Owner dependency property of DiagramSeriesItemsControl
 * through a ChartElement-typed accessor. The style class also has Owner_Source, which stores a
 * markup extension for the same property through GetSource_ and SetSource. The trigger extension
 * offers only the plain value.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	public class DiagramSeriesItemsControlStyle : ChartItemsControlStyle {
		protected override System.Type GetTargetType() { return typeof(DiagramSeriesItemsControl); }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DiagramSeriesItemsControl), "Owner")]
		public ChartElement Owner { get { return GetValue<ChartElement>(DiagramSeriesItemsControl.OwnerProperty, typeof(DiagramSeriesItemsControl)); } set { SetValue(DiagramSeriesItemsControl.OwnerProperty, value); } }
		/// <summary>
		/// Uses OwnerProperty, the same key as Owner, so both accessors address one property.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DiagramSeriesItemsControl), "Owner")]
		public System.Windows.Markup.MarkupExtension Owner_Source { get { return GetSource_(DiagramSeriesItemsControl.OwnerProperty); } set { SetSource(DiagramSeriesItemsControl.OwnerProperty, value); } }
	}
	public class DiagramSeriesItemsControlTriggerExtension : ChartItemsControlTriggerExtension {
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DiagramSeriesItemsControl), "Owner")]
		public ChartElement Owner { get { return GetValue<ChartElement>(DiagramSeriesItemsControl.OwnerProperty, typeof(DiagramSeriesItemsControl)); } set { SetValue(DiagramSeriesItemsControl.OwnerProperty, value); } }
	}
}
