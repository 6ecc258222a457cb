/*
 * Turns an IEnumerable data source into a DataTable copy when the list can't be used directly, and
 * otherwise hands the data back unchanged. CreateDataControllerForWrappedDataSource decides this
 * by wrapping the data in a FakeSchedulerDataController, and a non-null controller means
 * conversion. The table's columns then come from the list's property descriptors or the
 * controller's columns, and each row is filled by reading values through the controller. An
 * optional field checker limits the columns to known fields.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.ComponentModel;
using System.Windows.Forms;
using DevExpress.Data;
using DevExpress.Web.ASPxScheduler.Services;
using DevExpress.Web.ASPxScheduler.Services.Internal;

namespace DevExpress.Web.ASPxScheduler.Internal {
	public class FakeDataTableCreator {
		ASPxSchedulerServices services;
		ISchedulerMappingFieldChecker fieldProvider;
		public FakeDataTableCreator(ASPxSchedulerServices services, ISchedulerMappingFieldChecker fieldProvider) {
			this.services = services;
			this.fieldProvider = fieldProvider;
		}
		/// <summary>
		/// Null input gives null. A null controller means the original data is returned as is.
		/// </summary>
		public virtual object CreateFakeDataTableIfNeeded(IEnumerable data) {
			if (data == null)
				return null;
			ListSourceDataController controller = CreateDataControllerForWrappedDataSource(data);
			if (controller != null)
				return PrepareFakeDataTable(controller);
			return data;
		}
		/// <summary>
		/// Returns null, meaning no conversion, when services exist but lack
		/// ISupportCollectionDataSourceService. It also returns null when the list is not declared
		/// supported and allows new, remove and edit. A supported list, or one missing any of those
		/// three abilities, gets a controller. With no services at all the support check is
		/// skipped.
		/// </summary>
		protected internal virtual ListSourceDataController CreateDataControllerForWrappedDataSource(IEnumerable data) {
			ISupportCollectionDataSourceService supportService = null;
			if (services != null) {
				supportService = services.GetService(typeof(ISupportCollectionDataSourceService)) as ISupportCollectionDataSourceService;
				if (supportService == null)
					return null;
			}
			FakeSchedulerDataController controller = new FakeSchedulerDataController(GetPropertyDescriptors(data));
			controller.SetListSource(null, data, String.Empty);
			if (supportService != null && supportService.IsSupported(data))
				return controller;
			if (controller.AllowNew && controller.AllowRemove && controller.AllowEdit)
				return null;
			return controller;
		}
		/// <summary>
		/// Only an ITypedList supplies descriptors. For other data this returns null and
		/// GetDataColumns falls back to the controller's columns.
		/// </summary>
		PropertyDescriptorCollection GetPropertyDescriptors(IEnumerable data) {
			ITypedList typedList = data as ITypedList;
			if (typedList == null)
				return null;
			return typedList.GetItemProperties(null);
		}
		protected internal virtual DataTable PrepareFakeDataTable(ListSourceDataController controller) {
			DataTable table = CreateFakeDataTable(controller);
			PopulateFakeDataTable(controller, table);
			return table;
		}
		protected internal virtual DataTable CreateFakeDataTable(ListSourceDataController controller) {
			DataTable table = new DataTable();
			table.Locale = System.Globalization.CultureInfo.InvariantCulture;
			table.BeginInit();
			try {
				DataColumnCollection columns = table.Columns;
				DataColumnInfoCollection dataColumns = GetDataColumns(controller);
				int itemCount = dataColumns.Count;
				// When the checker reports fields, only columns whose names it contains are
				// created; otherwise every column is kept.
				bool fieldFlagCondition = fieldProvider != null && fieldProvider.HasFields();
				for (int c = 0; c < itemCount; c++) {
					DataColumnInfo column = dataColumns[c];
					if (fieldFlagCondition && !fieldProvider.Contains(column.Name))
						continue;
					Type columnType = GetColumnType(column);
					columns.Add(column.Name, columnType);
				}
			} finally {
				table.EndInit();
			}
			return table;
		}
		DataColumnInfoCollection GetDataColumns(ListSourceDataController controller) {
			FakeSchedulerDataController schedulerController = controller as FakeSchedulerDataController;
			if (schedulerController == null || schedulerController.PropertyDescriptors == null)
				return controller.Columns;
			DataColumnInfoCollection result = new DataColumnInfoCollection();
			foreach (PropertyDescriptor descriptor in schedulerController.PropertyDescriptors)
				result.Add(new DataColumnInfo(descriptor, true));
			return result;
		}
		/// <summary>
		/// Nullable types are unwrapped because DataColumn does not accept Nullable&lt;T&gt;, so
		/// int? becomes int, and nulls are stored as DBNull by PopulateFakeDataRow. Other generic
		/// types pass through unchanged.
		/// </summary>
		protected internal virtual Type GetColumnType(DataColumnInfo column) {
			Type itemType = column.Type;
			if (!itemType.IsGenericType)
				return itemType;
			if (itemType.GetGenericTypeDefinition() == typeof(Nullable<>)) {
				Type[] args = itemType.GetGenericArguments();
				return args[0];
			}
			return itemType;
		}
		protected internal virtual void PopulateFakeDataTable(ListSourceDataController controller, DataTable table) {
			int rowCount = controller.ListSourceRowCount;
			DataColumnCollection columns = table.Columns;
			for (int c = 0; c < rowCount; c++) {
				DataRow row = table.NewRow();
				PopulateFakeDataRow(controller, c, row, columns);
				table.Rows.Add(row);
			}
		}
		protected internal virtual void PopulateFakeDataRow(ListSourceDataController controller, int rowIndex, DataRow row, DataColumnCollection columns) {
			row.BeginEdit();
			try {
				// Values are read by the table's column names, so columns filtered out in
				// CreateFakeDataTable are never read.
				for (int c = 0, itemCount = columns.Count; c < itemCount; c++) {
					DataColumn column = columns[c];
					string fieldName = column.ColumnName;
					object value = controller.GetRowValue(rowIndex, fieldName);
					if (value == null)
						value = DBNull.Value;
					row[fieldName] = value;
				}
			} finally {
				row.EndEdit();
			}
		}
	}
	public class FakeSchedulerDataController : ListSourceDataController {
		/// <summary>
		/// Null when the data is not an ITypedList.
		/// </summary>
		PropertyDescriptorCollection propertyDescriptors;
		public FakeSchedulerDataController(PropertyDescriptorCollection propertyDescriptors) {
			this.propertyDescriptors = propertyDescriptors;
		}
		protected override bool IsDetailDescriptorAllow {
			get { return false; }
		}
		public PropertyDescriptorCollection PropertyDescriptors { get { return propertyDescriptors; } }
	}
}
