/*
 * Holds the editable Excel export settings for a property grid. Initialize copies values from the
 * dashboard control's ExcelExportOptions into the virtual properties, and Assign writes them back
 * just before export. The element model's GetExcelProperties decides which properties are shown.
 * The two static lists name the property sets for a whole dashboard and for a single item. Format
 * and DashboardFormat both mirror the same option; DashboardFormat is limited to Xlsx and Xls by
 * its converter.
 */
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Localization;
using DevExpress.DashboardExport;
using System;

namespace DevExpress.DashboardWpf.Internal {
	public class ExcelPropertiesContainer : ExportPropertiesContainerBase<DashboardExcelExportOptions> {
		/// <summary>
		/// The dashboard set offers DashboardFormat without a CSV separator. The item set offers
		/// Format plus CsvValueSeparator.
		/// </summary>
		public static IList<string> ExportToExcelDashboardOptions = new string[] {
			"DashboardFormat", 
			"ExportFilters",
			"ExportParameters",
			"DashboardStatePosition"
		};
		public static IList<string> ExportToExcelItemOptions = new string[] { 
			"Format",
			"CsvValueSeparator", 
			"ExportFilters",
			"ExportParameters",
			"DashboardStatePosition"
		};
		[DashboardDisplayName(DashboardStringId.ParameterEditorTypeDropDown, ": ")]
		[NotifyParentProperty(true)]
		public virtual ExcelFormat Format { get; set; }
		[DashboardDisplayName(DashboardStringId.ParameterEditorTypeDropDown, ": ")]
		[TypeConverter(typeof(ExcelFormatFilterConverter))]
		[NotifyParentProperty(true)]
		public virtual ExcelFormat DashboardFormat { get; set; }
		[DashboardDisplayName(DashboardStringId.ExportCsvValueSeparatorLabelText, ": ")]
		public virtual string CsvValueSeparator { get; set; }
		[DashboardDisplayName(DashboardStringId.ExportExportFiltersLabelText, ": ", "Include ")]
		[NotifyParentProperty(true)]
		public virtual bool ExportFilters { get; set; }
		[NotifyParentProperty(true)]
		[DashboardDisplayName(DashboardStringId.ExportExportParameters, ": ", "Include ")]
		public virtual bool ExportParameters { get; set; }
		[DashboardDisplayName(DashboardStringId.DataDashboardPanelTitle, ": ")]
		public virtual WpfStateExcelExportPosition DashboardStatePosition { get; set; }
		protected override string Caption { get { return string.Format("{0} - {1}", DashboardLocalizer.GetString(DashboardStringId.ExportToExcelGlyphCaption), Title); } }
		protected override DashboardExportFormat ExportFormat { get { return DashboardExportFormat.Xls; } }
		public ExcelPropertiesContainer(ExportViewModel model) 
			: base(model) {
		}
		protected override void Initialize() {
			base.Initialize();
			DashboardExcelExportOptions options = GetOptions();
			Format = options.Format;
			DashboardFormat = options.Format;
			CsvValueSeparator = options.CsvValueSeparator;
			ExportFilters = options.ExportFilters;
			ExportParameters = options.ExportParameters;
			// The state position is translated between the core enum and the WPF enum by ToEnum,
			// and Assign translates it back the other way.
			DashboardStatePosition = options.DashboardStatePosition.ToEnum<DashboardStateExcelExportPosition, WpfStateExcelExportPosition>();
		}
		protected override void Assign() {
			DashboardExcelExportOptions options = GetOptions();
			// The format property on display wins. If the element's list contains "Format", its
			// value is written; otherwise DashboardFormat is used, as with the dashboard list,
			// which names only "DashboardFormat".
			options.Format = GetProperties().Contains("Format") ? Format : DashboardFormat;
			options.CsvValueSeparator = CsvValueSeparator;
			options.ExportFilters = ExportFilters;
			options.ExportParameters = ExportParameters;
			options.DashboardStatePosition = DashboardStatePosition.ToEnum<WpfStateExcelExportPosition, DashboardStateExcelExportPosition>();
		}
		protected override DashboardExcelExportOptions GetOptions() {
			return DashboardViewModel.DashboardControl.ExcelExportOptions;
		}
		protected override string GetSaveDialogFilters() {
			// Only the Excel slot of the filter builder is filled, so the filters follow the
			// current Excel options.
			return FileFilters.GetFileFilters(DashboardExportFormat.Xls, null, null, GetOptions());
		}
		protected override System.Collections.Generic.IList<string> GetProperties() {
			return ElementModel.GetExcelProperties();
		}
		/// <summary>
		/// The state position can't be edited when neither filters nor parameters are exported. The
		/// separator is editable only while Format is Csv.
		/// </summary>
		protected override bool IsReadonly(string propertyName) {
			if(propertyName == "DashboardStatePosition")
				return !ExportFilters && !ExportParameters;
			return propertyName == "CsvValueSeparator" && Format != DevExpress.DashboardCommon.ExcelFormat.Csv;
		}
		/// <summary>
		/// Gives CanReset a fresh container, initialized from the current options, to compare
		/// against.
		/// </summary>
		protected override object Create(ExportViewModel model) {
			return new ExcelPropertiesContainer(model);
		}
	}
}
