using DevExpress.Xpf.Docking.Base;
using System.Windows;
using System.Windows.Automation.Peers;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using DevExpress.Xpf.Docking.VisualElements;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {	public class psvControlTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension { 
	} 
}
