/*
 * Shows a bound-image dashboard item in WPF. Alignment and stretch come from the shared item view
 * model. After each data load, OnDataLoaded replaces Image with raw bytes or a formatted URI
 * string taken from the first point of the image dimension. Mouse handlers pass pointer events to
 * the base class, and a second click on a mouse-down also raises a double click.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media;
using DevExpress.DashboardCommon.Printing;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Native.DashboardRestfulService;
using DevExpress.DashboardCommon.ViewerData;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.DashboardWpf;
using System.Windows.Input;
using DevExpress.Mvvm.UI.Interactivity;

namespace DevExpress.DashboardWpf.Internal {
	public class BoundImageItemViewModelXpf : BaseDashboardItemViewModelXpf {
		public HorizontalAlignment HorizontalAlignment { get { return ViewModel.HorizontalAlignment.ToHorizontalAlignment(); } }
		public virtual object Image { get; set; }
		public override DashboardItemType ItemType { get { return DashboardItemType.BoundImage; } }
		public Stretch Stretch { get { return ViewModel.SizeMode.ToStretch(); } }
		/// <summary>
		/// Squeeze maps to DownOnly, so the image can shrink to fit but is never enlarged beyond
		/// its natural size.
		/// </summary>
		public StretchDirection StretchDirection { get { return ViewModel.SizeMode == ImageSizeMode.Squeeze ? StretchDirection.DownOnly : StretchDirection.Both; } }
		public VerticalAlignment VerticalAlignment { get { return ViewModel.VerticalAlignment.ToVerticalAlignment(); } }
		DevExpress.DashboardCommon.ViewModel.BoundImageDashboardItemViewModel ViewModel { get { return (BoundImageDashboardItemViewModel)ItemViewModel; } }
		public BoundImageItemViewModelXpf(object parent, string itemName)
			: base(parent, itemName) {
		}
		public override DashboardLayoutItem CreateLayoutItem() {
			return new BoundImageDashboardLayoutItem();
		}
		protected override DashboardItemDataInfo LoadDataCore(XpfItemState state) {
			return XpfDataService.GetDashboardItemData(state);
		}
		protected override void OnDataLoaded(DashboardItemDataInfo result) {
			Image = GetImage(result.MDData);
		}
		/// <summary>
		/// With no image dimension bound, the default image is decoded from base64 into bytes.
		/// Otherwise the binding mode picks raw bytes, or a string placed into UriPattern: for
		/// pattern "img/{0}.png" and value "a" the result is "img/a.png", and a null pattern leaves
		/// the value unchanged.
		/// </summary>
		object GetImage(MultiDimensionalData mdData) {
			if (string.IsNullOrEmpty(ViewModel.ImageDimensionId))
				return Convert.FromBase64String(ViewModel.DefaultImageBase64String);
			return ViewModel.DataBindingMode == ImageDataBindingMode.BinaryArray ?
				GetImageValue<byte[]>(mdData, ViewModel) :
				string.Format(ViewModel.UriPattern ?? "{0}", GetImageValue<string>(mdData, ViewModel));
		}
		/// <summary>
		/// Returns null when the data is missing or empty, when the dimension has no points, or
		/// when the first point's value is not a T.
		/// </summary>
		T GetImageValue<T>(MultiDimensionalData data, BoundImageDashboardItemViewModel viewModel)
			where T : class {
			T value = null;
			if (data != null && !data.IsEmpty) {
				IList<AxisPoint> dimensionPoints = data.GetAxisPointsByDimensionId(viewModel.ImageDimensionId);
				if (dimensionPoints.Count > 0)
					value = dimensionPoints.First().Value as T;
			}
			return value;
		}
		public override IList<string> GetPdfProperties() {
			return PdfPropertiesContainer.ExportToPdfBoundImageOptions;
		}
		public void OnMouseUp(EventToCommandEventArgs args) {
			RaiseMouseUp();
		}
		public void OnMouseDown(EventToCommandEventArgs args) {
			RaiseMouseDown();
			// The cast assumes the command is bound to a mouse button event. A ClickCount of 2
			// raises a double click right after the mouse-down for the same press.
			var isDoubleClick = (((MouseButtonEventArgs)args.EventArgs).ClickCount == 2);
			if(isDoubleClick)
				RaiseMouseDoubleClick();
		}
		public void OnMouseMove(EventToCommandEventArgs args) {
			RaiseMouseMove();
		}
	}
}
