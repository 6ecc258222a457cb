/*
 * Turns a map legend item into label text by running its value through the formatter kept in the
 * legend's Tag. Any other value, or a legend with no such formatter, passes through unchanged.
 */
using System;
using System.Globalization;
using System.Windows;
using System.Windows.Data;
using DevExpress.Xpf.Map;
namespace DevExpress.DashboardWpf.Internal {
	public class LegendLabelConverter : IValueConverter {
		public object Convert(object value, Type targetType, object parameter, CultureInfo culture) {
			var legendItem = value as MapLegendItemBase;
			if (legendItem != null) {
				// The legend must be a FrameworkElement, or this cast throws.
				var formatter = ((FrameworkElement)legendItem.Legend).Tag as IMapFormatter;
				if (formatter != null) {
					return formatter.Format(legendItem.Value);
				}
			}
			return value;
		}
		public object ConvertBack(object value, Type targetType, object parameter, CultureInfo culture) {
			throw new NotImplementedException();
		}
	}
}
