/*
 * Typed style wrapper for RestoreLayoutOptions, derived directly from TypedStyleBase with no
 * GetTargetType override. It covers eight options: three Add* flags, two Point offsets and three
 * Remove* flags. Each option appears twice. A typed accessor forwards to GetValue<T> or SetValue
 * with the RestoreLayoutOptions dependency property and owner type. A _Source accessor hands a
 * MarkupExtension to SetSource, or reads it back through GetSource_, for that same property. The
 * DXTypedStyleDescription on each member repeats the owner type and property name used in its
 * accessors.
 */
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using System.Windows.TypedStyles;
using DevExpress.Xpf.Docking;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Docking.TypedStyles {
	public class RestoreLayoutOptionsStyle : DevExpress.Xpf.TypedStyles.TypedStyleBase {
		#region AddNewLayoutControlItems
        /// <summary>
        /// Bool flag. The attribute's type and name match the dependency property read and written
        /// below, so renaming the property means updating both.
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
        #region AddNewLayoutControlItems_Source
        /// <summary>
        /// Markup-extension route for AddNewLayoutControlItems. It targets the same dependency
        /// property as the bool accessor, so a style that sets both addresses one option twice.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(RestoreLayoutOptions), "AddNewLayoutControlItems"),
        ]
        public MarkupExtension AddNewLayoutControlItems_Source { get { return GetSource_(RestoreLayoutOptions.AddNewLayoutControlItemsProperty); } set { SetSource(RestoreLayoutOptions.AddNewLayoutControlItemsProperty, value); } }
        #endregion
		#endregion
		#region AddNewLayoutGroups
        /// <summary>
        /// AddNewLayoutGroups follows the same pattern, with its own AddNewLayoutGroupsProperty key
        /// and owner type passed to GetValue.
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
        #region AddNewLayoutGroups_Source
        [
        DXTypedStyleDescription(typeof(RestoreLayoutOptions), "AddNewLayoutGroups"),
        ]
        public MarkupExtension AddNewLayoutGroups_Source { get { return GetSource_(RestoreLayoutOptions.AddNewLayoutGroupsProperty); } set { SetSource(RestoreLayoutOptions.AddNewLayoutGroupsProperty, value); } }
        #endregion
		#endregion
		#region AddNewPanels
        /// <summary>
        /// Third of the Add* flags. Like the others, it passes the raw bool to SetValue without any
        /// check.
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
        #region AddNewPanels_Source
        [
        DXTypedStyleDescription(typeof(RestoreLayoutOptions), "AddNewPanels"),
        ]
        public MarkupExtension AddNewPanels_Source { get { return GetSource_(RestoreLayoutOptions.AddNewPanelsProperty); } set { SetSource(RestoreLayoutOptions.AddNewPanelsProperty, value); } }
        #endregion
		#endregion
		#region DockLayoutManagerRestoreOffset
        /// <summary>
        /// Point-valued option. The whole struct goes to SetValue, so X and Y travel together and a
        /// style cannot set one coordinate alone.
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
        #region DockLayoutManagerRestoreOffset_Source
        /// <summary>
        /// This _Source accepts any MarkupExtension, such as a binding, in place of a literal Point
        /// for the manager offset.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(RestoreLayoutOptions), "DockLayoutManagerRestoreOffset"),
        ]
        public MarkupExtension DockLayoutManagerRestoreOffset_Source { get { return GetSource_(RestoreLayoutOptions.DockLayoutManagerRestoreOffsetProperty); } set { SetSource(RestoreLayoutOptions.DockLayoutManagerRestoreOffsetProperty, value); } }
        #endregion
		#endregion
		#region FloatPanelsRestoreOffset
        /// <summary>
        /// A Point kept apart from DockLayoutManagerRestoreOffset, with its own dependency
        /// property, so setting one offset here leaves the other untouched.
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
        #region FloatPanelsRestoreOffset_Source
        [
        DXTypedStyleDescription(typeof(RestoreLayoutOptions), "FloatPanelsRestoreOffset"),
        ]
        public MarkupExtension FloatPanelsRestoreOffset_Source { get { return GetSource_(RestoreLayoutOptions.FloatPanelsRestoreOffsetProperty); } set { SetSource(RestoreLayoutOptions.FloatPanelsRestoreOffsetProperty, value); } }
        #endregion
		#endregion
		#region RemoveOldLayoutControlItems
        /// <summary>
        /// First of the Remove* flags and the counterpart of AddNewLayoutControlItems. Each writes
        /// its own dependency property, so the two can be set independently.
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
        #region RemoveOldLayoutControlItems_Source
        [
        DXTypedStyleDescription(typeof(RestoreLayoutOptions), "RemoveOldLayoutControlItems"),
        ]
        public MarkupExtension RemoveOldLayoutControlItems_Source { get { return GetSource_(RestoreLayoutOptions.RemoveOldLayoutControlItemsProperty); } set { SetSource(RestoreLayoutOptions.RemoveOldLayoutControlItemsProperty, value); } }
        #endregion
		#endregion
		#region RemoveOldLayoutGroups
        /// <summary>
        /// Forwards to RemoveOldLayoutGroupsProperty. As in every accessor of this class, GetValue
        /// receives the owner type along with the key.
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
        #region RemoveOldLayoutGroups_Source
        [
        DXTypedStyleDescription(typeof(RestoreLayoutOptions), "RemoveOldLayoutGroups"),
        ]
        public MarkupExtension RemoveOldLayoutGroups_Source { get { return GetSource_(RestoreLayoutOptions.RemoveOldLayoutGroupsProperty); } set { SetSource(RestoreLayoutOptions.RemoveOldLayoutGroupsProperty, value); } }
        #endregion
		#endregion
		#region RemoveOldPanels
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
        #region RemoveOldPanels_Source
        /// <summary>
        /// Closes the list of options. Adding an option means adding both a typed accessor and a
        /// _Source accessor against the new property, so that every option keeps its pair.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(RestoreLayoutOptions), "RemoveOldPanels"),
        ]
        public MarkupExtension RemoveOldPanels_Source { get { return GetSource_(RestoreLayoutOptions.RemoveOldPanelsProperty); } set { SetSource(RestoreLayoutOptions.RemoveOldPanelsProperty, value); } }
        #endregion
		#endregion
	}
}
