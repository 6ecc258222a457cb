using System;
using System.Collections.Generic;
using System.Globalization;
using System.Windows;
using System.Windows.Media;
using DevExpress.DashboardCommon.ViewerData;
using DevExpress.Mvvm.UI.Interactivity;
using DevExpress.Xpf.Charts;
namespace DevExpress.DashboardWpf.Internal {
	/// <summary>
	/// One pie of a pie item: the series it draws, its caption and the least size it needs. Its axis
	/// point is the series value the pie stands for.
	/// </summary>
	public class PieItem : KpiInteractivityElementBase, IPieItem {
		public PieItem(PieItemViewModelXpf owner, AxisPoint axisPoint)
			: base(owner, axisPoint) {
		}
		public new PieItemViewModelXpf Owner { get { return (PieItemViewModelXpf)base.Owner; } }
		public IList<PieSeriesItem> Series { get; set; }
		public bool ShowTitle { get; set; }
		public string Title { get; set; }
		public double MinWidth { get { return GetValue<double>(); } set { SetValue(value); } }
		public double MinHeight { get { return GetValue<double>(); } set { SetValue(value); } }
		public override bool IsHighlighted { get { return GetValue<bool>(); } set { SetValue(value); } }
		public override bool IsSelected { get { return GetValue<bool>(); } set { SetValue(value); } }
		/// <summary>
		/// Widens the pie so a label drawn outside on either side fits: the pie's own 100 units plus
		/// the label's text width (with the label's font) and indent on both sides. It never shrinks.
		/// </summary>
		public void UpdateMinWidth(string labelText, SeriesLabel label) {
			if(string.IsNullOrEmpty(labelText))
				return;
			double fontSize = label != null ? label.FontSize : SystemFonts.MessageFontSize;
			Typeface typeface = label != null ? new Typeface(label.FontFamily, label.FontStyle, label.FontWeight, label.FontStretch)
				: new Typeface(SystemFonts.MessageFontFamily, FontStyles.Normal, FontWeights.Normal, FontStretches.Normal);
			double textWidth = new FormattedText(labelText, CultureInfo.CurrentCulture, FlowDirection.LeftToRight, typeface, fontSize, Brushes.Black).WidthIncludingTrailingWhitespace;
			double indent = label != null ? Convert.ToDouble(label.GetValue(SeriesLabel.IndentProperty), CultureInfo.InvariantCulture) : 0;
			double width = 100 + 2 * (textWidth + indent);
			if(width > MinWidth)
				MinWidth = width;
		}
		/// <summary>
		/// The slice under the pointer is the point item that the element hit by the event shows
		/// (null when the pointer is over the pie but off every slice).
		/// </summary>
		object IPieItem.CreatePieItemMouseEventArgs(EventToCommandEventArgs args) {
			PiePointItem piePoint = null;
			RoutedEventArgs routed = args.EventArgs as RoutedEventArgs;
			FrameworkElement source = routed != null ? routed.OriginalSource as FrameworkElement : null;
			if(source != null)
				piePoint = source.DataContext as PiePointItem;
			return new PieItemMouseEventArgs(this, piePoint, args.EventArgs);
		}
	}
}
