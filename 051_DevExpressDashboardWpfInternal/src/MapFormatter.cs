/*
 * Adapts a dashboard FormatterBase to the map's IMapFormatter. Formatter must be set before Format
 * is called.
 */
using DevExpress.DashboardCommon.Native;
using DevExpress.Map;
namespace DevExpress.DashboardWpf.Internal {
	public class MapFormatter : IMapFormatter {
		public FormatterBase Formatter { get; set; }
		public string Format(object value) {
			return Formatter.Format(value);
		}
	}
}
