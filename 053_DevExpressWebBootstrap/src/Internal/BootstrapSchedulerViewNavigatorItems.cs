/*
 * Holds the string constants Next, Prev, Today and Calendar for scheduler view navigator items.
 * Const values are compiled into the code that uses them, so after a change that code must be
 * rebuilt.
 */
using DevExpress.Utils.Attributes;
using DevExpress.Web.Bootstrap.Internal.Utils;
using DevExpress.Web.Internal.DataFormatters;
using DevExpress.XtraScheduler;
using System.Globalization;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap.Internal {
	public static class BootstrapSchedulerViewNavigatorItems {
		public const string Next = "Next";
		public const string Prev = "Prev";
		public const string Today = "Today";
		public const string Calendar = "Calendar";
	}
}
