/*
 * WPF DockPanel gets a typed style exposing LastChildFill and Dock both as typed values and as
 * _Source markup-extension companions. Each accessor forwards to the base helpers with the
 * matching DockPanel dependency property and DockPanel as the owner type, so the typed and _Source
 * forms of a property address the same property. Chart styles such as the legend item container
 * style build on this class.
 */
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using Description = System.ComponentModel.DescriptionAttribute;

namespace System.Windows.Controls.TypedStyles {
    #region DockPanelStyle
    public class DockPanelStyle : PanelStyle {
        protected override Type GetTargetType() { return typeof(DockPanel); }

        #region LastChildFill
        [Description("Gets or sets a value that indicates whether the last child element within a \"System.Windows.Controls.DockPanel\"  stretches to fill the remaining available space.   ")]
        public bool LastChildFill {
            // When true, DockPanel gives its last child all space left after earlier children are
            // placed, ignoring that child's Dock; e.g. with children docked Left and Top, a third
            // child fills the remaining area.
            [System.Diagnostics.DebuggerStepThrough]
            get { return GetValue<bool>(DockPanel.LastChildFillProperty, typeof(DockPanel)); }
            set { SetValue(DockPanel.LastChildFillProperty, value); }
        }
        [Description("Gets or sets a value that indicates whether the last child element within a \"System.Windows.Controls.DockPanel\"  stretches to fill the remaining available space.   ")]
        public System.Windows.Markup.MarkupExtension LastChildFill_Source {
            [System.Diagnostics.DebuggerStepThrough]
            get { return base.GetSource_(DockPanel.LastChildFillProperty); }
            set { base.SetSource(DockPanel.LastChildFillProperty, value); }
        }
        #endregion LastChildFill

        #region Dock
        [Description("Gets or sets a value that indicates the position of a child element within a parent \"System.Windows.Controls.DockPanel\" .")]
        public Dock Dock {
            // DockPanel.Dock is an attached property read by a parent DockPanel, so setting it in
            // a style on a DockPanel positions that panel inside an enclosing DockPanel, not its
            // own children.
            [System.Diagnostics.DebuggerStepThrough]
            get { return GetValue<Dock>(DockPanel.DockProperty, typeof(DockPanel)); }
            set { SetValue(DockPanel.DockProperty, value); }
        }
        [Description("Gets or sets a value that indicates the position of a child element within a parent \"System.Windows.Controls.DockPanel\" .")]
        public System.Windows.Markup.MarkupExtension Dock_Source {
            [System.Diagnostics.DebuggerStepThrough]
            get { return base.GetSource_(DockPanel.DockProperty); }
            set { base.SetSource(DockPanel.DockProperty, value); }
        }
        #endregion Dock
    }
    #endregion DockPanelStyle
}
