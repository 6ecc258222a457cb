/*
 * Gives the document viewer's items control a typed style that exposes PageDisplayMode twice, as a
 * value member and as a MarkupExtension source member, both keyed by the same dependency property.
 * A second class with the same simple name, in the Diagram.Native namespace, derives from it. It
 * only retargets the style at the diagram's own items control and inherits the PageDisplayMode
 * members unchanged.
 */
namespace DevExpress.Xpf.DocumentViewer.TypedStyles {
	public class DocumentViewerItemsControlStyle : System.Windows.Controls.TypedStyles.ItemsControlStyle {
		protected override System.Type GetTargetType() { return typeof(DevExpress.Xpf.DocumentViewer.DocumentViewerItemsControl); }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.DocumentViewer.DocumentViewerItemsControl), "PageDisplayMode")]
		public DevExpress.Xpf.DocumentViewer.PageDisplayMode PageDisplayMode { get { return GetValue<DevExpress.Xpf.DocumentViewer.PageDisplayMode>(DevExpress.Xpf.DocumentViewer.DocumentViewerItemsControl.PageDisplayModeProperty, typeof(DevExpress.Xpf.DocumentViewer.DocumentViewerItemsControl)); } set { SetValue(DevExpress.Xpf.DocumentViewer.DocumentViewerItemsControl.PageDisplayModeProperty, value); } }
		/// <summary>
		/// The _Source form lets a binding or other markup extension supply PageDisplayMode instead
		/// of a literal enum value.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.DocumentViewer.DocumentViewerItemsControl), "PageDisplayMode")]
		public System.Windows.Markup.MarkupExtension PageDisplayMode_Source { get { return GetSource_(DevExpress.Xpf.DocumentViewer.DocumentViewerItemsControl.PageDisplayModeProperty); } set { SetSource(DevExpress.Xpf.DocumentViewer.DocumentViewerItemsControl.PageDisplayModeProperty, value); } }
	}
}
namespace DevExpress.Xpf.Diagram.Native.TypedStyles {
	/// <summary>
	/// The fully qualified base name is required because this class's simple name matches its base.
	/// The inherited accessors still pass DocumentViewer's DocumentViewerItemsControl as the owner
	/// type, along with its PageDisplayModeProperty key.
	/// </summary>
	public class DocumentViewerItemsControlStyle : DevExpress.Xpf.DocumentViewer.TypedStyles.DocumentViewerItemsControlStyle {
		protected override System.Type GetTargetType() { return typeof(DevExpress.Xpf.Diagram.Native.DocumentViewerItemsControl); }
	}
}
