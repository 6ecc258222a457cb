/*
 * Describes a polar series for the common-series slot. It inherits all polar-series settings and
 * only hides Name from designers, IntelliSense and designer serialization.
 */
using System.ComponentModel;
using System.Web.UI;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapPolarChartCommonSeries : BootstrapPolarChartSeries {
		public BootstrapPolarChartCommonSeries()
			: base() {
		}
		public BootstrapPolarChartCommonSeries(IDataSourceViewSchemaAccessor owner) : base(owner) { }
		#region hidden
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string Name { get { return base.Name; } set { base.Name = value; } }
		#endregion
	}
}
