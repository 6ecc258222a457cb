/*
 * Typed styles and trigger extensions for the map search panel, its result list box and that list
 * box's items. The panel style adds FixedWidth and IsBusy, each also settable through a markup
 * extension. The panel trigger adds those two plus SearchResults, which the style does not expose.
 * The list box and item types only point the inherited WPF list styles at their controls through
 * GetTargetType.
 */
namespace DevExpress.Xpf.Map.TypedStyles {
    using DevExpress.Xpf.Core;
    using System.Collections.ObjectModel;
    using System.Windows;
    using System.Windows.Controls;
    using System.Windows.Markup;
    using System;
    using DevExpress.Xpf.TypedStyles;
    public class MapSearchPanelStyle : System.Windows.Controls.TypedStyles.ControlStyle {
        protected override System.Type GetTargetType() { return typeof(MapSearchPanel); }
        [DXTypedStyleDescriptionAttribute(typeof(MapSearchPanel), "FixedWidth")]
        public bool FixedWidth {
            // A bool read through GetValue<bool>, so the typed form holds only true or false; a
            // value produced by a markup extension belongs in FixedWidth_Source.
            get { return GetValue<bool>(MapSearchPanel.FixedWidthProperty, typeof(MapSearchPanel)); }
            set { SetValue(MapSearchPanel.FixedWidthProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(MapSearchPanel), "FixedWidth")]
        public MarkupExtension FixedWidth_Source {
            get { return GetSource_(MapSearchPanel.FixedWidthProperty); }
            set { SetSource(MapSearchPanel.FixedWidthProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(MapSearchPanel), "IsBusy")]
        public bool IsBusy {
            // IsBusy follows the same pattern against MapSearchPanel.IsBusyProperty.
            get { return GetValue<bool>(MapSearchPanel.IsBusyProperty, typeof(MapSearchPanel)); }
            set { SetValue(MapSearchPanel.IsBusyProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(MapSearchPanel), "IsBusy")]
        public MarkupExtension IsBusy_Source {
            get { return GetSource_(MapSearchPanel.IsBusyProperty); }
            set { SetSource(MapSearchPanel.IsBusyProperty, value); }
        }
    }
    public class MapSearchPanelTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
        [DXTypedStyleDescriptionAttribute(typeof(MapSearchPanel), "FixedWidth")]
        public bool FixedWidth {
            get { return GetValue<bool>(MapSearchPanel.FixedWidthProperty, typeof(MapSearchPanel)); }
            set { SetValue(MapSearchPanel.FixedWidthProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(MapSearchPanel), "IsBusy")]
        public bool IsBusy {
            get { return GetValue<bool>(MapSearchPanel.IsBusyProperty, typeof(MapSearchPanel)); }
            set { SetValue(MapSearchPanel.IsBusyProperty, value); }
        }
        /// <summary>
        /// Exists only on the trigger; its value is a whole
        /// ObservableCollection&lt;LocationInformation&gt; keyed by
        /// MapSearchPanel.SearchResultsProperty.
        /// </summary>
        [DXTypedStyleDescriptionAttribute(typeof(MapSearchPanel), "SearchResults")]
        public ObservableCollection<LocationInformation> SearchResults {
            get { return GetValue<ObservableCollection<LocationInformation>>(MapSearchPanel.SearchResultsProperty, typeof(MapSearchPanel)); }
            set { SetValue(MapSearchPanel.SearchResultsProperty, value); }
        }
    }
    /// <summary>
    /// Derives from the WPF ListBox typed style, so the only change is GetTargetType naming
    /// MapSearchListBox.
    /// </summary>
    public class MapSearchListBoxStyle : System.Windows.Controls.TypedStyles.ListBoxStyle {
        protected override System.Type GetTargetType() { return typeof(MapSearchListBox); }
    }
    public class MapSearchListBoxTriggerExtension : System.Windows.Controls.TypedStyles.ListBoxTriggerExtension {
    }
    /// <summary>
    /// Same pattern for the items, targeting MapSearchListBoxItem.
    /// </summary>
    public class MapSearchListBoxItemStyle : System.Windows.Controls.TypedStyles.ListBoxItemStyle {
        protected override System.Type GetTargetType() { return typeof(MapSearchListBoxItem); }
    }
    public class MapSearchListBoxItemTriggerExtension : System.Windows.Controls.TypedStyles.ListBoxItemTriggerExtension {
    }
}
