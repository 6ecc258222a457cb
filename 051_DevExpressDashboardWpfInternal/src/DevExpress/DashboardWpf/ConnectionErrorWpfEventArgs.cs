/*
 * Adds the failing data source's name to ConnectionErrorEventArgs. The connection name, parameters
 * and exception are passed to the base constructor.
 */
using DevExpress.DataAccess.ConnectionParameters;
using DevExpress.DataAccess.Sql;
using System;

namespace DevExpress.DashboardWpf {
    public class ConnectionErrorWpfEventArgs : ConnectionErrorEventArgs {
        public string DataSourceName { get; private set; }
        public ConnectionErrorWpfEventArgs(string dataSourceName, string connectionName, DataConnectionParametersBase connectionParameters, Exception exception)
            : base(connectionName, connectionParameters, exception) {
            DataSourceName = dataSourceName;
        }
    }
}
