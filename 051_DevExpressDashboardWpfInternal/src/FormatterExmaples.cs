/*
 * Axis label formatters for charts, each implementing IAxisFormatter.Format for an Axis2D. The
 * argument formatter can defer to the data controller assigned to DataController.
 */
using DevExpress.Xpf.Charts;
using DevExpress.DashboardCommon.Viewer;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.DashboardCommon.ViewerData;
using System.Threading;
using DevExpress.DashboardCommon.Native;
using DevExpress.Mvvm.Native;

namespace DevExpress.DashboardWpf.Internal {
	public abstract class AxisFormatterBase : IAxisFormatter {
		public ChartViewerDataControllerBase DataController { get; set; }
		public abstract string Format(object value, Axis2D axis);
	}

	public class AxisXArgumentFormatter : AxisFormatterBase {
		readonly FormatterBase formatter;
		public AxisXArgumentFormatter(FormatterBase formatter) {
			this.formatter = formatter;
		}
		public override string Format(object value, Axis2D axis) {
			// With no controller, or with a non-discrete argument type, the wrapped formatter is
			// used, and a null formatter yields an empty string. Discrete arguments use the
			// controller's display text instead.
			return DataController == null || DataController.ArgumentType != ChartArgumentType.Discrete
				? formatter.Return(x => x.Format(value), () => string.Empty)
				: DataController.GetArgumentDisplayText(value);
		}
	}

	public class PercentAxisFormatter : AxisFormatterBase {
		public override string Format(object value, Axis2D axis) {
			var numericFormatter = new NumericAxisPercentFormatter();
			return numericFormatter.Format(value);
		}
	}

	public class ScientificAxisFormatter : AxisFormatterBase {
		public override string Format(object value, Axis2D axis) {
			var numericFormatter = new NumericAxisScientificFormatter();
			return numericFormatter.Format(value);
		}
	}

	public class AxisFormatter : AxisFormatterBase {
		public override string Format(object value, Axis2D axis) {
			var visualRange = axis.ActualVisualRange;
			// A new numeric formatter is created on each call from the thread culture and the
			// axis's current visible minimum and maximum, so the label format follows the visible
			// range.
			var	numericFormatter = NumericFormatter.CreateInstance(Thread.CurrentThread.CurrentCulture, (double)visualRange.ActualMinValue, (double)visualRange.ActualMaxValue);
			 
			return numericFormatter.Format(value);
		}
	}
}
