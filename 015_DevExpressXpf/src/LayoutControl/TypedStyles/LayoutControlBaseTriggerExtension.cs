/*
 * Typed trigger for LayoutControlBase that adds ItemSpace and Padding conditions to the scroll
 * control trigger. Each is stored through GetValue/SetValue under the same identifiers as the
 * matching style class.
 */
using System.Windows;
using DevExpress.Xpf.Core.TypedStyles;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.LayoutControl.TypedStyles {
	public class LayoutControlBaseTriggerExtension : ScrollControlTriggerExtension {
		[DXTypedStyleDescription(typeof(LayoutControlBase), "ItemSpace")]
		public double ItemSpace {
			get { return GetValue<double>(LayoutControlBase.ItemSpaceProperty, typeof(LayoutControlBase)); }
			set { SetValue(LayoutControlBase.ItemSpaceProperty, value); }
		}
		[DXTypedStyleDescription(typeof(LayoutControlBase), "Padding")]
		public Thickness Padding {
			get { return GetValue<Thickness>(LayoutControlBase.PaddingProperty, typeof(LayoutControlBase)); }
			set { SetValue(LayoutControlBase.PaddingProperty, value); }
		}
	}
}
