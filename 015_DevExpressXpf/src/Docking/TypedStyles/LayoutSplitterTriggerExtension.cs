/*
 * Adds the Orientation of LayoutSplitter as a typed trigger property, whereas the matching
 * LayoutSplitterStyle declares no Orientation member.
 */
using DevExpress.Xpf.Docking;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.Docking.TypedStyles {	public class LayoutSplitterTriggerExtension : FixedItemTriggerExtension {
		/// <summary>
		/// Reads and writes through LayoutSplitter.OrientationProperty, with LayoutSplitter as the
		/// owner type.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.LayoutSplitter), "Orientation")]
		public System.Windows.Controls.Orientation Orientation { get { return GetValue<System.Windows.Controls.Orientation>(DevExpress.Xpf.Docking.LayoutSplitter.OrientationProperty, typeof(DevExpress.Xpf.Docking.LayoutSplitter)); } set { SetValue(DevExpress.Xpf.Docking.LayoutSplitter.OrientationProperty, value); } } 
	} 
}
