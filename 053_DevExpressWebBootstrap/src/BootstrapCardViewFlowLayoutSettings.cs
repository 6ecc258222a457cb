/*
 * Gives the Bootstrap card view's flow layout a default of six cards per page, in place of the
 * default the base flow layout settings would supply.
 */
using System.Web.UI;
using DevExpress.Data;
using DevExpress.Utils;
using DevExpress.Web;
using DevExpress.Web.Data;
using DevExpress.Web.Internal;
namespace DevExpress.Web.Bootstrap {
	public class BootstrapCardViewFlowLayoutSettings : CardViewFlowLayoutSettings {
		internal const int DefaultItemsPerPage = 6;
		public BootstrapCardViewFlowLayoutSettings(IPropertiesOwner grid)
			: base(grid) { }
		protected override int GetDefaultItemsPerPage() {
			return DefaultItemsPerPage;
		}
	}
}
