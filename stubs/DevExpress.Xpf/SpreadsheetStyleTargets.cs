// Stand-in for the outside WPF controls library (Spreadsheet): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed).
namespace DevExpress.Xpf.Spreadsheet {
	public partial class ChartLayoutGalleryGroupInfo {
	}
	public partial class ChartStyleGalleryGroups {
	}
	public partial class Comment {
	}
	public partial class NameBoxItemDisplayMode {
	}
	public partial class Picture {
	}
	public partial class PivotTableStyleGalleryGroups {
	}
	public partial class PivotTableStylePopupGalleryGroups {
	}
	public partial class ShowCellToolTipMode {
	}
	public partial class SpreadsheetControl : global::System.Windows.Controls.Control {
		/// <summary>
		/// None of these registrations passes metadata, so each property stores whatever a style
		/// sets, defaults to null (or to zero for SheetCount) and reacts to nothing. In the
		/// library, setting properties such as ActiveSheetIndex changes what the control shows.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty AcceptsEscapeProperty = global::System.Windows.DependencyProperty.Register("AcceptsEscape", typeof(object), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty AcceptsReturnProperty = global::System.Windows.DependencyProperty.Register("AcceptsReturn", typeof(object), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty AcceptsTabProperty = global::System.Windows.DependencyProperty.Register("AcceptsTab", typeof(object), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty ActiveSheetIndexProperty = global::System.Windows.DependencyProperty.Register("ActiveSheetIndex", typeof(object), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty ActiveSheetNameProperty = global::System.Windows.DependencyProperty.Register("ActiveSheetName", typeof(object), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty ActiveViewZoomProperty = global::System.Windows.DependencyProperty.Register("ActiveViewZoom", typeof(object), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty BarManagerProperty = global::System.Windows.DependencyProperty.Register("BarManager", typeof(global::DevExpress.Xpf.Bars.BarManager), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty CellTemplateProperty = global::System.Windows.DependencyProperty.Register("CellTemplate", typeof(object), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty CellTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("CellTemplateSelector", typeof(object), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty CellToolTipProperty = global::System.Windows.DependencyProperty.Register("CellToolTip", typeof(object), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty ChartLayoutGalleryGroupsProperty = global::System.Windows.DependencyProperty.Register("ChartLayoutGalleryGroups", typeof(object), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty ChartStyleGalleryGroupsProperty = global::System.Windows.DependencyProperty.Register("ChartStyleGalleryGroups", typeof(global::DevExpress.Xpf.Spreadsheet.ChartStyleGalleryGroups), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty ChartStylePopupGalleryGroupsProperty = global::System.Windows.DependencyProperty.Register("ChartStylePopupGalleryGroups", typeof(global::DevExpress.Xpf.Spreadsheet.ChartStyleGalleryGroups), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty CommandBarStyleProperty = global::System.Windows.DependencyProperty.Register("CommandBarStyle", typeof(global::DevExpress.Xpf.RichEdit.CommandBarStyle), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty CommandProviderProperty = global::System.Windows.DependencyProperty.Register("CommandProvider", typeof(global::DevExpress.Xpf.RichEdit.CommandProvider), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty DocumentSourceProperty = global::System.Windows.DependencyProperty.Register("DocumentSource", typeof(object), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty FormulaBarExpandedProperty = global::System.Windows.DependencyProperty.Register("FormulaBarExpanded", typeof(object), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty FormulaBarNameBoxItemDisplayModeProperty = global::System.Windows.DependencyProperty.Register("FormulaBarNameBoxItemDisplayMode", typeof(global::DevExpress.Xpf.Spreadsheet.NameBoxItemDisplayMode), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty FormulaBarShowButtonsProperty = global::System.Windows.DependencyProperty.Register("FormulaBarShowButtons", typeof(object), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty FormulaBarShowEditorProperty = global::System.Windows.DependencyProperty.Register("FormulaBarShowEditor", typeof(object), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty FormulaBarShowNameBoxProperty = global::System.Windows.DependencyProperty.Register("FormulaBarShowNameBox", typeof(object), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty GridLinesColorProperty = global::System.Windows.DependencyProperty.Register("GridLinesColor", typeof(object), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty HorizontalScrollbarVisibilityProperty = global::System.Windows.DependencyProperty.Register("HorizontalScrollbarVisibility", typeof(global::DevExpress.Xpf.Spreadsheet.SpreadsheetElementVisibility), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty LayoutUnitProperty = global::System.Windows.DependencyProperty.Register("LayoutUnit", typeof(global::DevExpress.XtraRichEdit.DocumentLayoutUnit), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty MenuCustomizationsProperty = global::System.Windows.DependencyProperty.Register("MenuCustomizations", typeof(object), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty ModifiedProperty = global::System.Windows.DependencyProperty.Register("Modified", typeof(object), typeof(SpreadsheetControl));
		/// <summary>
		/// SpreadsheetControlOptions is an empty class in this stub, so no nested option groups sit
		/// behind Options. The library's options object holds groups such as behavior and view
		/// settings.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty OptionsProperty = global::System.Windows.DependencyProperty.Register("Options", typeof(global::DevExpress.Xpf.Spreadsheet.SpreadsheetControlOptions), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty PivotTableStyleGalleryGroupsProperty = global::System.Windows.DependencyProperty.Register("PivotTableStyleGalleryGroups", typeof(global::DevExpress.Xpf.Spreadsheet.PivotTableStyleGalleryGroups), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty PivotTableStylePopupGalleryGroupsProperty = global::System.Windows.DependencyProperty.Register("PivotTableStylePopupGalleryGroups", typeof(global::DevExpress.Xpf.Spreadsheet.PivotTableStylePopupGalleryGroups), typeof(SpreadsheetControl));
		/// <summary>
		/// ReadOnly is typed object here, so a style may give it a value of any type and editing
		/// stays possible. In the library, ReadOnly is a Boolean that, when true, keeps users from
		/// changing the document.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ReadOnlyProperty = global::System.Windows.DependencyProperty.Register("ReadOnly", typeof(object), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty RibbonProperty = global::System.Windows.DependencyProperty.Register("Ribbon", typeof(object), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty SelectedCellProperty = global::System.Windows.DependencyProperty.Register("SelectedCell", typeof(object), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty SelectedCommentProperty = global::System.Windows.DependencyProperty.Register("SelectedComment", typeof(global::DevExpress.Xpf.Spreadsheet.Comment), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty SelectedPictureProperty = global::System.Windows.DependencyProperty.Register("SelectedPicture", typeof(global::DevExpress.Xpf.Spreadsheet.Picture), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty SelectedShapeProperty = global::System.Windows.DependencyProperty.Register("SelectedShape", typeof(object), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty SelectionProperty = global::System.Windows.DependencyProperty.Register("Selection", typeof(object), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty SheetCountProperty = global::System.Windows.DependencyProperty.Register("SheetCount", typeof(int), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty ShowCellToolTipModeProperty = global::System.Windows.DependencyProperty.Register("ShowCellToolTipMode", typeof(global::DevExpress.Xpf.Spreadsheet.ShowCellToolTipMode), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty ShowFormulaBarProperty = global::System.Windows.DependencyProperty.Register("ShowFormulaBar", typeof(object), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty ShowTabSelectorProperty = global::System.Windows.DependencyProperty.Register("ShowTabSelector", typeof(object), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty SpreadsheetProperty = global::System.Windows.DependencyProperty.Register("Spreadsheet", typeof(global::DevExpress.Xpf.Spreadsheet.SpreadsheetControl), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty TableStyleGalleryGroupsProperty = global::System.Windows.DependencyProperty.Register("TableStyleGalleryGroups", typeof(global::DevExpress.Xpf.Spreadsheet.TableStyleGalleryGroups), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty TableStylePopupGalleryGroupsProperty = global::System.Windows.DependencyProperty.Register("TableStylePopupGalleryGroups", typeof(global::DevExpress.Xpf.Spreadsheet.TableStylePopupGalleryGroups), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty UnitProperty = global::System.Windows.DependencyProperty.Register("Unit", typeof(object), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty VerticalScrollbarVisibilityProperty = global::System.Windows.DependencyProperty.Register("VerticalScrollbarVisibility", typeof(global::DevExpress.Xpf.Spreadsheet.SpreadsheetElementVisibility), typeof(SpreadsheetControl));
		public static readonly global::System.Windows.DependencyProperty VisibleSheetNamesProperty = global::System.Windows.DependencyProperty.Register("VisibleSheetNames", typeof(object), typeof(SpreadsheetControl));
	}
	public partial class SpreadsheetControlOptions {
	}
	public partial class SpreadsheetElementVisibility {
	}
	public partial class SpreadsheetMenuCustomization {
	}
	public partial class TableStyleGalleryGroups {
	}
	public partial class TableStylePopupGalleryGroups {
	}
}
namespace DevExpress.Xpf.Spreadsheet.Internal {
	public partial class ComboBoxCellInplaceEditor : global::DevExpress.Xpf.Editors.ComboBoxEdit {
	}
	public partial class DateEditCellInplaceEditor : global::System.Windows.Controls.Control {
	}
	public partial class XpfCellInplaceEditor {
	}
	public partial class XpfCommentInplaceEditor {
	}
	public partial class XpfCustomCellInplaceEditor : global::System.Windows.Controls.Panel {
	}
	public partial class XpfDataValidationInplaceEditor : global::DevExpress.Xpf.Editors.ComboBoxEdit {
	}
}
namespace DevExpress.Xpf.Spreadsheet.Menu {
	public partial class RemoveSpreadsheetCommandAction : global::DevExpress.Xpf.Bars.RemoveBarItemLinkAction {
		/// <summary>
		/// Id is typed with the empty SpreadsheetCommandId class, where the library uses an
		/// enumeration of command identifiers, and nothing here reads the value.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty IdProperty = global::System.Windows.DependencyProperty.Register("Id", typeof(global::DevExpress.Xpf.Spreadsheet.Menu.SpreadsheetCommandId), typeof(RemoveSpreadsheetCommandAction));
	}
	public partial class SpreadsheetCommandId {
	}
	public partial class SpreadsheetPopupMenu {
	}
}
namespace DevExpress.Xpf.Spreadsheet.UI {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
