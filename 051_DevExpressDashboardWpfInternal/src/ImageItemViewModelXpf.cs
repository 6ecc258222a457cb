/*
 * Adapts an image dashboard item view model for WPF binding. It turns the item's alignment and
 * size mode into WPF alignment, Stretch and StretchDirection values, and picks the image source
 * from either embedded base64 data or a URL. Excel export is switched off in both its button and
 * its capability check. Mouse events that arrive as EventToCommand arguments are passed on to the
 * base class's raise methods.
 */
using System;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Input;
using System.Windows.Interop;
using System.Windows.Media;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Native;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.DashboardWpf.Internal;
namespace DevExpress.DashboardWpf.Internal {
	public class ImageItemViewModelXpf : BaseDashboardItemViewModelXpf {
		public ImageItemViewModelXpf(object parent, string itemName) : base(parent, itemName) {
		}
		ImageDashboardItemViewModel ViewModel { get { return (ImageDashboardItemViewModel)ItemViewModel; } }
		public override DashboardLayoutItem CreateLayoutItem() {
			return new ImageDashboardLayoutItem();
		}
		public override bool IsExportToExcelButtonVisible { get { return false; } }
		public override DashboardItemType ItemType { get { return DashboardItemType.Image; } }
		public HorizontalAlignment HorizontalAlignment { get { return ViewModel.HorizontalAlignment.ToHorizontalAlignment(); } }
		public object Image { get {
				// Embedded data wins over the URL: a non-empty base64 string is decoded to a byte
				// array, and the URL is returned only when that string is null or empty.
				if(!string.IsNullOrEmpty(ViewModel.ImageViewModel.SourceBase64String))
					return Convert.FromBase64String(ViewModel.ImageViewModel.SourceBase64String);
				return ViewModel.ImageViewModel.Url;
			} }
		public Stretch Stretch { get { return ViewModel.SizeMode.ToStretch(); } }
		/// <summary>
		/// Squeeze lets the image shrink but never enlarge it (DownOnly); every other size mode can
		/// scale in both directions.
		/// </summary>
		public StretchDirection StretchDirection { get { return ViewModel.SizeMode != ImageSizeMode.Squeeze ? StretchDirection.Both : StretchDirection.DownOnly; } }
		public VerticalAlignment VerticalAlignment { get { return ViewModel.VerticalAlignment.ToVerticalAlignment(); } }
		public override IList<string> GetImageProperties() {
			return ImagePropertiesContainer.ExportToImageOptions;
		}
		public override IList<string> GetPdfProperties() {
			return PdfPropertiesContainer.ExportToPdfImageOptions;
		}
		public override bool CanExportToExcel() {
			return false;
		}
		public void OnMouseUp(EventToCommandEventArgs args) {
			RaiseMouseUp();
		}
		public void OnMouseDown(EventToCommandEventArgs args) {
			RaiseMouseDown();
			// The args are cast to a mouse button event. On the second click of a double click,
			// MouseDown is raised first and then MouseDoubleClick. A third quick click has
			// ClickCount 3, so it raises no double click.
			if(((MouseButtonEventArgs)args.EventArgs).ClickCount == 2)
				RaiseMouseDoubleClick();
		}
		public void OnMouseMove(EventToCommandEventArgs args) {
			RaiseMouseMove();
		}
	}
}
