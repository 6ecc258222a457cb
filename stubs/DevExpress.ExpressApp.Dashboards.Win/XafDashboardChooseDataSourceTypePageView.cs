// Stand-in for the WinForms dashboards module's own view that fragment 056 registers and does not hold (built into 056's assembly): the data source wizard's page view that offers the XAF business classes beside the designer's kinds of data source.
using System.Linq;
using System.Windows.Forms;
using DevExpress.DataAccess.UI.Wizard.Views;
using DevExpress.DataAccess.Wizard.Model;
using DevExpress.DataAccess.Wizard.Views;

namespace DevExpress.ExpressApp.Dashboards.Win {
    /// <summary>Lists the kinds of data source, XAF business classes first; the one picked is DataSourceType.</summary>
    public class XafDashboardChooseDataSourceTypePageView : WizardViewBase, IChooseDataSourceTypePageView {
        readonly ListBox kinds = new ListBox { Dock = DockStyle.Fill, IntegralHeight = false };
        public XafDashboardChooseDataSourceTypePageView() {
            kinds.Items.AddRange(new object[] { XAFDataSourceType.XAF, DataSourceType.Sql, DataSourceType.Excel, DataSourceType.Object });
            kinds.SelectedIndex = 0;
            panelBaseContent.Controls.Add(kinds);
        }
        public DataSourceType DataSourceType {
            get { return kinds.SelectedItem as DataSourceType; }
            set { kinds.SelectedItem = value; }
        }
        public override string HeaderDescription { get { return "Select the data source type."; } }
    }
}
