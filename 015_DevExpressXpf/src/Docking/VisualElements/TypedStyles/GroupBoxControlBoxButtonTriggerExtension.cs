/*
 * Trigger counterpart for GroupBoxControlBoxButton: ControlBoxButtonTriggerExtension plus an
 * IsExpanded bool, forwarded to GroupBoxControlBoxButton.IsExpandedProperty through GetValue and
 * SetValue.
 */
using System.Windows;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	public class GroupBoxControlBoxButtonTriggerExtension : ControlBoxButtonTriggerExtension {
		#region IsExpanded
        /// <summary>
        /// Unlike the style, there is no _Source variant here.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(GroupBoxControlBoxButton), "IsExpanded"),
        ]
        public bool IsExpanded {
            get {
                return GetValue<bool>(GroupBoxControlBoxButton.IsExpandedProperty, typeof(GroupBoxControlBoxButton));
            }
            set {
                SetValue(GroupBoxControlBoxButton.IsExpandedProperty, value);
            }
        }
		#endregion
	}
}
