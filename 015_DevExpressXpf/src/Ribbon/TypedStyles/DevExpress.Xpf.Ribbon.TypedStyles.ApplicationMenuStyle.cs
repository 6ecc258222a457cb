/*
 * Exposes the ribbon application menu's BottomPane, RightPane, RightPaneWidth and ShowRightPane
 * dependency properties as typed members for XAML styles and triggers, building on the popup-menu
 * typed styles from the bars library. Getters call the inherited GetValue with the ApplicationMenu
 * property and type, and setters call SetValue. The style class adds a MarkupExtension _Source
 * member per property through GetSource_ and SetSource. The trigger extension has only the typed
 * members and adds RibbonStyle.
 */
using System;
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;


using DevExpress.Xpf.Bars.TypedStyles;

namespace DevExpress.Xpf.Ribbon.TypedStyles {
    /// <summary>
    /// Inherits PopupMenuStyle, so popup-menu members are reachable through this class too.
    /// GetTargetType narrows the target to ApplicationMenu, which every getter below also passes as
    /// its type argument.
    /// </summary>
    public class  ApplicationMenuStyle: DevExpress.Xpf.Bars.TypedStyles.PopupMenuStyle {
        protected override Type GetTargetType() { return typeof(ApplicationMenu); }
        /// <summary>
        /// BottomPane and RightPane are typed FrameworkElement, so the style takes an element
        /// instance here, not a DataTemplate as the report designer's template members do.
        /// </summary>
        [DXTypedStyleDescriptionAttribute(typeof(ApplicationMenu), "BottomPane")]
        public System.Windows.FrameworkElement BottomPane {
            get { return GetValue<System.Windows.FrameworkElement>(ApplicationMenu.BottomPaneProperty, typeof(ApplicationMenu)); }
            set { SetValue(ApplicationMenu.BottomPaneProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ApplicationMenu), "BottomPane")]
        public System.Windows.Markup.MarkupExtension BottomPane_Source {
            get { return GetSource_(ApplicationMenu.BottomPaneProperty); }
            set { SetSource(ApplicationMenu.BottomPaneProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ApplicationMenu), "RightPane")]
        public System.Windows.FrameworkElement RightPane {
            get { return GetValue<System.Windows.FrameworkElement>(ApplicationMenu.RightPaneProperty, typeof(ApplicationMenu)); }
            set { SetValue(ApplicationMenu.RightPaneProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ApplicationMenu), "RightPane")]
        public System.Windows.Markup.MarkupExtension RightPane_Source {
            get { return GetSource_(ApplicationMenu.RightPaneProperty); }
            set { SetSource(ApplicationMenu.RightPaneProperty, value); }
        }
        /// <summary>
        /// RightPaneWidth is a double read through GetValue&lt;double&gt;. This member does no
        /// range check, so any double, including negative values or NaN, is passed straight to
        /// SetValue.
        /// </summary>
        [DXTypedStyleDescriptionAttribute(typeof(ApplicationMenu), "RightPaneWidth")]
        public double RightPaneWidth {
            get { return GetValue<double>(ApplicationMenu.RightPaneWidthProperty, typeof(ApplicationMenu)); }
            set { SetValue(ApplicationMenu.RightPaneWidthProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ApplicationMenu), "RightPaneWidth")]
        public System.Windows.Markup.MarkupExtension RightPaneWidth_Source {
            get { return GetSource_(ApplicationMenu.RightPaneWidthProperty); }
            set { SetSource(ApplicationMenu.RightPaneWidthProperty, value); }
        }
        /// <summary>
        /// ShowRightPane is a bool kept apart from RightPane: the pane element and this flag are
        /// written through two different dependency properties.
        /// </summary>
        [DXTypedStyleDescriptionAttribute(typeof(ApplicationMenu), "ShowRightPane")]
        public bool ShowRightPane {
            get { return GetValue<bool>(ApplicationMenu.ShowRightPaneProperty, typeof(ApplicationMenu)); }
            set { SetValue(ApplicationMenu.ShowRightPaneProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ApplicationMenu), "ShowRightPane")]
        public System.Windows.Markup.MarkupExtension ShowRightPane_Source {
            get { return GetSource_(ApplicationMenu.ShowRightPaneProperty); }
            set { SetSource(ApplicationMenu.ShowRightPaneProperty, value); }
        }
    }
    /// <summary>
    /// Derives from PopupMenuTriggerExtension and repeats the style's four typed members with the
    /// same GetValue and SetValue calls. It has no _Source members.
    /// </summary>
    public class  ApplicationMenuTriggerExtension: DevExpress.Xpf.Bars.TypedStyles.PopupMenuTriggerExtension {
        [DXTypedStyleDescriptionAttribute(typeof(ApplicationMenu), "BottomPane")]
        public System.Windows.FrameworkElement BottomPane {
            get { return GetValue<System.Windows.FrameworkElement>(ApplicationMenu.BottomPaneProperty, typeof(ApplicationMenu)); }
            set { SetValue(ApplicationMenu.BottomPaneProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ApplicationMenu), "RightPane")]
        public System.Windows.FrameworkElement RightPane {
            get { return GetValue<System.Windows.FrameworkElement>(ApplicationMenu.RightPaneProperty, typeof(ApplicationMenu)); }
            set { SetValue(ApplicationMenu.RightPaneProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ApplicationMenu), "RightPaneWidth")]
        public double RightPaneWidth {
            get { return GetValue<double>(ApplicationMenu.RightPaneWidthProperty, typeof(ApplicationMenu)); }
            set { SetValue(ApplicationMenu.RightPaneWidthProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ApplicationMenu), "ShowRightPane")]
        public bool ShowRightPane {
            get { return GetValue<bool>(ApplicationMenu.ShowRightPaneProperty, typeof(ApplicationMenu)); }
            set { SetValue(ApplicationMenu.ShowRightPaneProperty, value); }
        }
        /// <summary>
        /// RibbonStyle appears only in the trigger extension, and its type has the same name as the
        /// member. ApplicationMenuStyle has no member for RibbonStyleProperty.
        /// </summary>
        [DXTypedStyleDescriptionAttribute(typeof(ApplicationMenu), "RibbonStyle")]
        public RibbonStyle RibbonStyle {
            get { return GetValue<RibbonStyle>(ApplicationMenu.RibbonStyleProperty, typeof(ApplicationMenu)); }
            set { SetValue(ApplicationMenu.RibbonStyleProperty, value); }
        }
    }
}
