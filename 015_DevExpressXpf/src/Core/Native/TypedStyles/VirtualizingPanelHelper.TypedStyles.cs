/*
 * Typed wrappers for two bool properties owned by VirtualizingPanelHelper:
 * CanVirtualizeWhenGrouping and IsVirtualizingWhenGrouping. The style gives each property a
 * literal member and a MarkupExtension source member, while the trigger extension exposes only the
 * literals. Neither class sets a target type, and each getter passes
 * typeof(VirtualizingPanelHelper) as the owner.
 */
namespace DevExpress.Xpf.Core.Native.TypedStyles {
	using System.Windows.Markup;
	using DevExpress.Xpf.TypedStyles;

	/// <summary>
	/// Derives directly from TypedStyleBase rather than from a control style.
	/// </summary>
	public class VirtualizingPanelHelperStyle : TypedStyleBase {
		[DXTypedStyleDescription(typeof(VirtualizingPanelHelper), "CanVirtualizeWhenGrouping")]
		public bool CanVirtualizeWhenGrouping { get { return GetValue<bool>(VirtualizingPanelHelper.CanVirtualizeWhenGroupingProperty, typeof(VirtualizingPanelHelper)); } set { SetValue(VirtualizingPanelHelper.CanVirtualizeWhenGroupingProperty, value); } }
		/// <summary>
		/// Source form of CanVirtualizeWhenGrouping. It shares the property key and description
		/// with the bool above and differs only in calling GetSource_ and SetSource.
		/// </summary>
		[DXTypedStyleDescription(typeof(VirtualizingPanelHelper), "CanVirtualizeWhenGrouping")]
		public MarkupExtension CanVirtualizeWhenGrouping_Source { get { return GetSource_(VirtualizingPanelHelper.CanVirtualizeWhenGroupingProperty); } set { SetSource(VirtualizingPanelHelper.CanVirtualizeWhenGroupingProperty, value); } }
		[DXTypedStyleDescription(typeof(VirtualizingPanelHelper), "IsVirtualizingWhenGrouping")]
		public bool IsVirtualizingWhenGrouping { get { return GetValue<bool>(VirtualizingPanelHelper.IsVirtualizingWhenGroupingProperty, typeof(VirtualizingPanelHelper)); } set { SetValue(VirtualizingPanelHelper.IsVirtualizingWhenGroupingProperty, value); } }
		/// <summary>
		/// Same source pairing for IsVirtualizingWhenGrouping.
		/// </summary>
		[DXTypedStyleDescription(typeof(VirtualizingPanelHelper), "IsVirtualizingWhenGrouping")]
		public MarkupExtension IsVirtualizingWhenGrouping_Source { get { return GetSource_(VirtualizingPanelHelper.IsVirtualizingWhenGroupingProperty); } set { SetSource(VirtualizingPanelHelper.IsVirtualizingWhenGroupingProperty, value); } }
	}
	/// <summary>
	/// The trigger side keeps both bools but has no source members.
	/// </summary>
	public class VirtualizingPanelHelperTriggerExtension : TypedTriggerBaseExtension {
		[DXTypedStyleDescription(typeof(VirtualizingPanelHelper), "CanVirtualizeWhenGrouping")]
		public bool CanVirtualizeWhenGrouping { get { return GetValue<bool>(VirtualizingPanelHelper.CanVirtualizeWhenGroupingProperty, typeof(VirtualizingPanelHelper)); } set { SetValue(VirtualizingPanelHelper.CanVirtualizeWhenGroupingProperty, value); } }
		[DXTypedStyleDescription(typeof(VirtualizingPanelHelper), "IsVirtualizingWhenGrouping")]
		public bool IsVirtualizingWhenGrouping { get { return GetValue<bool>(VirtualizingPanelHelper.IsVirtualizingWhenGroupingProperty, typeof(VirtualizingPanelHelper)); } set { SetValue(VirtualizingPanelHelper.IsVirtualizingWhenGroupingProperty, value); } }
	}
}
