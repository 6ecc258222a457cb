/*
 * Trigger counterpart for DragCursorControl that adds a CursorType member over
 * psvControlTriggerExtension. The member reads and writes DragCursorControl.CursorTypeProperty
 * with a DragCursorType value, and no _Source form is offered.
 */
using System.Windows;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	public class DragCursorControlTriggerExtension : DevExpress.Xpf.Docking.VisualElements.TypedStyles.psvControlTriggerExtension {
		#region CursorType
        /// <summary>
        /// Uses the same key as the style's CursorType.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(DragCursorControl), "CursorType"),
        ]
        public DevExpress.Xpf.Docking.VisualElements.DragCursorType CursorType {
            get {
                return GetValue<DevExpress.Xpf.Docking.VisualElements.DragCursorType>(DragCursorControl.CursorTypeProperty, typeof(DragCursorControl));
            }
            set {
                SetValue(DragCursorControl.CursorTypeProperty, value);
            }
        }
		#endregion
	}
}
