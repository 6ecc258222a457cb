// Stand-in for the outside WPF controls library (DocumentViewer): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed).
namespace DevExpress.Xpf.DocumentViewer {
	public partial class DocumentViewerBarButtonItem : global::DevExpress.Xpf.Bars.BarButtonItem {
	}
	public partial class DocumentViewerBarSubItem : global::DevExpress.Xpf.Bars.BarSubItem {
	}
	public partial class DocumentViewerItemsControl : global::System.Windows.Controls.ItemsControl {
		/// <summary>
		/// PageDisplayMode is an empty class in this stub, so this property and PageControl's
		/// property of the same name default to null and hold only references. In the library
		/// PageDisplayMode is an enum.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty PageDisplayModeProperty = global::System.Windows.DependencyProperty.Register("PageDisplayMode", typeof(global::DevExpress.Xpf.DocumentViewer.PageDisplayMode), typeof(DocumentViewerItemsControl));
	}
	public partial class PageControl : global::System.Windows.Controls.ItemsControl {
		public static readonly global::System.Windows.DependencyProperty MaxPageCountProperty = global::System.Windows.DependencyProperty.Register("MaxPageCount", typeof(global::System.Int32), typeof(PageControl));
		public static readonly global::System.Windows.DependencyProperty PageDisplayModeProperty = global::System.Windows.DependencyProperty.Register("PageDisplayMode", typeof(global::DevExpress.Xpf.DocumentViewer.PageDisplayMode), typeof(PageControl));
	}
	public partial class PageControlItem : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty IsCoverPageProperty = global::System.Windows.DependencyProperty.Register("IsCoverPage", typeof(global::System.Boolean), typeof(PageControlItem));
		public static readonly global::System.Windows.DependencyProperty IsSelectedProperty = global::System.Windows.DependencyProperty.Register("IsSelected", typeof(global::System.Boolean), typeof(PageControlItem));
		public static readonly global::System.Windows.DependencyProperty PageNumberProperty = global::System.Windows.DependencyProperty.Register("PageNumber", typeof(global::System.Int32), typeof(PageControlItem));
		public static readonly global::System.Windows.DependencyProperty PageWrapperProperty = global::System.Windows.DependencyProperty.Register("PageWrapper", typeof(global::DevExpress.Xpf.DocumentViewer.PageWrapper), typeof(PageControlItem));
		public static readonly global::System.Windows.DependencyProperty PositionProperty = global::System.Windows.DependencyProperty.Register("Position", typeof(global::DevExpress.Xpf.DocumentViewer.PageControlItemPosition), typeof(PageControlItem));
	}
	public partial class PageControlItemPosition {
	}
	public partial class PageDisplayMode {
	}
	public partial class PageWrapper {
	}
	public partial class SearchBarButtonItem : global::DevExpress.Xpf.Bars.BarButtonItem {
	}
	public partial class SearchBarButtonItemLink {
	}
	public partial class SearchBarButtonItemLinkControl {
	}
	public partial class SearchBarSubItem : global::DevExpress.Xpf.Bars.BarSubItem {
	}
	public partial class SearchBarSubItemLink {
	}
	public partial class SearchBarSubItemLinkControl {
	}
}
namespace DevExpress.Xpf.DocumentViewer.TypedStyles {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
