/*
 * A WPF multi-binding converter that returns the larger of exactly two bound values, plus a markup
 * extension that builds one from XAML with its Type copied across.
 */
using System;
using System.Linq;
using System.Windows.Data;
using System.Globalization;
using System.Windows.Markup;
namespace DevExpress.Xpf.Scheduling.Common {
	public class MathConverter : IMultiValueConverter {
		public enum OperationType {
			Max
		}
		public OperationType? Type { get; set; }
		public object Convert(object[] values, Type targetType, object parameter, CultureInfo culture) {
			if(!Type.HasValue) throw new ArgumentNullException("Type");
			if(values.Count() != 2) throw new InvalidOperationException();
			return Max(values[0], values[1]);
		}
		public object[] ConvertBack(object value, Type[] targetTypes, object parameter, CultureInfo culture) {
			throw new NotImplementedException();
		}
		static object Max(object value1, object value2) {
			// Dynamic dispatch picks the Math.Max overload from the runtime types, so both values
			// must be numbers of compatible types; for example, two doubles 3.5 and 2.0 give 3.5,
			// while a non-numeric value fails at run time.
			return Math.Max((dynamic)value1, (dynamic)value2);
		}
	}
	public class MathConverterExtension : MarkupExtension {
		public MathConverter.OperationType? Type { get; set; }
		public override object ProvideValue(IServiceProvider serviceProvider) {
			return new MathConverter() { Type = this.Type };
		}
	}
}
