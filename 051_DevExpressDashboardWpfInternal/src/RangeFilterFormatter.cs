/*
 * Turns range filter argument values into display text. The constructor picks a value format by
 * argument type: date-time arguments reuse the axis label format, qualitative ones get an empty
 * format, and any other type gets a numeric format. It then builds one formatter from that format,
 * and Format uses it for every call. FormatModel exposes the chosen format to callers.
 */
namespace DevExpress.DashboardWpf.Internal {
	using DevExpress.DashboardCommon;
	using DevExpress.DashboardCommon.Native;
	using DevExpress.DashboardCommon.ViewModel;
  using DevExpress.DashboardCommon.Viewer;

	public class RangeFilterFormatter : IRangeFilterFormatter {
		readonly FormatterBase formatter;
		readonly ValueFormatViewModel formatModel;
		public ValueFormatViewModel FormatModel { get { return formatModel; } }
    public RangeFilterFormatter(RangeFilterArgumentViewModel argument, RangeFilterViewerDataController dataController) {
			switch (argument.Type) {
				case ChartArgumentType.DateTime:
					formatModel = argument.AxisXLabelFormat;
					break;
				case ChartArgumentType.Qualitative:
					formatModel = new ValueFormatViewModel();
					break;
				// The default branch covers every argument type other than DateTime and
				// Qualitative.
				default:
					formatModel = new ValueFormatViewModel(GetNumericFormatViewModel(argument, dataController));
					break;
			}
			formatter = FormatterBase.CreateFormatter(formatModel);
		}
		public string Format(object value) {
			return formatter.Format(value);
		}
		NumericFormatViewModel GetNumericFormatViewModel(RangeFilterArgumentViewModel argument, RangeFilterViewerDataController dataController) {
				// With no axis label format, or one that has no numeric part, the fallback is a
				// Number format with precision 2 and the unit the data controller reports for the
				// argument data item.
				NumericFormatViewModel target = argument.AxisXLabelFormat == null ? null : argument.AxisXLabelFormat.NumericFormat;
				if (target == null) {
  				return new NumericFormatViewModel(NumericFormatType.Number, 2, dataController.GetArgumentDataItemNumericUnit(), false, false, 0, string.Empty);
				}
				// Copies the configured numeric format field by field, except that an Auto unit is
				// replaced by the unit the data controller reports.
				return new NumericFormatViewModel() {
					FormatType = target.FormatType,
					Precision = target.Precision,
					Unit = target.Unit == DataItemNumericUnit.Auto ? dataController.GetArgumentDataItemNumericUnit() : target.Unit,
					IncludeGroupSeparator = target.IncludeGroupSeparator,
					ForcePlusSign = target.ForcePlusSign,
					SignificantDigits = target.SignificantDigits,
					CurrencyCulture = target.CurrencyCulture
				};
		}
	}
}
