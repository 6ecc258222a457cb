/*
 * Event data with an object space, an IList data source, a Type and a Handled flag.
 */
using System;

namespace DevExpress.ExpressApp.Office.Win {
    public class CustomizeDataSourceEventArgs : System.ComponentModel.HandledEventArgs {
        public IObjectSpace ObjectSpace { get; set; }
        public System.Collections.IList DataSource { get; set; }
        public Type DataType { get; set; }
    }
}
