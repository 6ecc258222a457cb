/*
 * Holds a map viewport as its center and its top-left and bottom-right geographic corners.
 */
using DevExpress.Xpf.Map;
namespace DevExpress.DashboardWpf.Internal {
	public class XpfMapViewport {
		public GeoPoint Center { get; set; }
		public GeoPoint BottomRight { get; set; }
		public GeoPoint TopLeft { get; set; }
	}
}
