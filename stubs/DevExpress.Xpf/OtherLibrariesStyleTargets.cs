// Stand-in for the outside WPF controls library (Other): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed).
namespace DevExpress.Charts.Model {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Charts.Native {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Data {
	public partial class AllowedSortOrders {
	}
	public partial class IDataColumnInfo {
	}
	public partial class IDataContainerBase2 {
	}
}
namespace DevExpress.Data.Access {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Data.Browsing {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Data.Browsing.Design {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Data.Db {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Data.Details {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Data.Filtering {
	public enum FilterCondition { }
}
namespace DevExpress.Data.Filtering.Helpers {
	public enum ClauseType { }
}
namespace DevExpress.Data.Filtering.Native {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Data.Svg {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Data.Utils {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Data.Utils.ServiceModel {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Data.WcfLinq {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.DataAccess.Native.Editors {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.DataAccess.Native.Sql.QueryBuilder {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.DataAccess.Native.Wizard.Services {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.DataAccess.Sql {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.DataAccess.Wizard {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.DataAccess.Wizard.Services {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.DataAccess.Wizard.Views {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Design {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Entity.Model {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Entity.Model.Metadata {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Export {
	public partial class PasteMode {
	}
}
namespace DevExpress.Internal {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Map {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Map.Native {
	public partial class IWmsContextProvider {
	}
}
namespace DevExpress.Office {
	public partial class DocumentUnit {
	}
}
namespace DevExpress.PivotGrid {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Portable {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Spreadsheet {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Utils {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Utils.Commands {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Utils.Controls {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Utils.Design {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Utils.Drawing.Helpers {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Utils.Serializing {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Utils.Svg {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Utils.UI.Native {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Utils.VisualEffects {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf {
	public partial class AboutWindow : global::System.Windows.Window {
	}
	public partial class ControlAbout : global::System.Windows.Controls.UserControl {
	}
	public partial class ToolAbout : global::System.Windows.Controls.UserControl {
	}
}
namespace DevExpress.XtraCharts {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.XtraCharts.Native {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.XtraEditors {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.XtraGrid {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.XtraPivotGrid {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.XtraPivotGrid.Data {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.XtraPrinting {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.XtraPrinting.BarCode.Native {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.XtraPrinting.Drawing {
	public partial class DirectionMode {
	}
	public partial class ImageViewMode {
	}
}
namespace DevExpress.XtraReports.Design {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.XtraReports.Designer.Native {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.XtraReports.ExpressionEditor {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.XtraReports.Expressions {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.XtraReports.Native {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.XtraReports.UI {
	public partial class BandKind {
	}
}
namespace DevExpress.XtraRichEdit {
	public partial class DocumentLayoutUnit {
	}
}
namespace DevExpress.XtraRichEdit.Drawing {
	public partial class GlyphTextBlock : global::System.Windows.UIElement {
	}
}
namespace DevExpress.XtraRichEdit.Drawing.TypedStyles {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.XtraRichEdit.Internal {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.XtraScheduler {
	public partial class RangeList {
	}
}
namespace DevExpress.XtraScheduler.Drawing {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.XtraScheduler.Localization {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.XtraScheduler.Native {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.XtraScheduler.Printing {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.XtraScheduler.UI {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.XtraSpellChecker {
	public partial class ISpellChecker {
	}
}
namespace DevExpress.XtraSpreadsheet.Commands {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace System.Windows.Controls.Primitives {
	public partial class SelectiveScrollingOrientation {
	}
}
namespace DevExpress.Xpf.Reports.UserDesigner {
	public partial class ReportDesigner : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty ActiveDocumentProperty = global::System.Windows.DependencyProperty.RegisterAttached("ActiveDocument", typeof(global::DevExpress.Xpf.Reports.UserDesigner.ReportDesignerDocument), typeof(ReportDesigner));
		public static readonly global::System.Windows.DependencyProperty ActualCommandsProperty = global::System.Windows.DependencyProperty.RegisterAttached("ActualCommands", typeof(global::DevExpress.Xpf.Reports.UserDesigner.ReportDesignerCommands), typeof(ReportDesigner));
		public static readonly global::System.Windows.DependencyProperty CommandsProperty = global::System.Windows.DependencyProperty.RegisterAttached("Commands", typeof(global::DevExpress.Xpf.Reports.UserDesigner.ReportDesignerCommands), typeof(ReportDesigner));
		public static readonly global::System.Windows.DependencyProperty DesignerProperty = global::System.Windows.DependencyProperty.RegisterAttached("Designer", typeof(global::DevExpress.Xpf.Reports.UserDesigner.ReportDesigner), typeof(ReportDesigner));
		public static readonly global::System.Windows.DependencyProperty DesignerPaneTemplateProperty = global::System.Windows.DependencyProperty.RegisterAttached("DesignerPaneTemplate", typeof(object), typeof(ReportDesigner));
		public static readonly global::System.Windows.DependencyProperty DocumentProperty = global::System.Windows.DependencyProperty.RegisterAttached("Document", typeof(object), typeof(ReportDesigner));
		public static readonly global::System.Windows.DependencyProperty DocumentSelectorProperty = global::System.Windows.DependencyProperty.RegisterAttached("DocumentSelector", typeof(object), typeof(ReportDesigner));
		public static readonly global::System.Windows.DependencyProperty DocumentSourceProperty = global::System.Windows.DependencyProperty.RegisterAttached("DocumentSource", typeof(object), typeof(ReportDesigner));
		public static readonly global::System.Windows.DependencyProperty DocumentTemplateProperty = global::System.Windows.DependencyProperty.RegisterAttached("DocumentTemplate", typeof(object), typeof(ReportDesigner));
		public static readonly global::System.Windows.DependencyProperty PreviewTemplateProperty = global::System.Windows.DependencyProperty.RegisterAttached("PreviewTemplate", typeof(object), typeof(ReportDesigner));
		public static readonly global::System.Windows.DependencyProperty PropertyGridIsActiveProperty = global::System.Windows.DependencyProperty.RegisterAttached("PropertyGridIsActive", typeof(bool), typeof(ReportDesigner));
		public static readonly global::System.Windows.DependencyProperty PropertyGridOptionsProperty = global::System.Windows.DependencyProperty.RegisterAttached("PropertyGridOptions", typeof(global::DevExpress.Xpf.Reports.UserDesigner.PropertyGridOptions), typeof(ReportDesigner));
		public static readonly global::System.Windows.DependencyProperty RibbonStatusBarTemplateProperty = global::System.Windows.DependencyProperty.RegisterAttached("RibbonStatusBarTemplate", typeof(object), typeof(ReportDesigner));
		public static readonly global::System.Windows.DependencyProperty RibbonTemplateProperty = global::System.Windows.DependencyProperty.RegisterAttached("RibbonTemplate", typeof(object), typeof(ReportDesigner));
		public static readonly global::System.Windows.DependencyProperty ScriptEditorTemplateProperty = global::System.Windows.DependencyProperty.RegisterAttached("ScriptEditorTemplate", typeof(object), typeof(ReportDesigner));
		public static readonly global::System.Windows.DependencyProperty UseOfficeInspiredRibbonStyleProperty = global::System.Windows.DependencyProperty.RegisterAttached("UseOfficeInspiredRibbonStyle", typeof(bool), typeof(ReportDesigner));
		public static readonly global::System.Windows.DependencyProperty ViewProperty = global::System.Windows.DependencyProperty.RegisterAttached("View", typeof(global::DevExpress.Xpf.Reports.UserDesigner.ReportDesignerViewBase), typeof(ReportDesigner));
	}
}
