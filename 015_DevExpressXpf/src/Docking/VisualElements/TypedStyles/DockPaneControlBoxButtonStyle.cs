/*
 * Typed style for DockPaneControlBoxButton. It extends the control box button style with one
 * IsAutoHidden flag, which can be set as a bool or as a markup extension through
 * IsAutoHidden_Source. Both routes use DockPaneControlBoxButton.IsAutoHiddenProperty.
 */
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	using System;
	using System.Windows;
	using System.Windows.Markup;
	using DevExpress.Xpf.Docking;
	using DevExpress.Xpf.Docking.VisualElements;
	using DevExpress.Xpf.TypedStyles;
	/// <summary>
	/// The bare base name resolves to the ControlBoxButtonStyle of this namespace, not the class of
	/// the same name in Docking.TypedStyles, because members of the enclosing namespace take
	/// precedence over using directives.
	/// </summary>
	public class DockPaneControlBoxButtonStyle : ControlBoxButtonStyle {
		protected override System.Type GetTargetType() { return typeof(DevExpress.Xpf.Docking.VisualElements.DockPaneControlBoxButton); }
		#region IsAutoHidden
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
        #region IsAutoHidden_Source
        [
        DXTypedStyleDescription(typeof(DockPaneControlBoxButton), "IsAutoHidden"),
        ]
        public MarkupExtension IsAutoHidden_Source { get { return GetSource_(DockPaneControlBoxButton.IsAutoHiddenProperty); } set { SetSource(DockPaneControlBoxButton.IsAutoHiddenProperty, value); } }
        #endregion
		#endregion
	}
}
