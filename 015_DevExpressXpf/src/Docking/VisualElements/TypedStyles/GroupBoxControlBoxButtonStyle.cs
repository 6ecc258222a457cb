/*
 * Typed style for GroupBoxControlBoxButton, built on the VisualElements ControlBoxButtonStyle,
 * that adds the IsExpanded flag. The typed accessor reads and writes
 * GroupBoxControlBoxButton.IsExpandedProperty as a bool. IsExpanded_Source stores a markup
 * extension against that same property.
 */
using System;
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.Docking.VisualElements;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	public class GroupBoxControlBoxButtonStyle : DevExpress.Xpf.Docking.VisualElements.TypedStyles.ControlBoxButtonStyle {
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.Docking.VisualElements.GroupBoxControlBoxButton); }
		#region IsExpanded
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
        #region IsExpanded_Source
        /// <summary>
        /// Lets IsExpanded come from a binding or other markup extension instead of a fixed bool.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(GroupBoxControlBoxButton), "IsExpanded"),
        ]
        public MarkupExtension IsExpanded_Source { get { return GetSource_(GroupBoxControlBoxButton.IsExpandedProperty); } set { SetSource(GroupBoxControlBoxButton.IsExpandedProperty, value); } }
        #endregion
		#endregion
	}
}
