/*
 * Styles MVVMHelper's LayoutAdapter dependency property from a class that derives directly from
 * TypedStyleBase. Unlike the item styles here, it has no GetTargetType override.
 */
using DevExpress.Xpf.Docking;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.Docking.TypedStyles {	public class MVVMHelperStyle : DevExpress.Xpf.TypedStyles.TypedStyleBase {
		/// <summary>
		/// Typed as the ILayoutAdapter interface, so any implementation of it can be assigned.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.MVVMHelper), "LayoutAdapter")]
		public DevExpress.Xpf.Docking.ILayoutAdapter LayoutAdapter { get { return GetValue<DevExpress.Xpf.Docking.ILayoutAdapter>(DevExpress.Xpf.Docking.MVVMHelper.LayoutAdapterProperty, typeof(DevExpress.Xpf.Docking.MVVMHelper)); } set { SetValue(DevExpress.Xpf.Docking.MVVMHelper.LayoutAdapterProperty, value); } } 
		/// <summary>
		/// Takes a MarkupExtension for the same LayoutAdapterProperty, so markup can supply the
		/// adapter through an extension instead of an instance.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.MVVMHelper), "LayoutAdapter")]
		public MarkupExtension LayoutAdapter_Source { get { return GetSource_(DevExpress.Xpf.Docking.MVVMHelper.LayoutAdapterProperty); } set { SetSource(DevExpress.Xpf.Docking.MVVMHelper.LayoutAdapterProperty, value); } } 
	} 
}
