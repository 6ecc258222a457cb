/*
 * Provides the trigger-side counterpart of the items control style, exposing only the
 * PageDisplayMode value accessor. It also declares a Diagram.Native subclass with the same simple
 * name, which adds nothing and takes every member from its base.
 */
namespace DevExpress.Xpf.DocumentViewer.TypedStyles {
	public class DocumentViewerItemsControlTriggerExtension : System.Windows.Controls.TypedStyles.ItemsControlTriggerExtension {
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.DocumentViewer.DocumentViewerItemsControl), "PageDisplayMode")]
		public DevExpress.Xpf.DocumentViewer.PageDisplayMode PageDisplayMode { get { return GetValue<DevExpress.Xpf.DocumentViewer.PageDisplayMode>(DevExpress.Xpf.DocumentViewer.DocumentViewerItemsControl.PageDisplayModeProperty, typeof(DevExpress.Xpf.DocumentViewer.DocumentViewerItemsControl)); } set { SetValue(DevExpress.Xpf.DocumentViewer.DocumentViewerItemsControl.PageDisplayModeProperty, value); } }
	}
}
namespace DevExpress.Xpf.Diagram.Native.TypedStyles {
	/// <summary>
	/// The body is empty, so this Diagram.Native class behaves exactly like the DocumentViewer
	/// class it derives from.
	/// </summary>
	public class DocumentViewerItemsControlTriggerExtension : DevExpress.Xpf.DocumentViewer.TypedStyles.DocumentViewerItemsControlTriggerExtension {
	}
}
