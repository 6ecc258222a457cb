/*
 * Trigger extension for ThumbnailsViewerControl, built on ControlTriggerExtension, with the same
 * two properties as its style, SelectedPageNumber and Settings. Each reads and writes through the
 * control's dependency property key. Values pass through without checks, and there is no _Source
 * form.
 */
namespace DevExpress.Xpf.Printing.PreviewControl.Native.TypedStyles {
	using System.Windows.Controls.TypedStyles.Native;
	using DevExpress.Xpf.TypedStyles;

	public class ThumbnailsViewerControlTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
		[DXTypedStyleDescription(typeof(ThumbnailsViewerControl), "SelectedPageNumber")]
		public int SelectedPageNumber {
			get { return this.GetValue<int>(ThumbnailsViewerControl.SelectedPageNumberProperty, typeof(ThumbnailsViewerControl)); }
			set { SetValue(ThumbnailsViewerControl.SelectedPageNumberProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ThumbnailsViewerControl), "Settings")]
		public ThumbnailsViewerSettings Settings {
			get { return this.GetValue<ThumbnailsViewerSettings>(ThumbnailsViewerControl.SettingsProperty, typeof(ThumbnailsViewerControl)); }
			set { SetValue(ThumbnailsViewerControl.SettingsProperty, value); }
		}
	}
}
