/*
 * Provides trigger members for the page control: MaxPageCount and PageDisplayMode as value
 * accessors, with no _Source form. It also declares a Diagram.Native subclass with the same simple
 * name, which adds a Page value member typed as DiagramPageViewModel and keyed by the diagram page
 * control's PageProperty.
 */
namespace DevExpress.Xpf.DocumentViewer.TypedStyles {
	public class PageControlTriggerExtension : System.Windows.Controls.TypedStyles.ItemsControlTriggerExtension {
		/// <summary>
		/// MaxPageCount is an int read through GetValue&lt;System.Int32&gt;, and no range check is
		/// made here.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.DocumentViewer.PageControl), "MaxPageCount")]
		public int MaxPageCount { get { return GetValue<System.Int32>(DevExpress.Xpf.DocumentViewer.PageControl.MaxPageCountProperty, typeof(DevExpress.Xpf.DocumentViewer.PageControl)); } set { SetValue(DevExpress.Xpf.DocumentViewer.PageControl.MaxPageCountProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.DocumentViewer.PageControl), "PageDisplayMode")]
		public DevExpress.Xpf.DocumentViewer.PageDisplayMode PageDisplayMode { get { return GetValue<DevExpress.Xpf.DocumentViewer.PageDisplayMode>(DevExpress.Xpf.DocumentViewer.PageControl.PageDisplayModeProperty, typeof(DevExpress.Xpf.DocumentViewer.PageControl)); } set { SetValue(DevExpress.Xpf.DocumentViewer.PageControl.PageDisplayModeProperty, value); } }
	}
}
namespace DevExpress.Xpf.Diagram.Native.TypedStyles {
	/// <summary>
	/// The fully qualified base name separates this class from the DocumentViewer class with the
	/// same simple name.
	/// </summary>
	public class PageControlTriggerExtension : DevExpress.Xpf.DocumentViewer.TypedStyles.PageControlTriggerExtension {
		/// <summary>
		/// Unlike the inherited members, Page passes Diagram.Native.PageControl as the owner type.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.Native.PageControl), "Page")]
		public DevExpress.Xpf.Diagram.Native.DiagramPageViewModel Page { get { return GetValue<DevExpress.Xpf.Diagram.Native.DiagramPageViewModel>(DevExpress.Xpf.Diagram.Native.PageControl.PageProperty, typeof(DevExpress.Xpf.Diagram.Native.PageControl)); } set { SetValue(DevExpress.Xpf.Diagram.Native.PageControl.PageProperty, value); } }
	}
}
