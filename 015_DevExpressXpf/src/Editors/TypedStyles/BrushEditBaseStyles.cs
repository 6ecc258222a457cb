/*
 * Declares the typed style and trigger for BrushEditBase. The style only retargets BaseEditStyle
 * to BrushEditBase, while the trigger adds a BrushType condition that has no matching setter
 * member on the style side.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Utils.Design;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Editors.TypedStyles{
	public class BrushEditBaseStyle : BaseEditStyle {
		protected override Type GetTargetType() {
			return typeof(BrushEditBase);
		}
	}
	public class BrushEditBaseTriggerExtension : BaseEditTriggerExtension {
		[DXTypedStyleDescription(typeof(BrushEditBase), nameof(BrushEditBase.BrushType))]
		public BrushType BrushType { get { return GetValue<BrushType>(BrushEditBase.BrushTypeProperty, typeof(BrushEditBase)); } set { SetValue(BrushEditBase.BrushTypeProperty, value); } }
	}
}
