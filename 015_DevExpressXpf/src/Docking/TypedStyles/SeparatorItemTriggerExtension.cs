/*
 * Adds SeparatorItem's Orientation as a typed trigger property on top of
 * FixedItemTriggerExtension, with no _Source twin declared.
 */
using DevExpress.Xpf.Docking;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.Docking.TypedStyles {	public class SeparatorItemTriggerExtension : FixedItemTriggerExtension {
		/// <summary>
		/// Keys on SeparatorItem.OrientationProperty, which is distinct from the LayoutSplitter
		/// property of the same name.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.SeparatorItem), "Orientation")]
		public System.Windows.Controls.Orientation Orientation { get { return GetValue<System.Windows.Controls.Orientation>(DevExpress.Xpf.Docking.SeparatorItem.OrientationProperty, typeof(DevExpress.Xpf.Docking.SeparatorItem)); } set { SetValue(DevExpress.Xpf.Docking.SeparatorItem.OrientationProperty, value); } } 
	} 
}
