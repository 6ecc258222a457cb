/*
 * Adds an XAF entry to the wizard's data source types through one shared instance.
 */
namespace DevExpress.ExpressApp.Dashboards.Win {
    using DevExpress.DataAccess.Wizard.Model;

    public class XAFDataSourceType : DataSourceType {
        public static readonly DataSourceType XAF = new XAFDataSourceType();
    }
}
