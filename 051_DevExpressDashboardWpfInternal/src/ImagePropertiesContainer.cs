/*
 * Holds the editable image export settings for a property grid, following the same cycle as the
 * Excel container. Initialize loads values from the dashboard control's ImageExportOptions, and
 * Assign writes them back before export. GetImageProperties on the element model picks which
 * properties are shown; the static lists are two candidate sets.
 */
using System.Collections.Generic;
using System.ComponentModel;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Localization;
using DevExpress.DashboardExport;
using DevExpress.Mvvm.DataAnnotations;
using DevExpress.Utils;

namespace DevExpress.DashboardWpf.Internal {
	public class ImagePropertiesContainer : ExportPropertiesContainerBase<DashboardImageExportOptions> {
		/// <summary>
		/// The data-item set adds ExportFilters and ExportParameters to the plain image set and
		/// lists Format first.
		/// </summary>
		public static IList<string> ExportToImageDataOptions = new string[] { 
			"Format",
			"ShowTitle",
			"Title",
			"Resolution",
			"ExportFilters",
			"ExportParameters"
		};
		public static IList<string> ExportToImageOptions = new string[] { 
			"ShowTitle",
			"Title",
			"Format",
			"Resolution"
		};
		[NotifyParentProperty(true)]
		[DashboardDisplayName(DashboardStringId.ExportAttachOptionsReportHeaderLabelText, ": ")]
		public virtual bool ShowTitle { get; set; }
		[DashboardDisplayName(DashboardStringId.DimensionFormatDialogFormat, ": ")]
		public virtual DashboardExportImageFormat Format { get; set; }
		[PropertyGridEditor(TemplateKey = "Numeric")]
		[DashboardDisplayName(DashboardStringId.ExportImageOptionsResolutionText, ": ")]
		public virtual int Resolution { get; set; }
		[DashboardDisplayName(DashboardStringId.ExportExportFiltersLabelText, ": ", "Include ")]
		[NotifyParentProperty(true)]
		public virtual bool ExportFilters { get; set; }
		[NotifyParentProperty(true)]
		[DashboardDisplayName(DashboardStringId.ExportExportParameters, ": ", "Include ")]
		public virtual bool ExportParameters { get; set; }
		protected override string Caption { get { return string.Format("{0} - {1}", DashboardLocalizer.GetString(DashboardStringId.ExportToImageGlyphCaption), Title); } }
		protected override DashboardExportFormat ExportFormat { get { return DashboardExportFormat.Image; } }
		public ImagePropertiesContainer(ExportViewModel model)
			: base(model) {
		}
		protected override void Initialize() {
			base.Initialize();
			DashboardImageExportOptions options = GetOptions();
			// Any value other than False, including Default, shows as checked. Assign writes back
			// only True or False, so Default becomes True after an export.
			ShowTitle = options.ShowTitle != DefaultBoolean.False;
			Resolution = options.Resolution;
			Format = options.Format;
			ExportFilters = options.ExportFilters;
			ExportParameters = options.ExportParameters;
		}
		protected override void Assign() {
			DashboardImageExportOptions options = GetOptions();
			options.ShowTitle = ShowTitle ? DefaultBoolean.True : DefaultBoolean.False;
			options.Resolution = Resolution;
			options.Format = Format;
			options.ExportFilters = ExportFilters;
			options.ExportParameters = ExportParameters;
		}
		protected override DashboardImageExportOptions GetOptions() {
			return DashboardViewModel.DashboardControl.ImageExportOptions;
		}
		protected override string GetSaveDialogFilters() {
			// Only the image slot of the filter builder is filled, so the file types follow the
			// chosen image options.
			return FileFilters.GetFileFilters(DashboardExportFormat.Image, GetOptions(), null, null);
		}
		protected override System.Collections.Generic.IList<string> GetProperties() {
			return ElementModel.GetImageProperties();
		}
		/// <summary>
		/// Title can't be edited while ShowTitle is off.
		/// </summary>
		protected override bool IsReadonly(string propertyName) {
			if(propertyName == "Title")
				return !ShowTitle;
			return propertyName == "DashboardStatePosition" && !ExportFilters && !ExportParameters;
		}
		protected override object Create(ExportViewModel model) {
			return new ImagePropertiesContainer(model);
		}
	}
}
