/*
 * Exposes the DropType, IsDragSource and LayoutItem properties of DropBoundsControl to triggers.
 * Each is read through GetValue<T> with DropBoundsControl as the owner type and written with
 * SetValue.
 */
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	using DevExpress.Xpf.Docking;
	using System.Windows.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	using DevExpress.Xpf.Layout.Core;
	using System.Windows;
	using System.Windows.Controls;
	/// <summary>
	/// Derives from ContentControlTriggerExtension, matching the ContentControlStyle base of
	/// DropBoundsControlStyle. It declares only typed members, with no _Source counterparts.
	/// </summary>
	public class DropBoundsControlTriggerExtension : ContentControlTriggerExtension {
		[DXTypedStyleDescription(typeof(DropBoundsControl), "DropType")]
		public DevExpress.Xpf.Layout.Core.DropType DropType { get { return this.GetValue<DevExpress.Xpf.Layout.Core.DropType>(DropBoundsControl.DropTypeProperty, typeof(DropBoundsControl)); } set { SetValue(DropBoundsControl.DropTypeProperty, value); } }
		/// <summary>
		/// IsDragSource is a bool, so GetValue&lt;bool&gt; yields true or false and never null.
		/// </summary>
		[DXTypedStyleDescription(typeof(DropBoundsControl), "IsDragSource")]
		public bool IsDragSource { get { return this.GetValue<bool>(DropBoundsControl.IsDragSourceProperty, typeof(DropBoundsControl)); } set { SetValue(DropBoundsControl.IsDragSourceProperty, value); } }
		[DXTypedStyleDescription(typeof(DropBoundsControl), "LayoutItem")]
		public DevExpress.Xpf.Docking.BaseLayoutItem LayoutItem { get { return this.GetValue<DevExpress.Xpf.Docking.BaseLayoutItem>(DropBoundsControl.LayoutItemProperty, typeof(DropBoundsControl)); } set { SetValue(DropBoundsControl.LayoutItemProperty, value); } }
	}
}
