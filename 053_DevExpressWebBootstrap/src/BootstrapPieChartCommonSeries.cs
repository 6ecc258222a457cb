/*
 * Describes a pie series for the common-series slot. It keeps all pie-series behaviour but hides
 * the Name property from designers, IntelliSense and designer serialization.
 */
using System.ComponentModel;
using System.Web.UI;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapPieChartCommonSeries : BootstrapPieChartSeries {
		public BootstrapPieChartCommonSeries()
			: base() {
		}
		public BootstrapPieChartCommonSeries(IDataSourceViewSchemaAccessor owner) : base(owner) { }
		#region hidden
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string Name { get { return base.Name; } set { base.Name = value; } }
		#endregion
	}
}
