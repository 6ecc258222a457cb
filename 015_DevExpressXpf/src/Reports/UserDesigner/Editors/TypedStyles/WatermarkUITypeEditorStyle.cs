/*
 * Provides a typed style for WatermarkUITypeEditor in which each editor dependency property
 * appears twice: once as a typed value property and once as a MarkupExtension "_Source" property.
 * Value getters call the inherited GetValue<T> with the editor's dependency property and
 * typeof(WatermarkUITypeEditor), and value setters call SetValue. The _Source twins call
 * GetSource_ and SetSource with the same dependency property, so both members of a pair share one
 * key. GetTargetType ties the style to WatermarkUITypeEditor. Most pairs are hidden from property
 * browsers and code completion; the service template, Report and ReportModel pairs stay visible.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Media;
using System.Windows.Controls.TypedStyles;
using System.Windows.Markup;

using DevExpress.Xpf.TypedStyles;
using DevExpress.XtraPrinting.Drawing;
using DevExpress.XtraReports.UI;
using DevExpress.Xpf.Reports.UserDesigner.XRDiagram;
using DataTemplate = System.Windows.DataTemplate;

namespace DevExpress.Xpf.Reports.UserDesigner.Editors.TypedStyles {
    /// <summary>
    /// Every member below follows one pattern. Adding an editor property therefore means adding
    /// both a typed wrapper and a MarkupExtension wrapper, and both must name the same
    /// WatermarkUITypeEditor dependency property identifier.
    /// </summary>
    public class WatermarkUITypeEditorStyle : ControlStyle {
        /// <summary>
        /// Returns the control type this style applies to. Every dependency property used below is
        /// declared on this type, and the typeof arguments passed to GetValue repeat it, so the two
        /// must change together.
        /// </summary>
        protected override Type GetTargetType() {
            return typeof(WatermarkUITypeEditor);
        }

        /// <summary>
        /// The attribute records the editor type and this property's name via nameof.
        /// Browsable(false) keeps the property out of PropertyGrid-style browsers and
        /// EditorBrowsable(Never) hides it from code completion, but the public setter still lets
        /// markup or code assign it.
        /// </summary>
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(ImageHorizontalAlignment))]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public HorizontalAlignment ImageHorizontalAlignment { get { return GetValue<HorizontalAlignment>(WatermarkUITypeEditor.ImageHorizontalAlignmentProperty, typeof(WatermarkUITypeEditor)); } set { SetValue(WatermarkUITypeEditor.ImageHorizontalAlignmentProperty, value); } }
        /// <summary>
        /// The _Source twin accepts a MarkupExtension, such as a Binding or a resource reference,
        /// in place of a literal value. Its attribute passes nameof(ImageHorizontalAlignment), so
        /// it is described under the value property's name rather than its own.
        /// </summary>
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(ImageHorizontalAlignment))]
        public MarkupExtension ImageHorizontalAlignment_Source { get { return GetSource_(WatermarkUITypeEditor.ImageHorizontalAlignmentProperty); } set { SetSource(WatermarkUITypeEditor.ImageHorizontalAlignmentProperty, value); } }

        /// <summary>
        /// The getter uses GetValue&lt;bool&gt;, so it returns a bool and has no null state for an
        /// unset value.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(ImageIsTiled))]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ImageIsTiled { get { return GetValue<bool>(WatermarkUITypeEditor.ImageIsTiledProperty, typeof(WatermarkUITypeEditor)); } set { SetValue(WatermarkUITypeEditor.ImageIsTiledProperty, value); } }
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(ImageIsTiled))]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public MarkupExtension ImageIsTiled_Source { get { return GetSource_(WatermarkUITypeEditor.ImageIsTiledProperty); } set { SetSource(WatermarkUITypeEditor.ImageIsTiledProperty, value); } }

        /// <summary>
        /// ImageTransparency is a double, and the wrapper neither clamps nor checks its range; any
        /// assigned number, negative or above one, reaches SetValue unchanged.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(ImageTransparency))]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public double ImageTransparency { get { return GetValue<double>(WatermarkUITypeEditor.ImageTransparencyProperty, typeof(WatermarkUITypeEditor)); } set { SetValue(WatermarkUITypeEditor.ImageTransparencyProperty, value); } }
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(ImageTransparency))]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public MarkupExtension ImageTransparency_Source { get { return GetSource_(WatermarkUITypeEditor.ImageTransparencyProperty); } set { SetSource(WatermarkUITypeEditor.ImageTransparencyProperty, value); } }

        /// <summary>
        /// Uses the WPF VerticalAlignment enum, matching the System.Windows HorizontalAlignment
        /// type used by the horizontal pair above.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(ImageVerticalAlignment))]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public VerticalAlignment ImageVerticalAlignment { get { return GetValue<VerticalAlignment>(WatermarkUITypeEditor.ImageVerticalAlignmentProperty, typeof(WatermarkUITypeEditor)); } set { SetValue(WatermarkUITypeEditor.ImageVerticalAlignmentProperty, value); } }
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(ImageVerticalAlignment))]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public MarkupExtension ImageVerticalAlignment_Source { get { return GetSource_(WatermarkUITypeEditor.ImageVerticalAlignmentProperty); } set { SetSource(WatermarkUITypeEditor.ImageVerticalAlignmentProperty, value); } }

        /// <summary>
        /// The enum value is stored exactly as given; the wrapper does no mapping between
        /// ImageViewMode members and any other setting.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(ImageViewMode))]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public ImageViewMode ImageViewMode { get { return GetValue<ImageViewMode>(WatermarkUITypeEditor.ImageViewModeProperty, typeof(WatermarkUITypeEditor)); } set { SetValue(WatermarkUITypeEditor.ImageViewModeProperty, value); } }
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(ImageViewMode))]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public MarkupExtension ImageViewMode_Source { get { return GetSource_(WatermarkUITypeEditor.ImageViewModeProperty); } set { SetSource(WatermarkUITypeEditor.ImageViewModeProperty, value); } }

        /// <summary>
        /// IsPageRange and PageRange are separate keys. Setting the bool does not touch the
        /// PageRange string, and neither setter checks the other.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(IsPageRange))]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool IsPageRange { get { return GetValue<bool>(WatermarkUITypeEditor.IsPageRangeProperty, typeof(WatermarkUITypeEditor)); } set { SetValue(WatermarkUITypeEditor.IsPageRangeProperty, value); } }
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(IsPageRange))]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public MarkupExtension IsPageRange_Source { get { return GetSource_(WatermarkUITypeEditor.IsPageRangeProperty); } set { SetSource(WatermarkUITypeEditor.IsPageRangeProperty, value); } }

        /// <summary>
        /// The service template pairs, like Report and ReportModel, carry no Browsable or
        /// EditorBrowsable attributes, so they appear in property browsers and code completion.
        /// Their type is System.Windows.DataTemplate, which the using alias at the top picks over
        /// any other DataTemplate the imported namespaces could bring in.
        /// </summary>
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(MessageBoxServiceTemplate))]
        public DataTemplate MessageBoxServiceTemplate { get { return GetValue<DataTemplate>(WatermarkUITypeEditor.MessageBoxServiceTemplateProperty, typeof(WatermarkUITypeEditor)); } set { SetValue(WatermarkUITypeEditor.MessageBoxServiceTemplateProperty, value); } }
        /// <summary>
        /// Assigning a MarkupExtension here, such as a StaticResource reference to a template, goes
        /// through SetSource keyed by MessageBoxServiceTemplateProperty, the same key the typed
        /// DataTemplate property above uses.
        /// </summary>
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(MessageBoxServiceTemplate))]
        public MarkupExtension MessageBoxServiceTemplate_Source { get { return GetSource_(WatermarkUITypeEditor.MessageBoxServiceTemplateProperty); } set { SetSource(WatermarkUITypeEditor.MessageBoxServiceTemplateProperty, value); } }

        /// <summary>
        /// Same shape as the message box template pair, keyed by
        /// OpenFileDialogServiceTemplateProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(OpenFileDialogServiceTemplate))]
        public DataTemplate OpenFileDialogServiceTemplate { get { return GetValue<DataTemplate>(WatermarkUITypeEditor.OpenFileDialogServiceTemplateProperty, typeof(WatermarkUITypeEditor)); } set { SetValue(WatermarkUITypeEditor.OpenFileDialogServiceTemplateProperty, value); } }
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(OpenFileDialogServiceTemplate))]
        public MarkupExtension OpenFileDialogServiceTemplate_Source { get { return GetSource_(WatermarkUITypeEditor.OpenFileDialogServiceTemplateProperty); } set { SetSource(WatermarkUITypeEditor.OpenFileDialogServiceTemplateProperty, value); } }

        /// <summary>
        /// PageRange is a plain string that the wrapper does not parse; the text goes to SetValue
        /// as given, including an empty or null string.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(PageRange))]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public string PageRange { get { return GetValue<string>(WatermarkUITypeEditor.PageRangeProperty, typeof(WatermarkUITypeEditor)); } set { SetValue(WatermarkUITypeEditor.PageRangeProperty, value); } }
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(PageRange))]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public MarkupExtension PageRange_Source { get { return GetSource_(WatermarkUITypeEditor.PageRangeProperty); } set { SetSource(WatermarkUITypeEditor.PageRangeProperty, value); } }

        /// <summary>
        /// Report holds an XtraReport and ReportModel holds an XtraReportDiagramItem. They are
        /// independent keys, so a style that sets one does not fill in the other.
        /// </summary>
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(Report))]
        public XtraReport Report { get { return GetValue<XtraReport>(WatermarkUITypeEditor.ReportProperty, typeof(WatermarkUITypeEditor)); } set { SetValue(WatermarkUITypeEditor.ReportProperty, value); } }
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(Report))]
        public MarkupExtension Report_Source { get { return GetSource_(WatermarkUITypeEditor.ReportProperty); } set { SetSource(WatermarkUITypeEditor.ReportProperty, value); } }

        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(ReportModel))]
        public XtraReportDiagramItem ReportModel { get { return GetValue<XtraReportDiagramItem>(WatermarkUITypeEditor.ReportModelProperty, typeof(WatermarkUITypeEditor)); } set { SetValue(WatermarkUITypeEditor.ReportModelProperty, value); } }
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(ReportModel))]
        public MarkupExtension ReportModel_Source { get { return GetSource_(WatermarkUITypeEditor.ReportModelProperty); } set { SetSource(WatermarkUITypeEditor.ReportModelProperty, value); } }

        /// <summary>
        /// ShowBehind is a bool keyed by ShowBehindProperty. Like the other hidden members, it is
        /// absent from browsers but remains public and settable.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(ShowBehind))]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ShowBehind { get { return GetValue<bool>(WatermarkUITypeEditor.ShowBehindProperty, typeof(WatermarkUITypeEditor)); } set { SetValue(WatermarkUITypeEditor.ShowBehindProperty, value); } }
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(ShowBehind))]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public MarkupExtension ShowBehind_Source { get { return GetSource_(WatermarkUITypeEditor.ShowBehindProperty); } set { SetSource(WatermarkUITypeEditor.ShowBehindProperty, value); } }

        /// <summary>
        /// Text and each Text-prefixed member below are keyed by separate WatermarkUITypeEditor
        /// properties, so a style may set any subset of them independently.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(Text))]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public string Text { get { return GetValue<string>(WatermarkUITypeEditor.TextProperty, typeof(WatermarkUITypeEditor)); } set { SetValue(WatermarkUITypeEditor.TextProperty, value); } }
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(Text))]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public MarkupExtension Text_Source { get { return GetSource_(WatermarkUITypeEditor.TextProperty); } set { SetSource(WatermarkUITypeEditor.TextProperty, value); } }

        [Browsable(false)]
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(TextDirection))]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public DirectionMode TextDirection { get { return GetValue<DirectionMode>(WatermarkUITypeEditor.TextDirectionProperty, typeof(WatermarkUITypeEditor)); } set { SetValue(WatermarkUITypeEditor.TextDirectionProperty, value); } }
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(TextDirection))]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public MarkupExtension TextDirection_Source { get { return GetSource_(WatermarkUITypeEditor.TextDirectionProperty); } set { SetSource(WatermarkUITypeEditor.TextDirectionProperty, value); } }

        /// <summary>
        /// TextFontFamily is a string rather than a WPF FontFamily, so a style assigns the family
        /// name as text instead of a FontFamily object.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(TextFontFamily))]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public string TextFontFamily { get { return GetValue<string>(WatermarkUITypeEditor.TextFontFamilyProperty, typeof(WatermarkUITypeEditor)); } set { SetValue(WatermarkUITypeEditor.TextFontFamilyProperty, value); } }
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(TextFontFamily))]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public MarkupExtension TextFontFamily_Source { get { return GetSource_(WatermarkUITypeEditor.TextFontFamilyProperty); } set { SetSource(WatermarkUITypeEditor.TextFontFamilyProperty, value); } }

        /// <summary>
        /// TextFontSize is an int, so fractional sizes cannot pass through this wrapper. For
        /// example, 10.5 has no int form and would have to be rounded to 10 or 11 before
        /// assignment.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(TextFontSize))]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public int TextFontSize { get { return GetValue<int>(WatermarkUITypeEditor.TextFontSizeProperty, typeof(WatermarkUITypeEditor)); } set { SetValue(WatermarkUITypeEditor.TextFontSizeProperty, value); } }
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(TextFontSize))]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public MarkupExtension TextFontSize_Source { get { return GetSource_(WatermarkUITypeEditor.TextFontSizeProperty); } set { SetSource(WatermarkUITypeEditor.TextFontSizeProperty, value); } }

        /// <summary>
        /// TextForeground is a System.Windows.Media.Color value, not a Brush, so a style sets a
        /// color such as Colors.Red directly rather than a SolidColorBrush.
        /// </summary>
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(TextForeground))]
        public Color TextForeground { get { return GetValue<Color>(WatermarkUITypeEditor.TextForegroundProperty, typeof(WatermarkUITypeEditor)); } set { SetValue(WatermarkUITypeEditor.TextForegroundProperty, value); } }
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(TextForeground))]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public MarkupExtension TextForeground_Source { get { return GetSource_(WatermarkUITypeEditor.TextForegroundProperty); } set { SetSource(WatermarkUITypeEditor.TextForegroundProperty, value); } }

        /// <summary>
        /// TextIsBold and TextIsItalic are independent bools stored under different keys, so both
        /// may be true at once.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(TextIsBold))]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool TextIsBold { get { return GetValue<bool>(WatermarkUITypeEditor.TextIsBoldProperty, typeof(WatermarkUITypeEditor)); } set { SetValue(WatermarkUITypeEditor.TextIsBoldProperty, value); } }
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(TextIsBold))]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public MarkupExtension TextIsBold_Source { get { return GetSource_(WatermarkUITypeEditor.TextIsBoldProperty); } set { SetSource(WatermarkUITypeEditor.TextIsBoldProperty, value); } }

        [Browsable(false)]
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(TextIsItalic))]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool TextIsItalic { get { return GetValue<bool>(WatermarkUITypeEditor.TextIsItalicProperty, typeof(WatermarkUITypeEditor)); } set { SetValue(WatermarkUITypeEditor.TextIsItalicProperty, value); } }
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(TextIsItalic))]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public MarkupExtension TextIsItalic_Source { get { return GetSource_(WatermarkUITypeEditor.TextIsItalicProperty); } set { SetSource(WatermarkUITypeEditor.TextIsItalicProperty, value); } }

        /// <summary>
        /// TextTransparency is a double with no range check in the wrapper, the same as
        /// ImageTransparency. The two use separate keys, so image and text transparency can hold
        /// different values.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(TextTransparency))]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public double TextTransparency { get { return GetValue<double>(WatermarkUITypeEditor.TextTransparencyProperty, typeof(WatermarkUITypeEditor)); } set { SetValue(WatermarkUITypeEditor.TextTransparencyProperty, value); } }
        /// <summary>
        /// Like every other _Source twin, this one reads and writes the MarkupExtension for
        /// TextTransparencyProperty, the same key as the typed property above it.
        /// </summary>
        [DXTypedStyleDescription(typeof(WatermarkUITypeEditor), nameof(TextTransparency))]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public MarkupExtension TextTransparency_Source { get { return GetSource_(WatermarkUITypeEditor.TextTransparencyProperty); } set { SetSource(WatermarkUITypeEditor.TextTransparencyProperty, value); } }
    }
}
