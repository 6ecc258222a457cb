using DevExpress.Xpf.Docking;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.Docking.TypedStyles {	public class FixedItemTriggerExtension : BaseLayoutItemTriggerExtension {
	} 
}
