/*
 * Gives the document viewer's page control a typed style with MaxPageCount and PageDisplayMode.
 * Each appears as a typed value accessor and as a MarkupExtension _Source accessor over the same
 * dependency property key. The Diagram.Native class with the same simple name retargets the style
 * at the diagram page control. It adds a Page pair typed as DiagramPageViewModel, keyed by that
 * control's PageProperty.
 */
namespace DevExpress.Xpf.DocumentViewer.TypedStyles {
	public class PageControlStyle : System.Windows.Controls.TypedStyles.ItemsControlStyle {
		/// <summary>
		/// Points the inherited ItemsControlStyle members at PageControl, and the Diagram.Native
		/// subclass replaces this target.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(DevExpress.Xpf.DocumentViewer.PageControl); }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.DocumentViewer.PageControl), "MaxPageCount")]
		public int MaxPageCount { get { return GetValue<System.Int32>(DevExpress.Xpf.DocumentViewer.PageControl.MaxPageCountProperty, typeof(DevExpress.Xpf.DocumentViewer.PageControl)); } set { SetValue(DevExpress.Xpf.DocumentViewer.PageControl.MaxPageCountProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.DocumentViewer.PageControl), "MaxPageCount")]
		public System.Windows.Markup.MarkupExtension MaxPageCount_Source { get { return GetSource_(DevExpress.Xpf.DocumentViewer.PageControl.MaxPageCountProperty); } set { SetSource(DevExpress.Xpf.DocumentViewer.PageControl.MaxPageCountProperty, value); } }
		/// <summary>
		/// Keyed by PageControl.PageDisplayModeProperty and read with PageControl as the owner
		/// type.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.DocumentViewer.PageControl), "PageDisplayMode")]
		public DevExpress.Xpf.DocumentViewer.PageDisplayMode PageDisplayMode { get { return GetValue<DevExpress.Xpf.DocumentViewer.PageDisplayMode>(DevExpress.Xpf.DocumentViewer.PageControl.PageDisplayModeProperty, typeof(DevExpress.Xpf.DocumentViewer.PageControl)); } set { SetValue(DevExpress.Xpf.DocumentViewer.PageControl.PageDisplayModeProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.DocumentViewer.PageControl), "PageDisplayMode")]
		public System.Windows.Markup.MarkupExtension PageDisplayMode_Source { get { return GetSource_(DevExpress.Xpf.DocumentViewer.PageControl.PageDisplayModeProperty); } set { SetSource(DevExpress.Xpf.DocumentViewer.PageControl.PageDisplayModeProperty, value); } }
	}
}
namespace DevExpress.Xpf.Diagram.Native.TypedStyles {
	public class PageControlStyle : DevExpress.Xpf.DocumentViewer.TypedStyles.PageControlStyle {
		/// <summary>
		/// Retargets at Diagram.Native.PageControl. The inherited MaxPageCount and PageDisplayMode
		/// members still use the DocumentViewer.PageControl keys and owner type.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(DevExpress.Xpf.Diagram.Native.PageControl); }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.Native.PageControl), "Page")]
		public DevExpress.Xpf.Diagram.Native.DiagramPageViewModel Page { get { return GetValue<DevExpress.Xpf.Diagram.Native.DiagramPageViewModel>(DevExpress.Xpf.Diagram.Native.PageControl.PageProperty, typeof(DevExpress.Xpf.Diagram.Native.PageControl)); } set { SetValue(DevExpress.Xpf.Diagram.Native.PageControl.PageProperty, value); } }
		/// <summary>
		/// Page_Source lets a binding supply the page view model instead of a fixed instance.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.Native.PageControl), "Page")]
		public System.Windows.Markup.MarkupExtension Page_Source { get { return GetSource_(DevExpress.Xpf.Diagram.Native.PageControl.PageProperty); } set { SetSource(DevExpress.Xpf.Diagram.Native.PageControl.PageProperty, value); } }
	}
}
