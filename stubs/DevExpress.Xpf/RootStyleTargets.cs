// Stand-in for the outside WPF controls library: the base controls that 015's root typed styles target (plain WPF controls; written from those styles).
namespace DevExpress.Xpf.Bars {
	public partial class BarButtonItemLink : global::System.Windows.Controls.Control { }
	public partial class BarButtonItemLinkControl : global::System.Windows.Controls.Control { }
	public partial class BarItemsControl : global::System.Windows.Controls.Control { }
	public partial class BarListItem : global::System.Windows.Controls.Control { }
	public partial class BarListItemLink : global::System.Windows.Controls.Control { }
	public partial class BarSplitButtonItemLink : global::System.Windows.Controls.Control { }
	public partial class BarSplitButtonItemLinkControl : global::System.Windows.Controls.Control { }
	public partial class BarSubItemLink : global::System.Windows.Controls.Control { }
	public partial class BarSubItemLinkControl : global::System.Windows.Controls.Control { }
	public partial class CustomizablePopupMenuBase : global::System.Windows.Controls.Control { }
	public partial class Gallery : global::System.Windows.Controls.Control { }
	public partial class GalleryItem : global::System.Windows.Controls.Control { }
	public partial class PopupMenuBarControl : global::System.Windows.Controls.Control { }
	public partial class ToolBarControlBase : global::System.Windows.Controls.Control { }
}
namespace DevExpress.Xpf.Controls.Primitives {
	public partial class ClickableBase : global::System.Windows.Controls.Control { }
	public partial class StackLayoutPanel : global::System.Windows.Controls.Control { }
}
namespace DevExpress.Xpf.Core {
	public partial class BaseSurfacedAdorner : global::System.Windows.Controls.Control { }
	public partial class ContentControlBase : global::System.Windows.Controls.Control { }
	public partial class DXContentPresenter : global::System.Windows.Controls.Control { }
	public partial class DXDialogWindow : global::System.Windows.Controls.Control { }
	public partial class DataContentPresenter : global::System.Windows.Controls.Control { }
	public partial class DocumentPreviewBase : global::System.Windows.Controls.Control { }
	public partial class OrderPanelBase : global::System.Windows.Controls.Control { }
	public partial class ScrollControl : global::System.Windows.Controls.Control { }
	public partial class ToggleStateButton : global::System.Windows.Controls.Control { }
	public partial class WindowContentHolder : global::System.Windows.Controls.Control { }
}
namespace DevExpress.Xpf.Core.DataSources {
	public partial class ListSourceDataSourceBase : global::System.Windows.Controls.Control { }
	public partial class PLinqDataSourceBase : global::System.Windows.Controls.Control { }
}
namespace DevExpress.Xpf.Core.Native {
	public partial class Chrome : global::System.Windows.Controls.Control { }
	public partial class TabOrientablePanel : global::System.Windows.Controls.Control { }
}
namespace DevExpress.Xpf.DataAccess.DataSourceWizard {
	public partial class DataSourceWizardControlBase : global::System.Windows.Controls.Control { }
}
namespace DevExpress.Xpf.Diagram {
	public partial class ConnectorPreviewAdornerBase : global::System.Windows.Controls.Control { }
	public partial class RulerScaleBase : global::System.Windows.Controls.Control { }
}
namespace DevExpress.Xpf.Diagram.Native {
	public partial class CollectionEditorBase : global::System.Windows.Controls.Control { }
}
namespace DevExpress.Xpf.Docking {
	public partial class psvFrameworkElement : global::System.Windows.Controls.Control { }
}
namespace DevExpress.Xpf.Docking.Controls {
	public partial class psvHeaderedContentControl : global::System.Windows.Controls.Control { }
	public partial class psvItemsControl : global::System.Windows.Controls.Control { }
}
namespace DevExpress.Xpf.Docking.VisualElements {
	public partial class AppearanceControl : global::System.Windows.Controls.Control { }
	public partial class ScrollablePanel : global::System.Windows.Controls.Control { }
	public partial class psvContentPresenter : global::System.Windows.Controls.Control { }
}
namespace DevExpress.Xpf.DocumentViewer {
	public partial class DXScrollViewer : global::System.Windows.Controls.Control { }
	public partial class DocumentPresenterControl : global::System.Windows.Controls.Control { }
	public partial class SearchControlContainer : global::System.Windows.Controls.Control { }
}
namespace DevExpress.Xpf.Editors {
	public partial class ActualPropertyProvider : global::System.Windows.Controls.Control { }
	public partial class ButtonEditPropertyProvider : global::System.Windows.Controls.Control { }
	public partial class DXSelector : global::System.Windows.Controls.Control { }
	public partial class InplaceEditorBase : global::System.Windows.Controls.Control { }
	public partial class PopupBaseEditPropertyProvider : global::System.Windows.Controls.Control { }
	public partial class XpfCellInplaceEditorBase : global::System.Windows.Controls.Control { }
}
namespace DevExpress.Xpf.Editors.Flyout {
	public partial class FlyoutControl : global::System.Windows.Controls.Control { }
}
namespace DevExpress.Xpf.ExpressionEditor {
	public partial class ExpressionEditorControl : global::System.Windows.Controls.Control { }
}
namespace DevExpress.Xpf.Grid {
	public partial class BestFitRowControl : global::System.Windows.Controls.Control { }
	public partial class ColumnHeaderLayoutBase : global::System.Windows.Controls.Control { }
	public partial class DataControlPopupMenu : global::System.Windows.Controls.Control { }
	public partial class GridColumnBase : global::System.Windows.Controls.Control { }
	public partial class GridColumnHeaderBase : global::System.Windows.Controls.Control { }
	public partial class GridExpandButtonBase : global::System.Windows.Controls.Control { }
	public partial class LightweightBestFitControl : global::System.Windows.Controls.Control { }
}
namespace DevExpress.Xpf.LayoutControl {
	public partial class FlowLayoutControl : global::System.Windows.Controls.Control { }
}
namespace DevExpress.Xpf.NavBar {
	public partial class ExpandButtonBase : global::System.Windows.Controls.Control { }
}
namespace DevExpress.Xpf.PivotGrid.Internal {
	public partial class FieldHeader : global::System.Windows.Controls.Control { }
	public partial class GroupHeader : global::System.Windows.Controls.Control { }
}
namespace DevExpress.Xpf.Reports.UserDesigner {
	public partial class ReportDesignerBase : global::System.Windows.Controls.Control { }
}
namespace DevExpress.Xpf.Reports.UserDesigner.Native {
	public partial class DiagramControlWithRenderLayer : global::System.Windows.Controls.Control { }
}
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram {
	public partial class BandDiagramItem : global::System.Windows.Controls.Control { }
	public partial class XRChartElementDiagramContainer : global::System.Windows.Controls.Control { }
	public partial class XRChartElementDiagramItem : global::System.Windows.Controls.Control { }
	public partial class XRControlDiagramContainerBase : global::System.Windows.Controls.Control { }
	public partial class XRControlDiagramItem : global::System.Windows.Controls.Control { }
	public partial class XRSmartTagAdornerBase : global::System.Windows.Controls.Control { }
}
namespace DevExpress.Xpf.Scheduling {
	public partial class SchedulerControlBase : global::System.Windows.Controls.Control { }
}
namespace DevExpress.Xpf.Scheduling.Editors {
	public partial class RecurrenceInfoControlBase : global::System.Windows.Controls.Control { }
}
namespace DevExpress.Xpf.Scheduling.Panels {
	public partial class ControlIScrollPanel : global::System.Windows.Controls.Control { }
	public partial class RotatablePanelBase : global::System.Windows.Controls.Control { }
}
namespace DevExpress.Xpf.Scheduling.Visual {
	public partial class ChromePresenterBase : global::System.Windows.Controls.Control { }
	public partial class FastTextBlock : global::System.Windows.Controls.Control { }
}
namespace DevExpress.Xpf.Spreadsheet.Internal {
	public partial class CommentItem : global::System.Windows.Controls.Control { }
}
namespace DevExpress.Xpf.WindowsUI.Base {
	public partial class veContentControl : global::System.Windows.Controls.Control { }
	public partial class veContentSelectorItem : global::System.Windows.Controls.Control { }
	public partial class veHeaderedContentControl : global::System.Windows.Controls.Control { }
	public partial class veItemsControl : global::System.Windows.Controls.Control { }
	public partial class veSelector : global::System.Windows.Controls.Control { }
}
namespace DevExpress.Xpf.WindowsUI.Internal {
	public partial class SplitPanel : global::System.Windows.Controls.Control { }
	public partial class StackLayoutPanel : global::System.Windows.Controls.Control { }
}
