/*
 * Records on a grid column the widest measured size of its cells. Each measure stores the larger
 * of this decorator's desired width and the value already stored; starting from 0, cells measuring
 * 40, 72 and 55 leave 72. The value only grows, so it must be reset before a new pass.
 */
using System;
using System.Linq;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.Grid;

namespace DevExpress.DashboardWpf.Internal {
	public class GridBestFitDecorator : Decorator {
		public static readonly DependencyProperty MaxDesiredWidthProperty =
			DependencyProperty.RegisterAttached("MaxDesiredWidth", typeof(double), typeof(GridBestFitDecorator), new PropertyMetadata(0.0));

		public static double GetMaxDesiredWidth(DependencyObject obj) {
			return (double)obj.GetValue(MaxDesiredWidthProperty);
		}
		public static void SetMaxDesiredWidth(DependencyObject obj, double value) {
			obj.SetValue(MaxDesiredWidthProperty, value);
		}

		protected override Size MeasureOverride(Size constraint) {
			Size finalSize = base.MeasureOverride(constraint);

			// DataContext must be a GridColumnData, or the cast throws.
			GridColumnData data = (GridColumnData)DataContext;
			ColumnBase column = data.Column;
			SetMaxDesiredWidth(column, Math.Max(finalSize.Width, GetMaxDesiredWidth(column)));

			return finalSize;
		}
	}
}
