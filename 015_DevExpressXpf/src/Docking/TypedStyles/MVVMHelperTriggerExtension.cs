/*
 * Exposes MVVMHelper's LayoutAdapter as a typed property on a trigger extension that derives
 * directly from TypedTriggerBaseExtension.
 */
using DevExpress.Xpf.Docking;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.Docking.TypedStyles {	public class MVVMHelperTriggerExtension : DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
		/// <summary>
		/// The getter and setter both key on MVVMHelper.LayoutAdapterProperty, and the getter
		/// passes MVVMHelper as the owner type to GetValue.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.MVVMHelper), "LayoutAdapter")]
		public DevExpress.Xpf.Docking.ILayoutAdapter LayoutAdapter { get { return GetValue<DevExpress.Xpf.Docking.ILayoutAdapter>(DevExpress.Xpf.Docking.MVVMHelper.LayoutAdapterProperty, typeof(DevExpress.Xpf.Docking.MVVMHelper)); } set { SetValue(DevExpress.Xpf.Docking.MVVMHelper.LayoutAdapterProperty, value); } } 
	} 
}
