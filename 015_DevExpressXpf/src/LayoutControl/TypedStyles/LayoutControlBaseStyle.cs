/*
 * Typed style for LayoutControlBase that adds ItemSpace and Padding to the scroll control style.
 * Each property has a literal member stored through GetValue/SetValue and a _Source member for a
 * markup extension. Both members of a pair are keyed by the LayoutControlBase identifier.
 */
using System;
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.Core.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.LayoutControl.TypedStyles;

namespace DevExpress.Xpf.LayoutControl.TypedStyles {
	public class LayoutControlBaseStyle : ScrollControlStyle {
		protected override Type GetTargetType() {
			return typeof(LayoutControlBase);
		}
		[DXTypedStyleDescription(typeof(LayoutControlBase), "ItemSpace")]
		public double ItemSpace {
			get { return GetValue<double>(LayoutControlBase.ItemSpaceProperty, typeof(LayoutControlBase)); }
			set { SetValue(LayoutControlBase.ItemSpaceProperty, value); }
		}
		[DXTypedStyleDescription(typeof(LayoutControlBase), "ItemSpace")]
		public MarkupExtension ItemSpace_Source {
			get { return GetSource_(LayoutControlBase.ItemSpaceProperty); }
			set { SetSource(LayoutControlBase.ItemSpaceProperty, value); }
		}
		[DXTypedStyleDescription(typeof(LayoutControlBase), "Padding")]
		public Thickness Padding {
			get { return GetValue<Thickness>(LayoutControlBase.PaddingProperty, typeof(LayoutControlBase)); }
			set { SetValue(LayoutControlBase.PaddingProperty, value); }
		}
		[DXTypedStyleDescription(typeof(LayoutControlBase), "Padding")]
		public MarkupExtension Padding_Source {
			get { return GetSource_(LayoutControlBase.PaddingProperty); }
			set { SetSource(LayoutControlBase.PaddingProperty, value); }
		}
	}
}
