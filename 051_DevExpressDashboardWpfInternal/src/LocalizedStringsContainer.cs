/*
 * Provides localized display strings for export-related enum values as static properties. Each
 * getter calls DashboardLocalizer.GetString on every read, so the text always reflects the current
 * localization and nothing is cached.
 */
using System.Text;
using DevExpress.DashboardCommon.Localization;

namespace DevExpress.DashboardWpf.Internal {
	/// <summary>
	/// Covers six paper sizes, each mapped to its own string id.
	/// </summary>
	public static class PaperKindLocalizer {
		public static string Letter {
			get { return DashboardLocalizer.GetString(DashboardStringId.PaperKindLetterText); }
		}
		public static string Legal {
			get { return DashboardLocalizer.GetString(DashboardStringId.PaperKindLegalText); }
		}
		public static string Executive {
			get { return DashboardLocalizer.GetString(DashboardStringId.PaperKindExecutiveText); }
		}
		public static string A5 {
			get { return DashboardLocalizer.GetString(DashboardStringId.PaperKindA5Text); }
		}
		public static string A4 {
			get { return DashboardLocalizer.GetString(DashboardStringId.PaperKindA4Text); }
		}
		public static string A3 {
			get { return DashboardLocalizer.GetString(DashboardStringId.PaperKindA3Text); }
		}
	}
	public static class PageLayoutLocalizer {
		public static string Auto {
			get { return DashboardLocalizer.GetString(DashboardStringId.PageLayoutAutoText); }
		}
		public static string Portrait {
			get { return DashboardLocalizer.GetString(DashboardStringId.PageLayoutPortraitText); }
		}
		public static string Landscape {
			get { return DashboardLocalizer.GetString(DashboardStringId.PageLayoutLandscapeText); }
		}
	}
	/// <summary>
	/// Gives the text for the three document scale modes.
	/// </summary>
	public static class ExportDocumentScaleModeLocalizer {
		public static string None {
			get { return DashboardLocalizer.GetString(DashboardStringId.ExportScaleModeNoneText); }
		}
		public static string UseScaleFactor {
			get { return DashboardLocalizer.GetString(DashboardStringId.ExportScaleModeUseScaleFactorText); }
		}
		public static string AutoFitToPagesWidth {
			get { return DashboardLocalizer.GetString(DashboardStringId.ExportScaleModeAutoFitToPagesWidthText); }
		}
	}
	/// <summary>
	/// Gives the text for the three image size modes. Only None and Zoom are offered by
	/// ExportSizeModeFilterConverter.
	/// </summary>
	public static class ExportSizeModeLocalizer {
		public static string None {
			get { return DashboardLocalizer.GetString(DashboardStringId.ExportSizeModeNone); }
		}
		public static string Stretch {
			get { return DashboardLocalizer.GetString(DashboardStringId.ExportSizeModeStretch); }
		}
		public static string Zoom {
			get { return DashboardLocalizer.GetString(DashboardStringId.ExportSizeModeZoom); }
		}
	}
	/// <summary>
	/// Used where dashboard state is placed relative to pages.
	/// </summary>
	public static class StateExportPositionLocalizer {
		public static string Below {
			get { return DashboardLocalizer.GetString(DashboardStringId.StateExportPositionBelowText); }
		}
		public static string SeparatePage {
			get { return DashboardLocalizer.GetString(DashboardStringId.StateExportPositionSeparatePageText); }
		}
	}
	/// <summary>
	/// Reuses the same Below string id as StateExportPositionLocalizer and replaces the separate
	/// page option with a separate sheet.
	/// </summary>
	public static class StateExcelExportPositionLocalizer {
		public static string Below {
			get { return DashboardLocalizer.GetString(DashboardStringId.StateExportPositionBelowText); }
		}
		public static string SeparateSheet {
			get { return DashboardLocalizer.GetString(DashboardStringId.StateExportPositionSeparateSheetText); }
		}
	}
}
