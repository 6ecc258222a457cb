/*
 * Typed styles and trigger extensions for the pushpin visuals: the pushpin control, its marker,
 * its trace and the panel type. Each style overrides GetTargetType with its control type and wraps
 * that control's dependency properties as typed accessors, which forward to GetValue (with the
 * control type as owner) and to SetValue. It also adds _Source accessors that route a markup
 * extension through GetSource_ and SetSource for the same property. Each trigger extension repeats
 * the typed accessors without the _Source forms. PushpinControl and PushpinMarkerControl both use
 * MapPushpinState for State, but each style reads its own control's StateProperty.
 */
namespace DevExpress.Xpf.Map.TypedStyles {
    using DevExpress.Xpf.Core;
    using System.Windows;
    using System.Windows.Controls;
    using System.Windows.Markup;
    using System.Windows.Media;
    using System;
    using DevExpress.Xpf.TypedStyles;
    using DevExpress.Xpf.Map.Native;
    /// <summary>
    /// Exposes the ItemInfo and State properties of PushpinControl, each as a typed value and as a
    /// markup-extension source.
    /// </summary>
    public class PushpinControlStyle : System.Windows.Controls.TypedStyles.ControlStyle {
        protected override System.Type GetTargetType() { return typeof(PushpinControl); }
        [DXTypedStyleDescriptionAttribute(typeof(PushpinControl), "ItemInfo")]
        public MapItemInfo ItemInfo {
            get { return GetValue<MapItemInfo>(PushpinControl.ItemInfoProperty, typeof(PushpinControl)); }
            set { SetValue(PushpinControl.ItemInfoProperty, value); }
        }
        /// <summary>
        /// Writes through SetSource on ItemInfoProperty, the same key the typed ItemInfo setter
        /// uses, so the two are alternative ways to supply one value.
        /// </summary>
        [DXTypedStyleDescriptionAttribute(typeof(PushpinControl), "ItemInfo")]
        public MarkupExtension ItemInfo_Source {
            get { return GetSource_(PushpinControl.ItemInfoProperty); }
            set { SetSource(PushpinControl.ItemInfoProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(PushpinControl), "State")]
        public MapPushpinState State {
            // A literal State set here is shared by each pushpin the style applies to;
            // State_Source lets the value come from a markup extension instead.
            get { return GetValue<MapPushpinState>(PushpinControl.StateProperty, typeof(PushpinControl)); }
            set { SetValue(PushpinControl.StateProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(PushpinControl), "State")]
        public MarkupExtension State_Source {
            get { return GetSource_(PushpinControl.StateProperty); }
            set { SetSource(PushpinControl.StateProperty, value); }
        }
    }
    /// <summary>
    /// Trigger counterpart using the same two keys, PushpinControl.ItemInfoProperty and
    /// PushpinControl.StateProperty.
    /// </summary>
    public class PushpinControlTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
        [DXTypedStyleDescriptionAttribute(typeof(PushpinControl), "ItemInfo")]
        public MapItemInfo ItemInfo {
            get { return GetValue<MapItemInfo>(PushpinControl.ItemInfoProperty, typeof(PushpinControl)); }
            set { SetValue(PushpinControl.ItemInfoProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(PushpinControl), "State")]
        public MapPushpinState State {
            get { return GetValue<MapPushpinState>(PushpinControl.StateProperty, typeof(PushpinControl)); }
            set { SetValue(PushpinControl.StateProperty, value); }
        }
    }
    /// <summary>
    /// Styles PushpinMarkerControl with the largest set in this file: IsHighlighted, IsSelected,
    /// Item, State and a hidden StrokeBrush, each with a _Source form.
    /// </summary>
    public class PushpinMarkerControlStyle : System.Windows.Controls.TypedStyles.ControlStyle {
        protected override System.Type GetTargetType() { return typeof(PushpinMarkerControl); }
        [DXTypedStyleDescriptionAttribute(typeof(PushpinMarkerControl), "IsHighlighted")]
        public bool IsHighlighted {
            // IsHighlighted and IsSelected are separate bool properties, so a style can set both
            // at once; nothing here relates them to State.
            get { return GetValue<bool>(PushpinMarkerControl.IsHighlightedProperty, typeof(PushpinMarkerControl)); }
            set { SetValue(PushpinMarkerControl.IsHighlightedProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(PushpinMarkerControl), "IsHighlighted")]
        public MarkupExtension IsHighlighted_Source {
            get { return GetSource_(PushpinMarkerControl.IsHighlightedProperty); }
            set { SetSource(PushpinMarkerControl.IsHighlightedProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(PushpinMarkerControl), "IsSelected")]
        public bool IsSelected {
            get { return GetValue<bool>(PushpinMarkerControl.IsSelectedProperty, typeof(PushpinMarkerControl)); }
            set { SetValue(PushpinMarkerControl.IsSelectedProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(PushpinMarkerControl), "IsSelected")]
        public MarkupExtension IsSelected_Source {
            get { return GetSource_(PushpinMarkerControl.IsSelectedProperty); }
            set { SetSource(PushpinMarkerControl.IsSelectedProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(PushpinMarkerControl), "Item")]
        public MapItem Item {
            // Item holds the MapItem itself, whereas PushpinControl's ItemInfo holds a
            // MapItemInfo.
            get { return GetValue<MapItem>(PushpinMarkerControl.ItemProperty, typeof(PushpinMarkerControl)); }
            set { SetValue(PushpinMarkerControl.ItemProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(PushpinMarkerControl), "Item")]
        public MarkupExtension Item_Source {
            get { return GetSource_(PushpinMarkerControl.ItemProperty); }
            set { SetSource(PushpinMarkerControl.ItemProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(PushpinMarkerControl), "State")]
        public MapPushpinState State {
            // Keyed by PushpinMarkerControl.StateProperty, the marker's own identifier, rather
            // than the one PushpinControlStyle uses.
            get { return GetValue<MapPushpinState>(PushpinMarkerControl.StateProperty, typeof(PushpinMarkerControl)); }
            set { SetValue(PushpinMarkerControl.StateProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(PushpinMarkerControl), "State")]
        public MarkupExtension State_Source {
            get { return GetSource_(PushpinMarkerControl.StateProperty); }
            set { SetSource(PushpinMarkerControl.StateProperty, value); }
        }
        /// <summary>
        /// The two attributes hide it from property grids and IntelliSense, but it stays public, so
        /// markup can still set it. The _Source form below and the trigger's StrokeBrush carry the
        /// same attributes.
        /// </summary>
        [DXTypedStyleDescriptionAttribute(typeof(PushpinMarkerControl), "StrokeBrush")]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [System.ComponentModel.Browsable(false)]
        public Brush StrokeBrush {
            // Typed as a System.Windows.Media Brush, so any brush kind, solid or gradient, can be
            // assigned.
            get { return GetValue<Brush>(PushpinMarkerControl.StrokeBrushProperty, typeof(PushpinMarkerControl)); }
            set { SetValue(PushpinMarkerControl.StrokeBrushProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(PushpinMarkerControl), "StrokeBrush")]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [System.ComponentModel.Browsable(false)]
        public MarkupExtension StrokeBrush_Source {
            get { return GetSource_(PushpinMarkerControl.StrokeBrushProperty); }
            set { SetSource(PushpinMarkerControl.StrokeBrushProperty, value); }
        }
    }
    /// <summary>
    /// Trigger mirror of the marker style's five typed properties, with StrokeBrush included and
    /// hidden in the same way, and no _Source forms.
    /// </summary>
    public class PushpinMarkerControlTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
        [DXTypedStyleDescriptionAttribute(typeof(PushpinMarkerControl), "IsHighlighted")]
        public bool IsHighlighted {
            get { return GetValue<bool>(PushpinMarkerControl.IsHighlightedProperty, typeof(PushpinMarkerControl)); }
            set { SetValue(PushpinMarkerControl.IsHighlightedProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(PushpinMarkerControl), "IsSelected")]
        public bool IsSelected {
            get { return GetValue<bool>(PushpinMarkerControl.IsSelectedProperty, typeof(PushpinMarkerControl)); }
            set { SetValue(PushpinMarkerControl.IsSelectedProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(PushpinMarkerControl), "Item")]
        public MapItem Item {
            // Item and State here use the marker control's own property keys, matching the style
            // above.
            get { return GetValue<MapItem>(PushpinMarkerControl.ItemProperty, typeof(PushpinMarkerControl)); }
            set { SetValue(PushpinMarkerControl.ItemProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(PushpinMarkerControl), "State")]
        public MapPushpinState State {
            get { return GetValue<MapPushpinState>(PushpinMarkerControl.StateProperty, typeof(PushpinMarkerControl)); }
            set { SetValue(PushpinMarkerControl.StateProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(PushpinMarkerControl), "StrokeBrush")]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [System.ComponentModel.Browsable(false)]
        public Brush StrokeBrush {
            get { return GetValue<Brush>(PushpinMarkerControl.StrokeBrushProperty, typeof(PushpinMarkerControl)); }
            set { SetValue(PushpinMarkerControl.StrokeBrushProperty, value); }
        }
    }
    /// <summary>
    /// Styles PushpinTraceControl through Item and Visible; Visible is a bool on the control
    /// itself, not the WPF Visibility enum.
    /// </summary>
    public class PushpinTraceControlStyle : System.Windows.Controls.TypedStyles.ControlStyle {
        protected override System.Type GetTargetType() { return typeof(PushpinTraceControl); }
        [DXTypedStyleDescriptionAttribute(typeof(PushpinTraceControl), "Item")]
        public MapItem Item {
            // Same MapItem type as the marker's Item, but keyed by
            // PushpinTraceControl.ItemProperty.
            get { return GetValue<MapItem>(PushpinTraceControl.ItemProperty, typeof(PushpinTraceControl)); }
            set { SetValue(PushpinTraceControl.ItemProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(PushpinTraceControl), "Item")]
        public MarkupExtension Item_Source {
            get { return GetSource_(PushpinTraceControl.ItemProperty); }
            set { SetSource(PushpinTraceControl.ItemProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(PushpinTraceControl), "Visible")]
        public bool Visible {
            // Read with GetValue<bool> with PushpinTraceControl as owner, so the typed form
            // carries only true or false; a value from a markup extension goes through
            // Visible_Source.
            get { return GetValue<bool>(PushpinTraceControl.VisibleProperty, typeof(PushpinTraceControl)); }
            set { SetValue(PushpinTraceControl.VisibleProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(PushpinTraceControl), "Visible")]
        public MarkupExtension Visible_Source {
            get { return GetSource_(PushpinTraceControl.VisibleProperty); }
            set { SetSource(PushpinTraceControl.VisibleProperty, value); }
        }
    }
    /// <summary>
    /// Trigger counterpart for Item and Visible on PushpinTraceControl.
    /// </summary>
    public class PushpinTraceControlTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
        [DXTypedStyleDescriptionAttribute(typeof(PushpinTraceControl), "Item")]
        public MapItem Item {
            get { return GetValue<MapItem>(PushpinTraceControl.ItemProperty, typeof(PushpinTraceControl)); }
            set { SetValue(PushpinTraceControl.ItemProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(PushpinTraceControl), "Visible")]
        public bool Visible {
            get { return GetValue<bool>(PushpinTraceControl.VisibleProperty, typeof(PushpinTraceControl)); }
            set { SetValue(PushpinTraceControl.VisibleProperty, value); }
        }
    }
    /// <summary>
    /// Panel style for PushpinPanel. It only points the inherited WPF panel style at PushpinPanel
    /// and, like its trigger, adds no properties.
    /// </summary>
    public class PushpinPanelStyle : System.Windows.Controls.TypedStyles.PanelStyle {
        protected override System.Type GetTargetType() { return typeof(PushpinPanel); }
    }
    public class PushpinPanelTriggerExtension : System.Windows.Controls.TypedStyles.PanelTriggerExtension {
    }
}
