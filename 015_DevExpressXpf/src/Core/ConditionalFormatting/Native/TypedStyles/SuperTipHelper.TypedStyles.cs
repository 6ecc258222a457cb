/*
 * Style wrapper for SuperTipHelper's header and content, both typed object, each exposed as a
 * literal member and as a MarkupExtension source member.
 */
namespace DevExpress.Xpf.Core.ConditionalFormatting.Native.TypedStyles {
	using System.Windows.Markup;
	using DevExpress.Xpf.TypedStyles;

	/// <summary>
	/// Like the other TypedStyleBase wrappers here, it sets no target type; reads pass
	/// typeof(SuperTipHelper) as the owner.
	/// </summary>
	public class SuperTipHelperStyle : TypedStyleBase {
		[DXTypedStyleDescription(typeof(SuperTipHelper), "SuperTipContent")]
		public object SuperTipContent { get { return GetValue<object>(SuperTipHelper.SuperTipContentProperty, typeof(SuperTipHelper)); } set { SetValue(SuperTipHelper.SuperTipContentProperty, value); } }
		/// <summary>
		/// The plain member is typed object, so the two setters differ by name rather than by type:
		/// this one calls SetSource.
		/// </summary>
		[DXTypedStyleDescription(typeof(SuperTipHelper), "SuperTipContent")]
		public MarkupExtension SuperTipContent_Source { get { return GetSource_(SuperTipHelper.SuperTipContentProperty); } set { SetSource(SuperTipHelper.SuperTipContentProperty, value); } }
		[DXTypedStyleDescription(typeof(SuperTipHelper), "SuperTipHeader")]
		public object SuperTipHeader { get { return GetValue<object>(SuperTipHelper.SuperTipHeaderProperty, typeof(SuperTipHelper)); } set { SetValue(SuperTipHelper.SuperTipHeaderProperty, value); } }
		/// <summary>
		/// Same pairing for SuperTipHeader: the literal goes through SetValue, the source through
		/// SetSource, and both use SuperTipHeaderProperty as the key.
		/// </summary>
		[DXTypedStyleDescription(typeof(SuperTipHelper), "SuperTipHeader")]
		public MarkupExtension SuperTipHeader_Source { get { return GetSource_(SuperTipHelper.SuperTipHeaderProperty); } set { SetSource(SuperTipHelper.SuperTipHeaderProperty, value); } }
	}
}
