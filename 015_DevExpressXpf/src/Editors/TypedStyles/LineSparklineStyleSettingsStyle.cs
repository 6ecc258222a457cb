/*
 * Wraps ten line-sparkline settings in strongly typed properties for a style class and a trigger
 * class, both built on the general sparkline wrappers. In the style class each setting appears
 * twice: once as a value property of its real type (int, bool or SolidColorBrush) and once as a
 * _Source property that takes a MarkupExtension. Both forms are keyed by the same
 * LineSparklineStyleSettings dependency property. The trigger class repeats only the value
 * properties. Neither class keeps state of its own; every read and write goes to inherited
 * helpers, so adding a setting means adding matching accessors to both classes.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Automation.Peers;
using System.Windows.Controls;
using System.Windows.Media;
using System.Windows.Markup;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.Editors.Settings;
using DevExpress.Xpf.Editors.SparklineView;
using DevExpress.Xpf.Editors.Native;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Editors.TypedStyles {
    /// <summary>
    /// Inherits the brush and highlight settings from SparklineStyleSettingsStyle and is itself the
    /// base of the area sparkline style, so properties added here also appear on area styles.
    /// </summary>
    public class LineSparklineStyleSettingsStyle : SparklineStyleSettingsStyle {
        /// <summary>
        /// Reports LineSparklineStyleSettings as the style's target. The area subclass replaces it,
        /// while these accessors keep passing typeof(LineSparklineStyleSettings) as the owner type
        /// to GetValue.
        /// </summary>
        protected override Type GetTargetType() { return typeof(LineSparklineStyleSettings); }
        /// <summary>
        /// Category comes from System.ComponentModel and groups the property in designer property
        /// grids. The value form and the _Source form of each setting carry the same category, so
        /// they appear under the same heading.
        /// </summary>
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(LineSparklineStyleSettings), "EndPointMarkerSize")]
        public int EndPointMarkerSize { get { return GetValue<int>(LineSparklineStyleSettings.EndPointMarkerSizeProperty, typeof(LineSparklineStyleSettings)); } set { SetValue(LineSparklineStyleSettings.EndPointMarkerSizeProperty, value); } }
        /// <summary>
        /// The _Source form accepts any MarkupExtension, such as a binding or a resource reference,
        /// for the same EndPointMarkerSizeProperty. Its getter goes through GetSource_ rather than
        /// GetValue.
        /// </summary>
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(LineSparklineStyleSettings), "EndPointMarkerSize")]
        public System.Windows.Markup.MarkupExtension EndPointMarkerSize_Source { get { return GetSource_(LineSparklineStyleSettings.EndPointMarkerSizeProperty); } set { SetSource(LineSparklineStyleSettings.EndPointMarkerSizeProperty, value); } }
        /// <summary>
        /// The two bool settings in this class, HighlightNegativePoints and ShowMarkers, are filed
        /// under Behavior; every int and brush setting is filed under Appearance.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(LineSparklineStyleSettings), "HighlightNegativePoints")]
        public bool HighlightNegativePoints { get { return GetValue<bool>(LineSparklineStyleSettings.HighlightNegativePointsProperty, typeof(LineSparklineStyleSettings)); } set { SetValue(LineSparklineStyleSettings.HighlightNegativePointsProperty, value); } }
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(LineSparklineStyleSettings), "HighlightNegativePoints")]
        public System.Windows.Markup.MarkupExtension HighlightNegativePoints_Source { get { return GetSource_(LineSparklineStyleSettings.HighlightNegativePointsProperty); } set { SetSource(LineSparklineStyleSettings.HighlightNegativePointsProperty, value); } }
        /// <summary>
        /// LineWidth is typed int in this getter, its setter and the trigger class. A type change
        /// has to be made in each of these places, including the GetValue&lt;int&gt; type argument.
        /// </summary>
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(LineSparklineStyleSettings), "LineWidth")]
        public int LineWidth { get { return GetValue<int>(LineSparklineStyleSettings.LineWidthProperty, typeof(LineSparklineStyleSettings)); } set { SetValue(LineSparklineStyleSettings.LineWidthProperty, value); } }
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(LineSparklineStyleSettings), "LineWidth")]
        public System.Windows.Markup.MarkupExtension LineWidth_Source { get { return GetSource_(LineSparklineStyleSettings.LineWidthProperty); } set { SetSource(LineSparklineStyleSettings.LineWidthProperty, value); } }
        /// <summary>
        /// MarkerBrush is the only brush in this class and is typed SolidColorBrush rather than
        /// Brush, so only solid-colour brushes can be assigned through this value property.
        /// </summary>
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(LineSparklineStyleSettings), "MarkerBrush")]
        public System.Windows.Media.SolidColorBrush MarkerBrush { get { return GetValue<System.Windows.Media.SolidColorBrush>(LineSparklineStyleSettings.MarkerBrushProperty, typeof(LineSparklineStyleSettings)); } set { SetValue(LineSparklineStyleSettings.MarkerBrushProperty, value); } }
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(LineSparklineStyleSettings), "MarkerBrush")]
        public System.Windows.Markup.MarkupExtension MarkerBrush_Source { get { return GetSource_(LineSparklineStyleSettings.MarkerBrushProperty); } set { SetSource(LineSparklineStyleSettings.MarkerBrushProperty, value); } }
        /// <summary>
        /// MarkerSize, EndPointMarkerSize above and the point-specific sizes that follow are
        /// separate dependency properties. Each setter writes only its own property.
        /// </summary>
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(LineSparklineStyleSettings), "MarkerSize")]
        public int MarkerSize { get { return GetValue<int>(LineSparklineStyleSettings.MarkerSizeProperty, typeof(LineSparklineStyleSettings)); } set { SetValue(LineSparklineStyleSettings.MarkerSizeProperty, value); } }
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(LineSparklineStyleSettings), "MarkerSize")]
        public System.Windows.Markup.MarkupExtension MarkerSize_Source { get { return GetSource_(LineSparklineStyleSettings.MarkerSizeProperty); } set { SetSource(LineSparklineStyleSettings.MarkerSizeProperty, value); } }
        /// <summary>
        /// MaxPointMarkerSize and MinPointMarkerSize follow the same int pattern; their accessors
        /// differ from the others only in the dependency property they name.
        /// </summary>
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(LineSparklineStyleSettings), "MaxPointMarkerSize")]
        public int MaxPointMarkerSize { get { return GetValue<int>(LineSparklineStyleSettings.MaxPointMarkerSizeProperty, typeof(LineSparklineStyleSettings)); } set { SetValue(LineSparklineStyleSettings.MaxPointMarkerSizeProperty, value); } }
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(LineSparklineStyleSettings), "MaxPointMarkerSize")]
        public System.Windows.Markup.MarkupExtension MaxPointMarkerSize_Source { get { return GetSource_(LineSparklineStyleSettings.MaxPointMarkerSizeProperty); } set { SetSource(LineSparklineStyleSettings.MaxPointMarkerSizeProperty, value); } }
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(LineSparklineStyleSettings), "MinPointMarkerSize")]
        public int MinPointMarkerSize { get { return GetValue<int>(LineSparklineStyleSettings.MinPointMarkerSizeProperty, typeof(LineSparklineStyleSettings)); } set { SetValue(LineSparklineStyleSettings.MinPointMarkerSizeProperty, value); } }
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(LineSparklineStyleSettings), "MinPointMarkerSize")]
        public System.Windows.Markup.MarkupExtension MinPointMarkerSize_Source { get { return GetSource_(LineSparklineStyleSettings.MinPointMarkerSizeProperty); } set { SetSource(LineSparklineStyleSettings.MinPointMarkerSizeProperty, value); } }
        /// <summary>
        /// NegativePointMarkerSize has no link to the HighlightNegativePoints flag in this code;
        /// the two are stored under different dependency properties.
        /// </summary>
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(LineSparklineStyleSettings), "NegativePointMarkerSize")]
        public int NegativePointMarkerSize { get { return GetValue<int>(LineSparklineStyleSettings.NegativePointMarkerSizeProperty, typeof(LineSparklineStyleSettings)); } set { SetValue(LineSparklineStyleSettings.NegativePointMarkerSizeProperty, value); } }
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(LineSparklineStyleSettings), "NegativePointMarkerSize")]
        public System.Windows.Markup.MarkupExtension NegativePointMarkerSize_Source { get { return GetSource_(LineSparklineStyleSettings.NegativePointMarkerSizeProperty); } set { SetSource(LineSparklineStyleSettings.NegativePointMarkerSizeProperty, value); } }
        /// <summary>
        /// ShowMarkers_Source below lets the bool be supplied by a binding or resource. The trigger
        /// class has no such form, so triggers take only a bool value here.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(LineSparklineStyleSettings), "ShowMarkers")]
        public bool ShowMarkers { get { return GetValue<bool>(LineSparklineStyleSettings.ShowMarkersProperty, typeof(LineSparklineStyleSettings)); } set { SetValue(LineSparklineStyleSettings.ShowMarkersProperty, value); } }
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(LineSparklineStyleSettings), "ShowMarkers")]
        public System.Windows.Markup.MarkupExtension ShowMarkers_Source { get { return GetSource_(LineSparklineStyleSettings.ShowMarkersProperty); } set { SetSource(LineSparklineStyleSettings.ShowMarkersProperty, value); } }
        /// <summary>
        /// StartPointMarkerSize ends the alphabetical run of settings. Keeping the same order in
        /// the trigger class makes a missing counterpart easy to spot.
        /// </summary>
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(LineSparklineStyleSettings), "StartPointMarkerSize")]
        public int StartPointMarkerSize { get { return GetValue<int>(LineSparklineStyleSettings.StartPointMarkerSizeProperty, typeof(LineSparklineStyleSettings)); } set { SetValue(LineSparklineStyleSettings.StartPointMarkerSizeProperty, value); } }
        /// <summary>
        /// This is the last _Source pair in the style. The trigger class below lists the same ten
        /// settings without any _Source property.
        /// </summary>
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(LineSparklineStyleSettings), "StartPointMarkerSize")]
        public System.Windows.Markup.MarkupExtension StartPointMarkerSize_Source { get { return GetSource_(LineSparklineStyleSettings.StartPointMarkerSizeProperty); } set { SetSource(LineSparklineStyleSettings.StartPointMarkerSizeProperty, value); } }
    }
    /// <summary>
    /// Trigger-side wrapper for the same ten line settings. It inherits the general sparkline
    /// trigger properties and is extended by the area trigger extension. Its accessors call
    /// GetValue and SetValue with exactly the same dependency properties and owner type as the
    /// style class.
    /// </summary>
    public class LineSparklineStyleSettingsTriggerExtension : SparklineStyleSettingsTriggerExtension {
        /// <summary>
        /// Unlike the style class, no _Source property follows, so this class accepts
        /// EndPointMarkerSize only as an int.
        /// </summary>
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(LineSparklineStyleSettings), "EndPointMarkerSize")]
        public int EndPointMarkerSize { get { return GetValue<int>(LineSparklineStyleSettings.EndPointMarkerSizeProperty, typeof(LineSparklineStyleSettings)); } set { SetValue(LineSparklineStyleSettings.EndPointMarkerSizeProperty, value); } }
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(LineSparklineStyleSettings), "HighlightNegativePoints")]
        public bool HighlightNegativePoints { get { return GetValue<bool>(LineSparklineStyleSettings.HighlightNegativePointsProperty, typeof(LineSparklineStyleSettings)); } set { SetValue(LineSparklineStyleSettings.HighlightNegativePointsProperty, value); } }
        /// <summary>
        /// LineWidth stays int on the trigger side as well.
        /// </summary>
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(LineSparklineStyleSettings), "LineWidth")]
        public int LineWidth { get { return GetValue<int>(LineSparklineStyleSettings.LineWidthProperty, typeof(LineSparklineStyleSettings)); } set { SetValue(LineSparklineStyleSettings.LineWidthProperty, value); } }
        /// <summary>
        /// The trigger's MarkerBrush is also SolidColorBrush, matching the style, so a value moved
        /// between style and trigger keeps its type.
        /// </summary>
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(LineSparklineStyleSettings), "MarkerBrush")]
        public System.Windows.Media.SolidColorBrush MarkerBrush { get { return GetValue<System.Windows.Media.SolidColorBrush>(LineSparklineStyleSettings.MarkerBrushProperty, typeof(LineSparklineStyleSettings)); } set { SetValue(LineSparklineStyleSettings.MarkerBrushProperty, value); } }
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(LineSparklineStyleSettings), "MarkerSize")]
        public int MarkerSize { get { return GetValue<int>(LineSparklineStyleSettings.MarkerSizeProperty, typeof(LineSparklineStyleSettings)); } set { SetValue(LineSparklineStyleSettings.MarkerSizeProperty, value); } }
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(LineSparklineStyleSettings), "MaxPointMarkerSize")]
        public int MaxPointMarkerSize { get { return GetValue<int>(LineSparklineStyleSettings.MaxPointMarkerSizeProperty, typeof(LineSparklineStyleSettings)); } set { SetValue(LineSparklineStyleSettings.MaxPointMarkerSizeProperty, value); } }
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(LineSparklineStyleSettings), "MinPointMarkerSize")]
        public int MinPointMarkerSize { get { return GetValue<int>(LineSparklineStyleSettings.MinPointMarkerSizeProperty, typeof(LineSparklineStyleSettings)); } set { SetValue(LineSparklineStyleSettings.MinPointMarkerSizeProperty, value); } }
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(LineSparklineStyleSettings), "NegativePointMarkerSize")]
        public int NegativePointMarkerSize { get { return GetValue<int>(LineSparklineStyleSettings.NegativePointMarkerSizeProperty, typeof(LineSparklineStyleSettings)); } set { SetValue(LineSparklineStyleSettings.NegativePointMarkerSizeProperty, value); } }
        /// <summary>
        /// ShowMarkers keeps the Behavior category here too; category assignments mirror the style
        /// class setting by setting.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(LineSparklineStyleSettings), "ShowMarkers")]
        public bool ShowMarkers { get { return GetValue<bool>(LineSparklineStyleSettings.ShowMarkersProperty, typeof(LineSparklineStyleSettings)); } set { SetValue(LineSparklineStyleSettings.ShowMarkersProperty, value); } }
        /// <summary>
        /// This is the final setting. The trigger class has no GetTargetType override, unlike the
        /// style class above.
        /// </summary>
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(LineSparklineStyleSettings), "StartPointMarkerSize")]
        public int StartPointMarkerSize { get { return GetValue<int>(LineSparklineStyleSettings.StartPointMarkerSizeProperty, typeof(LineSparklineStyleSettings)); } set { SetValue(LineSparklineStyleSettings.StartPointMarkerSizeProperty, value); } }
    }
}
