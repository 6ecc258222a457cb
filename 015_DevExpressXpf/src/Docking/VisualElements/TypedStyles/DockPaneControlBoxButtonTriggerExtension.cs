/*
 * Trigger counterpart for DockPaneControlBoxButton. It adds the IsAutoHidden bool on top of
 * ControlBoxButtonTriggerExtension and forwards reads and writes to IsAutoHiddenProperty, with no
 * _Source variant.
 */
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	using System.Windows;
	using DevExpress.Xpf.Docking;
	using DevExpress.Xpf.Docking.VisualElements;
	using DevExpress.Xpf.TypedStyles;
	public class DockPaneControlBoxButtonTriggerExtension : ControlBoxButtonTriggerExtension {
		#region IsAutoHidden
        /// <summary>
        /// Keyed by the same property as the style's IsAutoHidden.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(DockPaneControlBoxButton), "IsAutoHidden"),
        ]
        public bool IsAutoHidden {
            get {
                return GetValue<bool>(DockPaneControlBoxButton.IsAutoHiddenProperty, typeof(DockPaneControlBoxButton));
            }
            set {
                SetValue(DockPaneControlBoxButton.IsAutoHiddenProperty, value);
            }
        }
		#endregion
	}
}
