/*
 * Exposes two ColumnHeaderDockPanel dependency properties, ContainerAlignment and ContentMargin,
 * as typed members of a panel style and of a panel trigger extension. Every accessor hands the
 * panel's dependency-property identifier to inherited GetValue, SetValue, GetSource_ or SetSource
 * helpers, so the members hold no state of their own. The style class offers each property twice:
 * once as a literal value and once as a MarkupExtension source.
 */
using System;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Grid.TypedStyles {
    public class ColumnHeaderDockPanelStyle : PanelStyle {
        /// <summary>
        /// The override returns the panel type, so this style is tied to ColumnHeaderDockPanel
        /// rather than the base panel type.
        /// </summary>
        protected override Type GetTargetType() {
            return typeof(ColumnHeaderDockPanel);
        }
        [DXTypedStyleDescription(typeof(ColumnHeaderDockPanel), "ContainerAlignment")]
        public HorizontalAlignment ContainerAlignment {
            get { return GetValue<HorizontalAlignment>(ColumnHeaderDockPanel.ContainerAlignmentProperty, typeof(ColumnHeaderDockPanel)); }
            set { SetValue(ColumnHeaderDockPanel.ContainerAlignmentProperty, value); }
        }
        [DXTypedStyleDescription(typeof(ColumnHeaderDockPanel), "ContainerAlignment")]
        public MarkupExtension ContainerAlignment_Source {
            get { return GetSource_(ColumnHeaderDockPanel.ContainerAlignmentProperty); }
            set { SetSource(ColumnHeaderDockPanel.ContainerAlignmentProperty, value); }
        }
        [DXTypedStyleDescription(typeof(ColumnHeaderDockPanel), "ContentMargin")]
        public Thickness ContentMargin {
            get { return GetValue<Thickness>(ColumnHeaderDockPanel.ContentMarginProperty, typeof(ColumnHeaderDockPanel)); }
            set { SetValue(ColumnHeaderDockPanel.ContentMarginProperty, value); }
        }
        [DXTypedStyleDescription(typeof(ColumnHeaderDockPanel), "ContentMargin")]
        public MarkupExtension ContentMargin_Source {
            get { return GetSource_(ColumnHeaderDockPanel.ContentMarginProperty); }
            set { SetSource(ColumnHeaderDockPanel.ContentMarginProperty, value); }
        }
    }
    /// <summary>
    /// This class repeats the style's two properties on the same dependency properties, but it has
    /// no _Source members, so these trigger values can only be literals.
    /// </summary>
    public class ColumnHeaderDockPanelTriggerExtension : PanelTriggerExtension {
        [DXTypedStyleDescription(typeof(ColumnHeaderDockPanel), "ContainerAlignment")]
        public HorizontalAlignment ContainerAlignment {
            get { return GetValue<HorizontalAlignment>(ColumnHeaderDockPanel.ContainerAlignmentProperty, typeof(ColumnHeaderDockPanel)); }
            set { SetValue(ColumnHeaderDockPanel.ContainerAlignmentProperty, value); }
        }
        [DXTypedStyleDescription(typeof(ColumnHeaderDockPanel), "ContentMargin")]
        public Thickness ContentMargin {
            get { return GetValue<Thickness>(ColumnHeaderDockPanel.ContentMarginProperty, typeof(ColumnHeaderDockPanel)); }
            set { SetValue(ColumnHeaderDockPanel.ContentMarginProperty, value); }
        }
    }
}
