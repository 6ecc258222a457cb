/*
 * Trigger counterpart of the DockPanel typed style: the same LastChildFill and Dock properties,
 * keyed by the DockPanel dependency properties with DockPanel as owner type, but without _Source
 * companions, so trigger values are typed only. Legend item container triggers inherit these
 * members.
 */
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;

namespace System.Windows.Controls.TypedStyles {
    #region DockPanelTriggerExtension
    public class DockPanelTriggerExtension : PanelTriggerExtension {
        #region LastChildFill
        [System.ComponentModel.Description("Gets or sets a value that indicates whether the last child element within a \"System.Windows.Controls.DockPanel\"  stretches to fill the remaining available space.   ")]
        public bool LastChildFill {
            [System.Diagnostics.DebuggerStepThrough]
            get { return GetValue<bool>(DockPanel.LastChildFillProperty, typeof(DockPanel)); }
            set { SetValue(DockPanel.LastChildFillProperty, value); }
        }
        #endregion LastChildFill

        #region Dock
        [System.ComponentModel.Description("Gets or sets a value that indicates the position of a child element within a parent \"System.Windows.Controls.DockPanel\" .")]
        public Dock Dock {
            // As in the style, Dock is the attached property, so it places the triggered panel
            // within its parent DockPanel.
            [System.Diagnostics.DebuggerStepThrough]
            get { return GetValue<Dock>(DockPanel.DockProperty, typeof(DockPanel)); }
            set { SetValue(DockPanel.DockProperty, value); }
        }
        #endregion Dock
    }
    #endregion DockPanelTriggerExtension
}
