/*
 * Adapts the shared grid pager to the Bootstrap grid view. It copies the grid's Bootstrap sizing
 * in the constructor and enables adaptivity when either the base check or the grid allows it.
 */
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;

using DevExpress.Data.Utils.ServiceModel;
using DevExpress.Web.Internal;
using DevExpress.Web.Localization;
using DevExpress.Utils;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BSGridViewPager : BSGridPager {
		public BSGridViewPager(BootstrapGridView grid)
			: base(grid) {
			SettingsBootstrap.Sizing = Grid.SettingsBootstrap.Sizing;
		}
		protected new BootstrapGridView Grid { get { return (BootstrapGridView)base.Grid; } }
		protected override bool IsAdaptivityEnebled() {
			return base.IsAdaptivityEnebled() || Grid.IsAdaptivityEnabled();
		}
	}
}
