/*
 * Multi-binding converter that turns two doubles into a pixel column width, using the first unless
 * it is exactly zero and then the second; any other input yields a default GridColumnWidth.
 */
using System;
using System.Globalization;
using System.Windows.Data;
using DevExpress.Xpf.Grid;

namespace DevExpress.DashboardWpf.Internal {
	public class GridColumnWidthConverter : IMultiValueConverter {
		public object Convert(object[] values, Type targetType, object parameter, CultureInfo culture) {
			if (values != null && values.Length > 1 && values[0] is double && values[1] is double) {
				var currentWidth = (double)values[0];
				var fallbackWidth = (double)values[1];
				// For 0.0 and 120.0 the result is 120 pixels; for 80.0 and 120.0 it is 80.
				var width = currentWidth != 0.0 ? currentWidth : fallbackWidth;
				return new GridColumnWidth(width, GridColumnUnitType.Pixel);
			}
			return new GridColumnWidth();
		}
		/// <summary>
		/// Works one way only.
		/// </summary>
		public object[] ConvertBack(object value, Type[] targetTypes, object parameter, CultureInfo culture) {
			throw new NotImplementedException();
		}
	}
}
