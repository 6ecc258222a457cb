// Stand-in for the outside WPF controls library: controls and enums that 015's typed styles name in their own namespaces (written by hand from those styles; the property fields come from StyleTargetMembers.cs).
namespace DevExpress.Xpf.Editors {
	public enum EditorPlacement { }
	public enum PopupCloseMode { }
}
namespace DevExpress.Xpf.Accordion {
	public enum GlyphPosition { }
	public enum ExpandButtonPosition { }
}
namespace DevExpress.Xpf.Grid {
	public enum UseCardLightweightTemplates { }
}
namespace DevExpress.Xpf.TreeMap {
	public enum SelectionMode { }
}
namespace DevExpress.Xpf.Scheduling {
	public partial class TimeRuler : global::System.Windows.Controls.Control { }
	public enum CommandBarStyle { }
}
namespace DevExpress.XtraScheduler.Drawing {
	public enum AgendaAppointmentDisplayOptions { }
}
namespace DevExpress.Xpf.Printing {
	/// <summary>The legacy document viewer of the printing namespace (its style still targets it).</summary>
	public partial class DocumentViewer : global::System.Windows.Controls.Control { }
}
namespace DevExpress.Xpf.WindowsUI.Navigation {
	/// <summary>Holds the attached navigation properties (target, parameter, handler) that the navigation style sets.</summary>
	public partial class Navigation { }
}
namespace DevExpress.Diagram.Core.Shapes.Basic { internal static class NamespaceMarker { } }
namespace DevExpress.Diagram.Core.Shapes.Native { internal static class NamespaceMarker { } }
namespace DevExpress.Xpf.PivotGrid {
	public enum ScrollingMode { }
	public enum SelectMode { }
	public enum UseLightweightTemplates { }
}
namespace DevExpress.Xpf.Charts {
	public enum ElementSelectionMode { }
}
namespace DevExpress.Xpf.Grid {
	public enum ScrollBarAnnotationMode { }
}
namespace DevExpress.Xpf.PropertyGrid.Internal {
	public partial class DataViewBase : global::System.Windows.Controls.Control { }
}
namespace DevExpress.Spreadsheet {
	/// <summary>A cell range of a worksheet (the spreadsheet control's selection).</summary>
	public partial class Range { }
	/// <summary>A drawing object on a worksheet.</summary>
	public partial class Shape { }
}
namespace DevExpress.Xpf.Spreadsheet {
	public enum CommandBarStyle { }
	public enum DocumentLayoutUnit { }
	public partial class CommandProvider { }
}
