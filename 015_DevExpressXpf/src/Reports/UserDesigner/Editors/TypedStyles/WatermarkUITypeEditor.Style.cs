/*
 * Wraps the dependency properties of WatermarkUITypeEditor as typed CLR properties on a
 * ControlTriggerExtension subclass, so they can be set with values of their own types. Every
 * getter calls the inherited GetValue<T> with one of the editor's static ...Property identifiers
 * and typeof(WatermarkUITypeEditor). Every setter passes that same identifier and the incoming
 * value to the inherited SetValue. The class declares no fields, so any stored state lives in the
 * base class. Most wrappers are hidden from property grids and IntelliSense by Browsable(false)
 * and EditorBrowsable(Never). The two service templates, Report, ReportModel, Image, ImageFileName
 * and WatermarkPreview carry only the description attribute and stay visible.
 */
using System.ComponentModel;
using DevExpress.Xpf.TypedStyles;
using System.Windows;using DevExpress.Xpf.Reports.UserDesigner.General;using DevExpress.Xpf.Core;using System.Windows.Controls;using System.Windows.Data;using System.Windows.Media.Imaging;using DevExpress.Xpf.Editors;using DevExpress.Xpf.Reports.UserDesigner.Editors;using DevExpress.Xml;using System.Collections.ObjectModel;using DevExpress.Xpf.Reports.UserDesigner.Commands;using System.Reflection;using System.Threading.Tasks;using System.Windows.Automation.Peers;using DevExpress.Xpf.Contexts;using System.Collections;using DevExpress.Xpf.Grid;using System.Collections.Generic;using System.Windows.Media;using System.Windows.Input;using System.Drawing.Design;
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Reports.UserDesigner.Editors.TypedStyles {
	/// <summary>
	/// To expose another editor property, add a wrapper in the same shape as the others: name the
	/// same ...Property field in both GetValue and SetValue, and use the same name in
	/// DXTypedStyleDescription.
	/// </summary>
	public class WatermarkUITypeEditorTriggerExtension : ControlTriggerExtension {
		/// <summary>
		/// DXTypedStyleDescription pairs each wrapper with the editor type and the property name as
		/// a string literal. The compiler does not check that string, so renaming the editor
		/// property means updating it by hand.
		/// </summary>
		[DXTypedStyleDescription(typeof(WatermarkUITypeEditor), "ImageHorizontalAlignment")]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public System.Windows.HorizontalAlignment ImageHorizontalAlignment {
			// The type argument fixes the CLR return type. The owner argument is
			// typeof(WatermarkUITypeEditor), the same type whose static field supplies the
			// identifier.
			get { return GetValue<System.Windows.HorizontalAlignment>(WatermarkUITypeEditor.ImageHorizontalAlignmentProperty, typeof(WatermarkUITypeEditor)); }
			// No validation happens here. C# enums accept any underlying integer, so even an
			// undefined HorizontalAlignment value is handed to SetValue as is.
			set { SetValue(WatermarkUITypeEditor.ImageHorizontalAlignmentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(WatermarkUITypeEditor), "ImageIsTiled")]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public bool ImageIsTiled {
			get { return GetValue<bool>(WatermarkUITypeEditor.ImageIsTiledProperty, typeof(WatermarkUITypeEditor)); }
			set { SetValue(WatermarkUITypeEditor.ImageIsTiledProperty, value); }
		}
		[DXTypedStyleDescription(typeof(WatermarkUITypeEditor), "ImageTransparency")]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public double ImageTransparency {
			// ImageTransparency is forwarded without clamping: setting 1.5 calls
			// SetValue(ImageTransparencyProperty, 1.5). This wrapper enforces no range.
			get { return GetValue<double>(WatermarkUITypeEditor.ImageTransparencyProperty, typeof(WatermarkUITypeEditor)); }
			set { SetValue(WatermarkUITypeEditor.ImageTransparencyProperty, value); }
		}
		[DXTypedStyleDescription(typeof(WatermarkUITypeEditor), "ImageVerticalAlignment")]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public System.Windows.VerticalAlignment ImageVerticalAlignment {
			get { return GetValue<System.Windows.VerticalAlignment>(WatermarkUITypeEditor.ImageVerticalAlignmentProperty, typeof(WatermarkUITypeEditor)); }
			set { SetValue(WatermarkUITypeEditor.ImageVerticalAlignmentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(WatermarkUITypeEditor), "ImageViewMode")]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public DevExpress.XtraPrinting.Drawing.ImageViewMode ImageViewMode {
			// ImageViewMode and TextDirection use types from DevExpress.XtraPrinting.Drawing,
			// written fully qualified because that namespace is not imported in this file.
			get { return GetValue<DevExpress.XtraPrinting.Drawing.ImageViewMode>(WatermarkUITypeEditor.ImageViewModeProperty, typeof(WatermarkUITypeEditor)); }
			set { SetValue(WatermarkUITypeEditor.ImageViewModeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(WatermarkUITypeEditor), "IsPageRange")]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public bool IsPageRange {
			get { return GetValue<bool>(WatermarkUITypeEditor.IsPageRangeProperty, typeof(WatermarkUITypeEditor)); }
			set { SetValue(WatermarkUITypeEditor.IsPageRangeProperty, value); }
		}
		/// <summary>
		/// Unlike most neighbours, this property and OpenFileDialogServiceTemplate carry only the
		/// description attribute, so they remain browsable.
		/// </summary>
		[DXTypedStyleDescription(typeof(WatermarkUITypeEditor), "MessageBoxServiceTemplate")]
		public DataTemplate MessageBoxServiceTemplate {
			get { return GetValue<DataTemplate>(WatermarkUITypeEditor.MessageBoxServiceTemplateProperty, typeof(WatermarkUITypeEditor)); }
			set { SetValue(WatermarkUITypeEditor.MessageBoxServiceTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(WatermarkUITypeEditor), "OpenFileDialogServiceTemplate")]
		public DataTemplate OpenFileDialogServiceTemplate {
			get { return GetValue<DataTemplate>(WatermarkUITypeEditor.OpenFileDialogServiceTemplateProperty, typeof(WatermarkUITypeEditor)); }
			set { SetValue(WatermarkUITypeEditor.OpenFileDialogServiceTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(WatermarkUITypeEditor), "PageRange")]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public string PageRange {
			// PageRange is a plain string that this wrapper does not parse. An empty or malformed
			// range reaches SetValue unchanged, whatever IsPageRange holds.
			get { return GetValue<string>(WatermarkUITypeEditor.PageRangeProperty, typeof(WatermarkUITypeEditor)); }
			set { SetValue(WatermarkUITypeEditor.PageRangeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(WatermarkUITypeEditor), "Report")]
		public DevExpress.XtraReports.UI.XtraReport Report {
			// Report and ReportModel hold reference types, so a null assignment passes straight
			// through the setter to SetValue.
			get { return GetValue<DevExpress.XtraReports.UI.XtraReport>(WatermarkUITypeEditor.ReportProperty, typeof(WatermarkUITypeEditor)); }
			set { SetValue(WatermarkUITypeEditor.ReportProperty, value); }
		}
		[DXTypedStyleDescription(typeof(WatermarkUITypeEditor), "ReportModel")]
		public DevExpress.Xpf.Reports.UserDesigner.XRDiagram.XtraReportDiagramItem ReportModel {
			get { return GetValue<DevExpress.Xpf.Reports.UserDesigner.XRDiagram.XtraReportDiagramItem>(WatermarkUITypeEditor.ReportModelProperty, typeof(WatermarkUITypeEditor)); }
			set { SetValue(WatermarkUITypeEditor.ReportModelProperty, value); }
		}
		/// <summary>
		/// The attributes appear in a different order here, but C# applies attributes regardless of
		/// order, so ShowBehind is hidden exactly like the others.
		/// </summary>
		[DXTypedStyleDescription(typeof(WatermarkUITypeEditor), "ShowBehind")]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public bool ShowBehind {
			get { return GetValue<bool>(WatermarkUITypeEditor.ShowBehindProperty, typeof(WatermarkUITypeEditor)); }
			set { SetValue(WatermarkUITypeEditor.ShowBehindProperty, value); }
		}
		[DXTypedStyleDescription(typeof(WatermarkUITypeEditor), "Text")]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public string Text {
			get { return GetValue<string>(WatermarkUITypeEditor.TextProperty, typeof(WatermarkUITypeEditor)); }
			set { SetValue(WatermarkUITypeEditor.TextProperty, value); }
		}
		[DXTypedStyleDescription(typeof(WatermarkUITypeEditor), "TextDirection")]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public DevExpress.XtraPrinting.Drawing.DirectionMode TextDirection {
			get { return GetValue<DevExpress.XtraPrinting.Drawing.DirectionMode>(WatermarkUITypeEditor.TextDirectionProperty, typeof(WatermarkUITypeEditor)); }
			set { SetValue(WatermarkUITypeEditor.TextDirectionProperty, value); }
		}
		[DXTypedStyleDescription(typeof(WatermarkUITypeEditor), "TextFontFamily")]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public string TextFontFamily {
			get { return GetValue<string>(WatermarkUITypeEditor.TextFontFamilyProperty, typeof(WatermarkUITypeEditor)); }
			set { SetValue(WatermarkUITypeEditor.TextFontFamilyProperty, value); }
		}
		[DXTypedStyleDescription(typeof(WatermarkUITypeEditor), "TextFontSize")]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public int TextFontSize {
			// TextFontSize is an int, so fractional font sizes have no representation through this
			// wrapper; 12 is forwarded as SetValue(TextFontSizeProperty, 12).
			get { return GetValue<int>(WatermarkUITypeEditor.TextFontSizeProperty, typeof(WatermarkUITypeEditor)); }
			set { SetValue(WatermarkUITypeEditor.TextFontSizeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(WatermarkUITypeEditor), "TextForeground")]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public System.Windows.Media.Color TextForeground {
			// This is the WPF Color struct, not a brush. The space before the closing angle
			// bracket has no effect on the call.
			get { return GetValue<System.Windows.Media.Color >(WatermarkUITypeEditor.TextForegroundProperty, typeof(WatermarkUITypeEditor)); }
			set { SetValue(WatermarkUITypeEditor.TextForegroundProperty, value); }
		}
		[DXTypedStyleDescription(typeof(WatermarkUITypeEditor), "TextIsBold")]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public bool TextIsBold {
			get { return GetValue<bool>(WatermarkUITypeEditor.TextIsBoldProperty, typeof(WatermarkUITypeEditor)); }
			set { SetValue(WatermarkUITypeEditor.TextIsBoldProperty, value); }
		}
		[DXTypedStyleDescription(typeof(WatermarkUITypeEditor), "TextIsItalic")]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public bool TextIsItalic {
			get { return GetValue<bool>(WatermarkUITypeEditor.TextIsItalicProperty, typeof(WatermarkUITypeEditor)); }
			set { SetValue(WatermarkUITypeEditor.TextIsItalicProperty, value); }
		}
		[DXTypedStyleDescription(typeof(WatermarkUITypeEditor), "TextTransparency")]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public double TextTransparency {
			get { return GetValue<double>(WatermarkUITypeEditor.TextTransparencyProperty, typeof(WatermarkUITypeEditor)); }
			set { SetValue(WatermarkUITypeEditor.TextTransparencyProperty, value); }
		}
		[DXTypedStyleDescription(typeof(WatermarkUITypeEditor), "Image")]
		public System.Drawing.Image Image {
			// Image is a System.Drawing image, not a WPF ImageSource, so WPF bitmap types cannot
			// be assigned here.
			get { return GetValue<System.Drawing.Image>(WatermarkUITypeEditor.ImageProperty, typeof(WatermarkUITypeEditor)); }
			set { SetValue(WatermarkUITypeEditor.ImageProperty, value); }
		}
		[DXTypedStyleDescription(typeof(WatermarkUITypeEditor), "ImageFileName")]
		public string ImageFileName {
			// ImageFileName and Image are separate dependency properties. Setting one through
			// these wrappers leaves the other untouched.
			get { return GetValue<string>(WatermarkUITypeEditor.ImageFileNameProperty, typeof(WatermarkUITypeEditor)); }
			set { SetValue(WatermarkUITypeEditor.ImageFileNameProperty, value); }
		}
		[DXTypedStyleDescription(typeof(WatermarkUITypeEditor), "PageRangePlaceholder")]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public string PageRangePlaceholder {
			get { return GetValue<string>(WatermarkUITypeEditor.PageRangePlaceholderProperty, typeof(WatermarkUITypeEditor)); }
			set { SetValue(WatermarkUITypeEditor.PageRangePlaceholderProperty, value); }
		}
		[DXTypedStyleDescription(typeof(WatermarkUITypeEditor), "WatermarkPreview")]
		public System.Windows.FrameworkElement WatermarkPreview {
			// WatermarkPreview holds a FrameworkElement reference, which is stored through
			// SetValue like every other wrapper value.
			get { return GetValue<System.Windows.FrameworkElement>(WatermarkUITypeEditor.WatermarkPreviewProperty, typeof(WatermarkUITypeEditor)); }
			set { SetValue(WatermarkUITypeEditor.WatermarkPreviewProperty, value); }
		}
	}
}
