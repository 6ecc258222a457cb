/*
 * Typed style for ThumbnailsViewerControl, built on ControlStyle, that exposes SelectedPageNumber
 * and Settings. Each property has a typed accessor that goes through GetValue and SetValue with
 * the ThumbnailsViewerControl property key and owner type. Each also has a _Source accessor that
 * hands a markup extension for the same key to SetSource. A style can therefore set either
 * property as a literal or as an extension.
 */
namespace DevExpress.Xpf.Printing.PreviewControl.Native.TypedStyles {
	using System;
	using System.Windows;
	using System.Windows.Controls;
	using System.Windows.Controls.TypedStyles;
	using System.Windows.Controls.TypedStyles.Native;
	using DevExpress.Xpf.TypedStyles;

	public class ThumbnailsViewerControlStyle : ControlStyle {
		/// <summary>
		/// The int is passed through unchanged, with no range check against the page count here.
		/// </summary>
		[DXTypedStyleDescription(typeof(ThumbnailsViewerControl), "SelectedPageNumber")]
		public int SelectedPageNumber {
			get { return this.GetValue<int>(ThumbnailsViewerControl.SelectedPageNumberProperty, typeof(ThumbnailsViewerControl)); }
			set { SetValue(ThumbnailsViewerControl.SelectedPageNumberProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ThumbnailsViewerControl), "SelectedPageNumber")]
		public System.Windows.Markup.MarkupExtension SelectedPageNumber_Source {
			get { return GetSource_(ThumbnailsViewerControl.SelectedPageNumberProperty); }
			set { SetSource(ThumbnailsViewerControl.SelectedPageNumberProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ThumbnailsViewerControl), "Settings")]
		public ThumbnailsViewerSettings Settings {
			get { return this.GetValue<ThumbnailsViewerSettings>(ThumbnailsViewerControl.SettingsProperty, typeof(ThumbnailsViewerControl)); }
			set { SetValue(ThumbnailsViewerControl.SettingsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ThumbnailsViewerControl), "Settings")]
		public System.Windows.Markup.MarkupExtension Settings_Source {
			get { return GetSource_(ThumbnailsViewerControl.SettingsProperty); }
			set { SetSource(ThumbnailsViewerControl.SettingsProperty, value); }
		}
		/// <summary>
		/// Reports ThumbnailsViewerControl, named with its full namespace, as the target type.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Printing.PreviewControl.ThumbnailsViewerControl);
		}
	}
}
