/*
 * Typed style for CrosshairLinesRenderControl, built directly on FrameworkElementStyle rather than
 * a control style, with GetTargetType returning that type. Its one property pair, LineItems, is
 * keyed on CrosshairLinesRenderControl.LineItemsProperty. The typed member holds an
 * ObservableCollection of CrosshairLinePresentationData, and LineItems_Source holds a
 * MarkupExtension for the same key.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows.TypedStyles;
	using System.Xaml;
	using DevExpress.Xpf.TypedStyles;
	using System.Collections.ObjectModel;
	using System.Windows;
	public class CrosshairLinesRenderControlStyle : FrameworkElementStyle {
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Charts.CrosshairLinesRenderControl);
		}
		/// <summary>
		/// The typed setter takes a whole ObservableCollection instance rather than adding items to
		/// one, and its reference type admits null.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.CrosshairLinesRenderControl), nameof(DevExpress.Xpf.Charts.CrosshairLinesRenderControl.LineItems))]
		public System.Collections.ObjectModel.ObservableCollection<DevExpress.Xpf.Charts.CrosshairLinePresentationData> LineItems {
			get { return this.GetValue<System.Collections.ObjectModel.ObservableCollection<DevExpress.Xpf.Charts.CrosshairLinePresentationData>>(DevExpress.Xpf.Charts.CrosshairLinesRenderControl.LineItemsProperty, typeof(DevExpress.Xpf.Charts.CrosshairLinesRenderControl)); }
			set { SetValue(DevExpress.Xpf.Charts.CrosshairLinesRenderControl.LineItemsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.CrosshairLinesRenderControl), nameof(DevExpress.Xpf.Charts.CrosshairLinesRenderControl.LineItems))]
		public System.Windows.Markup.MarkupExtension LineItems_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.CrosshairLinesRenderControl.LineItemsProperty); }
			set { SetSource(DevExpress.Xpf.Charts.CrosshairLinesRenderControl.LineItemsProperty, value); }
		}
	}
}
