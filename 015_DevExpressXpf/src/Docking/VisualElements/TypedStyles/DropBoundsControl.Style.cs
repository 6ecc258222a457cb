/*
 * Lets a typed style target DropBoundsControl and set three of its dependency properties:
 * DropType, IsDragSource and LayoutItem. Each property has a typed accessor that goes through
 * GetValue<T> and SetValue. It also has a _Source accessor that takes a MarkupExtension through
 * GetSource_ and SetSource. Both accessors are keyed on the same DropBoundsControl property. This
 * style derives from ContentControlStyle rather than from a psv base.
 */
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	using DevExpress.Xpf.Docking;
	using System;
	using System.Windows.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows.Markup;
	using DevExpress.Xpf.Layout.Core;
	public class DropBoundsControlStyle : ContentControlStyle {
		protected override System.Type GetTargetType() {
			return typeof(DropBoundsControl);
		}
		/// <summary>
		/// DropType is the enum from DevExpress.Xpf.Layout.Core, which is why that namespace is
		/// imported.
		/// </summary>
		[DXTypedStyleDescription(typeof(DropBoundsControl), "DropType")]
		public DevExpress.Xpf.Layout.Core.DropType DropType { get { return this.GetValue<DevExpress.Xpf.Layout.Core.DropType>(DropBoundsControl.DropTypeProperty, typeof(DropBoundsControl)); } set { SetValue(DropBoundsControl.DropTypeProperty, value); } }
		[DXTypedStyleDescription(typeof(DropBoundsControl), "DropType")]
		public System.Windows.Markup.MarkupExtension DropType_Source { get { return GetSource_(DropBoundsControl.DropTypeProperty); } set { SetSource(DropBoundsControl.DropTypeProperty, value); } }
		[DXTypedStyleDescription(typeof(DropBoundsControl), "IsDragSource")]
		public bool IsDragSource { get { return this.GetValue<bool>(DropBoundsControl.IsDragSourceProperty, typeof(DropBoundsControl)); } set { SetValue(DropBoundsControl.IsDragSourceProperty, value); } }
		[DXTypedStyleDescription(typeof(DropBoundsControl), "IsDragSource")]
		public System.Windows.Markup.MarkupExtension IsDragSource_Source { get { return GetSource_(DropBoundsControl.IsDragSourceProperty); } set { SetSource(DropBoundsControl.IsDragSourceProperty, value); } }
		/// <summary>
		/// LayoutItem takes a BaseLayoutItem object, and LayoutItem_Source lets a binding or other
		/// markup extension supply it instead.
		/// </summary>
		[DXTypedStyleDescription(typeof(DropBoundsControl), "LayoutItem")]
		public DevExpress.Xpf.Docking.BaseLayoutItem LayoutItem { get { return this.GetValue<DevExpress.Xpf.Docking.BaseLayoutItem>(DropBoundsControl.LayoutItemProperty, typeof(DropBoundsControl)); } set { SetValue(DropBoundsControl.LayoutItemProperty, value); } }
		[DXTypedStyleDescription(typeof(DropBoundsControl), "LayoutItem")]
		public System.Windows.Markup.MarkupExtension LayoutItem_Source { get { return GetSource_(DropBoundsControl.LayoutItemProperty); } set { SetSource(DropBoundsControl.LayoutItemProperty, value); } }
	}
}
