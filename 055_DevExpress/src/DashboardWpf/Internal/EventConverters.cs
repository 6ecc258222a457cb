/*
 * Adapts UI events and bound values for view models. The EventArgsConverterBase subclasses wrap
 * the sender and the raw arguments into small carrier objects such as ItemEventArgsBase,
 * EventToCommandEventArgs and PivotDataPointInfo. For pie items, the arguments are built by the
 * item under the mouse. The value converters take the IGridColumnViewModel, either as the bound
 * value or as a grid column's data context, and ask it for edit settings, delta info or sparkline
 * end values. Each value converter returns itself from ProvideValue, so XAML can use it inline as
 * a markup extension without a resource entry.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Data;
using System.Windows.Input;
using DevExpress.Data;
using DevExpress.Mvvm.UI;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Docking;
using DevExpress.Xpf.Grid;
using DevExpress.Xpf.PivotGrid;

namespace DevExpress.DashboardWpf.Internal {
	public class XYDiagram2DZoomEventArgsConverter : EventArgsConverterBase<DevExpress.Xpf.Charts.XYDiagram2DZoomEventArgs> {
		protected override object Convert(object sender, DevExpress.Xpf.Charts.XYDiagram2DZoomEventArgs args) {
			return new ItemEventArgsBase<DevExpress.Xpf.Charts.XYDiagram2DZoomEventArgs>(sender, args);
		}
	}
	
	public class EventToCommandConverter : EventArgsConverterBase<EventArgs> {
		protected override object Convert(object sender, EventArgs args) {
			return new EventToCommandEventArgs(sender, args);
		}
	}

	public class EventToCommandEventArgs {
		public object Sender { get; private set; }
		public EventArgs EventArgs { get; private set; }

		public EventToCommandEventArgs(object sender, EventArgs eventArgs) {
			Sender = sender;
			EventArgs = eventArgs;
		}

		/// <summary>
		/// Returns null when the wrapped arguments are not a TArgs, so callers must check the
		/// result.
		/// </summary>
		public TArgs Cast<TArgs>() where TArgs : EventArgs {
			return EventArgs as TArgs;
		}
	}

	public class FormatConditionGeneratorTemplateSelector : DataTemplateSelector {
		public DataTemplate SimpleTemplate { get; set; }
		public DataTemplate BarTemplate { get; set; }

		/// <summary>
		/// Items that are not format-condition infos fall back to the base selector, which returns
		/// null. Bar conditions get BarTemplate, and all others get SimpleTemplate.
		/// </summary>
		public override DataTemplate SelectTemplate(object item, DependencyObject container) {
			IGridFormatConditionInfo conditionInfo = item as IGridFormatConditionInfo;
			if(conditionInfo == null) return base.SelectTemplate(item, container);
			if(conditionInfo.IsBar) return BarTemplate;
			return SimpleTemplate;
		}
	}

	public class GridColumnConverter : System.Windows.Markup.MarkupExtension, IValueConverter {
		public object Convert(object value, Type targetType, object parameter, System.Globalization.CultureInfo culture) {
			// A null source yields null; any other value must be an IGridColumnViewModel, or the
			// cast throws.
			if(value == null) 
				return null;
			IGridColumnViewModel columnModel = (IGridColumnViewModel)value;
			return columnModel.CreateEditSettings();
		}
		public object ConvertBack(object value, Type targetType, object parameter, System.Globalization.CultureInfo culture) {
			throw new System.NotImplementedException();
		}
		/// <summary>
		/// Returning this lets the converter be written inline as a markup extension in a binding's
		/// Converter slot.
		/// </summary>
		public override object ProvideValue(IServiceProvider serviceProvider) {
			return this;
		}
	}
	public class GridDeltaValueInfoConverter : System.Windows.Markup.MarkupExtension, IMultiValueConverter {
		/// <summary>
		/// Expects values as row handle (int), GridColumn and GridControl. A wrong count, a non-int
		/// handle, a missing column or grid, or a handle the grid rejects all yield null.
		/// </summary>
		public object Convert(object[] values, Type targetType, object parameter, System.Globalization.CultureInfo culture) {
			if (values.Length != 3 || !(values[0] is int))
				return null;
			GridColumn column = values[1] as GridColumn;
			GridControl grid = values[2] as GridControl;
			int rowHAndle = (int)values[0];
			if (column == null || grid == null || !grid.IsValidRowHandle(rowHAndle))
				return null;
			// The model receives the index in the underlying list, not the row handle; after
			// sorting, for example, row handle 0 can map to list index 7.
			int visibleIndex = grid.GetListIndexByRowHandle(rowHAndle);
			IGridColumnViewModel model = (IGridColumnViewModel)column.DataContext;
			return model.CreateDeltaValueInfo(visibleIndex);
		}
		public object[] ConvertBack(object value, Type[] targetTypes, object parameter, System.Globalization.CultureInfo culture) {
			throw new System.NotImplementedException();
		}
		public override object ProvideValue(IServiceProvider serviceProvider) {
			return this;
		}
	}

	public class GridCustomSummaryArgsConverter : EventArgsConverterBase<CustomSummaryEventArgs> {
		protected override object Convert(object sender, CustomSummaryEventArgs args) {
			return new ItemEventArgsBase<CustomSummaryEventArgs>(sender, args);
		}
	}

	public class GridSparklineTypeConverter : System.Windows.Markup.MarkupExtension, IValueConverter {
		public object Convert(object value, Type targetType, object parameter, System.Globalization.CultureInfo culture) {
			IGridColumnViewModel columnModel = (IGridColumnViewModel)value;
			return columnModel.CreateSparklineEditSettings();
		}
		public object ConvertBack(object value, Type targetType, object parameter, System.Globalization.CultureInfo culture) {
			throw new System.NotImplementedException();
		}
		public override object ProvideValue(IServiceProvider serviceProvider) {
			return this;
		}
	}
	/// <summary>
	/// Subclasses only fix IsStartValue, which selects the start or end text of the sparkline.
	/// </summary>
	public abstract class GridSparklineValueConverterBase : System.Windows.Markup.MarkupExtension, IMultiValueConverter {
		protected abstract bool IsStartValue { get; }
		/// <summary>
		/// No checks are made here: values[0] must be an int, and values[1] must be a GridColumn
		/// whose DataContext is an IGridColumnViewModel, or a cast throws.
		/// </summary>
		public object Convert(object[] values, Type targetType, object parameter, System.Globalization.CultureInfo culture) {
			var column = (GridColumn)values[1];
			var model = (IGridColumnViewModel)column.DataContext;
			return model.GetSparklineTextValue((int)values[0], IsStartValue);
		}
		public object[] ConvertBack(object value, Type[] targetTypes, object parameter, System.Globalization.CultureInfo culture) {
			throw new System.NotImplementedException();
		}
		public override object ProvideValue(IServiceProvider serviceProvider) {
			return this;
		}
	}
	public class GridSparklineStartValueConverter : GridSparklineValueConverterBase {
		protected override bool IsStartValue { get { return true; } }
	}
	public class GridSparklineEndValueConverter : GridSparklineValueConverterBase {
		protected override bool IsStartValue { get { return false; } }
	}

	/// <summary>
	/// Carrier pairing the event sender with the untouched original arguments; the converters here
	/// create it for chart zoom, grid summary, mouse and pivot events.
	/// </summary>
	public class ItemEventArgsBase<TArgs> where TArgs : EventArgs {
		public ItemEventArgsBase(object sender, TArgs originalEvent) {
			OriginalEvent = originalEvent;
			Sender = sender;
		}

		public TArgs OriginalEvent { get; private set; }
		public object Sender { get; private set; }
	}

	public class ItemMouseEventArgs : ItemEventArgsBase<MouseEventArgs> {
		public ItemMouseEventArgs(object sender, MouseEventArgs originalEvent) : base(sender, originalEvent) {
		}
	}

	public class MouseButtonEventArgsConverter : EventArgsConverterBase<MouseButtonEventArgs> {
		protected override object Convert(object sender, MouseButtonEventArgs args) {
			return new ItemEventArgsBase<MouseButtonEventArgs>(sender, args);
		}
	}

	public class MouseEventArgsConverter : EventArgsConverterBase<MouseEventArgs> {
		protected override object Convert(object sender, MouseEventArgs args) {
			return new ItemEventArgsBase<MouseEventArgs>(sender, args);
		}
	}

	class PieItemMouseEventArgsConverter : EventArgsConverterBase<MouseEventArgs> {
		/// <summary>
		/// Static, so callers already holding an EventToCommandEventArgs can convert directly. The
		/// sender must be a FrameworkElement whose DataContext is an IPieItem, and that item builds
		/// the result.
		/// </summary>
		public static object Convert(EventToCommandEventArgs args) {
			FrameworkElement element = (FrameworkElement)args.Sender;
			IPieItem pieItem = element.DataContext as IPieItem;
			return pieItem.CreatePieItemMouseEventArgs(args);
		}
		protected override object Convert(object sender, MouseEventArgs args) {
			return Convert(new EventToCommandEventArgs(sender, args));
		}
	}
	
	public class PivotDataPointInfoConverter : EventArgsConverterBase<EventArgs> {
		IEventArgsConverter cellConverter = new EventArgsToCellInfoConverter();
		IEventArgsConverter fieldConverter = new EventArgsToFieldValueInfoConverter();
		/// <summary>
		/// Cell information is tried first, and the event is treated as a field-value hit only if
		/// it does not resolve to a cell. The result therefore has exactly one of its two
		/// properties set, or is null when neither applies.
		/// </summary>
		protected override object Convert(object sender, EventArgs args) {
			CellInfo cellInfo = cellConverter.Convert(sender, args) as CellInfo;
			if(cellInfo != null)
				return new PivotDataPointInfo(cellInfo);
			FieldValueInfo fieldInfo = fieldConverter.Convert(sender, args) as FieldValueInfo;
			if(fieldInfo != null)
				return new PivotDataPointInfo(fieldInfo);
			return null;
		}
	}
	public class PivotDataPointInfo {
		public CellInfo CellInfo { get; private set; }
		public FieldValueInfo FieldValueInfo { get; private set; }
		public PivotDataPointInfo(CellInfo cellInfo) {
			CellInfo = cellInfo;
		}
		public PivotDataPointInfo(FieldValueInfo fieldValueInfo) {
			FieldValueInfo = fieldValueInfo;
		}
	}

	public class PivotMouseEventArgsConverter : EventArgsConverterBase<EventArgs> {
		protected override object Convert(object sender, EventArgs args) {
			return new ItemEventArgsBase<EventArgs>(sender, args);
		}
	}

	public class TreemapMouseEventArgsConverter : EventArgsConverterBase<MouseEventArgs> {
		/// <summary>
		/// Unlike the other mouse converters, this one returns the ItemMouseEventArgs subclass
		/// rather than the generic base.
		/// </summary>
		protected override object Convert(object sender, MouseEventArgs args) {
			return new ItemMouseEventArgs(sender, args);
		}
	}
}
