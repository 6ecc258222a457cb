/*
 * Turns an AxisLabelItem into display text by passing its value to an IAxisFormatter kept in the
 * Tag of the Axis2D that owns the label. The converter works one way only, and ConvertBack throws.
 */
using System;
using System.Globalization;
using System.Windows.Data;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Charts.Native;

namespace DevExpress.DashboardWpf.Internal {
	public class AxisLabelContentConverter : IValueConverter {
		public object Convert(object value, Type targetType, object parameter, CultureInfo culture) {
			AxisLabelItem axisLabelItem = value as AxisLabelItem;
			if(axisLabelItem != null) {
				object label = ((IOwnedElement)axisLabelItem.Label).Owner;
				Axis2D axis = label as Axis2D;
				if(axis != null && axis.Tag != null) {
					IAxisFormatter formatter = axis.Tag as IAxisFormatter;
					if(formatter != null)
						return formatter.Format(axisLabelItem.Value, axis);
				}
			}
			// Any other input passes through unchanged, including an item whose label owner is not
			// an Axis2D or whose Tag is not an IAxisFormatter.
			return value;
		}

		public object ConvertBack(object value, Type targetType, object parameter, CultureInfo culture) {
			throw new NotSupportedException();
		}
	}
}
