/*
 * Trigger counterpart of RestoreLayoutOptionsStyle, derived from TypedTriggerBaseExtension. It
 * carries the same eight options with the same types. Each option is a getter over GetValue<T> and
 * a setter over SetValue, keyed by a RestoreLayoutOptions dependency property and its owner type.
 * There are no _Source accessors here, so trigger values are literal bools or Points.
 */
using System.Windows;
using System.Windows.Controls;
using System.Windows.TypedStyles;
using DevExpress.Xpf.Docking;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Docking.TypedStyles {
	public class RestoreLayoutOptionsTriggerExtension : DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
		#region AddNewLayoutControlItems
        /// <summary>
        /// Uses the same AddNewLayoutControlItemsProperty key as the style, so this trigger member
        /// and the style's setter address one option.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(RestoreLayoutOptions), "AddNewLayoutControlItems"),
        ]
        public bool AddNewLayoutControlItems {
            get {
                return GetValue<bool>(RestoreLayoutOptions.AddNewLayoutControlItemsProperty, typeof(RestoreLayoutOptions));
            }
            set {
                SetValue(RestoreLayoutOptions.AddNewLayoutControlItemsProperty, value);
            }
        }
		#endregion
		#region AddNewLayoutGroups
        /// <summary>
        /// AddNewLayoutGroups reads and writes its own property, separate from the control-item
        /// flag above.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(RestoreLayoutOptions), "AddNewLayoutGroups"),
        ]
        public bool AddNewLayoutGroups {
            get {
                return GetValue<bool>(RestoreLayoutOptions.AddNewLayoutGroupsProperty, typeof(RestoreLayoutOptions));
            }
            set {
                SetValue(RestoreLayoutOptions.AddNewLayoutGroupsProperty, value);
            }
        }
		#endregion
		#region AddNewPanels
        /// <summary>
        /// AddNewPanels passes a bool straight to SetValue, with no check in between.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(RestoreLayoutOptions), "AddNewPanels"),
        ]
        public bool AddNewPanels {
            get {
                return GetValue<bool>(RestoreLayoutOptions.AddNewPanelsProperty, typeof(RestoreLayoutOptions));
            }
            set {
                SetValue(RestoreLayoutOptions.AddNewPanelsProperty, value);
            }
        }
		#endregion
		#region DockLayoutManagerRestoreOffset
        /// <summary>
        /// Offsets are whole Point values here too, so a trigger can only supply both coordinates
        /// at once.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(RestoreLayoutOptions), "DockLayoutManagerRestoreOffset"),
        ]
        public System.Windows.Point DockLayoutManagerRestoreOffset {
            get {
                return GetValue<System.Windows.Point>(RestoreLayoutOptions.DockLayoutManagerRestoreOffsetProperty, typeof(RestoreLayoutOptions));
            }
            set {
                SetValue(RestoreLayoutOptions.DockLayoutManagerRestoreOffsetProperty, value);
            }
        }
		#endregion
		#region FloatPanelsRestoreOffset
        /// <summary>
        /// FloatPanelsRestoreOffset writes its own property, independent of the manager offset
        /// above.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(RestoreLayoutOptions), "FloatPanelsRestoreOffset"),
        ]
        public System.Windows.Point FloatPanelsRestoreOffset {
            get {
                return GetValue<System.Windows.Point>(RestoreLayoutOptions.FloatPanelsRestoreOffsetProperty, typeof(RestoreLayoutOptions));
            }
            set {
                SetValue(RestoreLayoutOptions.FloatPanelsRestoreOffsetProperty, value);
            }
        }
		#endregion
		#region RemoveOldLayoutControlItems
        /// <summary>
        /// The Remove* flags mirror the Add* flags above, and each is bound to its own
        /// RestoreLayoutOptions property.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(RestoreLayoutOptions), "RemoveOldLayoutControlItems"),
        ]
        public bool RemoveOldLayoutControlItems {
            get {
                return GetValue<bool>(RestoreLayoutOptions.RemoveOldLayoutControlItemsProperty, typeof(RestoreLayoutOptions));
            }
            set {
                SetValue(RestoreLayoutOptions.RemoveOldLayoutControlItemsProperty, value);
            }
        }
		#endregion
		#region RemoveOldLayoutGroups
        /// <summary>
        /// RemoveOldLayoutGroups passes typeof(RestoreLayoutOptions) as owner type, like every
        /// accessor in this class.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(RestoreLayoutOptions), "RemoveOldLayoutGroups"),
        ]
        public bool RemoveOldLayoutGroups {
            get {
                return GetValue<bool>(RestoreLayoutOptions.RemoveOldLayoutGroupsProperty, typeof(RestoreLayoutOptions));
            }
            set {
                SetValue(RestoreLayoutOptions.RemoveOldLayoutGroupsProperty, value);
            }
        }
		#endregion
		#region RemoveOldPanels
        /// <summary>
        /// Last option. Any new option added to the style needs a matching accessor here, without
        /// the _Source variant, to keep the two classes aligned.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(RestoreLayoutOptions), "RemoveOldPanels"),
        ]
        public bool RemoveOldPanels {
            get {
                return GetValue<bool>(RestoreLayoutOptions.RemoveOldPanelsProperty, typeof(RestoreLayoutOptions));
            }
            set {
                SetValue(RestoreLayoutOptions.RemoveOldPanelsProperty, value);
            }
        }
		#endregion
	}
}
