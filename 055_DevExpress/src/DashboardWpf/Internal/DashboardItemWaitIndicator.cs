/*
 * Wait indicator for dashboard items that selects its own default style by setting its type as the
 * style key.
 */
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using DevExpress.Xpf.Core;

namespace DevExpress.DashboardWpf.Internal {
	public class DashboardItemWaitIndicator : ColumnWaitIndicator {
		public DashboardItemWaitIndicator() {
			DefaultStyleKey = typeof(DashboardItemWaitIndicator);
		}
	}
}
