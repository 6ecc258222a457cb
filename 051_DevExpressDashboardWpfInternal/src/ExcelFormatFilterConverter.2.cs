using System.ComponentModel;
using DevExpress.Data;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Localization;

namespace DevExpress.DashboardWpf.Internal {
	/// <summary>
	/// Limits the whole-dashboard format choice to Xlsx and Xls, leaving CSV out.
	/// </summary>
	public class ExcelFormatFilterConverter : EnumConverter {
		private static ExcelFormat[] Formats = { ExcelFormat.Xlsx, ExcelFormat.Xls };
		public ExcelFormatFilterConverter()
			: base(typeof(ExcelFormat)) {
		}
		public override TypeConverter.StandardValuesCollection GetStandardValues(ITypeDescriptorContext context) {
			return new StandardValuesCollection(Formats);
		}
	}
}
