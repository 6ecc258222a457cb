/*
 * Supplies the typed style and trigger wrappers for the settings declared on
 * SparklineStyleSettings, which the line and area wrappers build on: six SolidColorBrush settings
 * and four bool highlight flags. The style class pairs each setting with a _Source property that
 * accepts a MarkupExtension, while the trigger class offers only the value form. Every accessor
 * forwards to helpers inherited from BaseEditStyleSettingsStyle or
 * BaseEditStyleSettingsTriggerExtension. Each passes the SparklineStyleSettings dependency
 * property and, for value reads, typeof(SparklineStyleSettings) as the owner.
 */
using System;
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
    /// Sits between the base editor style and the line sparkline style. Unlike the line wrappers,
    /// none of its properties carries a Category attribute, and System.ComponentModel is not
    /// imported here.
    /// </summary>
    public class SparklineStyleSettingsStyle : BaseEditStyleSettingsStyle {
        /// <summary>
        /// Target type when this style is used directly; LineSparklineStyleSettingsStyle and
        /// AreaSparklineStyleSettingsStyle override it with their own settings types.
        /// </summary>
        protected override Type GetTargetType() { return typeof(SparklineStyleSettings); }
        /// <summary>
        /// Brush reads and writes SparklineStyleSettings.BrushProperty. The read passes
        /// typeof(SparklineStyleSettings), the class that declares the property, even when the
        /// style targets a derived settings type.
        /// </summary>
        [DXTypedStyleDescription(typeof(SparklineStyleSettings), "Brush")]
        public System.Windows.Media.SolidColorBrush Brush { get { return GetValue<System.Windows.Media.SolidColorBrush>(SparklineStyleSettings.BrushProperty, typeof(SparklineStyleSettings)); } set { SetValue(SparklineStyleSettings.BrushProperty, value); } }
        /// <summary>
        /// Brush_Source stores a MarkupExtension against the same BrushProperty, giving a second
        /// way to feed one setting. When editing, change both accessors together so their keys
        /// never diverge.
        /// </summary>
        [DXTypedStyleDescription(typeof(SparklineStyleSettings), "Brush")]
        public System.Windows.Markup.MarkupExtension Brush_Source { get { return GetSource_(SparklineStyleSettings.BrushProperty); } set { SetSource(SparklineStyleSettings.BrushProperty, value); } }
        /// <summary>
        /// EndPointBrush and the other point brushes below repeat the Brush pattern exactly and
        /// vary only in the dependency property field.
        /// </summary>
        [DXTypedStyleDescription(typeof(SparklineStyleSettings), "EndPointBrush")]
        public System.Windows.Media.SolidColorBrush EndPointBrush { get { return GetValue<System.Windows.Media.SolidColorBrush>(SparklineStyleSettings.EndPointBrushProperty, typeof(SparklineStyleSettings)); } set { SetValue(SparklineStyleSettings.EndPointBrushProperty, value); } }
        [DXTypedStyleDescription(typeof(SparklineStyleSettings), "EndPointBrush")]
        public System.Windows.Markup.MarkupExtension EndPointBrush_Source { get { return GetSource_(SparklineStyleSettings.EndPointBrushProperty); } set { SetSource(SparklineStyleSettings.EndPointBrushProperty, value); } }
        /// <summary>
        /// The four Highlight flags are bool. A flag and its point brush are separate dependency
        /// properties with no link in these accessors.
        /// </summary>
        [DXTypedStyleDescription(typeof(SparklineStyleSettings), "HighlightEndPoint")]
        public bool HighlightEndPoint { get { return GetValue<bool>(SparklineStyleSettings.HighlightEndPointProperty, typeof(SparklineStyleSettings)); } set { SetValue(SparklineStyleSettings.HighlightEndPointProperty, value); } }
        [DXTypedStyleDescription(typeof(SparklineStyleSettings), "HighlightEndPoint")]
        public System.Windows.Markup.MarkupExtension HighlightEndPoint_Source { get { return GetSource_(SparklineStyleSettings.HighlightEndPointProperty); } set { SetSource(SparklineStyleSettings.HighlightEndPointProperty, value); } }
        /// <summary>
        /// HighlightMaxPoint_Source below is read with GetSource_, not GetValue, so it returns a
        /// MarkupExtension rather than a bool.
        /// </summary>
        [DXTypedStyleDescription(typeof(SparklineStyleSettings), "HighlightMaxPoint")]
        public bool HighlightMaxPoint { get { return GetValue<bool>(SparklineStyleSettings.HighlightMaxPointProperty, typeof(SparklineStyleSettings)); } set { SetValue(SparklineStyleSettings.HighlightMaxPointProperty, value); } }
        [DXTypedStyleDescription(typeof(SparklineStyleSettings), "HighlightMaxPoint")]
        public System.Windows.Markup.MarkupExtension HighlightMaxPoint_Source { get { return GetSource_(SparklineStyleSettings.HighlightMaxPointProperty); } set { SetSource(SparklineStyleSettings.HighlightMaxPointProperty, value); } }
        /// <summary>
        /// HighlightMinPoint mirrors HighlightMaxPoint; both are read with GetValue&lt;bool&gt;, so
        /// the generic argument matches the C# property type.
        /// </summary>
        [DXTypedStyleDescription(typeof(SparklineStyleSettings), "HighlightMinPoint")]
        public bool HighlightMinPoint { get { return GetValue<bool>(SparklineStyleSettings.HighlightMinPointProperty, typeof(SparklineStyleSettings)); } set { SetValue(SparklineStyleSettings.HighlightMinPointProperty, value); } }
        [DXTypedStyleDescription(typeof(SparklineStyleSettings), "HighlightMinPoint")]
        public System.Windows.Markup.MarkupExtension HighlightMinPoint_Source { get { return GetSource_(SparklineStyleSettings.HighlightMinPointProperty); } set { SetSource(SparklineStyleSettings.HighlightMinPointProperty, value); } }
        /// <summary>
        /// HighlightStartPoint is the last of the four flags. The flag names line up with the
        /// StartPoint, EndPoint, MaxPoint and MinPoint brushes, but nothing here enforces that
        /// pairing.
        /// </summary>
        [DXTypedStyleDescription(typeof(SparklineStyleSettings), "HighlightStartPoint")]
        public bool HighlightStartPoint { get { return GetValue<bool>(SparklineStyleSettings.HighlightStartPointProperty, typeof(SparklineStyleSettings)); } set { SetValue(SparklineStyleSettings.HighlightStartPointProperty, value); } }
        [DXTypedStyleDescription(typeof(SparklineStyleSettings), "HighlightStartPoint")]
        public System.Windows.Markup.MarkupExtension HighlightStartPoint_Source { get { return GetSource_(SparklineStyleSettings.HighlightStartPointProperty); } set { SetSource(SparklineStyleSettings.HighlightStartPointProperty, value); } }
        /// <summary>
        /// MaxPointBrush and MinPointBrush are typed SolidColorBrush, so gradient or image brushes
        /// cannot be assigned through these value properties.
        /// </summary>
        [DXTypedStyleDescription(typeof(SparklineStyleSettings), "MaxPointBrush")]
        public System.Windows.Media.SolidColorBrush MaxPointBrush { get { return GetValue<System.Windows.Media.SolidColorBrush>(SparklineStyleSettings.MaxPointBrushProperty, typeof(SparklineStyleSettings)); } set { SetValue(SparklineStyleSettings.MaxPointBrushProperty, value); } }
        [DXTypedStyleDescription(typeof(SparklineStyleSettings), "MaxPointBrush")]
        public System.Windows.Markup.MarkupExtension MaxPointBrush_Source { get { return GetSource_(SparklineStyleSettings.MaxPointBrushProperty); } set { SetSource(SparklineStyleSettings.MaxPointBrushProperty, value); } }
        [DXTypedStyleDescription(typeof(SparklineStyleSettings), "MinPointBrush")]
        public System.Windows.Media.SolidColorBrush MinPointBrush { get { return GetValue<System.Windows.Media.SolidColorBrush>(SparklineStyleSettings.MinPointBrushProperty, typeof(SparklineStyleSettings)); } set { SetValue(SparklineStyleSettings.MinPointBrushProperty, value); } }
        [DXTypedStyleDescription(typeof(SparklineStyleSettings), "MinPointBrush")]
        public System.Windows.Markup.MarkupExtension MinPointBrush_Source { get { return GetSource_(SparklineStyleSettings.MinPointBrushProperty); } set { SetSource(SparklineStyleSettings.MinPointBrushProperty, value); } }
        /// <summary>
        /// NegativePointBrush lives here on the general settings, whereas HighlightNegativePoints
        /// and NegativePointMarkerSize are declared only by the line sparkline wrappers.
        /// </summary>
        [DXTypedStyleDescription(typeof(SparklineStyleSettings), "NegativePointBrush")]
        public System.Windows.Media.SolidColorBrush NegativePointBrush { get { return GetValue<System.Windows.Media.SolidColorBrush>(SparklineStyleSettings.NegativePointBrushProperty, typeof(SparklineStyleSettings)); } set { SetValue(SparklineStyleSettings.NegativePointBrushProperty, value); } }
        [DXTypedStyleDescription(typeof(SparklineStyleSettings), "NegativePointBrush")]
        public System.Windows.Markup.MarkupExtension NegativePointBrush_Source { get { return GetSource_(SparklineStyleSettings.NegativePointBrushProperty); } set { SetSource(SparklineStyleSettings.NegativePointBrushProperty, value); } }
        /// <summary>
        /// StartPointBrush closes the alphabetical list of the style's settings.
        /// </summary>
        [DXTypedStyleDescription(typeof(SparklineStyleSettings), "StartPointBrush")]
        public System.Windows.Media.SolidColorBrush StartPointBrush { get { return GetValue<System.Windows.Media.SolidColorBrush>(SparklineStyleSettings.StartPointBrushProperty, typeof(SparklineStyleSettings)); } set { SetValue(SparklineStyleSettings.StartPointBrushProperty, value); } }
        /// <summary>
        /// This is the last _Source form; each of the ten settings has exactly one markup-extension
        /// companion.
        /// </summary>
        [DXTypedStyleDescription(typeof(SparklineStyleSettings), "StartPointBrush")]
        public System.Windows.Markup.MarkupExtension StartPointBrush_Source { get { return GetSource_(SparklineStyleSettings.StartPointBrushProperty); } set { SetSource(SparklineStyleSettings.StartPointBrushProperty, value); } }
    }
    /// <summary>
    /// Trigger counterpart and base of LineSparklineStyleSettingsTriggerExtension. It declares the
    /// same ten settings as the style class with matching types, but it has no _Source properties
    /// and no GetTargetType override.
    /// </summary>
    public class SparklineStyleSettingsTriggerExtension : BaseEditStyleSettingsTriggerExtension {
        /// <summary>
        /// Brush here uses the same BrushProperty and owner type as the style's Brush, so the two
        /// address one setting.
        /// </summary>
        [DXTypedStyleDescription(typeof(SparklineStyleSettings), "Brush")]
        public System.Windows.Media.SolidColorBrush Brush { get { return GetValue<System.Windows.Media.SolidColorBrush>(SparklineStyleSettings.BrushProperty, typeof(SparklineStyleSettings)); } set { SetValue(SparklineStyleSettings.BrushProperty, value); } }
        [DXTypedStyleDescription(typeof(SparklineStyleSettings), "EndPointBrush")]
        public System.Windows.Media.SolidColorBrush EndPointBrush { get { return GetValue<System.Windows.Media.SolidColorBrush>(SparklineStyleSettings.EndPointBrushProperty, typeof(SparklineStyleSettings)); } set { SetValue(SparklineStyleSettings.EndPointBrushProperty, value); } }
        /// <summary>
        /// In triggers, the highlight flags take plain bool values only.
        /// </summary>
        [DXTypedStyleDescription(typeof(SparklineStyleSettings), "HighlightEndPoint")]
        public bool HighlightEndPoint { get { return GetValue<bool>(SparklineStyleSettings.HighlightEndPointProperty, typeof(SparklineStyleSettings)); } set { SetValue(SparklineStyleSettings.HighlightEndPointProperty, value); } }
        [DXTypedStyleDescription(typeof(SparklineStyleSettings), "HighlightMaxPoint")]
        public bool HighlightMaxPoint { get { return GetValue<bool>(SparklineStyleSettings.HighlightMaxPointProperty, typeof(SparklineStyleSettings)); } set { SetValue(SparklineStyleSettings.HighlightMaxPointProperty, value); } }
        [DXTypedStyleDescription(typeof(SparklineStyleSettings), "HighlightMinPoint")]
        public bool HighlightMinPoint { get { return GetValue<bool>(SparklineStyleSettings.HighlightMinPointProperty, typeof(SparklineStyleSettings)); } set { SetValue(SparklineStyleSettings.HighlightMinPointProperty, value); } }
        [DXTypedStyleDescription(typeof(SparklineStyleSettings), "HighlightStartPoint")]
        public bool HighlightStartPoint { get { return GetValue<bool>(SparklineStyleSettings.HighlightStartPointProperty, typeof(SparklineStyleSettings)); } set { SetValue(SparklineStyleSettings.HighlightStartPointProperty, value); } }
        /// <summary>
        /// Point brushes stay SolidColorBrush on the trigger side, matching the style class.
        /// </summary>
        [DXTypedStyleDescription(typeof(SparklineStyleSettings), "MaxPointBrush")]
        public System.Windows.Media.SolidColorBrush MaxPointBrush { get { return GetValue<System.Windows.Media.SolidColorBrush>(SparklineStyleSettings.MaxPointBrushProperty, typeof(SparklineStyleSettings)); } set { SetValue(SparklineStyleSettings.MaxPointBrushProperty, value); } }
        [DXTypedStyleDescription(typeof(SparklineStyleSettings), "MinPointBrush")]
        public System.Windows.Media.SolidColorBrush MinPointBrush { get { return GetValue<System.Windows.Media.SolidColorBrush>(SparklineStyleSettings.MinPointBrushProperty, typeof(SparklineStyleSettings)); } set { SetValue(SparklineStyleSettings.MinPointBrushProperty, value); } }
        [DXTypedStyleDescription(typeof(SparklineStyleSettings), "NegativePointBrush")]
        public System.Windows.Media.SolidColorBrush NegativePointBrush { get { return GetValue<System.Windows.Media.SolidColorBrush>(SparklineStyleSettings.NegativePointBrushProperty, typeof(SparklineStyleSettings)); } set { SetValue(SparklineStyleSettings.NegativePointBrushProperty, value); } }
        /// <summary>
        /// This is the last setting in the trigger class. A new SparklineStyleSettings property
        /// needs a value accessor here and a value plus _Source pair in the style class.
        /// </summary>
        [DXTypedStyleDescription(typeof(SparklineStyleSettings), "StartPointBrush")]
        public System.Windows.Media.SolidColorBrush StartPointBrush { get { return GetValue<System.Windows.Media.SolidColorBrush>(SparklineStyleSettings.StartPointBrushProperty, typeof(SparklineStyleSettings)); } set { SetValue(SparklineStyleSettings.StartPointBrushProperty, value); } }
    }
}
