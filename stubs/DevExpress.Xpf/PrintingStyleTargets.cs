// Stand-in for the outside WPF controls library (Printing): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed).
namespace DevExpress.Xpf.Printing {
	public partial class BooleanExportSettings : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty BooleanValueProperty = global::System.Windows.DependencyProperty.RegisterAttached("BooleanValue", typeof(object), typeof(BooleanExportSettings));
		public static readonly global::System.Windows.DependencyProperty CheckTextProperty = global::System.Windows.DependencyProperty.RegisterAttached("CheckText", typeof(string), typeof(BooleanExportSettings));
	}
	public partial class DocumentPreview : global::System.Windows.DependencyObject {
		/// <summary>
		/// The Model property here is typed by IDocumentPreviewModel, which this stub declares as
		/// an empty class, whereas in the DevExpress library it is an interface. The property is
		/// also registered as an attached property with no metadata, so it has no default value or
		/// change callback. This stub therefore shows nothing about how the library's preview
		/// reacts when a model is set.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ModelProperty = global::System.Windows.DependencyProperty.RegisterAttached("Model", typeof(global::DevExpress.Xpf.Printing.IDocumentPreviewModel), typeof(DocumentPreview));
	}
	public partial class IDocumentPreviewModel {
	}
	public partial class IPreviewModel {
	}
	public partial class PreviewPageControl : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty PagesProperty = global::System.Windows.DependencyProperty.RegisterAttached("Pages", typeof(object), typeof(PreviewPageControl));
	}
	public partial class PreviewPageControlItem {
	}
	public partial class ProgressBarExportSettings : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty PositionProperty = global::System.Windows.DependencyProperty.RegisterAttached("Position", typeof(int), typeof(ProgressBarExportSettings));
	}
	public partial class RibbonDocumentPreview : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty ModelProperty = global::System.Windows.DependencyProperty.RegisterAttached("Model", typeof(global::DevExpress.Xpf.Printing.IDocumentPreviewModel), typeof(RibbonDocumentPreview));
	}
	public partial class RibbonDocumentPreviewWindow : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty ModelProperty = global::System.Windows.DependencyProperty.RegisterAttached("Model", typeof(global::DevExpress.Xpf.Printing.IDocumentPreviewModel), typeof(RibbonDocumentPreviewWindow));
	}
	public partial class TrackBarExportSettings : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty MaximumProperty = global::System.Windows.DependencyProperty.RegisterAttached("Maximum", typeof(int), typeof(TrackBarExportSettings));
		public static readonly global::System.Windows.DependencyProperty MinimumProperty = global::System.Windows.DependencyProperty.RegisterAttached("Minimum", typeof(int), typeof(TrackBarExportSettings));
		public static readonly global::System.Windows.DependencyProperty PositionProperty = global::System.Windows.DependencyProperty.RegisterAttached("Position", typeof(int), typeof(TrackBarExportSettings));
	}
}
namespace DevExpress.Xpf.Printing.DataNodes {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Printing.Editors {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Printing.Native {
	public partial class CursorContainer : global::System.Windows.Controls.UserControl {
	}
}
namespace DevExpress.Xpf.Printing.PreviewControl {
	public partial class PageViewModel {
	}
	public partial class SearchControlContainer {
	}
	public partial class ThumbnailsPresenterControl {
	}
}
namespace DevExpress.Xpf.Printing.PreviewControl.Native {
	public partial class MarginThumb : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty PageMarginProperty = global::System.Windows.DependencyProperty.RegisterAttached("PageMargin", typeof(global::DevExpress.Xpf.Printing.PreviewControl.Native.PageMarginModel), typeof(MarginThumb));
		public static readonly global::System.Windows.DependencyProperty SetPageMarginCommandProperty = global::System.Windows.DependencyProperty.RegisterAttached("SetPageMarginCommand", typeof(global::System.Windows.Input.ICommand), typeof(MarginThumb));
	}
	public partial class PageMarginModel {
	}
	public partial class PageSelector : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty IsSearchControlVisibleProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsSearchControlVisible", typeof(bool), typeof(PageSelector));
		public static readonly global::System.Windows.DependencyProperty SearchParameterProperty = global::System.Windows.DependencyProperty.RegisterAttached("SearchParameter", typeof(object), typeof(PageSelector));
	}
	public partial class PreviewScrollViewer : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty VerticalScrollBarWidthProperty = global::System.Windows.DependencyProperty.RegisterAttached("VerticalScrollBarWidth", typeof(double), typeof(PreviewScrollViewer));
	}
	public partial class SelectionCanvas : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty SelectionRectangleProperty = global::System.Windows.DependencyProperty.RegisterAttached("SelectionRectangle", typeof(global::DevExpress.Xpf.Printing.PreviewControl.Native.SelectionRectangle), typeof(SelectionCanvas));
	}
	public partial class SelectionRectangle {
	}
	public partial class TextSearchParameter {
	}
	public partial class ThumbnailPageControl {
	}
	public partial class ThumbnailPageControlItem {
	}
	public partial class ThumbnailsPageSelector {
	}
	public partial class ThumbnailsViewerControl : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty SelectedPageNumberProperty = global::System.Windows.DependencyProperty.RegisterAttached("SelectedPageNumber", typeof(int), typeof(ThumbnailsViewerControl));
		public static readonly global::System.Windows.DependencyProperty SettingsProperty = global::System.Windows.DependencyProperty.RegisterAttached("Settings", typeof(global::DevExpress.Xpf.Printing.PreviewControl.Native.ThumbnailsViewerSettings), typeof(ThumbnailsViewerControl));
	}
	public partial class ThumbnailsViewerSettings {
	}
}
