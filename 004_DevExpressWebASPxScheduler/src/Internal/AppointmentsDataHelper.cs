/*
 * Records the identifier of the most recently inserted appointment row. On connecting to data it
 * hooks the Inserted event of an SqlDataSource or ObjectDataSource, and GetLastInsertedId returns
 * what the handler stored.
 */
using System.Web.UI;
using DevExpress.Web.Internal;
using DevExpress.XtraScheduler.Native;
using System.Web.UI.WebControls;

namespace DevExpress.Web.ASPxScheduler.Internal {
	public class AppointmentsDataHelper : DataHelper {
		object lastInsertedId;
		public AppointmentsDataHelper(ASPxSchedulerDataWebControlBase control, string name)
			: base(control, name) {
		}
		ASPxSchedulerDataWebControlBase DataControl { get { return (ASPxSchedulerDataWebControlBase)Control; } }
		protected override DataSourceSelectArguments CreateDataSourceSelectArguments() {
			return base.CreateDataSourceSelectArguments();
		}
		protected override void ConnectToData() {
			base.ConnectToData();
			// The hooks are skipped only when storage and its appointments exist and
			// AutoRetrieveId is off; a null storage or null appointments still leads to
			// subscribing.
			if (DataControl.Storage != null &&
				DataControl.Storage.Appointments != null &&
				!DataControl.Storage.Appointments.AutoRetrieveId) {
				return;
			}
			IDataSource dataSource = GetActualDataSource();
			SqlDataSource sqlDataSource = dataSource as SqlDataSource;
			if (sqlDataSource != null)
				sqlDataSource.Inserted += new SqlDataSourceStatusEventHandler(OnSqlDataSourceInserted);
			ObjectDataSource objDataSource = dataSource as ObjectDataSource;
			if (objDataSource != null)
				objDataSource.Inserted += new ObjectDataSourceStatusEventHandler(OnObjectDataSourceInserted);
		}
		/// <summary>
		/// A ReadOnlyDataSource wrapper is bypassed in favor of the base DataSource, so the events
		/// attach to the underlying source control.
		/// </summary>
		IDataSource GetActualDataSource() {
			IDataSource dataSource = GetDataSource();
			if (dataSource is ReadOnlyDataSource)
				return base.DataSource as IDataSource;
			return dataSource;
		}
		void OnObjectDataSourceInserted(object sender, ObjectDataSourceStatusEventArgs e) {
			lastInsertedId = e.ReturnValue;
		}
		void OnSqlDataSourceInserted(object sender, SqlDataSourceStatusEventArgs e) {
#pragma warning disable 612, 618
		// Runs SELECT @@IDENTITY on the connection of the command that performed the insert and
		// keeps the scalar it returns.
		System.Data.Common.DbConnection conn = e.Command.Connection;
			System.Data.Common.DbCommand cmd = conn.CreateCommand();
			cmd.CommandText = "SELECT @@IDENTITY";
			lastInsertedId = cmd.ExecuteScalar();
#pragma warning restore 612, 618
		}
		/// <summary>
		/// Null until an Inserted handler has run.
		/// </summary>
		public object GetLastInsertedId() {
			return lastInsertedId;
		}
	}
}
