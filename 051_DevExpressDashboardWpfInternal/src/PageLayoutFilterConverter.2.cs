using System.ComponentModel;

namespace DevExpress.DashboardWpf.Internal {
	/// <summary>
	/// Restricts the grid's drop-down to Portrait and Landscape; Auto is left out of the offered
	/// values.
	/// </summary>
	public class PageLayoutFilterConverter : EnumConverter {
		private static WpfPageLayout[] PageLayouts = { WpfPageLayout.Portrait, WpfPageLayout.Landscape };
		public PageLayoutFilterConverter()
			: base(typeof(WpfPageLayout)) {
		}
		public override TypeConverter.StandardValuesCollection GetStandardValues(ITypeDescriptorContext context) {
			return new StandardValuesCollection(PageLayouts);
		}
	}
	/// <summary>
	/// Offers only None and Zoom; Stretch is left out.
	/// </summary>
	public class ExportSizeModeFilterConverter : EnumConverter {
		private static WpfExportSizeMode[] SizeModes = { WpfExportSizeMode.None, WpfExportSizeMode.Zoom };
		public ExportSizeModeFilterConverter()
			: base(typeof(WpfExportSizeMode)) {
		}
		public override TypeConverter.StandardValuesCollection GetStandardValues(ITypeDescriptorContext context) {
			return new StandardValuesCollection(SizeModes);
		}
	}
}
