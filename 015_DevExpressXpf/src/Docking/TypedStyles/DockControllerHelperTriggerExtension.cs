using DevExpress.Xpf.Docking;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.Docking.TypedStyles {	public class DockControllerHelperTriggerExtension : DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
		/// <summary>
		/// Gets or sets the closing behavior. This is an attached property.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.DockControllerHelper), "ClosingBehavior")]
		public DevExpress.Xpf.Docking.ClosingBehavior ClosingBehavior { get { return GetValue<DevExpress.Xpf.Docking.ClosingBehavior>(DevExpress.Xpf.Docking.DockControllerHelper.ClosingBehaviorProperty, typeof(DevExpress.Xpf.Docking.DockControllerHelper)); } set { SetValue(DevExpress.Xpf.Docking.DockControllerHelper.ClosingBehaviorProperty, value); } } 
	} 
}
