/*
 * Wraps RangeEditBaseInfo's LayoutInfo dependency property in a style that derives straight from
 * TypedStyleBase and in a trigger extension that derives from TypedTriggerBaseExtension. The style
 * declares no GetTargetType override, and LayoutInfo's value type is RangeEditBaseInfo itself.
 */
using DevExpress.Xpf.Editors.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.Editors.TypedStyles {
	public class RangeEditBaseInfoStyle : DevExpress.Xpf.TypedStyles.TypedStyleBase {
		[DXTypedStyleDescription(typeof(RangeEditBaseInfo), "LayoutInfo")]
		public RangeEditBaseInfo LayoutInfo {
			get { return GetValue<RangeEditBaseInfo>(RangeEditBaseInfo.LayoutInfoProperty, typeof(RangeEditBaseInfo)); }
			set { SetValue(RangeEditBaseInfo.LayoutInfoProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RangeEditBaseInfo), "LayoutInfo")]
		public MarkupExtension LayoutInfo_Source {
			get { return GetSource_(RangeEditBaseInfo.LayoutInfoProperty); }
			set { SetSource(RangeEditBaseInfo.LayoutInfoProperty, value); }
		}
	}
	/// <summary>
	/// Offers LayoutInfo only as a plain value, with no markup-extension source.
	/// </summary>
	public class RangeEditBaseInfoTriggerExtension : DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
		[DXTypedStyleDescription(typeof(RangeEditBaseInfo), "LayoutInfo")]
		public RangeEditBaseInfo LayoutInfo {
			get { return GetValue<RangeEditBaseInfo>(RangeEditBaseInfo.LayoutInfoProperty, typeof(RangeEditBaseInfo)); }
			set { SetValue(RangeEditBaseInfo.LayoutInfoProperty, value); }
		}
	}
}
